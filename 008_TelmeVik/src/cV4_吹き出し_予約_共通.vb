' Base for balloon-shaped reservation popups. Subclasses supply the controls through the abstract
' properties, and InitContorols must run once they exist: it wires the events and clips the client
' form to the rounded outline from make吹き出し輪郭, which the background paint also draws. OK
' validates, runs the subclass hook, stores the reservation and the OK result in Run, then closes
' through the Cancel handler. Delete does the same after confirmation with the Delete result.
' Dragging the title moves the form and records its position.
Imports System.Drawing.Drawing2D

Public MustInherit Class cV4_吹き出し_予約_共通
    Inherits c画面_基本

#Region "共通項目"

    Public タイトル_サービスコードと名称 As String = ""

#End Region

    Private mToolTipXY As Point
    ''' <summary>
    ''' Diameter of each corner arc; read both when the region is built and on every background
    ''' paint.
    ''' </summary>
    Private mArcSize As Integer = 8
    ''' <summary>
    ''' Drag state: set on mouse down, cleared on mouse up; mタイトルXY holds the press point inside the
    ''' title box.
    ''' </summary>
    Private mIsタイトル_ドラッグ As Boolean
    Private mタイトルXY As Point

#Region "画面項目"     'すべて　Protectedしてください
    Public MustOverride ReadOnly Property 画面_base背景() As PictureBox
    Public MustOverride ReadOnly Property 画面_picタイトル() As PictureBox
    Public MustOverride ReadOnly Property 画面_lblサービス種類タイトル() As Label
    Public MustOverride ReadOnly Property 画面_dateカレンダー() As MyCalendar
    Public MustOverride ReadOnly Property 画面_OK_ボタン() As Button
    Public MustOverride ReadOnly Property 画面_Cancel_ボタン() As Button
    Public MustOverride ReadOnly Property 画面_削除_ボタン() As Button
    Public MustOverride ReadOnly Property 画面_ツールチップ() As System.Windows.Forms.ToolTip
