''' <summary>
''' Holds one user's health-status assessment as plain strings and prints it as the page headed "5".
''' The numbered fields form four parallel sets, one per medical condition, and they become the four
''' columns of the current-consultation table. A new record is made by Createデータインスタンス and then
''' linked to its parent 基準 record by SetParamaterTo関連データAt新規作成時. The default constructor binds the
''' record to its table name. Printガイドライン turns the fields into absolutely positioned c印刷_Cell
''' objects in a fresh list, then appends that list to m印刷処理.PrintDataListOfList.
''' </summary>
Public Class cデータ_ガイドライン05_健康状態
    Inherits Abstractデータ_アセスメント_ガイドライン
    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' Printed in the left body box, wrapped by MakeSentence at width 33, and cut or padded to 13
    ''' lines (indices 0 to 12).
    ''' </summary>
    Public 既往歴 As String
    Public 身長 As String '+++
    Public 体重 As String '+++
    ''' <summary>
    ''' Printed as four checkboxes. A box is filled only when this value equals "歯あり", "歯なし", "総入れ歯"
    ''' or "局部義歯" exactly, so any other value leaves all four empty.
    ''' </summary>
    Public 歯の状況 As String '+++

    ''' <summary>
    ''' The fields numbered 1 to 4 feed columns 0 to 3 of the consultation table. Disease names are
    ''' cut to 12 characters there.
    ''' </summary>
    Public 病名1 As String '+++
    Public 病名2 As String '+++
    Public 病名3 As String '+++
    Public 病名4 As String '+++

    ''' <summary>
    ''' Compared exactly with "有" and "無". Any other value leaves both checkboxes empty.
    ''' </summary>
    Public 薬の有無1 As String '+++
    Public 薬の有無2 As String '+++
    Public 薬の有無3 As String '+++
    Public 薬の有無4 As String '+++

    ''' <summary>
    ''' Only the exact values "定期" and "不定期" fill a checkbox. The bracketed detail after 定期 is
    ''' printed whether or not 定期 is chosen.
    ''' </summary>
    Public 受診頻度1 As String '+++
    Public 受診頻度2 As String '+++
    Public 受診頻度3 As String '+++
    Public 受診頻度4 As String '+++

    ''' <summary>
    ''' Printed inside the 定期 brackets ahead of the count, but only when the matching _コンボ field is
    ''' non-empty.
    ''' </summary>
    Public 受診頻度1_週月 As String '+++
    Public 受診頻度2_週月 As String '+++
    Public 受診頻度3_週月 As String '+++
    Public 受診頻度4_週月 As String '+++

    ''' <summary>
    ''' Only its first 3 characters are printed, followed by "回". When it is empty, the brackets
    ''' hold 10 spaces instead, so the 週月 value is not shown.
    ''' </summary>
    Public 受診頻度1_コンボ As String '+++
    Public 受診頻度2_コンボ As String '+++
    Public 受診頻度3_コンボ As String '+++
    Public 受診頻度4_コンボ As String '+++

    ''' <summary>
    ''' Compared exactly with "通院" and "往診".
    ''' </summary>
    Public 受診状況1 As String '+++
    Public 受診状況2 As String '+++
    Public 受診状況3 As String '+++
    Public 受診状況4 As String '+++

    Public 医療機関1 As String '+++
    Public 医療機関2 As String '+++
    Public 医療機関3 As String '+++
    Public 医療機関4 As String '+++

    ''' <summary>
    ''' Printed under the row label "診療科" and cut to 12 characters.
    ''' </summary>
    Public 診療料1 As String '+++
    Public 診療料2 As String '+++
    Public 診療料3 As String '+++
    Public 診療料4 As String '+++

    Public 主治医1 As String '+++
    Public 主治医2 As String '+++
    Public 主治医3 As String '+++
    Public 主治医4 As String '+++

    Public tel1 As String '+++
    Public tel2 As String '+++
    Public tel3 As String '+++
    Public tel4 As String '+++

    ''' <summary>
    ''' Wrapped at width 12. Only entries 1 to 4 of the wrapped result are printed, so entry 0 never
    ''' appears.
    ''' </summary>
    Public 受診方法1 As String '+++
    Public 受診方法2 As String '+++
    Public 受診方法3 As String '+++
    Public 受診方法4 As String '+++

    ''' <summary>
    ''' Each of the three groups (往診可能, 緊急入院, 相談) fills one row: "有"/"無" picks the checkbox, the
    ''' name is cut to 25 characters, and the phone is cut to 14.
    ''' </summary>
    Public 往診可能 As String '+++
    Public 往診可能tel As String '+++
    Public 往診可能な医療機関 As String '+++

    Public 緊急入院 As String '+++
    Public 緊急入院tel As String '+++
    Public 緊急入院できる医療機関 As String '+++

    Public 相談 As String '+++
    Public 相談tel As String '+++
    Public 相談処方を受けている薬局 As String '+++

    Public 特記事項1 As String '+++
    Public 特記事項2 As String '+++

    ''' <summary>
    ''' Printed in full in a 400-wide cell, not truncated like the other columns.
    ''' </summary>
    Public 発症時期1 As String '+++
    Public 発症時期2 As String '+++
    Public 発症時期3 As String '+++
    Public 発症時期4 As String '+++


    ''' <summary>
    ''' Returns an empty record through the default constructor, so the new instance is already
    ''' bound to this section's table name.
    ''' </summary>
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_ガイドライン05_健康状態
    End Function

    ''' <summary>
    ''' CType throws InvalidCastException when ParentData is not a cデータ_ガイドライン00_基準. Only the user
    ''' key, name and registration sequence are copied, and all health fields stay unset.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        With CType(ParentData, cデータ_ガイドライン00_基準)
            Me.FK_利用者 = .FK_利用者
            Me.氏名 = .氏名
            Me.登録seq番号 = .登録seq番号
        End With
    End Sub

    ''' <summary>
    ''' Returns the runtime type, so a derived instance reports its own type rather than this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Sub New()
        ' Passes Nothing as the item list and fixes the table name for this section.
        MyClass.New(Nothing, "T_アセスメント_ガイドライン05_健康状態")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    ''' <summary>
    ''' 印刷要素を作成してリストに格納する
    ''' </summary>
    ''' <param name="pdList">格納先</param>
    ''' <param name="printWidth">50ずつ乗算で指定する幅</param>
    ''' <param name="grayColor">塗りつぶし用カラー</param>
    Public Overrides Sub Printガイドライン(ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Short, ByVal grayColor As Color, ByVal arg基準データ As cデータ_ガイドライン00_基準, ByVal argデータ_認定調査 As cデータ_利用者情報_認定調査票)
        ' Because pdList is ByRef, any list the caller passed in is replaced, and the caller
        ' receives the new list.
        pdList = New List(Of c印刷_Cell)
        ' Scratch array that is reused later for the wrapped 受診方法 and 特記事項2 text.
        Dim tokki As String() = New String(0) {}

        'ヘッダー
        Dim cell As New c印刷_Cell
        ' Black framed block 150 wide. The next cell draws "5" in white over its right part,
        ' starting at left 100.
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = False
            .BackColor = Color.Black
            .left = 0
            .top = 0
            .height = 50
            .width = 150
        End With

        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .Text1 = "5"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .FontColor = Color.White
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 100
            .top = 0
            .height = 50
            .width = 150
        End With

        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .Text1 = "本人の健康状態・受診等の状況"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 150
            .top = 48
            .height = 0
        End With

        '既往歴
        Const cellWidth As Integer = 1000
        Dim startTop As Integer
        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .Text1 = "既往症・現症(必要に応じ「主治医意見書」を転記)"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = False
            .left = 0
            .top = 120
            ' startTop is 120. Most vertical positions down to the special-notes area are offsets
            ' from it.
            startTop = .top
            .height = 60
            .width = cellWidth
            .BackColor = grayColor
        End With
        ' The copy becomes the right-column header, and its width is cut to 800 so the row spans
        ' 1800.
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .Text1 = "障害等の部位"
            .width = 800
        End With
        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .NoFrame = False
            .left = 0
            .top = startTop + 60
            .height = 500
            .width = cellWidth
        End With
        ' The right body box is 700 tall against the left box's 500 because the height/weight row
        ' (80) and the teeth row (120) sit only under the left column. Both columns therefore end
        ' at 180 + 700 = 880.
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .height = 700
            .width = 800
        End With

        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .Fontsize = 7
            .FontName = "ＭＳ ゴシック"
            .FontBold = False
            .NoFrame = True
            .Text1 = "※要介護状態に関係がある既往症および現症"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 40
            .top = startTop + 60
            .left = 30
        End With

        ' ReDim Preserve to upper bound 12 makes exactly 13 entries. Shorter results are padded
        ' with Nothing and longer ones are cut, so the loop below can index up to 12 safely.
        Dim kiouList = New String(0) {}
        kiouList = MakeSentence(Me.既往歴, 33, vbCrLf, False)
        ReDim Preserve kiouList(12)
        cell = New c印刷_Cell
        With cell
            .Fontsize = 8
            .FontName = "ＭＳ ゴシック"
            .FontBold = False
            .NoFrame = True
            .Text1 = kiouList(0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 38
            .top = startTop + 60
            .left = 20
        End With
        ' Each downward copy keeps height 38 and receives the next wrapped line, giving 13 stacked
        ' text lines.
        For i As Integer = 1 To 12
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下, 1)
            cell.Text1 = kiouList(i)
        Next

        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .AttrLineDot = True
            .FrameBold = 1
            .height = 0
            .BackColor = grayColor
            .left = 20
            .width = cellWidth - 40
            .top = startTop + 60 + 40
        End With
        ' Each copy's top is reset explicitly to 220 + 40·i. For i = 11 this gives 660, so the
        ' last dotted rule stays inside the box that ends at 680.
        For i As Integer = 0 To 11
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下, 1)
            cell.top = startTop + 60 + 40 + 40 * i
        Next

        'こっからは人体図いれるよー
        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .Text1 = "（正面）"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 1150
            .top = startTop + 165
            .height = 50
            .width = 270
        End With
        ' The image cell is copied from the label and then moved and enlarged to 760×550 at left
        ' 1020, which covers most of the right body box.
        Dim imgCell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With imgCell
            .AttrHardCopy = True
            .img_data = My.Resources.人体図
            .left = 1020
            .width = 760
            .height = 550
        End With

        ' cell still refers to the 正面 label, not the image, so the 背面 label lands beside the front
        ' label.
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .Text1 = "　　　(背面)"
        End With

        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .Text1 = "△障害部位"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 1550
            .top = startTop + 70
            .height = 30
            .width = 200
        End With

        ' Each legend entry is copied downward from the previous one, stacking the three symbols.
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下, 1)
        With cell
            .Text1 = "×欠損部位"
        End With

        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下, 1)
        With cell
            .Text1 = "●褥瘡部位"
        End With

        ' Top is 120 + 560 = 680, directly under the left body box (180 + 500).
        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "身　長"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .left = 0
            .top = startTop + 560
            .height = 80
            .width = 220
        End With

        ' Units are appended unconditionally, so an empty value prints only "cm" or "kg". The four
        ' widths 220 + 280 + 220 + 280 total the 1000 left column.
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .Text1 = Me.身長 & "cm"
            .width = 280
        End With

        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .Text1 = "体　重"
            .width = 220
        End With

        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .Text1 = Me.体重 & "kg"
            .width = 280
        End With

        'ここから　歯の状況
        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "歯の状況"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .left = 0
            .top = startTop + 640
            .height = 120
            .width = 220
        End With

        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .Text1 = ""
            .width = 780
        End With

        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "歯あり"
            ' The filled square is used only on an exact string match with the option text.
            If Me.歯の状況 = "歯あり" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 120 + 110
            .top = startTop + 650
            .height = 40
            .width = 175
        End With
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .Text1 = "歯なし"
            If Me.歯の状況 = "歯なし" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With

        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .Text1 = "総入れ歯"
            If Me.歯の状況 = "総入れ歯" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With

        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
        With cell
            .Text1 = "局部義歯"
            If Me.歯の状況 = "局部義歯" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
        End With

        ' Cross-reference text placed inside the teeth row, below the checkboxes.
        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "⇒６－②生活機能（食事・排泄等）"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 380
            .top = startTop + 715
            .height = 40
            .width = 175
        End With

        ' Full-width special-notes box from 880 to 1280.
        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .NoFrame = False
            .left = 0
            .top = startTop + 760
            .height = 400
            .width = 1800
        End With

        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "【特記事項】"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 10
            .top = startTop + 770
            .height = 50
            .width = 100
        End With

        ' Wrapped at width 61 and forced to 7 entries (upper bound 6) for the 7 lines drawn below.
        Dim tokki1List = New String(0) {}
        tokki1List = MakeSentence(特記事項1, 61, vbCrLf, False)
        ReDim Preserve tokki1List(6)
        cell = New c印刷_Cell
        With cell
            .Fontsize = 8
            .FontName = "ＭＳ ゴシック"
            .FontBold = False
            .NoFrame = True
            .Text1 = tokki1List(0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 40
            .top = startTop + 780
            .left = 20
        End With
        For i As Integer = 1 To 6
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下, 1)
            cell.Text1 = tokki1List(i)
        Next

        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .AttrLineDot = True
            .FrameBold = 1
            .height = 0
            .BackColor = grayColor
            .left = 20
            .width = 1800 - 40
            .top = startTop + 780 + 40
        End With
        ' Rule tops run from 940 (i = 0) to 1180 (i = 6) at a pitch of 40.
        For i As Integer = 0 To 6
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下, 1)
            cell.top = startTop + 780 + 40 + 40 * i
        Next

        ' Fixed two-line guidance, placed at 120 + 1100 = 1220 near the bottom of the notes box.
        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .FontBold = False
            .Text1 = "主治医からの指導・助言事項。視力障害、聴力障害、麻痺、関節の動き、褥瘡、その他皮膚疾患(以上要介護認定項目)、外傷、内部障害、"
            .Text2 = "言語障害、動悸・息切れ、便秘、尿失禁、便失禁、摂食嚥下障害、口腔(炎症・痛み・出血・口臭・虫歯・不良義歯等)に留意のこと。"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 10
            .top = startTop + 1100
            .height = 40
            .width = 1800 - 20
        End With

        cell = New c印刷_Cell
        pdList.Add(cell)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .Text1 = "現在の受診状況"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = False
            .left = 0
            ' Hard-coded to 1280, which equals startTop + 1160, the bottom of the notes box. It
            ' does not follow startTop if that value changes.
            .top = 1280
            Dim y As Integer = .top + 60
            .height = 60
            .width = 1800
            .BackColor = grayColor
        End With

        Dim x1 As Integer = 400
        Dim x2 As Integer = 800
        Dim y1 As Integer = 1200

        ' The order of these ten labels fixes the Case numbers used in the loop below.
        Dim itemNameList() As String = {"病　　名", "薬の有無", "発症時期", "受診頻度", "受診状況", "医療機関", "診療科", "主治医", "連絡先", "受診方法"}
        ' Numbered fields are gathered into arrays so that column j reads entry j of each one.
        Dim 病名() As String = {病名1, 病名2, 病名3, 病名4}
        Dim 薬の有無() As String = {薬の有無1, 薬の有無2, 薬の有無3, 薬の有無4}
        Dim 発症時期() As String = {発症時期1, 発症時期2, 発症時期3, 発症時期4}
        Dim 受診頻度() As String = {受診頻度1, 受診頻度2, 受診頻度3, 受診頻度4}
        Dim 受診頻度_週月() As String = {受診頻度1_週月, 受診頻度2_週月, 受診頻度3_週月, 受診頻度4_週月}
        Dim 受診頻度_コンボ() As String = {受診頻度1_コンボ, 受診頻度2_コンボ, 受診頻度3_コンボ, 受診頻度4_コンボ}
        Dim 受診状況() As String = {受診状況1, 受診状況2, 受診状況3, 受診状況4}
        Dim 医療機関() As String = {医療機関1, 医療機関2, 医療機関3, 医療機関4}
        Dim 診療料() As String = {診療料1, 診療料2, 診療料3, 診療料4}
        Dim 主治医() As String = {主治医1, 主治医2, 主治医3, 主治医4}
        Dim tel_() As String = {tel1, tel2, tel3, tel4}
        Dim 受診方法() As String = {受診方法1, 受診方法2, 受診方法3, 受診方法4}

        Dim cell_itemName As New c印刷_Cell
        Dim cell_受診頻度 As New c印刷_Cell
        ' The first label is copied below the section header, and each later label below the
        ' previous one.
        cell_itemName = cell
        For ii As Integer = 0 To itemNameList.Length - 1
            cell_itemName = cell_itemName.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With cell_itemName
                .BackColor = Color.Transparent
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .Text1 = itemNameList(ii)
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .width = 200
                ' Row heights are 60 × 7 + 100 × 2 + 80 = 700. The two 100-high rows and the
                ' 80-high last row make room for stacked sub-lines.
                Select Case ii
                    Case 2, 3
                        .height = 100
                    Case 9
                        .height = 80
                        .Text2 = "留意点等"
                    Case Else
                        .height = 60
                End Select
            End With
            ' Value cells chain rightward from the row label, giving 200 + 4 × 400 = 1800, the
            ' full width.
            cell = cell_itemName
            For j As Integer = 0 To 3
                Select Case ii
                    Case 0
                        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                        With cell
                            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                            .Text1 = Left(病名(j), 12)
                            .width = 400
                        End With

                    Case 1
                        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                        With cell
                            .width = 400
                        End With
                        ' A frameless overlay at the same position holds the checkboxes, shifted
                        ' 100 inside the framed cell. The 無 box is copied to its right.
                        Dim cell_無 = cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)

                        With cell_無
                            .NoFrame = True
                            .left += 100
                            .Text1 = "有"
                            If 薬の有無(j) = "有" Then
                                .Text1 = "■" & .Text1
                            Else
                                .Text1 = "□" & .Text1
                            End If
                            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                            .width = 150
                        End With
                        cell_無 = cell_無.CellCopy(pdList, en.印刷セル_コピー方向.右)
                        cell_無.Text1 = "無"
                        If 薬の有無(j) = "無" Then
                            cell_無.Text1 = "■" & cell_無.Text1
                        Else
                            cell_無.Text1 = "□" & cell_無.Text1
                        End If
                    Case 2
                        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                        With cell
                            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                            .Text1 = 発症時期(j)
                            .width = 400
                        End With
                    Case 3
                        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                        With cell
                            .width = 400
                        End With
                        Dim cell_定期 = cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                        With cell_定期
                            .NoFrame = True
                            .left += 100
                            .Text1 = "定期"
                            Dim d As String
                            If 受診頻度(j) = "定期" Then
                                d = "■"
                            Else
                                d = "□"
                            End If
                            ' Example: with 受診頻度 "定期", 週月 "週" and コンボ "2", the text becomes "■定期(週
                            ' 2回)".
                            If 受診頻度_コンボ(j) <> "" Then
                                .Text1 = d & .Text1 & "(" & 受診頻度_週月(j) & " " & Left(受診頻度_コンボ(j), 3) & "回)"
                            Else
                                .Text1 = d & .Text1 & "(" & Mid(Space(10), 1, 10) & ")"
                            End If

                            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                            .height = 50
                            .width = 150
                        End With

                        ' The 不定期 line is stacked under the 50-high 定期 line, which fills the
                        ' 100-high row.
                        cell_定期 = cell_定期.CellCopy(pdList, en.印刷セル_コピー方向.下)
                        With cell_定期
                            Dim d As String
                            If 受診頻度(j) = "不定期" Then
                                d = "■"
                            Else
                                d = "□"
                            End If
                            .Text1 = d & "不定期"
                        End With
                    Case 4
                        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                        With cell
                            .width = 400
                        End With
                        Dim cell_往 = cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                        With cell_往
                            .NoFrame = True
                            .left += 100
                            .Text1 = "通院"
                            If 受診状況(j) = "通院" Then
                                .Text1 = "■" & .Text1
                            Else
                                .Text1 = "□" & .Text1
                            End If
                            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                            .width = 150
                        End With
                        cell_往 = cell_往.CellCopy(pdList, en.印刷セル_コピー方向.右)
                        With cell_往
                            .Text1 = "往診"
                            If 受診状況(j) = "往診" Then
                                .Text1 = "■" & .Text1
                            Else
                                .Text1 = "□" & .Text1
                            End If
                        End With
                    Case 5
                        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                        With cell
                            .Text1 = Left(医療機関(j), 12)
                            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                            .width = 400
                        End With
                    Case 6
                        ' Uses the overload that takes the source cell explicitly, and then sets
                        ' the text like the other rows.
                        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
                        With cell
                            .Text1 = Left(診療料(j), 12)
                            .width = 400
                            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        End With
                    Case 7
                        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
                        With cell
                            .Text1 = Left(主治医(j), 12)
                            .width = 400
                            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        End With
                    Case 8
                        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
                        With cell
                            .Text1 = "電話　" & tel_(j)
                            .width = 400
                            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        End With
                    Case 9
                        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
                        With cell
                            .width = 400
                        End With
                        ' Wrapped at width 12 and forced to 5 entries (upper bound 4). Printing
                        ' starts at index 1, so four 40-high lines are drawn.
                        tokki = MakeSentence(受診方法(j), 12, vbCrLf, False)
                        ReDim Preserve tokki(4)
                        Dim cell_以下 = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
                        With cell_以下
                            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                            .NoFrame = True
                            .height = 40
                            .Text1 = tokki(1)
                        End With
                        For tt As Integer = 2 To 4
                            cell_以下 = cell_以下.CellCopy(cell_以下, pdList, en.印刷セル_コピー方向.下, 1)
                            cell_以下.Text1 = tokki(tt)
                        Next
                End Select
            Next
        Next

        ' Three extra rows, each pairing a label with a 無/有 choice, an optional name and a phone
        ' number.
        Dim 往診不可() As String = {"往診可能な医療機関", "緊急入院できる医療機関", "相談・処方を受けている薬局"}
        Dim 往診不可a() As String = {往診可能, 緊急入院, 相談} '追加2012/01/18
        Dim 往診不可名() As String = {往診可能な医療機関, 緊急入院できる医療機関, 相談処方を受けている薬局}
        Dim 往診電話() As String = {往診可能tel, 緊急入院tel, 相談tel}
        For kk As Integer = 0 To 2
            ' cell_itemName is the last label cell, so each row is copied below the previous one.
            ' It is reassigned after the first cell of each row.
            cell = cell_itemName.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = True
                .Text1 = 往診不可(kk)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = False
                .height = 100
                ' The label is 450 wide and the value frame 1350, which adds up to 1800.
                .width = 410 + 40
                .BackColor = grayColor
            End With
            cell_itemName = cell

            cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With cell
                .BackColor = Color.Transparent
                .width = 1350
            End With

            cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With cell
                .NoFrame = True
                .FontBold = False
                .Text1 = "無"
                ' The 無 box overlays the frame without a left shift. The 有 box, name and phone
                ' follow it to the right within 100 + 950 + 300 = 1350.
                If 往診不可a(kk) = "無" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
                .width = 100
            End With

            cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With cell
                .Text1 = "有"
                If 往診不可a(kk) = "有" Then .Text1 = "■" & .Text1 Else .Text1 = "□" & .Text1
                ' When the name is empty, 50 spaces keep the brackets open for handwriting.
                ' Otherwise at most 25 characters are printed.
                If 往診不可名(kk) <> "" Then
                    .Text1 &= "(" & Left(往診不可名(kk), 25) & ")"
                Else
                    .Text1 &= "(" & Space(50) & ")"
                End If
                .width = 950
            End With
            cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            With cell
                .Text1 = "電話" & " " & Left(往診電話(kk), 14)
                .Fontsize = 8
                .width = 300
            End With
        Next

        ' Full-width box placed below the last of the three rows.
        cell = cell_itemName.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cell
            .BackColor = Color.Transparent
            .NoFrame = False
            .left = 0
            .height = 300
            .width = 1800
        End With
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "【特記、生活上配慮すべき課題など】"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 10
            .top += 10
            .height = 50
            .width = 100
        End With

        ' Wrapped at width 52 and forced to 6 entries (upper bound 5). Only indices 1 to 5 are
        ' printed.
        tokki = MakeSentence(Me.特記事項2, 52, vbCrLf, False)
        ReDim Preserve tokki(5)
        For zz As Integer = 1 To 5
            ' Each line is copied below the previous cell, so the first one sits under the heading
            ' and the rest stack at height 40.
            cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With cell
                .Text1 = tokki(zz)
                .height = 40
            End With
        Next

        ' The finished list is also registered with m印刷処理, in addition to being returned through
        ' pdList.
        m印刷処理.PrintDataListOfList.Add(pdList)
    End Sub
End Class
