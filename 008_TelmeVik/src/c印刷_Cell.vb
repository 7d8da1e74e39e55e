' Describes one printable rectangle on a page: position, size, frame, text, font, colours, and
' line, circle or image attributes. Pages are built as a shared List(Of c印刷_Cell). Every
' constructor that takes a list appends the new cell to it, and CellCopy and the factory helpers
' derive cells from an existing one (to its right, below it, or at the same spot) and append those
' too, so list order is creation order. A copy is placed using the base cell's current size, so a
' base must be sized before anything is copied from it.
Option Strict On
Option Explicit On

Public Class c印刷_Cell
  Public Isレポート機能からの呼び出し As Boolean
  Public direction As Integer
  Public left As Integer
  Public top As Integer
  Public width As Integer
  Public height As Integer
  Public NoFrame As Boolean
  Public FrameOnly As Boolean
  Public FrameBold As Integer
  Public FrameLeftBold As Integer

  Public Text1 As String
  Public Text2 As String
  Public Text3 As String

  Public NoTextalignV As Boolean
  Public TextAlignV As en.印刷セル_テキスト印刷位置
  Public TextAlignH As en.印刷セル_テキスト印刷位置
  Public FontName As String
  Public Fontsize As Integer
  Public FontBold As Boolean
  Public FontColor As System.Drawing.Color = System.Drawing.Color.Black
  Public BackColor As System.Drawing.Color = System.Drawing.Color.White
  Public WithCircle As Integer
  Public WithUnderLine As Short
  '    AttrLine = &H10 単に線として印刷する
  '    AttrCircle = &H20 単に丸として印刷する
  Public AttrGraphLine As Boolean '出荷済み_Cell変換すると() AttrLine And AttrLineDotの機能統合
  Public AttrLine As Boolean
  Public AttrLineDot As Boolean
  Public AttrCircle As Boolean
  Public AttrCircleFill As Boolean
  Public noShow As Boolean
  Public AttrHardCopy As Boolean
  Public Copies As Integer
  Public prefix As String
  Public Suffix As String
  Public img_data As System.Drawing.Image
  ''' <summary>
  ''' Index returned by m印刷処理.AddImagePrintingList for image cells; the image itself is not kept in
  ''' img_data.
  ''' </summary>
  Public img_savedIndex As Integer
  Public secretPrint As en.印刷_セキュリティ考慮 = en.印刷_セキュリティ考慮.考慮しない
  Public Tag As String
  Public Name As String
  '総合印刷処理のService事業所情報、訪問通所計画書の一部などで表示位置の微調整をするための変数
  Public AdjTextTop As Integer
  Public AdjTextLeft As Integer
  Public ArOffset As System.Drawing.Point

  ''' <summary>The cell itself, so a `With New c印刷_Cell` block can add and return the new cell.</summary>
  Public ReadOnly Property This As c印刷_Cell
    Get
      Return Me
    End Get
  End Property
  ''' <summary>Pen widths for FrameBold: Bold is the thick frame around a boxed section.</summary>
  Public Enum FrameBoldParam
    Normal = 1
    Bold = 4
  End Enum
  ''' <summary>Circle radii for WithCircle: ラインのみ rings a short word such as あり/なし.</summary>
  Public Enum EN_丸囲み種別
    ラインのみ = 20
  End Enum

  ''' <summary>
  ''' Prints a string top to bottom, one unframed centred cell per character, each appended to
  ''' pDataList. The first cell copies this cell's position, moved down by i開始位置 and right by 2.
  ''' Each later cell is copied below the previous one, whose height was already set to i間隔.
  ''' Example: top 100, i開始位置 10, i間隔 30 puts three characters at tops 110, 140 and 170. An empty
  ''' string adds nothing, and pDataList must already hold a cell, since CellCopy returns Nothing
  ''' for an empty list.
  ''' </summary>
  Public Sub Cell縦書き(ByRef pDataList As List(Of c印刷_Cell), ByVal s文字列 As String, ByVal i開始位置 As Integer, ByVal i間隔 As Integer, ByVal FontSize As Integer, ByVal FontName As String)
    Dim i As Integer
    Dim cc As New c印刷_Cell
    For i = 1 To s文字列.Length
      If i = 1 Then
        cc = CellCopy(pDataList, en.印刷セル_コピー方向.同位置)
        cc.top = cc.top + i開始位置
        cc.left = cc.left + 2
      Else
        cc = cc.CellCopy(pDataList, en.印刷セル_コピー方向.下)
      End If
      With cc
        .NoFrame = True
        .FontName = FontName
        .Fontsize = FontSize
        .height = i間隔
        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        .TextAlignV = en.印刷セル_テキスト印刷位置.センター
        .Text1 = Mid(s文字列, i, 1)
      End With
    Next
  End Sub
  ''' <summary>
  ''' Copies every public field by name into a new FcReports.c印刷_Cell through reflection, so each
  ''' field here needs a same-named field there. ExTextOption, TextStrings and MinFontSize are
  ''' properties, not fields, so GetFields does not return them.
  ''' </summary>
  Public Function ConvertForActiveReports() As FcReports.c印刷_Cell
    Dim objeNew As New FcReports.c印刷_Cell
    Dim fld As System.Reflection.FieldInfo
    For Each fld In Me.GetType.GetFields
      ' An enum field takes the value as FcReports' own enum of the same name (Mono's SetValue converts no enum into another).
      Dim target = objeNew.GetType.GetField(fld.Name)
      target.SetValue(objeNew, If(target.FieldType.IsEnum, [Enum].ToObject(target.FieldType, fld.GetValue(Me)), fld.GetValue(Me)))
    Next
    Return objeNew
  End Function
  ''' <summary>
  ''' Converts each cell in enumeration order into a new list and leaves the source cells as they
  ''' are.
  ''' </summary>
  Public Shared Function ConvertForActiveReports(ByVal fcList As IEnumerable(Of c印刷_Cell)) As List(Of FcReports.c印刷_Cell)
    Dim newList As New List(Of FcReports.c印刷_Cell)
    Dim fc As c印刷_Cell
    For Each fc In fcList
      newList.Add(fc.ConvertForActiveReports)
    Next
    Return newList
  End Function
  ''' <summary>
  ''' Builds a one-line debug summary with at most one marker, checked in the order line, circle,
  ''' picture, frame. It is declared Overloads, not Overrides, so it runs only through a
  ''' c印刷_Cell-typed reference. Example: a framed white cell at (10,20), 100 by 30, 8 point gives
  ''' "【枠】(10,20)-(110,50) (w100,h30)-透- 8ポ", followed by name, tag and text.
  ''' </summary>
  Public Overloads Function ToString() As String
    Dim strAttr As String = ""
    If Me.AttrLine OrElse Me.AttrLineDot Then
      strAttr = "<G 線>"
    ElseIf Me.AttrCircle Then
      strAttr = "<G 円>"
    ElseIf Me.AttrHardCopy Then
      strAttr = "(Pic)"
    ElseIf Me.NoFrame = False Then
      strAttr = "【枠】"
    End If
    Dim strMemo As String = Me.Text1
    ' When an extended text option is set, the first entry of TextStrings replaces Text1, and "…"
    ' is added when more entries follow.
    If Me.ExTextOption <> c印刷_Cell.enText拡張Option.何もしない AndAlso Me.TextStrings IsNot Nothing AndAlso 0 < Me.TextStrings.Length Then
      strMemo = Me.TextStrings(0)
      If 1 < Me.TextStrings.Length Then strMemo = strMemo & "…"
    End If
    ' Only R, G and B are compared, so Color.Transparent, whose RGB is white, also shows "-透-".
    Return "" & strAttr & "(" & left & "," & top & ")-(" & (left + Me.width) & "," & (top + Me.height) & ") (w" & Me.width & ",h" & Me.height & ")" & CStr(IIf(Me.BackColor.R = 255 AndAlso Me.BackColor.G = 255 AndAlso Me.BackColor.B = 255, "-透-", "背景")) & " " & CStr(IIf(Me.noShow, "●非印字●", Me.Fontsize & "ポ")) & " " & Me.Name & " Tag<" & Me.Tag & ">," & strMemo
  End Function

  ''' <summary>
  ''' Joins no list; CellCopy uses this constructor and appends the cell itself.
  ''' </summary>
  Public Sub New()
  End Sub
  ''' <summary>
  ''' Appends itself first, then sets the defaults: framed, white background, black text,
  ''' left-aligned, vertically centred, ＭＳ ゴシック 8 point.
  ''' </summary>
  Public Sub New(ByVal pDataList As List(Of c印刷_Cell))
    pDataList.Add(Me)
    With Me
      .BackColor = System.Drawing.Color.White
      .FontColor = System.Drawing.Color.Black
      .NoFrame = False
      .Copies = 0
      .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
      .TextAlignV = en.印刷セル_テキスト印刷位置.センター
      .FontName = "ＭＳ ゴシック"
      .Fontsize = 8
      .FontBold = False
    End With
  End Sub

  Public Sub New(ByVal pDataList As List(Of c印刷_Cell), ByVal is四角形_塗りつぶし As Boolean, _
                 ByVal left As Integer, ByVal top As Integer, _
                 ByVal width As Integer, ByVal height As Integer, ByVal backColor As System.Drawing.Color)
    '◎過去の宣言Conctr２３＋ｘ（帯Cell）などからの変換
    Me.New(pDataList)
    With Me
      .left = left
      .top = top
      .width = width
      .height = height
      .BackColor = backColor
    End With
  End Sub

  ''' <summary>
  ''' is枠印刷 なし clears the frame; any other value keeps it.
  ''' </summary>
  Public Sub New(ByVal pDataList As List(Of c印刷_Cell), _
                 ByVal left As Integer, ByVal top As Integer, _
                 ByVal width As Integer, ByVal height As Integer, ByVal backColor As System.Drawing.Color, _
                 ByVal text1 As String, _
                 Optional ByVal is枠印刷 As en.印刷_枠指定 = en.印刷_枠指定.あり)
    '◎過去の宣言Conctr２３＋ｘ（帯Cell）などからの変換
    Me.New(pDataList)
    With Me
      .left = left
      .top = top
      .width = width
      .height = height
      .BackColor = backColor
      .Text1 = text1
      If is枠印刷 = en.印刷_枠指定.あり Then .NoFrame = False Else .NoFrame = True
    End With
  End Sub

  ''' <summary>
  ''' Chains to the text constructor, then replaces the default font name and size.
  ''' </summary>
  Public Sub New(ByVal pDataList As List(Of c印刷_Cell), _
                 ByVal left As Integer, ByVal top As Integer, _
                 ByVal width As Integer, ByVal height As Integer, ByVal backColor As System.Drawing.Color, _
                 ByVal text1 As String, ByVal fontName As String, ByVal fontSize As Integer, _
                 Optional ByVal is枠印刷 As en.印刷_枠指定 = en.印刷_枠指定.あり)
    Me.New(pDataList, left, top, width, height, backColor, text1, is枠印刷)
    With Me
      .FontName = fontName
      .Fontsize = fontSize
    End With
  End Sub

  ''' <summary>
  ''' The image goes to m印刷処理.AddImagePrintingList together with isDispose禁止, and only the returned
  ''' index is stored.
  ''' </summary>
  Public Sub New(ByVal pDataList As List(Of c印刷_Cell), ByVal img_data As System.Drawing.Image, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, Optional ByVal isDispose禁止 As Boolean = False)
    Me.New(pDataList)
    With Me
      .AttrHardCopy = True
      .img_data = Nothing '画像はハードディスクへの一時Save-Indexとする
      .img_savedIndex = m印刷処理.AddImagePrintingList(img_data, isDispose禁止)
      .left = left
      .top = top
      .width = width
      .height = height
    End With
  End Sub
  Public Sub TextSet(ByVal text As String, ByVal cellPosition As en.印刷セル_テキスト印刷位置, Optional ByVal i印刷_Secretオプション As en.印刷_セキュリティ考慮 = en.印刷_セキュリティ考慮.考慮しない)
    Me.Text1 = text
    Me.TextAlignH = cellPosition
    Me.secretPrint = i印刷_Secretオプション
  End Sub
  ''' <summary>
  ''' Overwrites all three settings, so a call with only a size also resets the name to ＭＳ ゴシック and
  ''' bold to False.
  ''' </summary>
  Public Sub FontSet(ByVal fontSize As Integer, Optional ByVal fontName As String = "ＭＳ ゴシック", Optional ByVal fontBold As Boolean = False)
    Me.FontName = fontName
    Me.Fontsize = fontSize
    Me.FontBold = fontBold
  End Sub
  Public Function CellCopy(ByVal cellList As List(Of c印刷_Cell), _
                               ByVal CELL_DIRECT_XX As en.印刷セル_コピー方向) As c印刷_Cell
    Return CellCopy(Me, cellList, CELL_DIRECT_XX, 1)
  End Function
  ''' <summary>
  ''' Makes two cells. The first is a framed background cell copied from this one in the given
  ''' direction. The second is an unframed detail cell at the same spot, moved down by 内部Cell_調整Top.
  ''' Its height is 内部Cell_調整Height, or, when 内部Cell個数 is positive, the remaining height split
  ''' evenly and rounded by CInt: height 200, adjustment 20 and 3 rows give 60. Only the detail cell
  ''' is returned; the background cell is reachable only through the list.
  ''' </summary>
  Public Function CellCreate枠の中の明細行(ByVal cellList As List(Of c印刷_Cell), ByVal CELL_DIRECT_XX As en.印刷セル_コピー方向, Optional ByVal 内部Cell_調整Top As Integer = 0, Optional ByVal 内部Cell_調整Height As Integer = 40, Optional ByVal 内部Cell個数 As Integer = 0) As c印刷_Cell
    '枠の中の明細行を印刷する場合（例：解説行、納品書の明細行）、枠バックグラウンド用Cellの生成
    Dim ret As c印刷_Cell
    With CellCopy(Me, cellList, CELL_DIRECT_XX, 1)
      .NoFrame = False
      ret = .CellCopy(cellList, en.印刷セル_コピー方向.同位置)
      With ret
        .NoFrame = True
        .top = .top + 内部Cell_調整Top
        .height = 内部Cell_調整Height
        If 0 < 内部Cell個数 Then .height = CInt(CDbl(Me.height - 内部Cell_調整Top) / 内部Cell個数)
      End With
      Return ret
    End With
  End Function
  ''' <summary>
  ''' 黒 and any value not listed give black.
  ''' </summary>
  Private Function get線の色(ByVal 線の色 As en.印刷セル_線色) As System.Drawing.Color
    Dim 色 As System.Drawing.Color = System.Drawing.Color.Black
    If 線の色 = en.印刷セル_線色.グレー Then
      色 = Drawing.Color.FromArgb(&HD4, &HD4, &HD4)
    ElseIf 線の色 = en.印刷セル_線色.明るいグレー Then
      色 = Drawing.Color.FromArgb(&HF0, &HF0, &HF0)
    ElseIf 線の色 = en.印刷セル_線色.暗いグレー Then
      色 = Drawing.Color.FromArgb(&HC0, &HC0, &HC0)
    End If
    Return 色
  End Function
  ''' <summary>
  ''' Adds a horizontal line with height 0. Its thickness is held in FrameBold and its colour in
  ''' FontColor. The position comes only from the arguments, not from this cell.
  ''' </summary>
  Public Function CellCreate直線(ByVal cellList As List(Of c印刷_Cell), ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, Optional ByVal 線の太さ_規定 As Integer = 4, Optional ByVal 線の色 As en.印刷セル_線色 = en.印刷セル_線色.黒) As c印刷_Cell
    Dim ret As New c印刷_Cell(cellList)
    With ret
      .AttrLine = True
      .FrameBold = 線の太さ_規定
      .left = left
      .top = top
      .width = width
      .height = 0
      .FontColor = Me.get線の色(線の色)
    End With
    Return ret
  End Function

  ''' <summary>
  ''' Adds a title cell at x 0, spanning width, 50 high, with its text at the bottom centre. When
  ''' 日付印刷する場合の見出し is not empty, a 9 point right-aligned cell at the same spot carries the date and
  ''' that heading. Left positions only the underline band. The method returns the date cell if one
  ''' was made, else the title cell; both share top and height.
  ''' </summary>
  Public Function CreateタイトルCell(ByVal pdList As List(Of c印刷_Cell), ByVal タイトル As String, _
                                     ByVal left As Integer, ByVal width As Integer, ByVal タイトル_フォントサイズ As Integer, _
                                     Optional ByVal タイトル_フォント名 As String = "ＭＳ ゴシック", _
                                     Optional ByVal top As Integer = &H32, _
                                     Optional ByVal タイトルの下線の太さ As Integer = 30, _
                                     Optional ByVal タイトルの下線のTop調整 As Integer = 0, _
                                     Optional ByVal タイトルの下線の帯グレー色_数値 As Integer = &HE6, _
                                     Optional ByVal 印刷日付 As DateTime = Nothing, _
                                     Optional ByVal 日付印刷する場合の見出し As String = "印刷") As c印刷_Cell
    Dim ret As New c印刷_Cell(pdList, 0, top, width, 50, System.Drawing.Color.White, タイトル, en.印刷_枠指定.なし)
    With ret
      .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
      .TextAlignH = en.印刷セル_テキスト印刷位置.センター
      Call .FontSet(タイトル_フォントサイズ, タイトル_フォント名, False)
    End With
    If "" <> 日付印刷する場合の見出し Then
      ret = ret.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
      With ret
        Call .FontSet(9, "ＭＳ ゴシック", False)
        .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
        ' Today's date is used unless mAdo.isNullDate judges 印刷日付 to hold a date.
        Dim td作成日 As Date = fc.d日付関係.当日
        If Not mAdo.isNullDate(印刷日付) Then td作成日 = 印刷日付
        .Text1 = fc.d日付関係.__和暦YMD_印刷用_年号の後に空白無し(td作成日, "", "平成  年  月  日") & 日付印刷する場合の見出し
      End With
    End If
    If 0 < タイトルの下線の太さ Then
      ' With the default top &H32 (50), height 50, adjustment 0 and thickness 30, the band runs
      ' from 100 to 130, grey with each channel set to &HE6.
      Call Create帯Cell(pdList, left, ret.top + ret.height + タイトルの下線のTop調整, width, タイトルの下線の太さ, System.Drawing.Color.FromArgb(タイトルの下線の帯グレー色_数値, タイトルの下線の帯グレー色_数値, タイトルの下線の帯グレー色_数値))
    End If
    Return ret
  End Function
  ''' <summary>
  ''' The constructor frames the cell, then the frame is switched off, leaving a filled rectangle
  ''' without text.
  ''' </summary>
  Public Function Create帯Cell(ByVal pdList As List(Of c印刷_Cell), ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, ByVal 帯Color As System.Drawing.Color) As c印刷_Cell
    Dim ret As New c印刷_Cell(pdList, left, top, width, height, 帯Color, "", en.印刷_枠指定.あり)
    With ret
      .NoFrame = True
    End With
    Return ret
  End Function

  ''' <summary>
  ''' Appends repeat copies of base to cellList and returns the last copy. It returns Nothing and
  ''' adds nothing when the list is Nothing or empty. Copies take size, frame, line and circle
  ''' flags, alignment, font and colours from base, but start with empty texts and noShow False.
  ''' Image, tag, name, text adjustments and extended text settings are not copied.
  ''' </summary>
  Public Function CellCopy(ByVal base As c印刷_Cell, ByVal cellList As List(Of c印刷_Cell), _
                               ByVal CELL_DIRECT_XX As en.印刷セル_コピー方向, Optional ByVal repeat As Integer = 1) As c印刷_Cell
    If cellList Is Nothing Then Return Nothing
    If cellList.Count = 0 Then Return Nothing
    Dim cc As c印刷_Cell = Nothing
    Dim idx As Integer, ccBefore As c印刷_Cell = Nothing
    For idx = 1 To repeat
      cc = New c印刷_Cell()
      ' The first copy sits flush against base, and each later copy against the previous one: base
      ' left 100, width 50, 右, repeat 3 gives lefts 150, 200 and 250. Any other direction leaves
      ' left and top at 0.
      If CELL_DIRECT_XX = en.印刷セル_コピー方向.右 Then
        If idx = 1 Then cc.left = base.left + base.width - 0 Else cc.left = ccBefore.left + ccBefore.width
        cc.top = base.top
      ElseIf CELL_DIRECT_XX = en.印刷セル_コピー方向.下 Then
        If idx = 1 Then cc.top = base.top + base.height - 0 Else cc.top = ccBefore.top + ccBefore.height
        cc.left = base.left
      ElseIf CELL_DIRECT_XX = en.印刷セル_コピー方向.同位置 Then
        cc.top = base.top
        cc.left = base.left
      End If
      cc.width = base.width
      cc.height = base.height
      cc.NoFrame = base.NoFrame
      cc.FrameOnly = base.FrameOnly
      cc.FrameBold = base.FrameBold
      cc.FrameLeftBold = base.FrameLeftBold
      cc.Text1 = ""
      cc.Text2 = ""
      cc.Text3 = ""
      cc.AttrLine = base.AttrLine
      cc.AttrLineDot = base.AttrLineDot
      cc.AttrCircle = base.AttrCircle
      cc.NoTextalignV = base.NoTextalignV
      cc.TextAlignV = base.TextAlignV
      cc.TextAlignH = base.TextAlignH
      cc.FontName = base.FontName
      cc.Fontsize = base.Fontsize
      cc.FontBold = base.FontBold
      cc.FontColor = base.FontColor
      cc.BackColor = base.BackColor
      cc.noShow = False
      cellList.Add(cc)
      ccBefore = cc
    Next
    Return cc
  End Function

  ''' <summary>
  ''' Merges by index. With equal tops the widths are added; otherwise, with equal lefts, the
  ''' heights are added. If neither holds it returns Nothing and changes nothing. Only the shared
  ''' coordinate is checked, not whether the cells touch.
  ''' </summary>
  Public Function CellMerge(ByVal cellList As List(Of c印刷_Cell), _
                             ByVal mergedIdx As Integer, _
                             ByVal refIdx As Integer, _
                             Optional ByVal noAlignV As Boolean = False) As c印刷_Cell
    Dim mergeCell As c印刷_Cell = cellList.Item(mergedIdx)
    Dim refCell As c印刷_Cell = cellList.Item(refIdx)
    If mergeCell.top = refCell.top Then
      mergeCell.width += refCell.width
      mergeCell.NoTextalignV = noAlignV
    ElseIf mergeCell.left = refCell.left Then
      mergeCell.height += refCell.height
      mergeCell.NoTextalignV = noAlignV
    Else
      Return Nothing
    End If
    ' Removing refIdx shifts later entries down, so when refIdx is below mergedIdx the merged
    ' cell's index drops by one.
    cellList.RemoveAt(refIdx)
    Return mergeCell
  End Function

#Region "文字を任されっきり、チェック外しはPoor。任せきりだったデータの内容を見て任せっきり/チェック複合処理に変更する"
  Public Enum enText拡張Option
    何もしない = &H0
    指定_1行固定 = &H1
    指定_2行固定 = &H2
    指定_1行優先で2行可変 = &H3
    指定_1行優先で2行固定 = &H4
    指定_n行 = &H5
  End Enum
  Public Property ExTextOption As enText拡張Option
  Public Property TextStrings() As String()
  Public Property MinFontSize As Integer
#End Region

  '********************************************************************************
  '*　　機能：枠内印刷用Cell生成（ｘ行固定）
  '*　　戻値：生成したCellのポインタ
  '*　　備考：例、氏名の姓、名の印刷（各々Cell）
  '********************************************************************************

  Public Shared Function f_create枠内印刷_氏名など_1行優先後2行分割(pdList As List(Of c印刷_Cell), _
                                           i元となる参照Cell As c印刷_Cell, _
                                           i文字列 As String, _
                                           Optional ByVal iデフォルトフォントサイズ As Integer = 0, _
                                           Optional ByVal i最小フォントサイズ As Integer = 0, _
                                           Optional ByVal i2行分割時の文字 As String = " ", _
                                           Optional ByVal i印字Top調整値 As Integer = 0, _
                                           Optional ByVal i指定_左位置 As Integer = 0, _
                                           Optional ByVal i指定_横幅 As Integer = 0 _
                                          ) As c印刷_Cell
    ' Appends a transparent, unframed copy of the reference cell, marked 1行優先で2行固定, and pre-splits
    ' the string into two TextStrings entries. A positive size, left or width replaces the
    ' reference value; zero keeps it.
    Dim b As c印刷_Cell = i元となる参照Cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
    Dim cellHalfSpace As Integer

    With b
      .NoFrame = True '実際は印刷処理のlist.addで検知し排除
      .BackColor = Color.Transparent
      ' FontSet also resets the name to ＭＳ ゴシック and bold to False.
      If 0 < iデフォルトフォントサイズ Then .FontSet(iデフォルトフォントサイズ)
      .AdjTextTop = i印字Top調整値
      If 0 < i指定_左位置 Then .left = i指定_左位置
      If 0 < i指定_横幅 Then .width = i指定_横幅
      .ExTextOption = c印刷_Cell.enText拡張Option.指定_1行優先で2行固定
      .MinFontSize = i最小フォントサイズ
      .TextStrings = New String() {i文字列, ""}

      ' InStr is 1-based and the first part keeps the separator, so "AB CD" splits at 3 into "AB "
      ' and "CD". With no separator, the whole string stays in the first entry and the second
      ' entry stays empty.
      cellHalfSpace = InStr(i文字列, i2行分割時の文字)
      If 0 < cellHalfSpace Then
        .TextStrings(0) = Mid(i文字列, 1, cellHalfSpace)
        .TextStrings(1) = Mid(i文字列, cellHalfSpace + 1)
      End If
    End With

    Return b
  End Function

  ''' <summary>
  ''' Same as the split helper, but marked 1行固定 and not split: the whole string is the first entry.
  ''' </summary>
  Public Shared Function f_create枠内印刷_氏名など_1行固定(pdList As List(Of c印刷_Cell), _
                                           i元となる参照Cell As c印刷_Cell, _
                                           i文字列 As String, _
                                           Optional ByVal iデフォルトフォントサイズ As Integer = 0, _
                                           Optional ByVal i最小フォントサイズ As Integer = 0, _
                                           Optional ByVal i印字Top調整値 As Integer = 0, _
                                           Optional ByVal i指定_左位置 As Integer = 0, _
                                           Optional ByVal i指定_横幅 As Integer = 0 _
                                          ) As c印刷_Cell
    Dim b As c印刷_Cell = i元となる参照Cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
    With b
      .NoFrame = True '実際は印刷処理のlist.addで検知し排除
      .BackColor = Color.Transparent
      If 0 < iデフォルトフォントサイズ Then .FontSet(iデフォルトフォントサイズ)
      .AdjTextTop = i印字Top調整値
      If 0 < i指定_左位置 Then .left = i指定_左位置
      If 0 < i指定_横幅 Then .width = i指定_横幅
      .ExTextOption = c印刷_Cell.enText拡張Option.指定_1行固定
      .MinFontSize = i最小フォントサイズ
      .TextStrings = New String() {i文字列, ""}
    End With
    Return b
  End Function
  ''' <summary>
  ''' Marked 1行優先で2行可変, yet no split point is computed here: TextStrings holds the whole string and
  ''' an empty second entry.
  ''' </summary>
  Public Shared Function f_create枠内印刷_住所など_1行優先後2行可変(pdList As List(Of c印刷_Cell), _
                                           i元となる参照Cell As c印刷_Cell, _
                                           i文字列 As String, _
                                           Optional ByVal iデフォルトフォントサイズ As Integer = 0, _
                                           Optional ByVal i最小フォントサイズ As Integer = 0, _
                                           Optional ByVal i印字Top調整値 As Integer = 0, _
                                           Optional ByVal i指定_左位置 As Integer = 0, _
                                           Optional ByVal i指定_横幅 As Integer = 0 _
                                          ) As c印刷_Cell
    Dim b As c印刷_Cell = i元となる参照Cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
    With b
      .NoFrame = True '実際は印刷処理のlist.addで検知し排除
      .BackColor = Color.Transparent
      If 0 < iデフォルトフォントサイズ Then .FontSet(iデフォルトフォントサイズ)
      .AdjTextTop = i印字Top調整値
      If 0 < i指定_左位置 Then .left = i指定_左位置
      If 0 < i指定_横幅 Then .width = i指定_横幅
      .ExTextOption = c印刷_Cell.enText拡張Option.指定_1行優先で2行可変
      .MinFontSize = i最小フォントサイズ
      .TextStrings = New String() {i文字列, ""}
    End With
    Return b
  End Function
End Class