#End Region


    Public Function 予約データ() As cデータ_予約情報
        Return CType(Getデータ_基本(), cデータ_予約情報)
    End Function

    Public Sub InitContorols()
        Me.画面_lblサービス種類タイトル.Visible = False
        AddHandler Me.画面_OK_ボタン.Click, AddressOf btnOK_Click
        AddHandler Me.画面_Cancel_ボタン.Click, AddressOf btnCancel_Click
        AddHandler Me.画面_削除_ボタン.Click, AddressOf btn削除_Click
        AddHandler Me.画面_base背景.Paint, AddressOf base背景_Paint
        AddHandler Me.画面_picタイトル.Paint, AddressOf picタイトル_Paint
        AddHandler Me.画面_picタイトル.MouseDown, AddressOf picタイトル_MouseDown
        AddHandler Me.画面_picタイトル.MouseMove, AddressOf picタイトル_MouseMove
        AddHandler Me.画面_picタイトル.MouseUp, AddressOf picタイトル_MouseUp

        Dim c As Form = Me.Getフォーム_クライアント
        ' Set before the outline is built, so the region and later paints share the same arc size.
        mArcSize = 10
        Dim gpath As GraphicsPath = make吹き出し輪郭(0, 0, c.Width, c.Height)
        Dim rgn As New Region(gpath)
        ' The form keeps the region it is given (Mono clips each paint with it).
        c.Region = rgn
        ' The Region has been built from the path, so the path is no longer needed.
        gpath.Dispose()
    End Sub

    Private Function make吹き出し輪郭(ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer) As GraphicsPath
        Dim gpath As New GraphicsPath
        ' Height is stretched by one arc so the bottom arcs, placed at height minus two arcs, end
        ' at the original height. For a 200x100 form with arc 10, the bottom arcs cover y 90 to
        ' 100 and the right arcs cover x 190 to 200.
        height = height + mArcSize
        gpath.StartFigure()
        gpath.AddArc(New Rectangle(left, top, mArcSize, mArcSize), 180, 90)
        gpath.AddArc(New Rectangle(width - mArcSize, top, mArcSize, mArcSize), -90, 90)
        gpath.AddArc(New Rectangle(width - mArcSize, height - mArcSize - mArcSize, mArcSize, mArcSize), 0, 90)
        gpath.AddArc(New Rectangle(left, height - mArcSize - mArcSize, mArcSize, mArcSize), 90, 90)

        gpath.CloseFigure()
        Return gpath
    End Function
    Private Sub base背景_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)

        ' Inset by one pixel on each side so the black outline falls inside the clipped region.
        Dim path As GraphicsPath = make吹き出し輪郭(1, 1, 画面_base背景.Width - 1 - 1, 画面_base背景.Height - 1 - 1)

        e.Graphics.DrawPath(Pens.Black, path)
        path.Dispose()
    End Sub
    Public Sub 初期表示_共通(ByRef i提供票用_日付リスト() As Boolean)

        ' Preset to Cancel, so any close without OK or Delete reports Cancel.
        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel
        Me.画面_OK_ボタン.Enabled = False

    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean

    End Function

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '文字列チェック

        If Me.IsDataOK(True) = False Then Exit Sub
        ' Runs only after IsDataOK passes and before the data is captured, so subclass changes
        ' reach the stored reservation.
        btnOK_Click_Extra()

        Run.吹き出し_予約_スケジュール = 予約データ()
        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.OK

        ' The Cancel handler only closes and notifies Run, so the OK result set above is kept.
        Call btnCancel_Click(sender, e)
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Run.クライアントForm.Close()

        Run.Closedサービス種類吹き出し(False)

    End Sub

    Public Overridable Sub btnOK_Click_Extra()
    End Sub

    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Click吹き出し_削除ボタン()
    End Sub

    Public Overridable Sub Click吹き出し_削除ボタン()

        If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.削除
        Run.吹き出し_予約_スケジュール = 予約データ()

        ' The Cancel handler does not use its arguments, so Nothing is passed.
        Call btnCancel_Click(Nothing, Nothing)
    End Sub

    Private Sub picタイトル_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        If fc._Isデザインモード() = False Then
            ' Draws the hidden label's text at runtime only, in place of the label itself.
            fc.gグラフィック関係.draw文字列(g, 3, 3, Me.画面_lblサービス種類タイトル.Text, Color.Black, "ＭＳ ゴシック", 10, True)
        End If
    End Sub
    Private Sub picタイトル_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mIsタイトル_ドラッグ = True

        mタイトルXY.X = e.Location.X
        mタイトルXY.Y = e.Location.Y
    End Sub
    Private Sub picタイトル_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If mIsタイトル_ドラッグ = False Then Exit Sub

        Dim f As Form = Me.Getフォーム_クライアント()

        With f
            ' The location is relative to the title box, which moves with the form, so the offset
            ' from the press point is the pointer's motion. A press at (5,5) followed by a move to
            ' (12,3) shifts the form 7 right and 2 up.
            .Left += (e.Location.X - mタイトルXY.X)
            .Top += (e.Location.Y - mタイトルXY.Y)

            ' The new position is saved under the current JigyosyoListOptionSyurui entry.
            mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui).X = .Left
            mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui).Y = .Top
        End With

    End Sub
    Private Sub picタイトル_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mIsタイトル_ドラッグ = False
    End Sub

    Private Sub Showツールチップ(ByVal x As Integer, ByVal y As Integer, ByVal text As String)


    End Sub
    Public Function ShowMsg(ByVal msg As String, Optional ByVal button As MsgBoxStyle = MsgBoxStyle.OkOnly) As MsgBoxResult
        Select Case button
            Case MsgBoxStyle.OkOnly, MsgBoxStyle.OkCancel, MsgBoxStyle.YesNo, MsgBoxStyle.YesNoCancel
                ' Only these four button sets are made system-modal; any other style passes
                ' through unchanged.
                button = MsgBoxStyle.SystemModal Or button
        End Select
        Return MsgBox(msg, button)
    End Function

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

End Class
