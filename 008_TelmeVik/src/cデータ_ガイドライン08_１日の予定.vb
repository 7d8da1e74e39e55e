' Holds the free-text answers for a care assessment's one-day schedule guideline and turns them
' into a printable page of cells. New records get their user key, name and registration sequence
' number copied from a parent 基準 record through the new-or-copy interface. Printガイドライン splits each
' multi-line field into half-hour rows and lays out a five-column grid with header cells, hour
' labels, timeline ticks, period labels and a symbol legend. The finished cell list is returned
' through the ByRef argument and is also appended to m印刷処理.PrintDataListOfList for printing.
#Region " cデータ_ガイドライン８_１日の予定 "

Public Class cデータ_ガイドライン08_１日の予定
    Inherits Abstractデータ_アセスメント_ガイドライン
    Implements Iデータ_計画書系_新規_複写_関連データ有

    ''' <summary>
    ''' Each schedule field is one text block with one line per grid row, separated by vbCr; line N
    ''' prints in row N of its column.
    ''' </summary>
    Public 本人の生活リズム As String
    Public 一日の予定_希望 As String
    Public 一日の予定_家族実施 As String
    Public 一日の予定_サービス実施 As String
    Public 一日の予定_要援助 As String

    Public サービスリスト As String

#Region " 新規作成時初期化 "
    ''' <summary>
    ''' Factory used by the new-or-copy interface; returns an empty instance built by the
    ''' parameterless constructor, so it is bound to the ガイドライン08 table.
    ''' </summary>
    Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_ガイドライン08_１日の予定
    End Function

    ''' <summary>
    ''' ParentData must really be a cデータ_ガイドライン00_基準, or CType throws InvalidCastException. Only the
    ''' user key, name and sequence number are copied; the schedule fields stay empty.
    ''' </summary>
    Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時

        With CType(ParentData, cデータ_ガイドライン00_基準)
            Me.FK_利用者 = .FK_利用者
            Me.氏名 = .氏名
            Me.登録seq番号 = .登録seq番号
        End With

    End Sub

