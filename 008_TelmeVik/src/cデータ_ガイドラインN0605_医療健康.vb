''' <summary>
''' Holds one record of the medical and health section of a guideline assessment and renders it as
''' one printable page. A new record is created through the interface methods, which return an empty
''' instance and then copy the user key, name and sequence number from a parent base record.
''' Printガイドライン builds a fresh list of print cells in blocks: the twelve special treatments from the
''' certification survey with circled numbers, a support table, "current" and "plan" check columns
''' for 21 procedures, a free-text note, and transcribed physician-opinion sections (1) to (7). Each
''' checkbox is drawn as ■ or □ from the stored codes, and the finished list is added to the shared
''' print collection.
''' </summary>
Public Class cデータ_ガイドラインN0605_医療健康
    Inherits Abstractデータ_アセスメント_ガイドライン
    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' Four strings for each of six care items K1 to K6. Printガイドライン passes them, in the order 家族,
    ''' サービス, 希望, 要援助, as columns two to five of the ttt table.
    ''' </summary>
    Public K1_測定観察_家族 As String
    Public K1_測定観察_サービス As String
    Public K1_測定観察_希望 As String
    Public K1_測定観察_要援助 As String
    Public K2_薬剤の管理_家族 As String
    Public K2_薬剤の管理_サービス As String
    Public K2_薬剤の管理_希望 As String
    Public K2_薬剤の管理_要援助 As String
    Public K3_薬剤の使用_家族 As String
    Public K3_薬剤の使用_サービス As String
    Public K3_薬剤の使用_希望 As String
    Public K3_薬剤の使用_要援助 As String
    Public K4_受診検査介助_家族 As String
    Public K4_受診検査介助_サービス As String
    Public K4_受診検査介助_希望 As String
    Public K4_受診検査介助_要援助 As String
    Public K5_リハビリ_家族 As String
    Public K5_リハビリ_サービス As String
    Public K5_リハビリ_希望 As String
    Public K5_リハビリ_要援助 As String
    Public K6_医療処置の管理_家族 As String
    Public K6_医療処置の管理_サービス As String
    Public K6_医療処置の管理_希望 As String
    Public K6_医療処置の管理_要援助 As String
    ''' <summary>
    ''' Current state of 21 procedures. The order G01 to G21 must match both the Flag1 array and the
    ''' StrArray2 labels, because the print loop pairs Flag1(i) with StrArray2(i) by index.
    ''' </summary>
    Public G01_バイタルサインのチェック_現状 As Boolean
    Public G02_定期的な症状観察_現状 As Boolean
    Public G03_内服薬_現状 As Boolean
    Public G04_坐薬_現状 As Boolean
    Public G05_眼耳鼻外用薬使用_現状 As Boolean
    Public G06_温冷あん法_現状 As Boolean
    Public G07_注射_現状 As Boolean
    Public G08_吸引_現状 As Boolean
    Public G09_吸入_現状 As Boolean
    Public G10_自己注射_現状 As Boolean
    Public G11_経管栄養法_現状 As Boolean
    Public G12_中心静脈栄養法_現状 As Boolean
    Public G13_酸素療法_現状 As Boolean
    Public G14_人工呼吸療法_現状 As Boolean
    Public G15_気管カニューレ管理_現状 As Boolean
    Public G16_自己導尿_現状 As Boolean
    Public G17_自己腹膜かん流_現状 As Boolean
    Public G18_膀胱留置カテーテル管理_現状 As Boolean
    Public G19_人工肛門膀胱_現状 As Boolean
    Public G20_疼痛管理_現状 As Boolean
    Public G21_褥瘡管理_現状 As Boolean

    ''' <summary>
    ''' Plan flags for the same 21 procedures, in the same order, collected into Flag2. They print
    ''' in the 計画 column next to the matching 現状 flag.
    ''' </summary>
    Public G01_バイタルサインのチェック_計画 As Boolean
    Public G02_定期的な症状観察_計画 As Boolean
    Public G03_内服薬_計画 As Boolean
    Public G04_坐薬_計画 As Boolean
    Public G05_眼耳鼻外用薬使用_計画 As Boolean
    Public G06_温冷あん法_計画 As Boolean
    Public G07_注射_計画 As Boolean
    Public G08_吸引_計画 As Boolean
    Public G09_吸入_計画 As Boolean
    Public G10_自己注射_計画 As Boolean
    Public G11_経管栄養法_計画 As Boolean
    Public G12_中心静脈栄養法_計画 As Boolean
    Public G13_酸素療法_計画 As Boolean
    Public G14_人工呼吸療法_計画 As Boolean
    Public G15_気管カニューレ管理_計画 As Boolean
    Public G16_自己導尿_計画 As Boolean
    Public G17_自己腹膜かん流_計画 As Boolean
    Public G18_膀胱留置カテーテル管理_計画 As Boolean
    Public G19_人工肛門膀胱_計画 As Boolean
    Public G20_疼痛管理_計画 As Boolean
    Public G21_褥瘡管理_計画 As Boolean
    ''' <summary>
    ''' Free text passed to Printガイドライン特記 for the note block.
    ''' </summary>
    Public 特記_医療健康 As String
    ''' <summary>
    ''' Single-choice codes. "1", "2" or "3" checks the first, second or third box. Any other value,
    ''' including Nothing or an empty string, leaves all three boxes unchecked.
    ''' </summary>
    Public 移動_屋外歩行 As String
    Public 移動_車いすの使用 As String
    ''' <summary>
    ''' Multiple-choice flags for walking aids. Each one is tested on its own, so any combination of
    ''' them can print as checked.
    ''' </summary>
    Public 移動_装具使用_ない As Boolean
    Public 移動_装具使用_屋外 As Boolean
    Public 移動_装具使用_屋内 As Boolean
    ''' <summary>
    ''' 食事行為 and 栄養状態 use codes "1" and "2" for their two boxes. 留意点 is printed as free text inside
    ''' a blank bracket.
    ''' </summary>
    Public 栄養_食事行為 As String
    Public 栄養_栄養状態 As String
    Public 栄養_留意点 As String
    ''' <summary>
    ''' Independent flags, so any number of them can be checked. 対処方針_その他内容 and 対処方針_文章 are overlaid
    ''' as text inside blank brackets on the form.
    ''' </summary>
    Public 対処方針_尿失禁 As Boolean
    Public 対処方針_転倒骨折 As Boolean
    Public 対処方針_移動能力低下 As Boolean
    Public 対処方針_褥瘡 As Boolean
    Public 対処方針_心肺機能低下 As Boolean
    Public 対処方針_閉じこもり As Boolean
    Public 対処方針_意欲低下 As Boolean
    Public 対処方針_徘徊 As Boolean
    Public 対処方針_低栄養 As Boolean
    Public 対処方針_摂食嚥下機能低下 As Boolean
    Public 対処方針_脱水 As Boolean
    Public 対処方針_易感染症 As Boolean
    Public 対処方針_がん等による疼痛 As Boolean
    Public 対処方針_その他 As Boolean
    Public 対処方針_その他内容 As String
    Public 対処方針_文章 As String
    Public 改善の見通し As String
    ''' <summary>
    ''' Independent flags for section (5). They are laid out as a three-row grid, not in the order
    ''' they are declared.
    ''' </summary>
    Public 医学的管理_訪問診療 As Boolean
    Public 医学的管理_訪問看護 As Boolean
    Public 医学的管理_訪問リハビリ As Boolean
    Public 医学的管理_通所リハ As Boolean
    Public 医学的管理_短期入所療養介護 As Boolean
    Public 医学的管理_訪問歯科診療 As Boolean
    Public 医学的管理_訪問歯科衛生指導 As Boolean
    Public 医学的管理_訪問薬剤管理指導 As Boolean
    Public 医学的管理_栄養食事指導 As Boolean
    Public 医学的管理_その他 As Boolean
    ''' <summary>
    ''' Printed 40 units inside the blank bracket after the その他 box of section (5).
    ''' </summary>
    Public 医学的管理_その他_内容 As String
    Public 医学的管理_看護職員相談支援 As Boolean
    ''' <summary>
    ''' Each pair is given to Print留意事項. The first string is matched exactly against "特になし" or "あり"
    ''' to choose the checked box; the _内容 string is written inside the bracket.
    ''' </summary>
    Public 介護サービス_血圧 As String
    Public 介護サービス_血圧_内容 As String
    Public 介護サービス_嚥下 As String
    Public 介護サービス_嚥下_内容 As String
    Public 介護サービス_摂食 As String
    Public 介護サービス_摂食_内容 As String
    Public 介護サービス_移動 As String
    Public 介護サービス_移動_内容 As String
    Public 介護サービス_運動 As String
    Public 介護サービス_運動_内容 As String
    Public 介護サービス_その他 As String
    ''' <summary>
    ''' Compared literally with the box labels "無", "有" and "不明", not with numeric codes. 感染症有無_内容
    ''' fills the bracket after "有".
    ''' </summary>
    Public 感染症有無 As String
    Public 感染症有無_内容 As String

    ''' <summary>
    ''' Used by the copy and new-record flow to get a blank instance of this exact type. No field
    ''' values are carried over.
    ''' </summary>
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_ガイドラインN0605_医療健康
    End Function

    ''' <summary>
    ''' Gives a new record its identity from the parent. The cast fails with InvalidCastException if
    ''' the parent is not a cデータ_ガイドライン00_基準, and a Nothing parent fails when the With block reads
    ''' its members.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        With CType(ParentData, cデータ_ガイドライン00_基準)
            Me.FK_利用者 = .FK_利用者
            Me.氏名 = .氏名
            Me.登録seq番号 = .登録seq番号
        End With
    End Sub

    ''' <summary>
    ''' Returns the runtime type, so a derived class reports its own type and not this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' The default constructor passes no item list and fixes the table name this record maps to.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_アセスメント_ガイドライン0605_医療健康")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    ''' <summary>
    ''' Replaces pdList with a new list, fills it with every cell of the page, and appends it to the
    ''' shared print collection. Layout positions are absolute numbers. The first block starts at
    ''' top 100 (the title at 50 plus its height of 50), and the other blocks position themselves
    ''' from startPosT.
    ''' </summary>
    Public Overrides Sub Printガイドライン( _
                 ByRef pdList As List(Of c印刷_Cell), _
                 ByVal printWidth As Short, ByVal grayColor As System.Drawing.Color, ByVal arg基準データ As cデータ_ガイドライン00_基準, ByVal argデータ_認定調査 As cデータ_利用者情報_認定調査票)
        Dim bCell As c印刷_Cell
        Dim RowHeight As Integer
        Dim startPosL, startPosT As Integer
        Dim cell特記 As c印刷_Cell
        Dim cell番号 As c印刷_Cell
        Dim Flag() As Boolean
        Dim Flag1() As Boolean
        Dim Flag2() As Boolean
        Dim earray() As String
        Dim iCnt, H As Integer

        ' Any list the caller passed in is discarded; the new list is returned to the caller
        ' through ByRef.
        pdList = New List(Of c印刷_Cell)

        ' The title cell. Later cells copied from it take its font, which keeps the layout to one
        ' font family.
        bCell = New c印刷_Cell
        pdList.Add(bCell)
        With bCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False

            .Text1 = "●６-⑥医療・健康関係"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .left = 0
            ' startPosT becomes 50 + 50 = 100. This is the top edge shared by the certification
            ' block, the support table, the check columns and the physician section.
            .top = 50
            .height = 50
            .width = 780
            startPosT = .top + .height
        End With

        ' Copies the title at the same position, right-aligned and narrower, to print the note
        ' about the attending physician.
        cell特記 = bCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cell特記
            .Fontsize = 8
            .Text1 = "※計画をする際には主治医の意見を求める必要あり"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .width = printWidth - 100
        End With

        ' Nine standard rows of 90 units, followed by three taller rows. These sizes have to agree
        ' with the Select Case inside the item loop.
        Dim checkWid As Integer = 90
        Const checkBunkatsuNum As Integer = 9

        Dim 訪問看護_欄1Height As Integer = 120
        Dim 訪問入浴_欄1Height As Integer = 120

        Dim 鼻17Height As Integer = 140

        ' Grey vertical header spanning the whole certification block.
        bCell = bCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With bCell
            .NoFrame = False
            .BackColor = grayColor
            ' 90 × 9 + 120 + 120 + 140 = 1190. This equals the 810-unit 処置内容 cell plus the
            ' 380-unit 特別な対応 cell stacked beside it.
            .height = checkWid * checkBunkatsuNum + 訪問看護_欄1Height + 訪問入浴_欄1Height + 鼻17Height
            .width = 60
        End With
        ' Writes the header text vertically inside the grey cell.
        bCell.Cell縦書き(pdList, "要 介 護 認 定 項 目", 400, 35, 8, bCell.FontName)
        ' The 処置内容 label cell, 810 units high, so that it sits beside item rows 0 to 8.
        bCell = bCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With bCell
            .BackColor = Color.Transparent
            .height = checkWid * checkBunkatsuNum
        End With
        ' cell特記 is reused here to point at the 処置内容 cell, so that at iCnt = 0 the first item row
        ' is copied to its right. The note cell stays in pdList.
        cell特記 = bCell
        bCell.Cell縦書き(pdList, "処置内容", 300, 35, 8, bCell.FontName)
        ' The 特別な対応 cell below is 120 + 120 + 140 = 380 high, matching item rows 9 to 11.
        bCell = bCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With bCell
            .height = 訪問看護_欄1Height + 訪問入浴_欄1Height + 鼻17Height
        End With
        bCell.Cell縦書き(pdList, "特別な対応", 100, 35, 8, bCell.FontName)
        ' Twelve survey flags in the same order as the twelve labels in StrArray1. The loop below
        ' indexes both arrays with iCnt from 0 to 11.
        With argデータ_認定調査
            Flag = New Boolean() { _
                    .K6_1_点滴の管理, _
                    .K6_2_中心静脈栄養, _
                    .K6_3_透析, _
                    .K6_4_ストーマの処置, _
                    .K6_5_酸素療法, _
                    .K6_6_レスピレーター, _
                    .K6_7_気管切開の処置, _
                    .K6_8_疼痛の介護, _
                    .K6_9_経管栄養, _
                    .K6_10_モニター測定, _
                    .K6_11_じょくそうの処置, _
                    .K6_12_カテーテル _
                     }
        End With
        ' The first row starts to the right of the label cell, and each later row is copied below
        ' the previous one.
        For iCnt = 0 To 11
            If iCnt = 0 Then
                bCell = cell特記.CellCopy(pdList, en.印刷セル_コピー方向.右)
            Else
                bCell = bCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            End If

            With bCell
                .width = 420
                ' Rows 0 to 8 are 90 each, which fills 810 units. Rows 9, 10 and 11 take 120, 120
                ' and 140, which fills the 380-unit 特別な対応 cell.
                Select Case iCnt
                    Case 9
                        .height = 訪問看護_欄1Height
                    Case 10
                        .height = 訪問入浴_欄1Height
                    Case 11
                        .height = 鼻17Height
                    Case Else
                        .height = checkWid
                End Select
            End With
            ' Overlays a frameless 50-wide number cell on the row. The row's frame stays as the
            ' outline.
            cell番号 = bCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With cell番号
                .Fontsize = 8
                .NoFrame = True
                .width = 50
                ' A survey flag that is set circles the item number (WithCircle 25). When it is
                ' not set, the number prints plain.
                If Flag(iCnt) = True Then
                    .WithCircle = 25
                End If
                .Text1 = CStr(iCnt + 1) & "．"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With

            ' Labels use Chr(13) to mark line breaks. The Split below turns each break into a
            ' separate stacked cell.
            Dim StrArray1() As String = {"点滴の管理", "中心静脈栄養", "透析", "ストーマ（人工肛門）" & Chr(13) & "の処置", "酸素療法", _
                                        "レスピレーター" & Chr(13) & "（人工呼吸器）", "気管切開の処置", _
                                        "疼痛の看護", "経管栄養", "モニター測定" & Chr(13) & "（血圧、心拍、酸素飽和度" & Chr(13) & "等）", _
                                        "じょくそうの処置", _
                                        "カテーテル" & Chr(13) & "（コンドームカテーテル、" & Chr(13) & "留置カテーテル、ウロ" & Chr(13) & "ストーマ等）"}

            ' vbCr is the same character as Chr(13), so for example "透析" gives one line and the
            ' カテーテル label gives four.
            earray = Split(StrArray1(iCnt), vbCr)
            Dim fcell54 As c印刷_Cell
            ' The first line goes to the right of the number cell, and each further line goes
            ' below the previous one.
            For H = 0 To earray.Length - 1
                If H = 0 Then
                    cell番号 = cell番号.CellCopy(pdList, en.印刷セル_コピー方向.右)
                Else
                    cell番号 = cell番号.CellCopy(pdList, en.印刷セル_コピー方向.下)
                End If
                fcell54 = cell番号
                With fcell54
                    .Text1 = earray(H)
                    ' Divides the row height evenly among the label's lines. For example, row 11
                    ' (140) with 4 lines gives 35 each, row 9 (120) with 3 lines gives 40, and a
                    ' two-line row of 90 gives 45.
                    .height = CInt(bCell.height / earray.Length)
                End With
            Next
        Next iCnt


        ' New anchor for the support table: top 100, left 580.
        bCell = New c印刷_Cell
        pdList.Add(bCell)
        With bCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .top = startPosT
            .left = 580
        End With

        Dim cell1 As c印刷_Cell

        ' Line-attribute cells with zero height, offset from the anchor to left 1180. They form a
        ' chain stepping down by 120, then 90, then 70.
        cell1 = bCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cell1
            .AttrLine = True
            .left += 600
            .top += 120
            .width = 90
            .height = 0
        End With


        cell1 = cell1.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cell1
            .top += 90
        End With
        cell1 = cell1.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cell1
            .top += 70
        End With
        ' Same-position copies with heights 200, 400 and then 450 (moved down 225) add vertical
        ' strokes from the same point.
        cell1 = cell1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cell1
            .height = 200
        End With
        cell1 = cell1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cell1
            .height = 400
        End With
        cell1 = cell1.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cell1
            .top += 225
            .height = 450
        End With

        ' Two empty column headings are passed to the table printer.
        Dim head2() As String = {"", ""}


        ' Six rows of five columns: the row label (Chr(13) marks a break), then the K fields in
        ' the order 家族, サービス, 希望, 要援助.
        Dim ttt(,) As String = { _
                     {"測定・観察", K1_測定観察_家族, K1_測定観察_サービス, K1_測定観察_希望, K1_測定観察_要援助}, _
                     {"薬剤の管理" & Chr(13) & "作成代行", K2_薬剤の管理_家族, K2_薬剤の管理_サービス, K2_薬剤の管理_希望, K2_薬剤の管理_要援助}, _
                     {"薬剤の使用", K3_薬剤の使用_家族, K3_薬剤の使用_サービス, K3_薬剤の使用_希望, K3_薬剤の使用_要援助}, _
                     {"受診・検査" & Chr(13) & "介助", K4_受診検査介助_家族, K4_受診検査介助_サービス, K4_受診検査介助_希望, K4_受診検査介助_要援助}, _
                     {"リハビリテー" & Chr(13) & "ション", K5_リハビリ_家族, K5_リハビリ_サービス, K5_リハビリ_希望, K5_リハビリ_要援助}, _
                     {"医療処置" & Chr(13) & "の管理", K6_医療処置の管理_家族, K6_医療処置の管理_サービス, K6_医療処置の管理_希望, K6_医療処置の管理_要援助} _
                    }
        ' The support table is drawn from the anchor at left 580. RowHeight is not assigned
        ' anywhere else in this method, so the top of the note block below depends on what this
        ' call leaves in it.
        Printガイドライン要援助目欄(pdList, bCell, 100, head2, ttt, RowHeight)

        ' 21 current-state flags for column j = 0.
        Flag1 = New Boolean() { _
                G01_バイタルサインのチェック_現状, _
                G02_定期的な症状観察_現状, _
                G03_内服薬_現状, _
                G04_坐薬_現状, _
                G05_眼耳鼻外用薬使用_現状, _
                G06_温冷あん法_現状, _
                G07_注射_現状, _
                G08_吸引_現状, _
                G09_吸入_現状, _
                G10_自己注射_現状, _
                G11_経管栄養法_現状, _
                G12_中心静脈栄養法_現状, _
                G13_酸素療法_現状, _
                G14_人工呼吸療法_現状, _
                G15_気管カニューレ管理_現状, _
                G16_自己導尿_現状, _
                G17_自己腹膜かん流_現状, _
                G18_膀胱留置カテーテル管理_現状, _
                G19_人工肛門膀胱_現状, _
                G20_疼痛管理_現状, _
                G21_褥瘡管理_現状 _
                    }
        ' 21 plan flags for column j = 1.
        Flag2 = New Boolean() { _
                G01_バイタルサインのチェック_計画, _
                G02_定期的な症状観察_計画, _
                G03_内服薬_計画, _
                G04_坐薬_計画, _
                G05_眼耳鼻外用薬使用_計画, _
                G06_温冷あん法_計画, _
                G07_注射_計画, _
                G08_吸引_計画, _
                G09_吸入_計画, _
                G10_自己注射_計画, _
                G11_経管栄養法_計画, _
                G12_中心静脈栄養法_計画, _
                G13_酸素療法_計画, _
                G14_人工呼吸療法_計画, _
                G15_気管カニューレ管理_計画, _
                G16_自己導尿_計画, _
                G17_自己腹膜かん流_計画, _
                G18_膀胱留置カテーテル管理_計画, _
                G19_人工肛門膀胱_計画, _
                G20_疼痛管理_計画, _
                G21_褥瘡管理_計画 _
                    }


        ' Labels for column j = 2, matched to Flag1 and Flag2 by index.
        Dim StrArray2() As String = { _
                                    "バイタルサインのチェック", "定期的な病状観察", "内服薬", "坐薬（緩下剤、解熱剤等）", _
                                    "眼・耳・鼻等の外用薬の使用等", _
                                    "温・冷あん法、湿布貼付等", "注射", "吸引", _
                                    "吸入", "自己注射（インスリン療法）", "経管栄養法", "中心静脈栄養法", _
                                    "酸素療法", "人工呼吸療法", "気管カニューレ管理", "自己導尿", _
                                    "自己腹膜灌流", "膀胱留置カテーテル管理", "人工肛門・人工膀胱管理", _
                                    "疼痛管理", "褥瘡管理" _
                                    }
        ' startPosL is reused here as the row unit of 50. The column lefts are 1270 for 現状, 1320
        ' for 計画 and 1370 for 具体的内容 (width 420).
        startPosL = 50
        Const checkBoxWidth As Integer = 1270
        Dim i, j As Integer
        Dim tcell As c印刷_Cell
        Dim flg As Boolean

        ' One pass per column: j = 0 is current, j = 1 is plan, j = 2 is the text labels. Each
        ' pass draws an 80-high header, group frames, and 21 rows.
        For j = 0 To 2
            bCell = New c印刷_Cell
            pdList.Add(bCell)
            With bCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 6
                .top = startPosT
                .height = 80
                .width = 50
                If j = 0 Then
                    .left = checkBoxWidth
                    .Text1 = "現"
                    .Text2 = "状"
                    .Text3 = "↓"
                ElseIf j = 1 Then
                    .Text1 = "計"
                    .Text2 = "画"
                    .Text3 = "↓"
                    .left = checkBoxWidth + .width
                ElseIf j = 2 Then
                    .Fontsize = 8
                    .Text1 = "具体的内容"
                    .left = checkBoxWidth + 100
                    .width = 420
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            End With
            ' cell1 keeps the header, and the 21 rows below are chained from it.
            cell1 = bCell
            ' Only the plan column gets a bold outline.
            If j = 1 Then
                tcell = bCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With tcell
                    .FrameBold = 5
                    ' 80 + 50 × 21 = 1130, so the outline covers the header and all 21 rows.
                    .height += startPosL * 21
                End With
            End If
            ' Group frames of 100, 250, 100 and 600 make up 1050 = 21 × 50. They box items 0–1,
            ' 2–6, 7–8 and 9–20.
            bCell = bCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With bCell
                .height = startPosL * 2
            End With
            bCell = bCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With bCell
                .height = startPosL * 5
            End With
            bCell = bCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With bCell
                .height = startPosL * 2
            End With
            bCell = bCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With bCell
                .height = startPosL * 12
            End With

            ' For j = 2, flg stays False and is not used, because that branch prints the label
            ' instead.
            For i = 0 To 20
                flg = False
                If j = 0 Then
                    flg = Flag1(i)
                ElseIf j = 1 Then
                    flg = Flag2(i)
                End If

                ' Each row is 50 high and chained downward from the previous row, starting under
                ' the 80-high header.
                cell1 = cell1.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With cell1
                    .Fontsize = 8
                    .NoFrame = True
                    .height = startPosL
                    If j = 2 Then
                        .Text1 = StrArray2(i)
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    Else
                        If flg = True Then
                            .Text1 = "■"
                        Else
                            .Text1 = "□"
                        End If
                    End If
                End With
            Next
        Next

        ' The note block sits 50 below RowHeight at left 580, under the support table.
        bCell = New c印刷_Cell
        pdList.Add(bCell)
        With bCell
            .top = RowHeight + 50
            .left = 580
        End With
        ' Passes the note text with layout numbers. startPosT is the reference top.
        Printガイドライン特記(pdList, bCell, 特記_医療健康, 15, 17, 600, 600, startPosT)

        ' The physician section starts at left 0, 50 below startPosT.
        bCell = New c印刷_Cell
        pdList.Add(bCell)
        With bCell
            .top = startPosT + 50
            .left = 0
            .Text1 = "介護に関する医師の意見（「主治医意見書」を転記）"
        End With

        Dim cellbox1 As New c印刷_Cell
        Dim cell4 As New c印刷_Cell
        ' cellbox1 is the framed box for the current subsection, full print width. Each later
        ' subsection box is copied below the previous one.
        cellbox1 = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.下, 1)
        With cellbox1
            .top = .top + 40
            .NoFrame = False
            .height = 200
            .width = printWidth
        End With
        ' The subsection title is frameless and 50 high, drawn over the top of the box.
        bCell = cellbox1.CellCopy(cellbox1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bCell
            .NoFrame = True
            .Text1 = "（１）移動"
            .height = 50
        End With
        ' Row labels are indented 100 and are 500 wide. cell1 keeps the label so the next row can
        ' be copied below it.
        bCell = bCell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With bCell
            .left = .left + 100
            .Text1 = "屋外歩行"
            .width = 500
        End With
        cell1 = bCell
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "自立"
            ' Radio-style display: only the box whose code matches is filled. The same pattern is
            ' used for codes "2" and "3".
            If 移動_屋外歩行 = "1" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 300
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "介助があればしている"
            If 移動_屋外歩行 = "2" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 400
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "していない"
            If 移動_屋外歩行 = "3" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With
        ' The next row copies from the saved label, not from the last option, so it stays in the
        ' label column.
        bCell = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .Text1 = "車いすの使用"
        End With
        cell1 = bCell
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "用いていない"
            If 移動_車いすの使用 = "1" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 300
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "主に自分で操作している"
            If 移動_車いすの使用 = "2" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 400
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "主に他人が操作している"
            If 移動_車いすの使用 = "3" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

        ' Moved to left 0 and widened by 100 to fit the longer label.
        bCell = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .Text1 = "歩行補助具・装具の使用（複数選択可）"
            .left = 0
            .width += 100
        End With
        cell1 = bCell
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "用いていない"
            ' Boolean tests rather than code comparisons, so more than one walking-aid box can be
            ' filled.
            If 移動_装具使用_ない Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 300
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "屋外で使用"
            If 移動_装具使用_屋外 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 400
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "屋内で使用"
            If 移動_装具使用_屋内 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If

        End With

        ' Box (2), 200 high, placed below box (1).
        bCell = cellbox1.CellCopy(cellbox1, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .height = 200
            cell4.height = cell4.height + bCell.height
        End With
        cellbox1 = bCell
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bCell
            .NoFrame = True
            .Text1 = "（２）栄養・食生活"
            .height = 50
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .left = .left + 100
            .Text1 = "食事行為"
            .width = 500
        End With
        cell1 = bCell
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "自立ないし何とか自分で食べられる"
            ' Code "1" fills the first box and "2" fills the second. Any other value leaves both
            ' empty.
            If 栄養_食事行為 = "1" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 800
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "全面介助"
            If 栄養_食事行為 = "2" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With
        bCell = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .Text1 = "現在の栄養状態"
        End With
        cell1 = bCell
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "良好"
            If 栄養_栄養状態 = "1" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 800
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "不良"
            If 栄養_栄養状態 = "2" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With
        ' The bracket is padded with spaces to reserve room. The note text is then overlaid at the
        ' same spot, shifted 470 to the right.
        bCell = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .left = 0
            .Text1 = "→　栄養・食生活上の留意点（" & Space(82) & "）"
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bCell
            .left = .left + 470
            .Text1 = 栄養_留意点
        End With


        ' Box (3), 200 high. It holds two rows of condition checkboxes with fixed widths chosen
        ' per label.
        bCell = cellbox1.CellCopy(cellbox1, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .height = 200
            cell4.height = cell4.height + bCell.height
        End With
        cellbox1 = bCell
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bCell
            .NoFrame = True
            .Text1 = "（３）現在あるかまたは今後発生の可能性の高い状態とその対処方針"
            .height = 50
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .left = .left + 50
            .Text1 = "尿失禁"
            If 対処方針_尿失禁 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 160
        End With
        ' The first checkbox is saved so the second row can start below it.
        cell1 = bCell
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "転倒・骨折"
            If 対処方針_転倒骨折 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 240
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "移動能力の低下"
            If 対処方針_移動能力低下 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 300
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "褥瘡"
            If 対処方針_褥瘡 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 120
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "心肺機能の低下"
            If 対処方針_心肺機能低下 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 280
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "閉じこもり"
            If 対処方針_閉じこもり Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 240
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "意欲低下"
            If 対処方針_意欲低下 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 200
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "徘徊"
            If 対処方針_徘徊 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With
        bCell = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .Text1 = "低栄養"
            If 対処方針_低栄養 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 160
        End With
        cell1 = bCell
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "摂食・嚥下機能低下"
            If 対処方針_摂食嚥下機能低下 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 360
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "脱水"
            If 対処方針_脱水 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 120
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "易感染症"
            If 対処方針_易感染症 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 200
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "がん等による疼痛"
            If 対処方針_がん等による疼痛 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 300
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "その他"
            If 対処方針_その他 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 120
        End With
        ' Blank bracket after その他. 対処方針_その他内容 is drawn 40 units inside it.
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "（" & Space(21) & "）"
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bCell
            .left = .left + 40
            .Text1 = 対処方針_その他内容
        End With
        ' At left 0, the course-of-action bracket, with 対処方針_文章 overlaid 230 units in.
        bCell = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .left = 0
            .Text1 = "→　対処方針（" & Space(96) & "）"
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bCell
            .left = .left + 230
            .Text1 = 対処方針_文章
        End With

        ' Box (4), 100 high. Code "1", "2" or "3" fills 期待できる, 期待できない or 不明.
        bCell = cellbox1.CellCopy(cellbox1, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .height = 100
            cell4.height = cell4.height + bCell.height
        End With
        cellbox1 = bCell
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bCell
            .NoFrame = True
            .Text1 = "（４）サービス利用による生活機能の維持・改善の見通し"
            .height = 50
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .left = .left + 200
            .Text1 = "期待できる"
            If 改善の見通し = "1" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 400
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "期待できない"
            If 改善の見通し = "2" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "不明"
            If 改善の見通し = "3" Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With

        ' Box (5), 200 high. It is a three-row grid of service flags starting 440 wide.
        bCell = cellbox1.CellCopy(cellbox1, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .height = 200
            cell4.height = cell4.height + bCell.height
        End With
        cellbox1 = bCell
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bCell
            .NoFrame = True
            .Text1 = "（５）医学的管理の必要性"
            .height = 50
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .Text1 = "訪問診療"
            If 医学的管理_訪問診療 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 440
        End With
        ' cell1 keeps the start of the row, so the next grid row is copied below it.
        cell1 = bCell
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "訪問看護"
            If 医学的管理_訪問看護 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "看護職員による相談・支援"
            If 医学的管理_看護職員相談支援 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "訪問歯科診療"
            If 医学的管理_訪問歯科診療 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With
        bCell = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .Text1 = "訪問薬剤管理指導"
            If 医学的管理_訪問薬剤管理指導 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With
        cell1 = bCell
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "訪問リハビリテーション"
            If 医学的管理_訪問リハビリ Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "短期入所療養介護"
            If 医学的管理_短期入所療養介護 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "訪問歯科衛生指導"
            If 医学的管理_訪問歯科衛生指導 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With
        bCell = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .Text1 = "訪問栄養食事指導"
            If 医学的管理_栄養食事指導 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "通所リハビリテーション"
            If 医学的管理_通所リハ Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "その他の医療系サービス"
            If 医学的管理_その他 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With
        ' The bracket is pulled back 50 units, and the other-service text is overlaid 40 inside
        ' it.
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .left += -50
            .Text1 = "（" & Space(20) & "）"
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bCell
            .left = .left + 40
            .Text1 = 医学的管理_その他_内容
        End With

        ' Box (6), 200 high. It has two columns of precaution rows built by Print留意事項.
        bCell = cellbox1.CellCopy(cellbox1, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .height = 200
            cell4.height = cell4.height + bCell.height
        End With
        cellbox1 = bCell
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bCell
            .NoFrame = True
            .Text1 = "（６）サービス提供時における医学的観点からの留意事項"
            .height = 50
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.下, 1)
        ' Saves the first row so the right column can start beside it.
        cell1 = bCell
        ' Print留意事項 changes bCell in place but does not reassign it. bCell therefore stays the
        ' title cell, and the next row is copied below it.
        Print留意事項(bCell, pdList, "血圧", 介護サービス_血圧, 介護サービス_血圧_内容)
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.下, 1)
        Print留意事項(bCell, pdList, "摂食", 介護サービス_摂食, 介護サービス_摂食_内容)
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.下, 1)
        Print留意事項(bCell, pdList, "嚥下", 介護サービス_嚥下, 介護サービス_嚥下_内容)
        ' The right column is copied to the right of the 血圧 row, then moved a further 800.
        bCell = cell1.CellCopy(cell1, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .left += 800
        End With
        Print留意事項(bCell, pdList, "移動", 介護サービス_移動, 介護サービス_移動_内容)
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.下, 1)
        Print留意事項(bCell, pdList, "運動", 介護サービス_運動, 介護サービス_運動_内容)
        ' The その他 row prints free text only, with no 特になし/あり boxes.
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .Text1 = "・その他"
            .width = 120
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "（" & Space(41) & "）"
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bCell
            .left += +40
            .Text1 = 介護サービス_その他
        End With

        ' Box (7), 100 high, for infections.
        bCell = cellbox1.CellCopy(cellbox1, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .height = 100
            cell4.height = cell4.height + bCell.height
        End With
        cellbox1 = bCell
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bCell
            .NoFrame = True
            .Text1 = "（７）感染症の有無（有の場合は具体的に記入してください）"
            .height = 50
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.下, 1)
        With bCell
            .Text1 = "無"
            ' The stored string is compared with the label text itself, so only an exact "無", "有"
            ' or "不明" fills a box.
            If 感染症有無 = .Text1 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .left = .left + 50
            .height = 45
            .width = 120
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "有"
            If 感染症有無 = .Text1 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 80
        End With
        ' The 800-wide bracket after "有" holds 感染症有無_内容, overlaid 40 units in. The "不明" box
        ' follows to its right.
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "（" & Space(30) & "）"
            .width = 800
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bCell
            .left = .left + 40
            .Text1 = 感染症有無_内容
        End With
        bCell = bCell.CellCopy(bCell, pdList, en.印刷セル_コピー方向.右, 1)
        With bCell
            .Text1 = "不明"
            If 感染症有無 = .Text1 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
        End With


        ' The completed page list is appended to the shared print collection. The same list object
        ' is also returned to the caller through pdList.
        m印刷処理.PrintDataListOfList.Add(pdList)

    End Sub

    ''' <summary>
    ''' Draws one precaution row: title, then 特になし and あり boxes, then a bracket with detail text.
    ''' pCell is given its title text and width of 120. Only the cells after it are new copies.
    ''' </summary>
    Private Sub Print留意事項(ByRef pCell As c印刷_Cell, ByRef pdList As List(Of c印刷_Cell), ByVal タイトルStr As String, ByVal 有無Str As String, ByVal 内容Str As String)
        Dim rCell As c印刷_Cell


        With pCell
            .Text1 = "・" & タイトルStr
            .width = 120
        End With
        ' Each option cell is copied to the right of the previous one.
        rCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With rCell
            .Text1 = "特になし"
            ' An exact string match fills the box. If 有無Str is empty, Nothing, or any other text,
            ' both boxes print empty.
            If 有無Str = .Text1 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 200
        End With
        rCell = rCell.CellCopy(rCell, pdList, en.印刷セル_コピー方向.右, 1)
        With rCell
            .Text1 = "あり"
            If 有無Str = .Text1 Then
                .Text1 = "■" & .Text1
            Else
                .Text1 = "□" & .Text1
            End If
            .width = 120
        End With
        ' The bracket is padded with 21 spaces to reserve room.
        rCell = rCell.CellCopy(rCell, pdList, en.印刷セル_コピー方向.右, 1)
        With rCell
            .Text1 = "（" & Space(21) & "）"
        End With
        ' A copy at the same position, moved 40 right, prints 内容Str inside the bracket.
        rCell = rCell.CellCopy(rCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With rCell
            .left += 40
            .Text1 = 内容Str
        End With
    End Sub

End Class
