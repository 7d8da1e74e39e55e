''' <summary>
''' Holds one guideline assessment section on cognition and mental and behavioural state, and lays
''' that section out as a list of print cells. Createデータインスタンス and SetParamaterTo関連データAt新規作成時 serve
''' the new and copy interface: a blank instance is made, and its user key, name and sequence number
''' are then taken from a parent record. Printガイドライン builds the page from the top down. It prints a
''' title, then two survey item tables that mix values from the survey sheet with this record's own
''' N3 and N4 fields, then a right-hand column of labelled text blocks whose positions chain from
''' each label cell to the next, and finally the note area. The finished list is added to
''' m印刷処理.PrintDataListOfList.
''' </summary>
Public Class cデータ_ガイドラインN0603_認知精神
        Inherits Abstractデータ_アセスメント_ガイドライン
    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' No field values are carried over here; the result is only a blank instance of this class.
    ''' </summary>
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Createデータインスタンス = New cデータ_ガイドラインN0603_認知精神
    End Function
    ' ''' <summary>
    ' '''  関連データに対する複写内容をセットする　・・・新規作成時　あるいは　複写作成時　新規扱い データに引き渡すパラメータ
    ' ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        ' DirectCast throws InvalidCastException when ParentData is not a cデータ_ガイドライン00_基準.
        With DirectCast(ParentData, cデータ_ガイドライン00_基準)
            ' Only these three fields come from the parent, so the free-text and N-item fields
            ' keep the values the constructor left, which is Nothing for these String fields.
            Me.FK_利用者 = .FK_利用者
            Me.氏名 = .氏名
            Me.登録seq番号 = .登録seq番号
        End With
    End Sub
    ''' <summary>
    ''' Returns the runtime type, so an instance of a subclass would report that subclass rather
    ''' than this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Sub New()
        ' The parameterless form always binds to this section's table, with no item list.
        Me.New(Nothing, "T_アセスメント_ガイドライン0603_認知精神")
    End Sub
    ''' <summary>
    ''' No field is set here beyond what the base constructor does with the item list and table
    ''' name.
    ''' </summary>
    Public Sub New(ByVal itemList As System.Collections.Generic.List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub


    ''' <summary>
    ''' These free-text fields fill the right-hand column and the note area of Printガイドライン, each
    ''' split into lines by MakeSentence before printing.
    ''' </summary>
    Public 家族からの情報と観察 As String, 援助の現状_家族 As String, 援助の現状_サービス As String, 援助の希望_本人 As String, 援助の希望_家族 As String, 援助の計画 As String, 特記_認知精神行動 As String

    ''' <summary>
    ''' This value is stored on this record rather than read from the survey sheet, and it fills the
    ''' 3-10 row of the cognition table.
    ''' </summary>
    Public N3_10_発言対応 As String

    ''' <summary>
    ''' These fields fill rows 4-16 to 4-21, while rows 4-1 to 4-15 are read from the survey sheet
    ''' argument.
    ''' </summary>
    Public N4_16_幻視幻聴 As String, N4_17_暴言暴行 As String, N4_18_徘徊 As String, N4_19_火の始末 As String, N4_20_不潔行為 As String, N4_21_異食行動 As String


    ''' <summary>
    ''' argデータ_認定調査 is dereferenced for many table rows, so passing Nothing raises a
    ''' NullReferenceException before anything is added to the shared print collection.
    ''' </summary>
    Public Overrides Sub Printガイドライン(ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Short, ByVal grayColor As Color, ByVal arg基準データ As cデータ_ガイドライン00_基準, ByVal argデータ_認定調査 As cデータ_利用者情報_認定調査票)

        ' pdList is ByRef, so the caller's list is replaced with a new one, not appended to.
        pdList = New List(Of c印刷_Cell)

        Dim 要介護認定項目欄() As mガイドライン_印刷.cPrint要介護認定項目欄
        Dim wkCell As New c印刷_Cell
        Dim workCell As c印刷_Cell
        Dim tmpCell As c印刷_Cell
        ' This starts as a one-element array, and each text block later replaces it with the
        ' result of MakeSentence and resizes it.
        Dim sentense() As String = New String(0) {}
        ' This starts at 0, is passed as the last argument of the first table call, and is then
        ' read to place the heading of the second table.
        Dim w高さ As Integer

        wkCell = New c印刷_Cell : pdList.Add(wkCell)
        With wkCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = "６-③認知機能"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 0
            .top = 50
            .height = 50
            .width = 780
        End With


        ' The title cell is kept so that the left column below starts from it and not from the
        ' survey tables.
        tmpCell = wkCell
        要介護認定項目欄 = New mガイドライン_印刷.cPrint要介護認定項目欄() {New mガイドライン_印刷.cPrint要介護認定項目欄("3-1", "意思の伝達", argデータ_認定調査.K3_1_意思の伝達, 4), New mガイドライン_印刷.cPrint要介護認定項目欄("3-2", "毎日の日課を理解する", argデータ_認定調査.K3_2_毎日の日課を理解, 2), New mガイドライン_印刷.cPrint要介護認定項目欄("3-3", "生年月日や年齢を答える", argデータ_認定調査.K3_3_生年月日をいう, 2), New mガイドライン_印刷.cPrint要介護認定項目欄("3-4", "面接調査の直前記憶", argデータ_認定調査.K3_4_短期記憶, 2), New mガイドライン_印刷.cPrint要介護認定項目欄("3-5", "自分の名前を答える", argデータ_認定調査.K3_5_自分の名前を言う, 2), New mガイドライン_印刷.cPrint要介護認定項目欄("3-6", "今の季節を理解する", argデータ_認定調査.K3_6_今の季節を理解, 2), New mガイドライン_印刷.cPrint要介護認定項目欄("3-7", "自分のいる場所を答える", argデータ_認定調査.K3_7_場所の理解, 2), New mガイドライン_印刷.cPrint要介護認定項目欄("3-8", "徘徊", argデータ_認定調査.K3_8_徘徊, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("3-9", "外出すると戻れない（迷子）", argデータ_認定調査.K3_9_外出して戻れない, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("3-10", "介護者への発言", N3_10_発言対応, 3)}
        ' The trailing number on each row is 4 for 3-1, 2 for 3-2 to 3-7 and 3 for the rest, and
        ' the 3-10 value comes from N3_10_発言対応 rather than from the survey sheet.
        Call mガイドライン_印刷.Printガイドライン要介護認定項目欄(pdList, wkCell, 要介護認定項目欄, 60, 460, 140, 1, w高さ)

        要介護認定項目欄 = New mガイドライン_印刷.cPrint要介護認定項目欄() {New mガイドライン_印刷.cPrint要介護認定項目欄("4-1", "被害妄想（物を盗られたなど）", argデータ_認定調査.K4_1_被害的, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-2", "作話をする", argデータ_認定調査.K4_2_作話, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-3", "感情が不安定になる", argデータ_認定調査.K4_3_感情が不安定, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-4", "昼夜の逆転", argデータ_認定調査.K4_4_昼夜逆転, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-5", "しつこく同じ話をする", argデータ_認定調査.K4_5_同じ話をする, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-6", "大声を出す", argデータ_認定調査.K4_6_大声を出す, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-7", "介護に抵抗する", argデータ_認定調査.K4_7_介護に抵抗, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-8", "落ち着きがない（「家に帰る」等）", argデータ_認定調査.K4_8_落ち着きなし, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-9", "外に出たがり目が離せない", argデータ_認定調査.K4_9_一人で出たがる, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-10", "ものを集める、無断で持ってくる", argデータ_認定調査.K4_10_収集癖, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-11", "物を壊す、衣服を破く", argデータ_認定調査.K4_11_物や衣類を壊す, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-12", "ひどい物忘れ", argデータ_認定調査.K4_12_ひどい物忘れ, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-13", "独り言や独り笑い", argデータ_認定調査.K4_13_独り言独り笑い, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-14", "自分勝手な行動", argデータ_認定調査.K4_14_自分勝手に行動する, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-15", "話がまとまらない、会話にならない", argデータ_認定調査.K4_15_話がまとまらない, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-16", "幻視・幻聴", Me.N4_16_幻視幻聴, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-17", "暴言・暴力", Me.N4_17_暴言暴行, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-18", "目的なく動き回る", Me.N4_18_徘徊, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-19", "火の始末・管理", Me.N4_19_火の始末, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-20", "不潔行為", Me.N4_20_不潔行為, 3), New mガイドライン_印刷.cPrint要介護認定項目欄("4-21", "異食行動", Me.N4_21_異食行動, 3)}

        ' The heading's top is overwritten with w高さ + 50, so where it lands depends on what the
        ' first call leaves in w高さ. If w高さ is still 0, the heading sits at top 50, the same top as
        ' the title.
        wkCell = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With wkCell
            .Text1 = "●6-④精神・行動障害"
            .top = w高さ + 50
        End With
        ' This table uses the 4-x array built above, so rows 4-16 to 4-21 print this record's N4
        ' fields.
        Call mガイドライン_印刷.Printガイドライン要介護認定項目欄(pdList, wkCell, 要介護認定項目欄, 70, 460, 120, 6, 0)



        '' ''left調整
        wkCell = tmpCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With wkCell
            .Fontsize = 8
            .NoFrame = False
            ' Because the title's left is 0, the label column starts at 760. The 600 height frames
            ' the first text block.
            .left = .left + 760
            .height = 600
            .width = 60
        End With
        ' tmpCell holds the current label cell. Each following block is copied downward from it
        ' with a 20 gap, so the blocks must stay in this order.
        tmpCell = wkCell
        tmpCell.Cell縦書き(pdList, "家族等からの情報と観察", 100, 30, 8, wkCell.FontName)
        wkCell = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        wkCell.width = 1000
        ' 32 is used for the 1000-wide boxes and 16 for the 500-wide ones.
        sentense = MakeSentence(家族からの情報と観察, 32, vbCrLf, False)


        ' Resizing to 16 elements pads short text with Nothing entries, which print as blank rows,
        ' and drops any line past index 15. Index 0 is never printed, and fifteen rows of 40 give
        ' 600, the height of this block's frame.
        ReDim Preserve sentense(15)
        Dim i As Integer
        For i = 1 To 15
            If i = 1 Then
                ' The first row is placed over the text box and moved 10 lower, and each later row
                ' is copied downward from the row before it.
                workCell = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                workCell.top = workCell.top + 10
            Else
                workCell = workCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            End If
            With workCell
                .NoFrame = True
                .Text1 = sentense(i)
                .height = 40
            End With
        Next
        ' The height is set after the copy, so the next frame does not keep the 600 height of the
        ' block above.
        wkCell = tmpCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With wkCell
            .top = .top + 20
            .height = 350
        End With


        tmpCell = wkCell
        tmpCell.Cell縦書き(pdList, "援助の現状", 100, 30, 8, wkCell.FontName)

        Dim j As Integer
        ' Two 500-wide columns side by side take the same 1000 width as the single text boxes in
        ' the other blocks.
        For j = 1 To 2
            ' On the second pass this copies rightward from the first 500-wide column, so the two
            ' columns sit side by side.
            wkCell = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            wkCell.width = 500
            If j = 1 Then
                sentense = MakeSentence(援助の現状_家族, 16, vbCrLf, False)
            Else
                sentense = MakeSentence(援助の現状_サービス, 16, vbCrLf, False)
            End If

            ' Only indexes 1 to 7 are printed, because row 0 holds the column heading. Text past
            ' seven lines is not shown. Seven text rows plus the heading, each 40 high, make 320,
            ' which fits inside the 350-high frame.
            ReDim Preserve sentense(10)
            Dim k As Integer
            For k = 0 To 7
                If k = 0 Then
                    workCell = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                    workCell.top = workCell.top + 10
                Else
                    workCell = workCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
                End If
                With workCell
                    .NoFrame = True
                    If k = 0 Then
                        If j = 1 Then
                            .Text1 = "（家族）"
                        Else
                            .Text1 = "（サービス）"
                        End If

                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    Else
                        .Text1 = sentense(k)
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    End If
                    .height = 40
                End With
            Next
        Next

        ' This is the same label step as above, now for the 援助の希望 本人 block.
        wkCell = tmpCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With wkCell
            .top = .top + 20
            .height = 350
        End With

        tmpCell = wkCell

        ' This cell sits over the label cell and is widened to span the label and the text box, 60
        ' + 1000 = 1060, giving one bold frame around the whole block.
        workCell = tmpCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With workCell
            ' FrameBold is set only on the two 1060-wide overlay cells, which are the ones for the
            ' 本人 wishes and for 援助の計画.
            .FrameBold = 5
            .width = .width + 1000
        End With
        tmpCell.Cell縦書き(pdList, "援助の希望 本人", 50, 30, 8, wkCell.FontName)

        wkCell = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        wkCell.width = 1000
        sentense = MakeSentence(援助の希望_本人, 32, vbCrLf, False)


        ' Eight rows of 40 (320) fit the 350-high frame.
        ReDim Preserve sentense(8)
        Dim l As Integer
        For l = 1 To 8
            If l = 1 Then
                workCell = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                workCell.top = workCell.top + 10
            Else
                workCell = workCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            End If
            With workCell
                .NoFrame = True
                .Text1 = sentense(l)
                .height = 40
            End With
        Next
        wkCell = tmpCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With wkCell
            .top = .top + 20
            ' At 170 high this block is smaller than the 350 of its neighbours, to match its four
            ' text rows.
            .height = 170
        End With

        tmpCell = wkCell
        ' Labelled only 援助の希望, this block prints the family's wishes. It sits under the
        ' bold-framed 本人 block and has no bold frame of its own.
        tmpCell.Cell縦書き(pdList, "援助の希望", 10, 30, 8, wkCell.FontName)
        wkCell = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        wkCell.width = 1000
        sentense = MakeSentence(援助の希望_家族, 32, vbCrLf, False)


        ' Four rows of 40 (160) fit the 170-high frame.
        ReDim Preserve sentense(4)
        Dim m As Integer
        For m = 1 To 4
            If m = 1 Then
                workCell = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                workCell.top = workCell.top + 10
            Else
                workCell = workCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            End If
            With workCell
                .NoFrame = True
                .Text1 = sentense(m)
                .height = 40
            End With
        Next
        wkCell = tmpCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With wkCell
            .top = .top + 20
            .height = 350
        End With

        tmpCell = wkCell

        workCell = tmpCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With workCell
            .FrameBold = 5
            .width = .width + 1000
        End With
        tmpCell.Cell縦書き(pdList, "援助の計画", 80, 30, 8, wkCell.FontName)
        wkCell = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        wkCell.width = 1000
        ' As with the other 1000-wide boxes, only indexes 1 to 8 are printed, so any text past
        ' eight lines is not shown.
        sentense = MakeSentence(援助の計画, 32, vbCrLf, False)


        ' Eight rows of 40 (320) fit the 350-high frame.
        ReDim Preserve sentense(8)
        Dim n As Integer
        For n = 1 To 8
            If n = 1 Then
                workCell = wkCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                workCell.top = workCell.top + 10
            Else
                workCell = workCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            End If
            With workCell
                .NoFrame = True
                .Text1 = sentense(n)
                .height = 40
            End With
        Next
        ' The height is not reset here, so the note area's starting cell keeps the 350 height of
        ' the label cell it is copied from.
        wkCell = tmpCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With wkCell
            .top = .top + 20
            .NoFrame = True
        End With

        ' The 1060 width matches the framed blocks above, 60 + 1000.
        Printガイドライン特記(pdList, wkCell, 特記_認知精神行動, 5, 34, 240, 1060, 0)

        ' Each call adds one more list to the shared print collection.
        m印刷処理.PrintDataListOfList.Add(pdList)


    End Sub

End Class
