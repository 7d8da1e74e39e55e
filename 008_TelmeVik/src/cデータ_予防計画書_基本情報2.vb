' Defines the record for the second page of a preventive care plan's basic user information
' (history, daily life, medical history and current services) and lays it out as printable cells.
' Construction binds the record to its table and registers its key columns with the base class,
' and the ADO save and delete overrides refresh the user's management information after the base
' class succeeds. PrintKeikakusyo builds one page by chaining CellCopy calls from a few moving
' anchor cells (pd, pd2, pd3, pdw), so each cell's position depends on the cell it was copied
' from. Long free text is wrapped by m印刷処理.MakeSentence and cut to a fixed number of lines per
' box. The footer reads the user key and plan number from the page-one record passed in, not from
' this record.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Public Class cデータ_予防計画書_基本情報2
    Inherits cデータ_基本

    ''' <summary>
    ''' Key columns of the record; FK_利用者 is also handed to the management-information refresh after
    ''' every successful save or delete.
    ''' </summary>
    Public FK_計画_基準 As Integer
    Public FK_利用者 As String
    Public 計画書番号 As Integer
    Public 計画変更日 As Date

    ''' <summary>
    ''' Free-text fields for the life-history section; each is wrapped to a fixed
    ''' characters-per-line width and a fixed line count when printed, so longer text is cut off on
    ''' paper.
    ''' </summary>
    Public 今までの生活 As String
    Public 一日の生活 As String
    Public 趣味 As String
    Public 友人地域との関係 As String
    Public 時間 As String
    Public 本人 As String
    Public 介護者家族 As String

    ''' <summary>
    ''' Medical history is held as four parallel rows: the fields ending in _n are printed together
    ''' on row n of the table, in order 1 to 4 from top to bottom.
    ''' </summary>
    Public 新_年月日_1 As String
    Public 新_年月日_2 As String
    Public 新_年月日_3 As String
    Public 新_年月日_4 As String
    Public 病名_1 As String
    Public 病名_2 As String
    Public 病名_3 As String
    Public 病名_4 As String
    Public 医療機関_1 As String
    Public 医療機関_2 As String
    Public 医療機関_3 As String
    Public 医療機関_4 As String
    ''' <summary>
    ''' When True, a star is printed in the narrow column beside that row's medical institution.
    ''' </summary>
    Public 主治医_1 As Boolean
    Public 主治医_2 As Boolean
    Public 主治医_3 As Boolean
    Public 主治医_4 As Boolean
    Public tel_1 As String
    Public tel_2 As String
    Public tel_3 As String
    Public tel_4 As String
    ''' <summary>
    ''' Printed as a choice of three options; only an exact match with 治療中, 経観中 or その他 gets circled,
    ''' and any other value leaves all three uncircled.
    ''' </summary>
    Public 経過_1 As String
    Public 経過_2 As String
    Public 経過_3 As String
    Public 経過_4 As String
    Public 治療内容_1 As String
    Public 治療内容_2 As String
    Public 治療内容_3 As String
    Public 治療内容_4 As String

    ''' <summary>
    ''' Printed side by side in two half-width boxes, each wrapped at 30 characters and limited to
    ''' four lines.
    ''' </summary>
    Public 公的サービス As String
    Public 非公的サービス As String

    ''' <summary>
    ''' Returns the runtime type through Me.GetType, so a derived class reports its own type rather
    ''' than this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
    ''' <summary>
    ''' The parameterless form passes no item list and fixes the table name, so records created this
    ''' way always map to the preventive basic information 2 table.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_サービス計画_予防_基本情報2")
    End Sub
    ''' <summary>
    ''' The base constructor must run first because ModifyList is a base member; the five names are
    ''' registered in this fixed order once the base is set up.
    ''' </summary>
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("FK_計画_基準")
        ModifyList("FK_利用者")
        ModifyList("計画基準日")
        ModifyList("計画書番号")
        ModifyList("計画変更日")
    End Sub
    ''' <summary>
    ''' The management refresh only runs after the base save returns True; a failed base save
    ''' returns False right away and leaves the management data untouched.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        '***************
        ' 最後に呼ばれるメソッド
        '***************
        If isNew Then
        End If
        ' The isNew flag is passed straight through to the base save; this override adds no extra
        ' handling for new records.
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False

        '最新のレコードのFLAG更新（管理表の再作成）
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)

        Return True
    End Function
    ''' <summary>
    ''' Follows the same pattern as the save: the base delete must succeed before the user's
    ''' management information is refreshed with the same adoObj.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        '***************
        ' 最後に呼ばれるメソッド
        '***************
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False

        '最新のレコードのFLAG更新（管理表の再作成）
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)

        Return True
    End Function

    ''' <summary>
    ''' Builds one page as its own cell list and appends it to PrintDataListOfList. Callers collect
    ''' pages by passing the same outer list for each record. kd1 supplies the user key and plan
    ''' number for the footer.
    ''' </summary>
    Public Sub PrintKeikakusyo(printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), kd1 As cデータ_予防計画書_基本情報1)
        ' The printable width is read once and is the basis for every full-width and
        ' remaining-width calculation on the page.
        Dim printWidth As Short = m印刷処理.PrintableSize.Width
        Dim PData As New List(Of c印刷_Cell)

        '総合事業計画書1枚目
        Call PrintKeikakusyo1(printType, PData, printWidth, kd1)
        PrintDataListOfList.Add(PData)

    End Sub

    ''' <summary>
    ''' Lays out the page from top to bottom. pd is the anchor for headers and label cells, pd2 for
    ''' body boxes, pd3 for the star column, and pdw for frameless text overlays copied to the same
    ''' position as a framed box. Reassigning an anchor moves the next copy's starting point, so
    ''' reordering these statements shifts the cells that follow.
    ''' </summary>
    Private Sub PrintKeikakusyo1(printType As Integer, ByRef pdList As List(Of c印刷_Cell), printWidth As Integer, kd1 As cデータ_予防計画書_基本情報1)
        Dim tel As String()
        Dim pd3 As New c印刷_Cell, pd As c印刷_Cell, pd2 As c印刷_Cell, pdw As c印刷_Cell
        Dim iryoukikan As String()
        Dim abc As Long
        Dim i As Integer
        Dim zeroPt As Point

        ' Takes the array returned by MakeSentence; only indexes 1 and up are printed, so index 0
        ' is never shown.
        Dim col1_kani(0) As String   ' 短文にコンバートする（備考用）

        abc = RGB(212, 212, 212)
        ' Origin for the first header cell; every later cell is placed relative to it through
        ' CellCopy.
        zeroPt.x = 0 : zeroPt.y = 0

        ' Starting top coordinate of the title; i is reused later as a loop counter.
        i = 50
        'ヘッダ
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .NoFrame = True
            .Text1 = "利用者基本情報"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = zeroPt.x
            .top = i
            .height = 60
            .width = printWidth
        End With

        ' A blank right-aligned line below the title, which leaves vertical space before the first
        ' section heading.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .Fontsize = 11
            .height = 50
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .Text1 = "<<介護予防に関する事項>>"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With


        ' hight01 is the height of header rows and hight02 the height of one wrapped text line;
        ' the box heights below are multiples of these values.
        Dim hight01 As Integer = 50
        Dim hight02 As Integer = 40

        Dim width01 As Integer = 300 '今までの生活
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .Fontsize = 11
            .height = 240
            .width = width01
            .Text1 = "今までの生活"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
        End With
        ' pd2 becomes the content box to the right of the label, and pd moves down to anchor the
        ' next label row.
        pd2 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)

        With pd2
            ' The content box fills the rest of the line, e.g. printWidth minus the 300-wide
            ' label.
            .width = printWidth - width01
            .Text1 = ""
        End With

        col1_kani = m印刷処理.MakeSentence(Me.今までの生活, 50, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        ReDim Preserve col1_kani(6)

        ' The text lines are frameless overlays at the box position, inset by 5 on each axis. Six
        ' 40-high lines fill the 240-high box.
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd2
            .Fontsize = 8
            .NoFrame = True
            .height = hight02
            .left = .left + 5
            .top = .top + 5
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = col1_kani(1)
        End With
        For i = 2 To 6
            pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
            With pd2
                .Text1 = col1_kani(i)
            End With
        Next
        With pd
            ' The label column spans the whole life-situation block: 50*2 + 40*6 + 40*9 = 700,
            ' which matches the daily-life header and body plus the time header and body in the
            ' columns to its right.
            .height = hight01 * 2 + hight02 * 6 + hight02 * 9
            .width = width01
        End With


        ' 現在の生活状況（どんな暮しを送っているか）
        pd2 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        pdw = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)

        ' The four label fragments are stacked 50 high, starting 100 below the top of the 700-high
        ' label, so they take up 100 to 300 of its height.
        With pdw
            .NoFrame = True
            .top = .top + 100
            .height = hight01
            .Text1 = "現在の生活状"
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            .Text1 = "況（どんな暮"            'このメソッドを利用して文字を１画像ずらす。
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            .Text1 = "らしを送って"            'このメソッドを利用して文字を１画像ずらす。
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            .Text1 = "いるか）"            'このメソッドを利用して文字を１画像ずらす。
        End With

        With pd2

            .height = hight01
            .Text1 = "１日の生活・すごし方"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' 250 + 260 + 320 = 830, the combined width of the time, self and family columns set
            ' further down, so this header spans exactly those three columns.
            .width = 250 + 260 + 320

        End With
        ' The body under the daily-life header is six lines high (6*40 = 240); wrapped text at 25
        ' characters is overlaid on it, one 9-point line per cell.
        pdw = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            .height = hight02 * 6
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.同位置, 1)
        col1_kani = m印刷処理.MakeSentence(Me.一日の生活, 25, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        ReDim Preserve col1_kani(6)

        With pdw
            .Fontsize = 9
            .NoFrame = True
            .height = hight02
            .left = .left
            .top = .top
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = col1_kani(1)
        End With
        For i = 2 To 6
            pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
            With pdw
                .Text1 = col1_kani(i)
            End With
        Next

        ' 趣味・楽しみ・特技
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
        With pd2
            .Text1 = "趣味・楽しみ・特技"
            ' Takes the rest of the line after the label and the 830-wide block, i.e. printWidth -
            ' 1130; the friends and community box further down uses the same width so the two
            ' stack in one column.
            .width = printWidth - (width01 + 260 + 250 + 320)
        End With
        pdw = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)

        With pdw
            ' The hobbies body is nine lines high (360), so its header and body together reach 410
            ' from the block top.
            .height = hight02 * 9
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' Wrapped at 21 characters and limited to nine lines, one for each 40-high row of the
        ' body.
        col1_kani = m印刷処理.MakeSentence(Me.趣味, 21, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        ReDim Preserve col1_kani(9)
        With pdw
            .Fontsize = 9
            .NoFrame = True
            .height = hight02
            .left = .left - 5
            .top = .top
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = col1_kani(1)
        End With
        For i = 2 To 9
            pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
            With pdw
                .Text1 = col1_kani(i)
            End With
        Next


        '時間
        With pd
            .height = hight01
            ' Moves the time header below the daily-life header and body: 50 + 40*6 = 290 below
            ' the block top.
            .top = .top + (hight01 + hight02 * 6)
            .Text1 = "時間"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 250
        End With
        ' The time body is nine lines high. Header plus body end at 290 + 50 + 360 = 700, the
        ' bottom of the tall label.
        pd2 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)

        With pd2
            .height = hight02 * 9
        End With
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' The narrow 250 column wraps at only 6 characters, so text beyond 54 characters is not
        ' printed.
        col1_kani = m印刷処理.MakeSentence(Me.時間, 6, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        ReDim Preserve col1_kani(9)
        With pd2
            .Fontsize = 9
            .NoFrame = True
            .height = hight02
            .left = .left + 20
            .top = .top
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = col1_kani(1)
        End With
        For i = 2 To 9
            pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
            With pd2
                .Text1 = col1_kani(i)
            End With
        Next

        '本人
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "本人"
            .width = 320
        End With
        pd2 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)

        With pd2
            .height = hight02 * 9
        End With
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' Wrapped at 8 characters to fit the 320-wide column, limited to nine lines.
        col1_kani = m印刷処理.MakeSentence(Me.本人, 8, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        ReDim Preserve col1_kani(9)
        With pd2
            .Fontsize = 9
            .NoFrame = True
            .height = hight02
            .left = .left + 20
            .top = .top
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = col1_kani(1)
        End With
        For i = 2 To 9
            pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
            With pd2
                .Text1 = col1_kani(i)
            End With
        Next

        '介護者・家族
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "介護者・家族"
            ' 250 + 320 + 260 brings the three lower columns back to the 830 width of the
            ' daily-life header above them.
            .width = 260
        End With
        pd2 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)

        With pd2
            .height = hight02 * 9
        End With
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' Wrapped at 6 characters for the 260-wide column, limited to nine lines.
        col1_kani = m印刷処理.MakeSentence(Me.介護者家族, 6, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        ReDim Preserve col1_kani(9)
        With pd2
            .Fontsize = 9
            .NoFrame = True
            .height = hight02
            .left = .left + 20
            .top = .top
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = col1_kani(1)
        End With
        For i = 2 To 9
            pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
            With pd2
                .Text1 = col1_kani(i)
            End With
        Next

        '友人・地域との関係
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "友人・地域との関係"
            ' Shifted down 120 from the time row top: 290 + 120 = 410, which puts this header
            ' directly under the hobbies body in the same column.
            .top = .top + hight02 * 3
            .width = printWidth - (width01 + 260 + 250 + 320)
        End With
        pd2 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd2
            ' Six lines high (240), so 410 + 50 + 240 = 700 and this column also ends at the
            ' bottom of the block.
            .height = hight02 * 6
        End With
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' Wrapped at 21 characters, matching the hobbies column width, and limited to six lines.
        col1_kani = m印刷処理.MakeSentence(Me.友人地域との関係, 21, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        ReDim Preserve col1_kani(6)
        With pd2
            .Fontsize = 9
            .NoFrame = True
            .height = hight02
            .left = .left - 5
            .top = .top
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = col1_kani(1)
        End With
        For i = 2 To 6
            pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
            With pd2
                .Text1 = col1_kani(i)
            End With
        Next


        ' 現病歴・既往歴と経過
        '________
        pd = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .Fontsize = 11
            .FontBold = True
            .top = .top + hight02
            .left = 0
            .height = 50
            .Text1 = "<<現病歴・既往歴と経過>>（新しいものから書く・現在の状況に関連するものは必ず書く）"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        ' Each column of the history table has a 100-high framed header followed by four 200-high
        ' rows: 年月日 320, 病名 230, 医療機関 600, 経過 190, 治療内容 470.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .Fontsize = 11
            .height = 100
            .width = 320
            .Text1 = "年月日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
        End With
        ' pd2 takes the four body rows below this header and pd moves right to become the next
        ' column header.
        pd2 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd2
            .height = 200
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = 新_年月日_1
            ' Dates whose LenB is over 16 are printed at 8 points instead of 9 so they fit the
            ' 320-wide cell.
            If fc.s文字関係.LenB(新_年月日_1) > 16 Then
                .Fontsize = 8
            Else
                .Fontsize = 9
            End If
        End With
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
        With pd2
            .Text1 = 新_年月日_2
            If fc.s文字関係.LenB(新_年月日_2) > 16 Then
                .Fontsize = 8
            Else
                .Fontsize = 9
            End If
        End With
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
        With pd2
            .Text1 = 新_年月日_3
            If fc.s文字関係.LenB(新_年月日_3) > 16 Then
                .Fontsize = 8
            Else
                .Fontsize = 9
            End If
        End With
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
        With pd2
            .Text1 = 新_年月日_4
            If fc.s文字関係.LenB(新_年月日_4) > 16 Then
                .Fontsize = 8
            Else
                .Fontsize = 9
            End If
        End With

        '病名
        With pd
            .width = 230
            .Text1 = "病名"
        End With
        pd2 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)

        With pd2
            .Fontsize = 9
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = 200
        End With
        ' For each row, pdw overlays the framed cell while pd2 moves down to the next row. The
        ' fourth row skips the move because nothing follows it.
        pdw = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
        ' Disease names wrap at 6 characters and keep three lines, printed from 10 below the row
        ' top with a 5 inset.
        col1_kani = m印刷処理.MakeSentence(病名_1, 6, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        ReDim Preserve col1_kani(3)
        With pdw
            .NoFrame = True
            .top = .top + 10
            .left = .left + 5
            .height = hight02
            .Text1 = col1_kani(1)
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        pdw.Text1 = col1_kani(2)
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        pdw.Text1 = col1_kani(3)
        pdw = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
        col1_kani = m印刷処理.MakeSentence(病名_2, 6, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        ReDim Preserve col1_kani(3)
        With pdw
            .NoFrame = True
            .top = .top + 10
            .left = .left + 5
            .height = hight02
            .Text1 = col1_kani(1)
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        pdw.Text1 = col1_kani(2)
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        pdw.Text1 = col1_kani(3)

        pdw = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
        col1_kani = m印刷処理.MakeSentence(病名_3, 6, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        ReDim Preserve col1_kani(3)
        With pdw
            .NoFrame = True
            .top = .top + 10
            .left = .left + 5
            .height = hight02
            .Text1 = col1_kani(1)
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        pdw.Text1 = col1_kani(2)
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        pdw.Text1 = col1_kani(3)

        pdw = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        col1_kani = m印刷処理.MakeSentence(病名_4, 6, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        ReDim Preserve col1_kani(3)
        With pdw
            .NoFrame = True
            .top = .top + 10
            .left = .left + 5
            .height = hight02
            .Text1 = col1_kani(1)
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        pdw.Text1 = col1_kani(2)
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        pdw.Text1 = col1_kani(3)

        '医療機関・医師名
        With pd
            .width = 600
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        pdw = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdw
            .NoFrame = True
            .height = 50
            .Text1 = "医療機関・医師名"
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            .Text1 = "（主治医・意見作成者に☆）"
        End With


        ' The institution names are put in an array so one loop can print all four rows.
        Dim kiga() As String = {医療機関_1, 医療機関_2, 医療機関_3, 医療機関_4}
        iryoukikan = kiga
        For i = 0 To 3
            ' Only the first pass creates the row anchor, moves pd to the next column header and
            ' creates pd3 to the right of the first row to start the star column.
            If i = 0 Then
                pd2 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
                pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)

                With pd2
                    .height = 200
                    .width = 300
                    .FontBold = False
                    .Fontsize = 9
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                End With
                pd3 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
            End If
            pdw = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
            ' pd2 advances only for rows 0 to 2, so after the loop it sits on the fourth row; the
            ' star column and TEL cells are laid out separately afterwards.
            If i < 3 Then pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
            ' Each name goes through ConvertSecretString with the personal-information print
            ' option, then wraps at 8 characters into four 40-high lines in the 300-wide cell.
            col1_kani = m印刷処理.MakeSentence(m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, iryoukikan(i), 0), 8, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
            ReDim Preserve col1_kani(4)
            With pdw
                .NoFrame = True
                .top = .top
                .left = .left
                .height = hight02
                .Text1 = col1_kani(1)
            End With
            For j = 2 To 4
                pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
                With pdw
                    .Text1 = col1_kani(j)
                End With
            Next
        Next i
        ' The star column narrows to 60 and is centred; a star is printed only when the matching
        ' 主治医 flag is True.
        With pd3
            .width = 60
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            If 主治医_1 = True Then
                .Text1 = "☆"
            Else
                .Text1 = ""
            End If
        End With
        ' pd2 is moved to the first TEL cell to the right of the star column, while pd3 moves down
        ' through the remaining star rows.
        pd2 = pd3.CellCopy(pd3, pdList, en.印刷セル_コピー方向.右, 1)
        pd3 = pd3.CellCopy(pd3, pdList, en.印刷セル_コピー方向.下, 1)
        With pd3
            If 主治医_2 = True Then
                .Text1 = "☆"
            Else
                .Text1 = ""
            End If
        End With
        pd3 = pd3.CellCopy(pd3, pdList, en.印刷セル_コピー方向.下, 1)
        With pd3
            If 主治医_3 = True Then
                .Text1 = "☆"
            Else
                .Text1 = ""
            End If
        End With
        pd3 = pd3.CellCopy(pd3, pdList, en.印刷セル_コピー方向.下, 1)
        With pd3
            If 主治医_4 = True Then
                .Text1 = "☆"
            Else
                .Text1 = ""
            End If
        End With
        Dim kt() As String = {tel_1, tel_2, tel_3, tel_4}
        tel = kt
        ' Row 0 uses the TEL cell placed to the right of the star column; each later row copies
        ' down from the previous one. 300 + 60 + 240 fills the 600 header width.
        For i = 0 To 3
            If i > 0 Then pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
            With pd2
                .width = 240
                .Text1 = "TEL"
                ' The phone number goes in Text2 next to the fixed TEL caption, after the same
                ' ConvertSecretString handling as the institution names.
                .Text2 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, tel(i), 0)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With
        Next
        ' 経過
        With pd
            .width = 190
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "経過"
        End With
        pd2 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd2
            .Fontsize = 9
            .FontBold = False
            .height = 200
        End With
        ' For each of the four rows, three 67-high overlays (201 in total) fill the 200-high cell.
        ' WithCircle 40 marks the option equal to that row's 経過 value and 0 clears the others.
        pdw = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            .NoFrame = True
            If 経過_1 = "治療中" Then
                .WithCircle = 40
            Else
                .WithCircle = 0
            End If
            .Text1 = "治療中"
            .height = 67
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            If 経過_1 = "経観中" Then
                .WithCircle = 40
            Else
                .WithCircle = 0
            End If
            .Text1 = "経観中"
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            If 経過_1 = "その他" Then
                .WithCircle = 40
            Else
                .WithCircle = 0
            End If
            .Text1 = "その他"
        End With
        pdw = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            .NoFrame = True
            If 経過_2 = "治療中" Then
                .WithCircle = 40
            Else
                .WithCircle = 0
            End If
            .Text1 = "治療中"
            .height = 67
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            If 経過_2 = "経観中" Then
                .WithCircle = 40
            Else
                .WithCircle = 0
            End If
            .Text1 = "経観中"
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            If 経過_2 = "その他" Then
                .WithCircle = 40
            Else
                .WithCircle = 0
            End If
            .Text1 = "その他"
        End With
        pdw = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            .NoFrame = True
            If 経過_3 = "治療中" Then
                .WithCircle = 40
            Else
                .WithCircle = 0
            End If
            .Text1 = "治療中"
            .height = 67
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            If 経過_3 = "経観中" Then
                .WithCircle = 40
            Else
                .WithCircle = 0
            End If
            .Text1 = "経観中"
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            If 経過_3 = "その他" Then
                .WithCircle = 40
            Else
                .WithCircle = 0
            End If
            .Text1 = "その他"
        End With
        pdw = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdw
            .NoFrame = True
            If 経過_4 = "治療中" Then
                .WithCircle = 40
            Else
                .WithCircle = 0
            End If
            .Text1 = "治療中"
            .height = 67
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            If 経過_4 = "経観中" Then
                .WithCircle = 40
            Else
                .WithCircle = 0
            End If
            .Text1 = "経観中"
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            If 経過_4 = "その他" Then
                .WithCircle = 40
            Else
                .WithCircle = 0
            End If
            .Text1 = "その他"
        End With
        ' 治療中の場合は内容
        With pd
            .width = 470
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "治療中の場合は内容"
        End With
        pd2 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd2
            .Fontsize = 9
            .FontBold = False
            .height = 200
        End With
        pdw = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)

        ' Treatment details wrap at 11 characters and keep only two lines per row.
        col1_kani = m印刷処理.MakeSentence(治療内容_1, 11, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        ReDim Preserve col1_kani(2)
        With pdw
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 5
            .height = hight02
            .Text1 = col1_kani(1)
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            .Text1 = col1_kani(2)
        End With

        pdw = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
        col1_kani = m印刷処理.MakeSentence(治療内容_2, 11, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        ReDim Preserve col1_kani(2)
        With pdw
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 5
            .height = hight02
            .Text1 = col1_kani(1)
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            .Text1 = col1_kani(2)
        End With

        pdw = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
        col1_kani = m印刷処理.MakeSentence(治療内容_3, 11, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        ReDim Preserve col1_kani(2)
        With pdw
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 5
            .height = hight02
            .Text1 = col1_kani(1)
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            .Text1 = col1_kani(2)
        End With

        pdw = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        col1_kani = m印刷処理.MakeSentence(治療内容_4, 11, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        ReDim Preserve col1_kani(2)
        With pdw
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 5
            .height = hight02
            .Text1 = col1_kani(1)
        End With
        pdw = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        With pdw
            .Text1 = col1_kani(2)
        End With

        ' Continues from the last treatment line, then resets left to 0 and adds 150 downward, so
        ' the services heading starts below the history table at full width.
        pd = pdw.CellCopy(pdw, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .Fontsize = 11
            .FontBold = True
            .top = .top + 150
            .left = 0
            .height = hight01
            .width = printWidth
            .Text1 = "<<現在利用しているサービス>>"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .NoFrame = False
            ' Two framed headers of printWidth / 2 sit side by side, each above a 160-high box
            ' holding four 40-high lines.
            .width = printWidth / 2
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "公的サービス"
        End With
        pd2 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd2
            .height = 160
        End With
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        col1_kani = m印刷処理.MakeSentence(公的サービス, 30, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        ReDim Preserve col1_kani(4)
        With pd2
            .Fontsize = 8
            .FontBold = False
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 5
            .left = .left + 5
            .height = hight02
            .Text1 = col1_kani(1)
        End With
        For j = 2 To 4
            pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
            With pd2
                .Text1 = col1_kani(j)
            End With
        Next j

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = printWidth / 2
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "非公的サービス"
        End With
        pd2 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd2
            .height = 160
        End With
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        col1_kani = m印刷処理.MakeSentence(非公的サービス, 30, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        ReDim Preserve col1_kani(4)
        With pd2
            .Fontsize = 8
            .FontBold = False
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 5
            .left = .left + 5
            .height = hight02
            .Text1 = col1_kani(1)
        End With
        For j = 2 To 4
            pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
            With pd2
                .Text1 = col1_kani(j)
            End With
        Next j
        ' The consent box is 225 high and full width, placed 50 below the last service line.
        pd = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .NoFrame = False
            .width = printWidth
            .top = .top + 50
            .left = 0
            .height = 225
        End With
        Dim msg As String = "　地域包括支援センターが行う事業の実施に当たり、利用者の状況を把握する必要があるときは、要介護認定・要支援認定に係わる調査内容、介護認定審査会による判定結果・意見、及び主治医意見書と同様に、利用者基本情報、アセスメントシートを、居宅介護支援事業者、居宅サービス事業者、介護保険施設、主治医その他本事業の実施に必要な範囲で関係する者に提示することに同意します。"
        col1_kani = m印刷処理.MakeSentence(msg, 47, vbNewLine, False)   'A4の横幅にしたがって文章コンバート
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        ReDim Preserve col1_kani(4)
        With pd
            .Fontsize = 10
            .FontBold = False
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 5
            .left = .left + 60
            .height = hight02
            .Text1 = col1_kani(1)
        End With
        For j = 2 To 4
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = col1_kani(j)
            End With
        Next j
        ' The date and name line sits 10 below the consent text and 600 further right, printed
        ' with an underline.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        With pd
            .top = .top + 10
            .left = .left + 600
            .Text1 = "平成　　年　　月　　日　　　氏名　　　　　　　　　　　　印"
            .WithUnderLine = 1
        End With

        'ヘッダー
        pd2 = New c印刷_Cell
        pdList.Add(pd2)
        With pd2
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = True
            .NoFrame = True
            ' Identifies the page by the name returned by Get個人情報保護用_利用者名 for kd1's user and by
            ' kd1's plan number.
            .Text1 = "基本情報Ⅱ" & Space(2) & サービス計画_共通_印刷Cell.Get個人情報保護用_利用者名(kd1.FK_利用者) & " 様" & Space(2) & "No:" & kd1.計画書番号
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .left = 1770
            .width = 0
            .top = 2730
            .height = 50
        End With


    End Sub

End Class
