' Holds the answers of a care-needs certification survey and turns them into printable cell lists
' for the basic-survey pages. Each printSyurui method builds its own List of c印刷_Cell and places a
' starting anchor cell. For every question it then passes the heading (joined with StrMidashi共通),
' the choice labels and the recorded answer to subPrint項目内容. Finally it adds the list to
' PrintDataListOfList, so the order in which the five methods are called sets the order of the
' lists. printSyurui12 alone draws a header with the survey date, insurer number, insured number
' and title, and it handles the two multiple-answer questions 1-1 and 1-2 from the Boolean fields.
' Every other question passes one String field straight through as its answer.
Partial Public Class cデータ_利用者情報_認定調査票
    Inherits cデータ_基本
    ''' <summary>
    ''' Printed in the header as a Japanese-era date through 和暦YMD; when isNullDate reports it as
    ''' unset, a blank 平成 year/month/day template is printed instead so the date can be written in
    ''' by hand.
    ''' </summary>
    Public P11_実施日時 As DateTime
    ''' <summary>
    ''' Appended as is after the label text and a full-width space; no padding or formatting is
    ''' applied, so whatever is stored here appears on the form above its underline.
    ''' </summary>
    Public P11_保険者番号 As String
    Public P11_被保険者番号 As String

    ''' <summary>
    ''' Checkbox flags for question 1-1; printSyurui12 turns each true flag into its 1-based choice
    ''' number. Any combination may be true, including ない together with a limb, because nothing here
    ''' checks that the flags exclude each other.
    ''' </summary>
    Public K1_1_麻痺_1_ない As Boolean
    Public K1_1_麻痺_2_左上肢 As Boolean
    Public K1_1_麻痺_3_右上肢 As Boolean
    Public K1_1_麻痺_4_左下肢 As Boolean
    Public K1_1_麻痺_5_右下肢 As Boolean
    Public K1_1_麻痺_6_その他 As Boolean

    ''' <summary>
    ''' Same scheme for question 1-2, with the choices numbered 1 to 5.
    ''' </summary>
    Public K1_2_拘縮_1_ない As Boolean
    Public K1_2_拘縮_2_肩関節 As Boolean
    Public K1_2_拘縮_3_股関節 As Boolean
    Public K1_2_拘縮_4_膝関節 As Boolean
    Public K1_2_拘縮_5_その他 As Boolean

    ''' <summary>
    ''' Single-answer items: each string is handed unchanged to subPrint項目内容 as the recorded answer
    ''' for its question, along with that question's array of choice labels.
    ''' </summary>
    Public K1_4_起きあがり As String
    Public K1_5_座位保持 As String
    Public K1_6_両足での立位 As String
    Public K1_7_歩行 As String
    Public K1_8_立ち上がり As String
    Public K1_10_洗身 As String
    Public K1_11_つめ切り As String
    Public K1_13_聴力 As String
    Public K2_5_排尿 As String
    Public K2_6_排便 As String
    Public K2_8_洗顔 As String
    Public K2_9_整髪 As String
    Public K2_10_上衣の着脱 As String
    Public K3_2_毎日の日課を理解 As String
    Public K3_3_生年月日をいう As String
    Public K3_4_短期記憶 As String
    Public K3_6_今の季節を理解 As String
    Public K3_7_場所の理解 As String
    Public K3_8_徘徊 As String
    Public K3_9_外出して戻れない As String
    Public K4_1_被害的 As String
    Public K4_2_作話 As String
    Public K4_3_感情が不安定 As String
    Public K4_4_昼夜逆転 As String
    Public K4_5_同じ話をする As String
    Public K4_6_大声を出す As String
    Public K4_7_介護に抵抗 As String
    Public K4_8_落ち着きなし As String
    Public K4_9_一人で出たがる As String
    Public K4_10_収集癖 As String
    Public K4_11_物や衣類を壊す As String
    Public K4_12_ひどい物忘れ As String
    Public K4_13_独り言独り笑い As String
    Public K4_14_自分勝手に行動する As String
    Public K4_15_話がまとまらない As String
    Public K5_1_薬の内服 As String

    ''' <summary>
    ''' Builds the first basic-survey page: the header block, the multiple-answer questions 1-1 and
    ''' 1-2, and then the single-answer items 1-3 to 1-11, all in one cell list.
    ''' </summary>
    Private Sub printSyurui12(ByVal printWidth As Integer, ByVal grayColor As Color)
        Dim tmpCell As c印刷_Cell
        Dim tmpCells As New List(Of c印刷_Cell)
        Dim tmp_Cell As c印刷_Cell
        Dim SetText() As String = New String(0) {}

        Dim x2 As Integer = 50
        Dim x3 As Integer = 70
        Dim x4 As Integer = 80
        Dim x5 As Integer = 20
        Dim x6 As Integer = 45
        Dim x7 As Integer = 400
        Dim x8 As Integer = 900
        Dim x9 As Integer = 1400

        Dim cellWidth As Integer
        Dim Koumoku As String
        Dim i As Integer
        Dim ChoiceTexts() As String
        Dim SelectText2() As String
        cellWidth = 100

        ' Header date cell: frameless text aligned left and bottom, placed at left 50 (x5 + 30)
        ' and top 30 with height 50, in 9-point ＭＳ ゴシック.
        tmpCell = New c印刷_Cell
        tmpCells.Add(tmpCell)
        With tmpCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "調査日"
            If isNullDate(P11_実施日時) Then
                .Text1 = .Text1 + "　平成  年  月  日"
            Else
                .Text1 = .Text1 + "　" + 和暦YMD(P11_実施日時, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = x5 + 30
            .top = 30
            .height = 50
            .width = 0
        End With
        ' bautokei remembers the last text cell because tmpCell is about to be replaced by an
        ' underline copy; the next label is copied from this text cell, so it takes the text
        ' settings rather than the line settings.
        Dim bautokei As c印刷_Cell = tmpCell
        tmpCell = tmpCell.CellCopy(tmpCell, tmpCells, en.印刷セル_コピー方向.同位置, 1)
        With tmpCell
            .left = x5 + 150
            .AttrLine = True
            .FrameBold = en.印刷セル_罫線の太さ.細
            .width = 280
            .top = .top + .height
            .height = 0
        End With
        ' Copies from the saved text cell, not from the underline. Left is then set outright to
        ' 740 (x5 + 720), so the final horizontal position comes from this assignment rather than
        ' from the rightward copy.
        tmpCell = tmpCell.CellCopy(bautokei, tmpCells, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .left = x5 + 720
            .Fontsize = 9
            .Text1 = "保険者番号　" + P11_保険者番号
            .height = 50
        End With
        bautokei = tmpCell
        tmpCell = tmpCell.CellCopy(tmpCell, tmpCells, en.印刷セル_コピー方向.同位置, 1)
        With tmpCell
            .left = x5 + 900
            .AttrLine = True
            .FrameBold = en.印刷セル_罫線の太さ.細
            .width = 250
            .top = .top + .height
            .height = 0
        End With
        ' Insured-number label at 1270 (x5 + 1250), again copied from the previous text cell so
        ' that the font and alignment carry over.
        tmpCell = tmpCell.CellCopy(bautokei, tmpCells, en.印刷セル_コピー方向.右, 1)
        With tmpCell
            .left = x5 + 1250
            .Fontsize = 9
            .Text1 = "被保険者番号　" + P11_被保険者番号
            .height = 50
        End With
        bautokei = tmpCell
        ' Its underline starts at 1480 and is 250 wide, so it reaches to 1730.
        tmpCell = tmpCell.CellCopy(tmpCell, tmpCells, en.印刷セル_コピー方向.同位置, 1)
        With tmpCell
            .left = x5 + 1460
            .AttrLine = True
            .FrameBold = en.印刷セル_罫線の太さ.細
            .width = 250
            .top = .top + .height
            .height = 0
        End With
        ' The title is copied downward from the insured-number label, raised by 10, moved back to
        ' the left margin 20, and enlarged to size 13 with height 80. It then becomes the anchor
        ' from which the question items below are laid out.
        tmpCell = tmpCell.CellCopy(bautokei, tmpCells, en.印刷セル_コピー方向.下, 1)
        With tmpCell
            .top = .top - 10
            .left = x5
            .Fontsize = 13
            .Text1 = "認定調査票（基本調査）"
            .height = 80
        End With
        bautokei = tmpCell


        ' Question 1-1 is multiple answer: ReDim Preserve on the still-unassigned array creates
        ' six empty slots, one per choice, and a slot receives its number only when its flag is
        ' true. For example, with only 左上肢 and 右下肢 set, the array becomes {Nothing, "2", Nothing,
        ' Nothing, "5", Nothing}; with no flag set, all six slots stay Nothing.
        Koumoku = "1-1　麻痺等の有無について、あてはまる番号すべてに○印をつけてください。（複数回答可）"
        ReDim Preserve ChoiceTexts(5)
        For i = 0 To 5
            Select Case i
                Case 0 : If K1_1_麻痺_1_ない Then ChoiceTexts(i) = "1"
                Case 1 : If K1_1_麻痺_2_左上肢 Then ChoiceTexts(i) = "2"
                Case 2 : If K1_1_麻痺_3_右上肢 Then ChoiceTexts(i) = "3"
                Case 3 : If K1_1_麻痺_4_左下肢 Then ChoiceTexts(i) = "4"
                Case 4 : If K1_1_麻痺_5_右下肢 Then ChoiceTexts(i) = "5"
                Case 5 : If K1_1_麻痺_6_その他 Then ChoiceTexts(i) = "6"
            End Select
        Next
        SelectText2 = New String() {"ない", "左上肢", "右上肢", "左下肢", "右下肢", "その他（四肢の欠損）"}
        ' The answer argument is empty because the selections travel in ChoiceTexts; only 1-1 and
        ' 1-2 pass True as the last argument, and every later item passes False.
        Call subPrint項目内容(tmpCells, bautokei, printWidth, Koumoku, "", ChoiceTexts, SelectText2, False, True)

        Koumoku = "1-2　拘縮の有無について、あてはまる番号すべてに○印をつけてください。（複数回答可）"
        ' ReDim without Preserve makes a fresh five-slot array, so numbers marked for 1-1 cannot
        ' carry over into 1-2. The loop still runs i up to 5, but no Case matches 5, so nothing is
        ' written past index 4.
        ReDim ChoiceTexts(4)
        For i = 0 To 5
            Select Case i
                Case 0 : If K1_2_拘縮_1_ない Then ChoiceTexts(i) = "1"
                Case 1 : If K1_2_拘縮_2_肩関節 Then ChoiceTexts(i) = "2"
                Case 2 : If K1_2_拘縮_3_股関節 Then ChoiceTexts(i) = "3"
                Case 3 : If K1_2_拘縮_4_膝関節 Then ChoiceTexts(i) = "4"
                Case 4 : If K1_2_拘縮_5_その他 Then ChoiceTexts(i) = "5"
            End Select
        Next
        SelectText2 = New String() {"ない", "肩関節", "股関節", "膝関節", "その他（四肢の欠損）"}
        Call subPrint項目内容(tmpCells, bautokei, printWidth, Koumoku, "", ChoiceTexts, SelectText2, False, True)

        ' From 1-3 onward each item passes its string field as the answer; the ChoiceTexts passed
        ' along is still the array filled for 1-2.
        Koumoku = "1-3　寝返り" + StrMidashi共通
        SelectText2 = New String() {"つかまらないでできる", "何かにつかまればできる", "できない"}
        Call subPrint項目内容(tmpCells, bautokei, printWidth, Koumoku, K1_3_寝返り, ChoiceTexts, SelectText2, False, False)

        Koumoku = "1-4　起き上がり" + StrMidashi共通
        SelectText2 = New String() {"つかまらないでできる", "何かにつかまればできる", "できない"}
        Call subPrint項目内容(tmpCells, bautokei, printWidth, Koumoku, K1_4_起きあがり, ChoiceTexts, SelectText2, False, False)

        Koumoku = "1-5　座位保持" + StrMidashi共通
        ' 1-5 offers four support levels, one more than the neighbouring movement items, so its
        ' label array has four entries.
        SelectText2 = New String() {"できる", "自分の手で支えればできる", "支えてもらえばできる", "できない"}
        Call subPrint項目内容(tmpCells, bautokei, printWidth, Koumoku, K1_5_座位保持, ChoiceTexts, SelectText2, False, False)

        Koumoku = "1-6　両足での立位保持" + StrMidashi共通
        SelectText2 = New String() {"支えなしでできる", "何か支えがあればできる", "できない"}
        Call subPrint項目内容(tmpCells, bautokei, printWidth, Koumoku, K1_6_両足での立位, ChoiceTexts, SelectText2, False, False)

        Koumoku = "1-7　歩行" + StrMidashi共通
        SelectText2 = New String() {"つかまらないでできる", "何かにつかまればできる", "できない"}
        Call subPrint項目内容(tmpCells, bautokei, printWidth, Koumoku, K1_7_歩行, ChoiceTexts, SelectText2, False, False)

        Koumoku = "1-8　立ち上がり" + StrMidashi共通
        SelectText2 = New String() {"つかまらないでできる", "何かにつかまればできる", "できない"}
        Call subPrint項目内容(tmpCells, bautokei, printWidth, Koumoku, K1_8_立ち上がり, ChoiceTexts, SelectText2, False, False)

        Koumoku = "1-9　片足での立位保持" + StrMidashi共通
        SelectText2 = New String() {"支えなしでできる", "何か支えがあればできる", "できない"}
        Call subPrint項目内容(tmpCells, bautokei, printWidth, Koumoku, K1_9_片足での立位, ChoiceTexts, SelectText2, False, False)

        Koumoku = "1-10　洗身" + StrMidashi共通
        ' 1-10 adds 行っていない as a fourth choice after the three assistance levels that 1-11 also
        ' uses.
        SelectText2 = New String() {"介助されていない", "一部介助", "全介助", "行っていない"}
        Call subPrint項目内容(tmpCells, bautokei, printWidth, Koumoku, K1_10_洗身, ChoiceTexts, SelectText2, False, False)

        Koumoku = "1-11　つめ切り" + StrMidashi共通
        SelectText2 = New String() {"介助されていない", "一部介助", "全介助"}
        Call subPrint項目内容(tmpCells, bautokei, printWidth, Koumoku, K1_11_つめ切り, ChoiceTexts, SelectText2, False, False)

        ' The header cells and all item cells built above are added together as a single entry.
        PrintDataListOfList.Add(tmpCells)

    End Sub
    ''' <summary>
    ''' Continuation page without a header: a frameless cell 10 high at top 30 is the anchor passed
    ''' to every item, covering 1-12, 1-13 and 2-1 to 2-7.
    ''' </summary>
    Private Sub printSyurui13(ByVal printWidth As Integer, ByVal grayColor As Color)
        Dim tmpCell As c印刷_Cell
        Dim tmpCells As New List(Of c印刷_Cell)

        Dim Koumoku As String
        Dim ChoiceTexts() As String
        Dim SelectText2() As String

        tmpCell = New c印刷_Cell
        tmpCells.Add(tmpCell)
        With tmpCell
            .NoFrame = True
            .top = 30
            .height = 10
        End With
        ' ReDim Preserve on an unassigned array yields one Nothing element; every item on these
        ' pages is single answer, and this array is passed with each of them without being filled.
        ReDim Preserve ChoiceTexts(0)

        Koumoku = "1-12　視力" + StrMidashi共通
        SelectText2 = New String() {"普通（日常生活に支障がない）", "約１ｍ離れた視力確認表の図が見える", "目の前に置いた視力確認表の図が見える", "ほとんど見えない", "見えているのか判断不能"}
        ' 1-12 and 1-13 pass True as the eighth argument, unlike the other items on this page;
        ' their five choice labels are also the longest ones here.
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K1_12_視力, ChoiceTexts, SelectText2, True, False)

        Koumoku = "1-13　聴力" + StrMidashi共通
        SelectText2 = New String() {"普通", "普通の声がやっと聞き取れる", "かなり大きな声なら何とか聞き取れる", "ほとんど聞えない", "聞えているのか判断不能"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K1_13_聴力, ChoiceTexts, SelectText2, True, False)

        Koumoku = "2-1　移乗" + StrMidashi共通
        SelectText2 = New String() {"介助されていない", "見守り等", "一部介助", "全介助"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K2_1_移乗, ChoiceTexts, SelectText2, False, False)

        Koumoku = "2-2　移動" + StrMidashi共通
        SelectText2 = New String() {"介助されていない", "見守り等", "一部介助", "全介助"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K2_2_移動, ChoiceTexts, SelectText2, False, False)

        Koumoku = "2-3　えん下" + StrMidashi共通
        SelectText2 = New String() {"できる", "見守り等", "できない"}
        ' 2-3 uses its own three-step scale (できる / 見守り等 / できない) instead of the assistance levels
        ' used by the items around it.
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K2_3_えん下, ChoiceTexts, SelectText2, False, False)

        Koumoku = "2-4　食事摂取" + StrMidashi共通
        SelectText2 = New String() {"介助されていない", "見守り等", "一部介助", "全介助"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K2_4_食事摂取, ChoiceTexts, SelectText2, False, False)

        Koumoku = "2-5　排尿" + StrMidashi共通
        SelectText2 = New String() {"介助されていない", "見守り等", "一部介助", "全介助"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K2_5_排尿, ChoiceTexts, SelectText2, False, False)

        Koumoku = "2-6　排便" + StrMidashi共通
        SelectText2 = New String() {"介助されていない", "見守り等", "一部介助", "全介助"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K2_6_排便, ChoiceTexts, SelectText2, False, False)

        Koumoku = "2-7　口腔清潔" + StrMidashi共通
        SelectText2 = New String() {"介助されていない", "一部介助", "全介助"}
        ' 2-7 has no 見守り等 step, so it has three choices where 2-4 to 2-6 have four.
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K2_7_口腔清潔, ChoiceTexts, SelectText2, False, False)

        PrintDataListOfList.Add(tmpCells)

    End Sub
    ''' <summary>
    ''' Same layout as printSyurui13, for items 2-8 to 2-12 and 3-1 to 3-5.
    ''' </summary>
    Private Sub printSyurui14(ByVal printWidth As Integer, ByVal grayColor As Color)
        Dim tmpCell As c印刷_Cell
        Dim tmpCells As New List(Of c印刷_Cell)

        Dim Koumoku As String
        Dim ChoiceTexts() As String
        Dim SelectText2() As String

        tmpCell = New c印刷_Cell
        tmpCells.Add(tmpCell)
        With tmpCell
            .NoFrame = True
            .top = 30
            .height = 10
        End With
        ReDim Preserve ChoiceTexts(0)

        Koumoku = "2-8　洗顔" + StrMidashi共通
        SelectText2 = New String() {"介助されていない", "一部介助", "全介助"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K2_8_洗顔, ChoiceTexts, SelectText2, False, False)

        Koumoku = "2-9　整髪" + StrMidashi共通
        SelectText2 = New String() {"介助されていない", "一部介助", "全介助"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K2_9_整髪, ChoiceTexts, SelectText2, False, False)

        Koumoku = "2-10　上衣の着脱" + StrMidashi共通
        SelectText2 = New String() {"介助されていない", "見守り等", "一部介助", "全介助"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K2_10_上衣の着脱, ChoiceTexts, SelectText2, False, False)

        Koumoku = "2-11　ズボン等の着脱" + StrMidashi共通
        SelectText2 = New String() {"介助されていない", "見守り等", "一部介助", "全介助"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K2_11_ズボン等の着脱, ChoiceTexts, SelectText2, False, False)

        Koumoku = "2-12　外出頻度" + StrMidashi共通
        SelectText2 = New String() {"週１回以上", "月１回以上", "月１回未満"}
        ' 2-12 counts outings by frequency rather than by the level of help, with three choices
        ' from weekly to less than monthly.
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K2_12_外出頻度, ChoiceTexts, SelectText2, False, False)

        Koumoku = "3-1　意思の伝達" + StrMidashi共通
        SelectText2 = New String() {"調査対象者が意思を他者に伝達できる", "ときどき伝達できる", "ほとんど伝達できない", "できない"}
        ' 3-1 is the only item on this page that passes True as the eighth argument; its first
        ' choice label is the longest on the page.
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K3_1_意思の伝達, ChoiceTexts, SelectText2, True, False)

        Koumoku = "3-2　毎日の日課を理解すること" + StrMidashi共通
        SelectText2 = New String() {"できる", "できない"}
        ' 3-2 to 3-5 offer just two choices, できる and できない.
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K3_2_毎日の日課を理解, ChoiceTexts, SelectText2, False, False)

        Koumoku = "3-3　生年月日や年齢を言うこと" + StrMidashi共通
        SelectText2 = New String() {"できる", "できない"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K3_3_生年月日をいう, ChoiceTexts, SelectText2, False, False)

        Koumoku = "3-4　短期記憶（面接調査の直前に何をしていたか思い出す）" + StrMidashi共通
        SelectText2 = New String() {"できる", "できない"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K3_4_短期記憶, ChoiceTexts, SelectText2, False, False)

        Koumoku = "3-5　自分の名前を言うこと" + StrMidashi共通
        SelectText2 = New String() {"できる", "できない"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K3_5_自分の名前を言う, ChoiceTexts, SelectText2, False, False)

        PrintDataListOfList.Add(tmpCells)

    End Sub
    ''' <summary>
    ''' Same layout for 3-6 to 3-9 and 4-1 to 4-7; apart from the two understanding questions, every
    ''' item here uses the three-step ない / ときどきある / ある scale.
    ''' </summary>
    Private Sub printSyurui15(ByVal printWidth As Integer, ByVal grayColor As Color)
        Dim tmpCell As c印刷_Cell
        Dim tmpCells As New List(Of c印刷_Cell)

        Dim Koumoku As String
        Dim ChoiceTexts() As String
        Dim SelectText2() As String

        tmpCell = New c印刷_Cell
        tmpCells.Add(tmpCell)
        With tmpCell
            .NoFrame = True
            .top = 30
            .height = 10
        End With
        ReDim Preserve ChoiceTexts(0)

        Koumoku = "3-6　今の季節を理解すること" + StrMidashi共通
        SelectText2 = New String() {"できる", "できない"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K3_6_今の季節を理解, ChoiceTexts, SelectText2, False, False)

        Koumoku = "3-7　場所の理解（自分がいる場所を答える）" + StrMidashi共通
        SelectText2 = New String() {"できる", "できない"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K3_7_場所の理解, ChoiceTexts, SelectText2, False, False)

        Koumoku = "3-8　徘徊" + StrMidashi共通
        SelectText2 = New String() {"ない", "ときどきある", "ある"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K3_8_徘徊, ChoiceTexts, SelectText2, False, False)

        Koumoku = "3-9　外出すると戻れないこと" + StrMidashi共通
        SelectText2 = New String() {"ない", "ときどきある", "ある"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K3_9_外出して戻れない, ChoiceTexts, SelectText2, False, False)

        Koumoku = "4-1　物を盗られたなどと被害的になること" + StrMidashi共通
        SelectText2 = New String() {"ない", "ときどきある", "ある"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K4_1_被害的, ChoiceTexts, SelectText2, False, False)

        Koumoku = "4-2　作話をすること" + StrMidashi共通
        SelectText2 = New String() {"ない", "ときどきある", "ある"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K4_2_作話, ChoiceTexts, SelectText2, False, False)

        Koumoku = "4-3　泣いたり、笑ったりして感情が不安定になること" + StrMidashi共通
        SelectText2 = New String() {"ない", "ときどきある", "ある"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K4_3_感情が不安定, ChoiceTexts, SelectText2, False, False)

        Koumoku = "4-4　昼夜の逆転" + StrMidashi共通
        SelectText2 = New String() {"ない", "ときどきある", "ある"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K4_4_昼夜逆転, ChoiceTexts, SelectText2, False, False)

        Koumoku = "4-5　しつこく同じ話をすること" + StrMidashi共通
        SelectText2 = New String() {"ない", "ときどきある", "ある"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K4_5_同じ話をする, ChoiceTexts, SelectText2, False, False)

        Koumoku = "4-6　大声をだすこと" + StrMidashi共通
        SelectText2 = New String() {"ない", "ときどきある", "ある"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K4_6_大声を出す, ChoiceTexts, SelectText2, False, False)

        Koumoku = "4-7　介護に抵抗すること" + StrMidashi共通
        SelectText2 = New String() {"ない", "ときどきある", "ある"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K4_7_介護に抵抗, ChoiceTexts, SelectText2, False, False)

        PrintDataListOfList.Add(tmpCells)

    End Sub
    ''' <summary>
    ''' Builds the page for 4-8 to 4-15 on the ない / ときどきある / ある scale, followed by 5-1 and 5-2 with
    ''' three assistance levels.
    ''' </summary>
    Private Sub printSyurui16(ByVal printWidth As Integer, ByVal grayColor As Color)
        Dim tmpCell As c印刷_Cell
        Dim tmpCells As New List(Of c印刷_Cell)

        Dim Koumoku As String
        Dim ChoiceTexts() As String
        Dim SelectText2() As String

        tmpCell = New c印刷_Cell
        tmpCells.Add(tmpCell)
        With tmpCell
            .NoFrame = True
            .top = 30
            .height = 10
        End With
        ReDim Preserve ChoiceTexts(0)

        Koumoku = "4-8　「家に帰る」等と言い落ち着きがないこと" + StrMidashi共通
        SelectText2 = New String() {"ない", "ときどきある", "ある"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K4_8_落ち着きなし, ChoiceTexts, SelectText2, False, False)

        Koumoku = "4-9　一人で外に出たがり目が離せないこと" + StrMidashi共通
        SelectText2 = New String() {"ない", "ときどきある", "ある"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K4_9_一人で出たがる, ChoiceTexts, SelectText2, False, False)

        Koumoku = "4-10　いろいろなものを集めたり、無断でもってくること" + StrMidashi共通
        SelectText2 = New String() {"ない", "ときどきある", "ある"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K4_10_収集癖, ChoiceTexts, SelectText2, False, False)

        Koumoku = "4-11　物を壊したり、衣類を破いたりすること" + StrMidashi共通
        SelectText2 = New String() {"ない", "ときどきある", "ある"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K4_11_物や衣類を壊す, ChoiceTexts, SelectText2, False, False)

        Koumoku = "4-12　ひどい物忘れ" + StrMidashi共通
        SelectText2 = New String() {"ない", "ときどきある", "ある"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K4_12_ひどい物忘れ, ChoiceTexts, SelectText2, False, False)

        Koumoku = "4-13　意味もなく独り言や独り笑いをすること" + StrMidashi共通
        SelectText2 = New String() {"ない", "ときどきある", "ある"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K4_13_独り言独り笑い, ChoiceTexts, SelectText2, False, False)

        Koumoku = "4-14　自分勝手に行動すること" + StrMidashi共通
        SelectText2 = New String() {"ない", "ときどきある", "ある"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K4_14_自分勝手に行動する, ChoiceTexts, SelectText2, False, False)

        Koumoku = "4-15　話がまとまらず、会話にならないこと" + StrMidashi共通
        SelectText2 = New String() {"ない", "ときどきある", "ある"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K4_15_話がまとまらない, ChoiceTexts, SelectText2, False, False)

        Koumoku = "5-1　薬の内服" + StrMidashi共通
        SelectText2 = New String() {"介助されていない", "一部介助", "全介助"}
        ' 5-1 and 5-2 switch to 介助されていない / 一部介助 / 全介助, with no 見守り等 step, unlike 2-1 or 2-10.
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K5_1_薬の内服, ChoiceTexts, SelectText2, False, False)

        Koumoku = "5-2　金銭の管理" + StrMidashi共通
        SelectText2 = New String() {"介助されていない", "一部介助", "全介助"}
        Call subPrint項目内容(tmpCells, tmpCell, printWidth, Koumoku, K5_2_金銭の管理, ChoiceTexts, SelectText2, False, False)

        ' Adds this page's cell list after the others, as a separate entry of PrintDataListOfList.
        PrintDataListOfList.Add(tmpCells)

    End Sub
End Class