#End Region

    ''' <summary>
    ''' Returns the runtime type, so a derived class reports its own type rather than this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    ''' <summary>
    ''' Default constructor passes no item list and fixes the table name, so every instance made
    ''' this way reads and writes the same table.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_アセスメント_ガイドライン08_一日の予定")
    End Sub

    Public Sub New(ByVal itemList As System.Collections.Generic.List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub

    ''' <summary>
    ''' Builds the whole page from scratch: pdList is replaced with a new list, so any cells the
    ''' caller passed in are dropped. Coordinates are absolute page units; the grid starts at
    ''' Cell_Left = 225 and Cell_Top = 60, and every data row is 40 high.
    ''' </summary>
    Public Overrides Sub Printガイドライン(ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Short, ByVal grayColor As Color, ByVal arg基準データ As cデータ_ガイドライン00_基準, ByVal argデータ_認定調査 As cデータ_利用者情報_認定調査票)
        Dim i As Integer
        Dim sLine1() As String = {""}
        Dim pd1 As c印刷_Cell
        Dim Cell_Left As Integer
        Dim Cell_Top As Integer

        pdList = New List(Of c印刷_Cell)

        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .FontName = "ＭＳ ゴシック" : .Fontsize = 13 : .FontBold = True
            .Text1 = "■１日のスケジュール" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0 : .top = 48 : .height = 0 : .width = printWidth
        End With

        Dim sLine1_Data() As String = {""}
        Dim sLine1_1_Data() As String = {""}
        Dim sLine1_2_Data() As String = {""}
        Dim sLine3_Data() As String = {""}
        Dim sLine4_Data() As String = {""}
        ' Prefixing vbCr makes element 0 an empty string, so the first text line lands at index 1,
        ' matching the row loops that run 1 to 48. For example "a" & vbCr & "b" becomes {"", "a",
        ' "b"}.
        sLine1_Data = Split(vbCr & 本人の生活リズム, vbCr)
        ' Resizing to 48 gives indexes 0 to 48. Lines past the 48th are discarded, and missing
        ' lines become Nothing. Left and InStr treat Nothing as empty, so those rows print blank.
        ReDim Preserve sLine1_Data(48)
        sLine1_1_Data = Split(vbCr & 一日の予定_希望, vbCr)
        ReDim Preserve sLine1_1_Data(48)
        sLine1_2_Data = Split(vbCr & 一日の予定_家族実施, vbCr)
        ReDim Preserve sLine1_2_Data(48)
        sLine3_Data = Split(vbCr & 一日の予定_サービス実施, vbCr)
        ReDim Preserve sLine3_Data(48)
        sLine4_Data = Split(vbCr & 一日の予定_要援助, vbCr)
        ReDim Preserve sLine4_Data(48)

        '本人の生活リズムタイトル
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "本人の生活リズム"
            .NoFrame = False
            ' Cell_Left and Cell_Top anchor every later cell. The column lefts work out to 225,
            ' 675, 1125, 1350 and 1575.
            .left = 225 : Cell_Left = .left
            .top = 60 : Cell_Top = .top
            .height = 80 : .width = 450
            .BackColor = grayColor
        End With
        '1:本人が自分でしていること
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.右, 1)
        With pd1
            .Text1 = "本人が自分でしていること"
        End With
        '2:援助の現状
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .FontName = "ＭＳ ゴシック" : .Fontsize = 7 : .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "援助の現状"
            .NoFrame = False
            ' This header is half height (40) and 450 wide. It spans the 家族実施 and サービス実施
            ' sub-headers placed beneath it at Cell_Top + 40.
            .left = Cell_Left + 900
            .top = Cell_Top
            .height = 40 : .width = 450
            .BackColor = grayColor
        End With
        '家族実施
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .FontName = "ＭＳ ゴシック" : .Fontsize = 7 : .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "家族実施"
            .NoFrame = False
            .left = Cell_Left + 900
            .top = Cell_Top + 40
            .height = 40 : .width = 225
            .BackColor = grayColor
        End With
        'サービス実施
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.右, 1)
        With pd1
            .Text1 = "サービス実施"
            ' The copied cell came from 家族実施 at size 7, so the size is raised to 8 here.
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        '要援助と判断される場合に●計画した場合に○(確認)
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .FontName = "ＭＳ ゴシック" : .Fontsize = 6 : .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "要援助と判断され" : .Text2 = "る場合に●計画し" : .Text3 = "た場合に○(確認)"
            .NoFrame = False
            ' The marker column header is split over three text lines at size 6 so it fits a
            ' 225-wide, 80-high cell.
            .left = Cell_Left + 1350
            .top = Cell_Top
            .height = 80 : .width = 225
        End With

        '1
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            ' The wide 450 columns show at most 13 characters per row and the narrow 225 columns
            ' at most 6. Longer lines are cut off, not wrapped.
            .Text1 = Left(sLine1_Data(1), 13)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9 : .FontBold = False
            .NoFrame = False
            .left = Cell_Left : .top = Cell_Top + 80 : .height = 40 : .width = 450
        End With
        ' Each downward copy keeps the previous cell's layout. Rows 1 to 48 run from top 140 to
        ' 2060, so the column is 48 × 40 = 1920 high.
        For i = 2 To 48
            pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
            pd1.Text1 = Left(sLine1_Data(i), 13)
        Next

        '2
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .Text1 = Left(sLine1_1_Data(1), 13)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9 : .FontBold = False
            .NoFrame = False
            ' The second column is filled from 一日の予定_希望, not from 本人の生活リズム.
            .left = Cell_Left + 450 : .top = Cell_Top + 80 : .height = 40 : .width = 450
        End With
        For i = 2 To 48
            pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
            pd1.Text1 = Left(sLine1_1_Data(i), 13)
        Next
        '3
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .Text1 = Left(sLine1_2_Data(1), 6)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9 : .FontBold = False
            .NoFrame = False
            .left = Cell_Left + 900 : .top = Cell_Top + 80 : .height = 40 : .width = 225
        End With
        For i = 2 To 48
            pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
            pd1.Text1 = Left(sLine1_2_Data(i), 6)
        Next
        '4
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .Text1 = Left(sLine3_Data(1), 6)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9 : .FontBold = False
            .NoFrame = False
            .left = Cell_Left + 1125 : .top = Cell_Top + 80 : .height = 40 : .width = 225
        End With
        For i = 2 To 48
            pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
            pd1.Text1 = Left(sLine3_Data(i), 6)
        Next
        '5
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            ' The marker column prints only a symbol. A line containing "○" shows "○" even if it
            ' also contains "●", a line with only "●" shows "●", and any other text shows blank.
            If InStr(sLine4_Data(1), "○") > 0 Then
                .Text1 = "○"
            ElseIf InStr(sLine4_Data(1), "●") > 0 Then
                .Text1 = "●"
            Else
                .Text1 = ""
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9 : .FontBold = False
            .NoFrame = False
            .left = Cell_Left + 1350 : .top = Cell_Top + 80 : .height = 40 : .width = 225
        End With
        For i = 2 To 48
            pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
            If InStr(sLine4_Data(i), "○") > 0 Then
                pd1.Text1 = "○"
            ElseIf InStr(sLine4_Data(i), "●") > 0 Then
                pd1.Text1 = "●"
            Else
                pd1.Text1 = ""
            End If
        Next
        '時
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            ' A frameless-text cell from top 60 with height 2000 ends at 2060, the bottom of row
            ' 48. With FrameBold 10 it draws a heavy border around the whole marker column, header
            ' included.
            .FrameBold = 10
            .NoFrame = False
            .left = Cell_Left + 1350 : .top = Cell_Top : .height = 2000 : .width = 225
        End With
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .FontName = "ＭＳ ゴシック" : .Fontsize = 13 : .FontBold = True
            .Text1 = "4" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            ' Hour labels start at top 100 with height 80, two rows per label. Each 80-high label
            ' centres on a row boundary; the first one, for example, spans 100 to 180 around 140,
            ' where row 1 begins.
            .left = 160 : .top = 100 : .height = 80 : .width = 40
        End With
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "5"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "6"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "7"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "8"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "9"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        ' Two-digit labels move left to 140 so their digits stay roughly aligned with the
        ' one-digit labels at 160.
        pd1.Text1 = "10" : pd1.left = 140
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "11"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "12"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "13"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "14"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "15"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "16"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "17"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "18"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "19"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "20"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "21"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "22"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "23"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "24"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        ' The hour sequence wraps after 24 and runs 1 to 4 again, so the left scale has 25 labels,
        ' 4 through 24 and then 1 through 4. The single-digit labels go back to left 160.
        pd1.Text1 = "1" : pd1.left = 160
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "2"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "3"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "4"

        '線
        '0時０分
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .AttrLine = True
            .FrameBold = 1
            ' A line cell is a zero-width vertical rule at x = 80. It starts at the first row (top
            ' 140) and runs 1920, the full height of the 48 rows.
            .height = 1920 : .left = 80 : .width = 0 : .top = Cell_Top + 80
        End With
        '0時３０分
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .AttrLine = True
            .FrameBold = 1
            .height = 0 : .left = 80 : .width = 60 : .top = Cell_Top + 80
        End With
        '2時
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .AttrLine = True
            .FrameBold = 1
            ' The tick tops are Cell_Top plus 80, 240, 400, 720, 1200, 1520 and 2000. These are 0,
            ' 4, 8, 16, 28, 36 and 48 rows below the first row, at 40 per row; each tick is a
            ' 60-wide horizontal line from x = 80.
            .height = 0 : .left = 80 : .width = 60 : .top = Cell_Top + 240
        End With
        '4時
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .AttrLine = True
            .FrameBold = 1
            .height = 0 : .left = 80 : .width = 60 : .top = Cell_Top + 400
        End With
        '8時
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .AttrLine = True
            .FrameBold = 1
            .height = 0 : .left = 80 : .width = 60 : .top = Cell_Top + 720
        End With
        '16時
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .AttrLine = True
            .FrameBold = 1
            .height = 0 : .left = 80 : .width = 60 : .top = Cell_Top + 1200
        End With
        '19時
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .AttrLine = True
            .FrameBold = 1
            .height = 0 : .left = 80 : .width = 60 : .top = Cell_Top + 1520
        End With
        '22時
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .AttrLine = True
            .FrameBold = 1
            .height = 0 : .left = 80 : .width = 60 : .top = Cell_Top + 2000
        End With
        'ラベル
        Dim pd_Left As Integer = 30
        '深夜
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .Text1 = "深" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9 : .FontBold = False
            .NoFrame = True
            .left = pd_Left : .top = Cell_Top + 120 : .height = 30 : .width = 40
            .BackColor = Color.White
        End With
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "夜"
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .Text1 = "早" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9 : .FontBold = False
            .NoFrame = True
            .left = pd_Left : .top = Cell_Top + 280 : .height = 30 : .width = 40
            .BackColor = Color.White
        End With
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "朝"
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .Text1 = "午" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9 : .FontBold = False
            .NoFrame = True
            .left = pd_Left : .top = Cell_Top + 480 : .height = 30 : .width = 40
            .BackColor = Color.White
        End With
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "前"
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .Text1 = "午" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9 : .FontBold = False
            .NoFrame = True
            .left = pd_Left : .top = Cell_Top + 880 : .height = 30 : .width = 40
            .BackColor = Color.White
        End With
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "後"
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .Text1 = "夜" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9 : .FontBold = False
            .NoFrame = True
            .left = pd_Left : .top = Cell_Top + 1280 : .height = 30 : .width = 40
            .BackColor = Color.White
        End With
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "間"
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .Text1 = "深" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9 : .FontBold = False
            .NoFrame = True
            .left = pd_Left : .top = Cell_Top + 1680 : .height = 30 : .width = 40
            .BackColor = Color.White
        End With
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.下, 1)
        pd1.Text1 = "夜"
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            ' The legend sits below the grid at Cell_Top + 2050 and + 2090, that is 2110 and 2150,
            ' in two rows of three. Each row is built by copying its first cell to the right
            ' twice.
            .Text1 = "◎:排便" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10 : .FontBold = False
            .NoFrame = True
            .left = Cell_Left + 10 : .top = Cell_Top + 2050 : .height = 40 : .width = 150
            .BackColor = Color.White
        End With
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.右, 1)
        pd1.Text1 = "△:食事"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.右, 1)
        pd1.Text1 = "□:起床"
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .Text1 = "○:排尿" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10 : .FontBold = False
            .NoFrame = True
            .left = Cell_Left + 10 : .top = Cell_Top + 2090 : .height = 40 : .width = 150
            .BackColor = Color.White
        End With
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.右, 1)
        pd1.Text1 = "☆:入浴"
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.右, 1)
        pd1.Text1 = "■:就寝"

        ' The same list object is both returned through pdList and queued in the shared print
        ' list. Later changes made by the caller through pdList therefore show up in the queued
        ' page too.
        m印刷処理.PrintDataListOfList.Add(pdList)
    End Sub

End Class
#End Region
