''' <summary>
''' A paper laid out in the designer with My印刷_Cell cells (tenths of a millimetre), printed as
''' pages of c印刷_Cell through m印刷処理. Cells tagged hN take value N of the header event, dN
''' of the detail event (one row after another, _印刷_明細行_行数 rows a page, each row one
''' detail band lower), fN of the footer event (right under the last row, or where laid out); untagged cells print as laid out on every page.
''' The detail event that leaves list印刷データ_値 empty ends the data.
''' </summary>
Public Class My印刷用紙
    Inherits Panel

    Public Enum enumフッタ印刷開始位置
        明細行の直後
        固定位置
    End Enum

    Public Class 印刷EventArgs
        Inherits EventArgs
        Public intページ番号 As Integer
        ''' <summary>Row number counted from the first row of the first page.</summary>
        Public int明細_行相対番号 As Integer
        ''' <summary>Set by the handler: value N goes to the cell tagged with N.</summary>
        Public list印刷データ_値 As List(Of String)
        ''' <summary>The cells of the page so far (detail after-event).</summary>
        Public list印刷Cell As List(Of c印刷_Cell)
        Public int明細行の次行_Top座標 As Integer
    End Class

    Public Event _My印刷_ヘッダ_データ取得 As EventHandler
    Public Event _My印刷_明細行_データ取得 As EventHandler
    Public Event _My印刷_明細行_後処理 As EventHandler
    Public Event _My印刷_フッタ_データ取得 As EventHandler

    Public Property _フッタ印刷開始位置() As enumフッタ印刷開始位置
    Public Property _印刷_方向() As en.印刷_方向
    Public Property _印刷_明細行_行数() As Integer
    Public Property _印刷マージン_上() As Integer
    Public Property _印刷マージン_下() As Integer
    Public Property _印刷マージン_右() As Integer
    Public Property _印刷マージン_左() As Integer

    ''' <summary>Builds the pages into list (made when Nothing) and prints copies of them, or shows them in the preview.</summary>
    Public Sub _My印刷_実行(ByRef list As List(Of List(Of c印刷_Cell)), ByVal 部数 As Integer, ByVal isプレビュー As Boolean)
        If list Is Nothing Then list = New List(Of List(Of c印刷_Cell))
        ページ作成(list)
        m印刷処理.PrintDataListOfList = list
        If list.Count = 0 Then Return
        If isプレビュー Then
            PropRes.DlgPrintBusu = 部数
            Dim pv As New c印刷プレビュー(_印刷_方向, "")
            pv.Show(0, list.Count - 1)
            Return
        End If
        Using pd As New Drawing.Printing.PrintDocument
            m印刷処理.InitPrintInfo(pd, _印刷_方向, "")
            pd.PrinterSettings.Copies = CShort(Math.Max(1, 部数))
            m印刷処理.PrintCurPageNo = 0
            m印刷処理.PrintAll = True
            AddHandler pd.PrintPage, Sub(s, e) m印刷処理.PrintMain(pd, e)
            Try
                pd.Print()
            Catch ex As Exception
                MsgBox("印刷でエラーが発生しました。" & Chr(13) & Chr(13) & ex.Message)
            End Try
        End Using
    End Sub

    ''' <summary>Fills list with the pages, raising the header, detail and footer events.</summary>
    Public Sub ページ作成(ByVal list As List(Of List(Of c印刷_Cell)))
        list.Clear()
        Dim 明細() As My印刷_Cell = 区分("d")
        Dim 帯Top As Integer = Integer.MaxValue, 帯Bottom As Integer = 0
        For Each c As My印刷_Cell In 明細
            帯Top = Math.Min(帯Top, c.Top)
            If CInt(c.__印刷Cell_タイプ) < 100 Then 帯Bottom = Math.Max(帯Bottom, c.Bottom)
        Next
        Dim 行高 As Integer = Math.Max(0, 帯Bottom - 帯Top)
        Dim 行番号 As Integer = 0
        Dim 次の値 As List(Of String) = 明細値(行番号)
        Do While 次の値 IsNot Nothing OrElse list.Count = 0
            Dim page As New List(Of c印刷_Cell)
            Dim e As New 印刷EventArgs With {.intページ番号 = list.Count + 1, .int明細_行相対番号 = 行番号, .list印刷Cell = page}
            RaiseEvent _My印刷_ヘッダ_データ取得(Me, e)
            追加(page, "h", e.list印刷データ_値, 0)
            追加(page, "", Nothing, 0)
            Dim 行 As Integer = 0
            Do While 次の値 IsNot Nothing AndAlso 行 < Math.Max(1, _印刷_明細行_行数)
                追加(page, "d", 次の値, 行 * 行高)
                e.int明細_行相対番号 = 行番号
                e.int明細行の次行_Top座標 = 帯Top + (行 + 1) * 行高 + _印刷マージン_上
                RaiseEvent _My印刷_明細行_後処理(Me, e)
                行 += 1 : 行番号 += 1
                次の値 = 明細値(行番号)
            Loop
            e.int明細_行相対番号 = 行番号
            e.list印刷データ_値 = Nothing
            RaiseEvent _My印刷_フッタ_データ取得(Me, e)
            追加(page, "f", e.list印刷データ_値, If(_フッタ印刷開始位置 = enumフッタ印刷開始位置.明細行の直後, Math.Max(0, 行 - 1) * 行高, 0))
            list.Add(page)
        Loop
    End Sub

    ' The values the detail handler gives row n, Nothing when it gives none.
    Private Function 明細値(ByVal n As Integer) As List(Of String)
        Dim e As New 印刷EventArgs With {.int明細_行相対番号 = n}
        RaiseEvent _My印刷_明細行_データ取得(Me, e)
        Return If(e.list印刷データ_値 Is Nothing OrElse e.list印刷データ_値.Count = 0, Nothing, e.list印刷データ_値)
    End Function

    ' The cells whose tag is the letter followed by a number ("" = untagged cells).
    Private Function 区分(ByVal 頭 As String) As My印刷_Cell()
        Return Controls.OfType(Of My印刷_Cell)().Where(Function(c) If(頭 = "", String.IsNullOrEmpty(CStr(c.Tag)), 番号(c, 頭) >= 0)).ToArray
    End Function

    Private Shared Function 番号(ByVal c As My印刷_Cell, ByVal 頭 As String) As Integer
        Dim t As String = LCase(CStr(c.Tag))
        Dim n As Integer
        If 頭 <> "" AndAlso t IsNot Nothing AndAlso t.Length > 1 AndAlso t.StartsWith(頭) AndAlso Integer.TryParse(t.Substring(1), n) Then Return n
        Return -1
    End Function

    Private Sub 追加(ByVal page As List(Of c印刷_Cell), ByVal 頭 As String, ByVal 値 As List(Of String), ByVal dy As Integer)
        For Each c As My印刷_Cell In 区分(頭)
            Dim n As Integer = 番号(c, 頭)
            Dim p As c印刷_Cell = 変換(c)
            p.top += dy
            If 値 IsNot Nothing AndAlso n >= 0 AndAlso n < 値.Count AndAlso Not c._Is文字列_固定 Then p.Text1 = 値(n)
            page.Add(p)
        Next
    End Sub

    Private Function 変換(ByVal c As My印刷_Cell) As c印刷_Cell
        Dim t As Integer = CInt(c.__印刷Cell_タイプ)
        Dim 飾り As Integer = CInt(c._フォント飾り付き)
        Dim p As New c印刷_Cell With {.left = c.Left + _印刷マージン_左, .top = c.Top + _印刷マージン_上, .width = c.Width, .height = c.Height, _
            .Text1 = c._文字列1, .Text2 = c._文字列2, .Text3 = c._文字列3, .FontName = c._フォント名, .Fontsize = CInt(c._フォントサイズ), _
            .FontBold = 飾り >= 4, .WithUnderLine = CShort(If(飾り Mod 4 < 3, 飾り Mod 4, 0)), .FontColor = c._文字色, .BackColor = c._背景色, _
            .TextAlignH = c._文字列の左右マージン調整, .TextAlignV = c._文字列の上下マージン調整, .noShow = c._Is印刷しない, _
            .secretPrint = c._Is墨消し印刷, .Tag = CStr(c.Tag), .Name = c.Name, .NoFrame = (t >= My印刷_Cell.enum印刷Cell_タイプ.枠なし), .FrameBold = 1 + t Mod 10 Mod 3}
        If 飾り Mod 4 = 3 Then p.WithCircle = c.Height \ 2
        Select Case t
            Case My印刷_Cell.enum印刷Cell_タイプ.直線_たて_極細 To My印刷_Cell.enum印刷Cell_タイプ.直線_たて_太線 : p.AttrLine = True : p.width = 0
            Case My印刷_Cell.enum印刷Cell_タイプ.直線_よこ_極細 To My印刷_Cell.enum印刷Cell_タイプ.直線_よこ_太線 : p.AttrLine = True : p.height = 0
            Case My印刷_Cell.enum印刷Cell_タイプ.円_太線 : p.AttrCircle = True
            Case My印刷_Cell.enum印刷Cell_タイプ.イメージ_実寸, My印刷_Cell.enum印刷Cell_タイプ.イメージ_伸縮あり : p.AttrHardCopy = True : p.img_data = c._イメージ_データ
                If t = My印刷_Cell.enum印刷Cell_タイプ.イメージ_実寸 AndAlso c._イメージ_データ IsNot Nothing Then p.width = 0 : p.height = 0
        End Select
        Return p
    End Function
End Class
