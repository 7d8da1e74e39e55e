' Takes over the row, header and footer painting of a name list control and colours its surfaces
' with the background colour for the registration-information tab. Each paint handler returns
' IsNoDisp as True after drawing. Closing is always cancelled: depending on the current major and
' minor tab numbers, the form is hidden and the shared list is notified instead. Two arrow buttons
' store a display position in Run and hand placement to shared positioning code. Caption mouse
' handlers move the window by a drag offset kept in the member fields.
Imports fc.gグラフィック関係
Imports common.mドロー関数
Imports TelmeVik.en
Imports TelmeVik.cSelectNameData
Imports fc.listbox.ylistSender
Public Class f事業所リスト
#Region "カスタム・データ・タイプ定義"
    ''' <summary>
    ''' Pairs a dark and a light colour; Getタイトルバー色 fills it with two fixed greys.
    ''' </summary>
    Structure タイトルバー色情報
        Dim 濃い色 As Color
        Dim 薄い色 As Color
    End Structure
#End Region
#Region "メンバー"
    ''' <summary>
    ''' Drag state: MouseDown sets it, MouseMove checks it, MouseUp clears it. mMoveLoc keeps the
    ''' press point in caption coordinates for the whole drag.
    ''' </summary>
    Dim mIsWindowDragStart As Boolean = False
    Dim mIsIgnore As Boolean
    Dim mMoveLoc As Point
#End Region

    '******************************************************************************
    'イベントハンドル
    'MyNameList.My行情報_Painting
#Region "MyNameList.My行情報_Painting"
    Private Sub MyNameList1_My行情報_Painting(ByVal sender As MyButton, _
                                              ByVal Index As Integer, _
                                              ByVal g As System.Drawing.Graphics, _
                                              ByVal Status As en.ボタン_表示状態, _
                                              ByRef cd As cComboData, _
                                              ByRef IsNoDisp As Boolean, _
                                              ByRef g3dList As Collection) _
                                           Handles MyNameList1._My行情報_Painting
        ' Row drawing is delegated entirely to m事業所リスト.Disp行情報, which receives the same ByRef
        ' flag.
        m事業所リスト.Disp行情報(sender, Index, g, Status, cd, IsNoDisp)
        ' Set after the delegate returns, so the caller always receives True whatever Disp行情報
        ' wrote into the flag.
        IsNoDisp = True
    End Sub
#End Region

    'MyNameList.MySelectYomiColor
#Region "MyNameList.MySelectYomiColor"
    '利用者リストのキャプションの描画色を取得する
    Private Sub MyNameList1_MySelectYomiColor(ByRef o表面色 As System.Drawing.Color, _
                                              ByRef o明影色 As System.Drawing.Color, _
                                              ByRef o暗影色 As System.Drawing.Color) _
                                          Handles MyNameList1._MySelectYomiColor
        ' All three caption colours are the same surface colour, so highlight and shadow edges
        ' show no contrast against the face.
        o表面色 = Get表面色()
        o明影色 = o表面色
        o暗影色 = o表面色
    End Sub
#End Region

    'MyNameList.Myフッタ_Painting
#Region "MyNameList.Myフッタ_Painting"
    Private Sub MyNameList1_Myフッタ_Painting(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) _
                                        Handles MyNameList1._Myフッタ_Painting
        ' The footer and the header use the same tab-based colour, so the whole list reads as one
        ' surface.
        Dim background色 As Color = Get表面色()
        事業所リスト_フッタ描画(sender, g, background色)
        IsNoDisp = True

    End Sub
#End Region

    'MyNameList.Myヘッダ_Painting
#Region "MyNameList.Myヘッダ_Painting"
    Private Sub MyNameList1_Myヘッダ_Painting(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) _
                                        Handles MyNameList1._Myヘッダ_Painting

        Dim background色 As Color = Get表面色()
        事業所リスト_ヘッダ描画(sender, g, background色)
        ' Both panels are recoloured and pinned to Left 0 on every header paint, which keeps them
        ' aligned with the header even if the tab colour has changed since Load.
        With panel氏名リスト
            .BackColor = background色
            .Left = 0
        End With
        ' Forces the reading selector to repaint together with the recoloured panel.
        MyNameList1.MySelectYomi1.Refresh()

        With panelオプション
            .BackColor = background色
            .Left = 0
        End With
        With lbl見出し
            .BackColor = background色
        End With
        With chk無効
            .BackColor = background色
        End With

        IsNoDisp = True
    End Sub
#End Region

    '******************************************************************************
    '                   フォームイベント
    '******************************************************************************
#Region "フォームイベント"

    'FormClosing
#Region "FormClosing"
    Private Sub f事業所リスト_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        'このフォームが閉じられる場合、関連している利用者リストも同時に閉じられる
        If e.CloseReason = CloseReason.FormOwnerClosing Then
            e.Cancel = True
            Exit Sub
        End If

        ' Cancelling before any check means every later exit leaves the form open; when the
        ' close-button flag is set, nothing else happens.
        e.Cancel = True

        '閉じるボタンが押されたとき、消さないで隠す
        If Run.Isクローズボタン押下 Then Exit Sub

        ' On the registration tab, the form is hidden rather than closed and the shared list is
        ' told it went away.
        If Run.MajorNo = en.タブボタン_番号.各種登録情報 Then
            Me.Visible = False
            Run.カテゴリ別共通リスト_Notify非表示()
            Exit Sub
        End If

        ' Only the transition-graph sheet of the results tab gets the same hide-and-notify
        ' handling; for any other tab combination, the form stays visible.
        If Run.MajorNo = en.タブボタン_番号.実績管理 AndAlso Run.MinorNo = en.タブシート_番号.実績管理_推移グラフ Then
            Me.Visible = False
            Run.カテゴリ別共通リスト_Notify非表示()
            Exit Sub
        End If
    End Sub
#End Region
    'Load
#Region "Load"
    Private Sub f事業所リスト_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim background色 As Color = Get表面色()

        With MyNameList1
            .BackColor = background色
            .My3Dパネル1._My通常_表面色 = background色
            .My3Dパネル2._My通常_表面色 = background色
            With .MySelectList1
                ' In the normal and focus states, one colour serves as the face and both frame
                ' edges, so borders blend in. The disabled state reuses the normal colour.
                ._My通常_表面色 = Color.FromArgb(&HF7, &HFA, &HFE)
                ._My通常_左上枠色 = ._My通常_表面色
                ._My通常_右下枠色 = ._My通常_表面色

                ._Myフォーカス_表面色 = Color.FromArgb(&HE1, &HF1, &HFD)
                ._Myフォーカス_左上枠色 = ._Myフォーカス_表面色
                ._Myフォーカス_右下枠色 = ._Myフォーカス_表面色

                ._My無効_表面色 = ._My通常_表面色
                ._My無効_左上枠色 = ._My通常_表面色
                ._My無効_右下枠色 = ._My通常_表面色

            End With
            .Refresh()
        End With
        With panelオプション
            .BackColor = background色
            .Top = 0
            .Left = 0
        End With
        With panel氏名リスト
            .BackColor = background色
            ' Stacks the name list panel directly under the option panel, whose Top was just set
            ' to 0.
            .Top = panelオプション.Top + panelオプション.Height
            .Left = 0
        End With

        ' Starts the form far off-screen, so it is not seen at its designer position before it is
        ' placed.
        Me.Left = -1000

    End Sub
#End Region

#End Region

#Region "タイトル・バー色の取得"
    Private Function Get表面色() As Color
        ' The background comes from the registration-information tab regardless of which tab is
        ' active.
        Return Run.Get背景色と枠色(en.タブボタン_番号.各種登録情報)
    End Function
    Private Function Getタイトルバー色() As タイトルバー色情報

        Dim col As タイトルバー色情報
        col.濃い色 = Color.FromArgb(&H80, &H80, &H80)
        col.薄い色 = Color.FromArgb(&HE0, &HE0, &HE0)

        Return col

    End Function
#End Region

    'Paint
#Region "Paint"
    Private Sub f事業所リスト_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Fills the whole form with black; child controls paint over it, so black shows only in
        ' uncovered gaps.
        Call fc.gグラフィック関係.draw四角形_塗りつぶし(e.Graphics, 0, 0, Me.Width, Me.Height, Color.Black, Color.Black, 1)
    End Sub
#End Region

    'Shown
    Private Sub f事業所リスト_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Debug.Print("f事業所リスト Shown")
    End Sub


    Private Sub MyBtnLeft_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBtnLeft._MyClick
        ' Only X is changed, to 1; Y keeps its previous value before the shared positioning runs
        ' with the form height and 250.
        Run.利用者リスト_表示座標.X = 1
        Run.共通リストウィンドウ_位置決め(Run.メインフレームForm, Me, MyBase.Height, 250)
    End Sub

    Private Sub MyBtnRight_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBtnRight._MyClick
        Dim ws As New Rectangle
        ws.X = 0
        ws.Y = 0
        ws.Width = My.Computer.Screen.WorkingArea.Width
        ws.Height = My.Computer.Screen.WorkingArea.Height
        Debug.Print(CStr(ws.X))
        Dim iX, iY As Integer
        ' X is the main frame's right edge plus one, capped so the form stays inside the working
        ' area. For example, with a working width of 1920, a form width of 250 and a frame right
        ' edge of 1800, min(1670, 1801) gives 1670.
        iX = Math.Min(ws.Width - Me.Width, Run.メインフレームForm.Left + Run.メインフレームForm.Width + 1)
        ' Y is placed 70 pixels below the main frame's top and clamped at 0 so the form never
        ' starts above the screen.
        iY = Math.Max(0, Run.メインフレームForm.Top + 70)
        Run.利用者リスト_表示座標.X = iX
        Run.利用者リスト_表示座標.Y = iY
        Run.共通リストウィンドウ_位置決め(Run.メインフレームForm, Me, MyBase.Height, 250)
    End Sub

    '窓ドラッグ
#Region "窓ドラッグ"

    Private Sub MyBtnClose_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Hides and notifies, matching what FormClosing does on the registration tab.
        Me.Visible = False
        Run.カテゴリ別共通リスト_Notify非表示()
        Exit Sub
    End Sub

    Private Sub picCaption_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mIsWindowDragStart = True
        mIsIgnore = False
        mMoveLoc.X = e.Location.X
        mMoveLoc.Y = e.Location.Y
    End Sub

    Private Sub picCaption_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If (mIsWindowDragStart = True) And (mIsIgnore = False) Then
            If (mMoveLoc.X <> e.Location.X) Or (mMoveLoc.Y <> e.Location.Y) Then
                ' Moving the form also moves the caption, so the pointer falls back onto the press
                ' point and each move applies only the new offset. Pressing at (10,5) and moving
                ' to (14,5) adds 4 to Left.
                Me.Left = Me.Left + (e.Location.X - mMoveLoc.X)
                Me.Top = Me.Top + (e.Location.Y - mMoveLoc.Y)
                mIsIgnore = False
            End If
        End If
    End Sub

    Private Sub picCaption_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mIsWindowDragStart = False
    End Sub
#End Region

    Public Sub New()
        ' The drag flag is cleared before the designer controls are created.
        mIsWindowDragStart = False
        InitializeComponent()

    End Sub

    Private Sub f事業所リスト_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged

    End Sub
End Class
