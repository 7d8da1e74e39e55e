' Plots excretion records as small marks on a seven-day by 24-hour grid drawn into PictureBox1.
' Items holds the records, and My基準年月日 is the last day of the week; 週間日付リスト turns that date into
' the seven column dates. Painting lays out the grid and stores the grid size, column width and
' row height in fields, and calc日付To座標 maps a record's start time to a mark from those fields.
' find reuses that mapping for hit testing, so the hover tooltip and double-click both depend on a
' paint having run first.
Imports System.ComponentModel

Public Class Myビュー_日常業務_排泄管理

    ''' <summary>
    ''' Raised on a double-click inside the grid with either the record under the cursor or a new
    ''' record for the clicked day and hour, marked with Isダブルクリック新規.
    ''' </summary>
    Public Event _My排泄管理DoubleClick(ByVal sender As Myビュー_日常業務_排泄管理, ByVal Selected排泄管理パラメータ As cV4_日常業務_排泄管理_利用者.c排泄_Data)

    '-------------------------------------------------------------------------------
    'グラフ左端のスケールラインの中央を表示するx座標幅です。
    '-------------------------------------------------------------------------------
    Private m左側_時間幅 As Integer = 80

    Public Property _My左側_時間幅() As Integer
        Get
            Return m左側_時間幅
        End Get
        Set(ByVal Value As Integer)
            m左側_時間幅 = Value
        End Set
    End Property
    '-------------------------------------------------------------------------------
    '表示する要素
    '-------------------------------------------------------------------------------
    Public Property Items As List(Of cV4_日常業務_排泄管理_利用者.c排泄_Data)
        Get
            ' Returns Nothing only in design mode; at run time a missing list is replaced by an
            ' empty one, so readers never get Nothing.
            If Fc._Isデザインモード Then Return Nothing
            If m排泄_Data Is Nothing Then
                Clear()
            End If
            Return m排泄_Data
        End Get
        Set(ByVal Value As List(Of cV4_日常業務_排泄管理_利用者.c排泄_Data))
            ' Assigning Nothing is ignored and the current list is kept; any other list replaces
            ' it by reference, which also overwrites the list just made by Clear.
            If Value Is Nothing Then
            Else
                If m排泄_Data Is Nothing Then
                    Clear()
                End If
                m排泄_Data = Value
            End If
        End Set
    End Property
    Private m排泄_Data As List(Of cV4_日常業務_排泄管理_利用者.c排泄_Data)

    ''' <summary>
    ''' Swaps in a new empty list rather than emptying the old list object.
    ''' </summary>
    Public Sub Clear()
        m排泄_Data = New List(Of cV4_日常業務_排泄管理_利用者.c排泄_Data)
    End Sub
    Private mSelectedスケジュール As cV4_日常業務_排泄管理_利用者.c排泄_Data
    ''' <summary>
    ''' The record drawn with a blue outline on the next paint, matched against each item through
    ''' Equals.
    ''' </summary>
    Public Property Clickスケジュール() As cV4_日常業務_排泄管理_利用者.c排泄_Data
        Get
            Return mSelectedスケジュール
        End Get
        Set(ByVal value As cV4_日常業務_排泄管理_利用者.c排泄_Data)
            mSelectedスケジュール = value
        End Set
    End Property


    '-------------------------------------------------------------------------------
    '週範囲を設定しているプロパティです。
    '-------------------------------------------------------------------------------
    Public My基準年月日 As Date = Now
    Public ReadOnly Property 週間日付リスト() As Date()
        '基準日の6日前から基準日まで7個の日付
        Get
            ' Eight slots are allocated and index 0 keeps its default, so callers read 1 to 7; a
            ' base of the 10th gives the 4th in slot 1 and the 10th in slot 7. The array is
            ' rebuilt on every read.
            Dim rValue(7) As Date

            rValue(1) = fc.d日付関係.翌日または前日(My基準年月日, -6)
            rValue(2) = fc.d日付関係.翌日または前日(My基準年月日, -5)
            rValue(3) = fc.d日付関係.翌日または前日(My基準年月日, -4)
            rValue(4) = fc.d日付関係.翌日または前日(My基準年月日, -3)
            rValue(5) = fc.d日付関係.翌日または前日(My基準年月日, -2)
            rValue(6) = fc.d日付関係.翌日または前日(My基準年月日, -1)
            rValue(7) = My基準年月日

            Return rValue
        End Get
    End Property


    ''' <summary>
    ''' Repaints only the picture box, which reruns the drawing through its Paint handler; changes
    ''' to Items, My基準年月日 or Clickスケジュール show only after this.
    ''' </summary>
    Public Overrides Sub Refresh()
        PictureBox1.Refresh()
    End Sub

    '-------------------------------------------------------------------------------
    'mouseマウスオーバーによるスケジュールのToolTip用のため追加
    '-------------------------------------------------------------------------------
    Private mスケジュールToolTipX As Integer = 0
    Private mスケジュールToolTipY As Integer = 0
    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        ToolTip1.Hide(PictureBox1)
    End Sub
    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        Dim Selected排泄 As cV4_日常業務_排泄管理_利用者.c排泄_Data = find(e.X, e.Y)
        If Selected排泄 Is Nothing Then
            ToolTip1.Hide(PictureBox1)
        Else
            ' The text is rebuilt and shown only when the cursor position differs from the last
            ' shown tooltip, so repeated events at one point do not re-show it.
            If e.X <> mスケジュールToolTipX OrElse e.Y <> mスケジュールToolTipY Then
                mスケジュールToolTipX = e.X
                mスケジュールToolTipY = e.Y

                Dim mytext As String = ""

                With Selected排泄
                    mytext &= "【利用者】" & mCashManager.Get利用者情報(.FK_利用者).simei & vbCrLf
                    mytext &= "【記録日時】" & fc.d日付関係.和暦YMDHM(.記録日時) & vbCrLf
                    mytext &= "【記録者】" & mCashManager.Get職員情報(.記録者).氏名 & vbCrLf
                    ' 排泄用具 holds tab-separated values, which are listed on one line joined by
                    ' commas, e.g. "A<tab>B" becomes "A,B".
                    Dim s() As String = Split(.排泄用具, vbTab)
                    For i As Integer = 0 To s.Length - 1
                        mytext &= s(i)
                        If i <> s.Length - 1 Then
                            mytext &= ","
                        End If
                    Next
                    mytext &= vbCrLf
                    ' Only the value "1" adds the incontinence line.
                    If .失禁 = "1" Then
                        mytext &= "失禁あり" & vbCrLf
                    End If
                    mytext &= "【排尿量】" & .排尿量 & vbCrLf
                    mytext &= "【排尿形態】" & .排尿形態 & vbCrLf
                    mytext &= "【排便量】" & .排便量 & vbCrLf
                    mytext &= "【排便形態】" & .排便形態 & vbCrLf
                    mytext &= "【コメント】" & .コメント
                End With
                ToolTip1.Show(mytext, PictureBox1, e.X + 10, e.Y + 5)
            End If
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '   通常描画
    '-------------------------------------------------------------------------------
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        drawGraph(e.Graphics)
    End Sub
    Private Sub drawGraph(ByVal g As Graphics)
        Dim x1 As Integer, x2 As Integer, y1 As Integer, y2 As Integer

        x1 = 1
        x2 = PictureBox1.Width - x1 - 1
        y1 = 0
        y2 = PictureBox1.Height - y1 - 1
        ' The coordinates computed above are reset before the call; draw背景と目盛 takes its whole
        ' layout from the PictureBox size.
        x1 = 0
        x2 = 0
        y1 = 0
        'タイトル表示
        Draw背景と目盛(g, x1, y1, x2, y2)

    End Sub

    ''' <summary>
    ''' Set only while painting and read by calc日付To座標, find and the double-click handler; until the
    ''' first paint they are zero.
    ''' </summary>
    Private m週間ビュー幅 As Integer
    Private m週間ビュー高さ As Integer
    Private m行の高さ As Integer
    Private mスケジュールの表示幅 As Integer
    Private Sub draw背景と目盛(ByVal g As Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        ' The grid starts at x = 60, y = 10 and leaves 120 pixels of width and 70 of height for
        ' margins; an 820×550 box gives a 700×480 grid.
        m週間ビュー幅 = PictureBox1.Width - 120
        Dim i As Integer
        Dim im As Integer
        Dim jlen As Integer
        Dim v As Integer
        Dim ov As Integer = 10
        Dim lx As Integer
        Dim ly As Integer
        Dim cx As Integer
        Dim cy As Integer
        Dim ltlsize As Integer = 10
        m週間ビュー高さ = PictureBox1.Height - 70
        Dim drect As New xData.g3D_Data

        'ユーザ月間表
        drect.Isグラデーション = False
        drect.表面色 = Color.FromArgb(230, 230, 230)
        drect.明影色 = Color.White
        drect.暗影色 = Color.FromArgb(153, 153, 153)

        lx = 60
        cx = lx + m週間ビュー幅
        cy = ltlsize + m週間ビュー高さ
        ly = ltlsize
        ' Row height is the bottom edge (10 + grid height) over 24: 490 / 24 rounds to 20. The
        ' column width is 700 / 7 = 100.
        m行の高さ = CInt(cy / 24)
        mスケジュールの表示幅 = CInt(m週間ビュー幅 / 7) '週単位で表示項目の幅を算出
        fc.gグラフィック関係.draw3D矩形(g, lx, ly, cx - 1, cy - 1, drect)
        '全体に枠線をとる

        '横線を描画
        For i = 1 To 24
            ' Each line is drawn in the light colour here and again one pixel higher in the dark
            ' colour below. Rows are spaced by CInt(grid height / 24), so with 20 the light lines
            ' fall at y = 30, 50, … 490.
            v = i * CInt(m週間ビュー高さ / 24) + ly
            fc.gグラフィック関係.draw直線(g, lx, v, cx - 1 - 1, v, drect.明影色, 1)
        Next
        '
        'ユーザ月間表縦線を描画表示
        im = 0
        For i = 1 To 7
            ' Only the first column adds the left edge 60; the light vertical lines land at x =
            ' 160, 260, … 760 and the dark ones at 159, 259, … 759.
            jlen = im + CInt(m週間ビュー幅 / 7)
            If i = 1 Then jlen = jlen + lx
            fc.gグラフィック関係.draw直線(g, jlen, ly, jlen, cy - 1 - 1, drect.明影色, 1)
            im = jlen
        Next
        '横線を描画
        For i = 1 To 24
            v = i * CInt(m週間ビュー高さ / 24) + ly - 1
            fc.gグラフィック関係.draw直線(g, lx, v, cx - 1, v, drect.暗影色, 1)
        Next
        im = 0
        For i = 1 To 7
            jlen = im + CInt(m週間ビュー幅 / 7) - 1
            If i = 1 Then jlen = jlen + lx
            fc.gグラフィック関係.draw直線(g, jlen, ly, jlen, cy - 1, drect.暗影色, 1)
            im = jlen + 1
        Next
        '>>>点表示

        Dim dotWidth As Integer
        im = 0
        Dim ih_dot As Integer
        For i = 1 To 24
            ' Plots a point in the surface colour one pixel left of each column line at y = i ×
            ' row step − 1 (19, 39, … for a step of 20), without adding ly.
            ih_dot = i * CInt(m週間ビュー高さ / 24) - 1
            im = 0
            For j As Integer = 1 To 7
                dotWidth = im + CInt(m週間ビュー幅 / 7) - 1
                If j = 1 Then dotWidth = dotWidth + lx
                fc.gグラフィック関係.draw点(g, dotWidth, ih_dot, drect.表面色)
                im = dotWidth + 1
            Next
        Next

        Dim gx1 As Integer = 15
        Dim ox1 As Integer = 5
        Dim i2 As Integer
        Dim lx2 As Integer

        ' Pass 1 draws the hour scale in the left margin, pass 2 in the right margin just past the
        ' grid.
        For i = 1 To 2
            If i = 1 Then
                i2 = gx1
                lx2 = 60
            Else
                i2 = gx1 + 60 + m週間ビュー幅
                lx2 = 60 + m週間ビュー幅
            End If
            For j = 0 To 24
                If j Mod 2 = 0 Then
                    Dim sm As String
                    ' The fixed date only carries the hour; labels appear at j = 0, 2, … 24 (13
                    ' labels), drawn 6 pixels above their row line.
                    sm = fc.d日付関係.時間HM(DateAdd(DateInterval.Hour, j, CDate("2099/12/31 00:00")), False)
                    fc.gグラフィック関係.draw文字列(g, i2, -6 + ly + j * m行の高さ, sm)
                End If

                If j < 24 Then
                    Dim bColor As Color = Color.Yellow
                    ' Hours 0–5 and 22–23 get blue, 6–7 and 18–21 light green, 8–17 yellow, each
                    ' as a one-pixel bar just left of the scale (x = 59 and 60 + grid width − 1).
                    If (j >= 0 And j < 6) OrElse (j >= 22 And j < 24) Then
                        bColor = Color.Blue
                    ElseIf (j >= 6 And j < 8) OrElse (j >= 18 And j < 22) Then
                        bColor = Color.FromArgb(128, 255, 128)   'LightGreen
                    End If
                    fc.gグラフィック関係.draw直線(g, lx2 - 1, ly + j * m行の高さ, lx2 - 1, ly + j * m行の高さ + m行の高さ - 1, bColor, 1)
                End If
            Next
        Next
        ' Items is Nothing only in design mode, so marks are skipped there.
        If Items Is Nothing Then Exit Sub
        Dim gFont As New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        For ix = 0 To Items.Count - 1
            Dim kx As Integer = ix
            Dim dtop As Integer
            Dim dLeft As Integer = 0
            Dim dWidth As Integer = mスケジュールの表示幅

            dtop = 0
            If kx < Items.Count Then
                dotWidth = lx
                ' The ByRef arguments are filled in order: dotWidth gets the mark's left x, dLeft
                ' its offset below the grid top, dtop its height. Records dated outside the week
                ' are skipped.
                If Not calc日付To座標(Items(kx).記録日時, Items(kx)._記録終了時間, dotWidth, dLeft, dtop) Then
                    Continue For
                End If
                ' A record with both urine and stool amounts is split: the left half in the urine
                ' colour, the right half (starting 50 pixels in for a 100-wide column) in the
                ' stool colour.
                If CStr(Items(kx).排尿量) <> "" And CStr(Items(kx).排便量) <> "" Then
                    '排尿変更　2017/10/27
                    drect.表面色 = mBrivariaModule.m排尿Color

                    drect.暗影色 = Color.Gray
                    drect.明影色 = Color.White
                    fc.gグラフィック関係.draw3Dボタン(g, dotWidth, ly + dLeft, dotWidth + CInt(dWidth / 2) - 1, ly + CInt(dLeft) + CInt(dtop), drect)
                    '排便変更　2017/10/27
                    drect.表面色 = mBrivariaModule.m排便Color
                    drect.暗影色 = Color.Gray
                    drect.明影色 = Color.White
                    dotWidth = dotWidth + CInt(dWidth / 2)
                    fc.gグラフィック関係.draw3Dボタン(g, dotWidth, ly + dLeft, dotWidth + CInt(dWidth / 2) - 2, ly + CInt(dLeft) + CInt((dtop - 0)), drect)
                    ' Moves back to the mark's left edge so the selection outline covers the whole
                    ' cell.
                    dotWidth = dotWidth - CInt(dWidth / 2)
                Else
                    ' Other records fill the whole column width in their own colour. A fresh drect
                    ' keeps colours from the grid or an earlier split mark from carrying over.
                    Dim 背景色 As Color = Items(kx)._色
                    drect = New xData.g3D_Data
                    drect.文字フォント = gFont
                    drect.表面色 = 背景色
                    drect.暗影色 = Color.Gray
                    drect.明影色 = Color.White
                    drect.文字表示位置 = en.表示位置.左寄せ
                    drect.文字色 = Color.Black

                    fc.gグラフィック関係.draw3Dボタン(g, dotWidth, ly + dLeft, dotWidth + dWidth - 1, ly + CInt(dLeft) + CInt(dtop), drect)
                End If
                ' The outline is one pixel narrower and shorter than the mark, with a height of at
                ' least 1.
                If Items(kx).Equals(mSelectedスケジュール) Then
                    dtop = Math.Max(1, dtop - 1)
                    dWidth = dWidth - 1
                    fc.gグラフィック関係.draw四角形(g, dotWidth, ly + dLeft, dotWidth + dWidth, ly + dLeft + CInt(dtop), Color.Blue, 1)
                End If
            End If
        Next
        ' Created only after the Items check, so the early exit has no font to release.
        gFont.Dispose()
    End Sub
    ''' <summary>
    ''' The rectangle comes only from the start time and the column width and row height saved by
    ''' the last paint; before any paint these are zero and every matching mark collapses to (60,
    ''' 0). Returns False when the start date is not one of the week's seven dates.
    ''' </summary>
    Private Function calc日付To座標(ByVal i開始時間 As Date, ByVal i終了時間 As Date, ByRef oLeft As Integer, ByRef oTop As Integer, ByRef oHeight As Integer) As Boolean
        Dim i As Integer
        Dim b As Boolean

        'ヘッダ部の幅を追加
        oLeft = 60
        '選択された週に含まれるかどうか
        b = False
        For i = 1 To 7
            ' Dates are compared as formatted text, so the time of day is ignored; the seven dates
            ' differ, so at most one matches.
            If fc.d日付関係.西暦YMD(週間日付リスト(i)) = fc.d日付関係.西暦YMD(i開始時間) Then
                oLeft += mスケジュールの表示幅 * (i - 1)
                b = True
            End If
        Next
        If b = False Then
            '含まれない場合、表示しません
            Return False
        Else
            '当日0時からの経過分数
            oTop = DateDiff(DateInterval.Minute, CDate(fc.d日付関係.西暦YMD(i開始時間)), i開始時間)
            'Y座標（何行目か、はtopそのものです）
            oTop = CInt(oTop * m行の高さ / 60)
            ' A third of a row: CInt(20 / 3) = 7 pixels.
            oHeight = CInt(m行の高さ / 3)
            Return True
        End If
    End Function

    Private Sub PictureBox1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDoubleClick

        '2013/04/24追加
        If e.X > m週間ビュー幅 + 60 OrElse e.X < 60 Then Exit Sub
        If e.Y > m週間ビュー高さ + 10 OrElse e.Y < 10 Then Exit Sub
        Dim mEvent As New cV4_日常業務_排泄管理_利用者.c排泄_Data
        Dim Selectdate1 As Date
        Dim Selectdate2 As Date
        Dim F As Integer
        Dim ss As Double
        Dim w曜日 As Integer
        Dim wCount As Integer
        If find(e.X, e.Y) Is Nothing Then
            ' Hour row from the click: y = 300 with rows of 20 gives 14.5, floored to 14. A click
            ' on the bottom edge gives 24, which is capped at 23.
            ss = (e.Y - 10) / m行の高さ
            w曜日 = 1
            For wCount = 0 To 6
                ' The boundary x belongs to the left column because the loop stops at the first
                ' match: x = 260 with width 100 gives day 2. If nothing matches, day 1 is kept.
                If e.X >= 60 + wCount * mスケジュールの表示幅 And e.X <= 60 + (wCount * mスケジュールの表示幅) + mスケジュールの表示幅 Then
                    w曜日 = wCount + 1
                    Exit For
                End If
            Next
            Selectdate1 = 週間日付リスト(w曜日)


            F = Math.Floor(ss)
            If 24 <= F Then F = 23

            '開始時刻を当日にする
            Selectdate2 = CDate(fc.d日付関係.和暦YMD(Selectdate1, False) & " " & F & ":00")

            mEvent.記録日時 = Selectdate2

            ' Tells the event handler the record is new rather than an existing one.
            mEvent.Isダブルクリック新規 = True
            RaiseEvent _My排泄管理DoubleClick(Me, mEvent)
        Else
            RaiseEvent _My排泄管理DoubleClick(Me, find(e.X, e.Y))
        End If
    End Sub


    ''' <summary>
    ''' Returns the first record in list order whose mark contains the point, or Nothing.
    ''' </summary>
    Private Function find(ByVal x As Integer, ByVal y As Integer) As cV4_日常業務_排泄管理_利用者.c排泄_Data
        Dim I As Integer

        Dim dLeft As Integer = 0
        Dim top As Integer
        Dim Width As Integer = mスケジュールの表示幅

        For I = 0 To Items.Count - 1
            Dim kx As Integer
            kx = I

            Dim Begin As Integer = 0
            If kx < Items.Count Then
                ' Here Width receives the mark's left x, dLeft its top offset and top its height,
                ' which the hit test does not use.
                If Not calc日付To座標(Items(I).記録日時, Items(I)._記録終了時間, Width, dLeft, top) Then
                    Continue For
                End If

                ' Adds the grid top of 10 so the box matches the painted position.
                dLeft = 10 + dLeft

                ' The box spans the full column width even for split marks and is a third of a row
                ' high. With overlaps the earliest item wins, while painting draws later items on
                ' top.
                If Width <= x AndAlso x <= Width + mスケジュールの表示幅 AndAlso dLeft <= y AndAlso y <= dLeft + CInt(m行の高さ / 3) Then
                    Return Items(I)
                End If
            End If
        Next

        Return Nothing

    End Function

End Class
