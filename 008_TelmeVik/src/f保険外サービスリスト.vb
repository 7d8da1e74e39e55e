''' <summary>
''' Hosts a name list control whose row, header and footer drawing is handed to m保険外サービスリスト, with
''' each handler then setting IsNoDisp to True through its ByRef argument. Background colours for
''' the list, panels, label and checkbox all come from Get表面色, which asks Run for a colour keyed by
''' Run.MajorNo, so they stay in step with each other. Closing is always cancelled, and the form is
''' only hidden in one case. The two arrow buttons write Run.利用者リスト_表示座標 and then call
''' Run.共通リストウィンドウ_位置決め to place the window.
''' </summary>
Public Class f保険外サービスリスト
    Public Structure タイトルバー色情報
        Public 濃い色 As Color
        Public 薄い色 As Color
    End Structure

    Private Sub MyNameList1_My行情報_Painting(ByVal sender As MyButton, ByVal Index As Integer, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles MyNameList1._My行情報_Painting
        m保険外サービスリスト.Disp行情報(sender, Index, g, Status, cd, IsNoDisp)
        ' Set only after the row has been drawn here, reporting back through the ByRef flag that
        ' this row was handled.
        IsNoDisp = True
    End Sub
    Private Sub MyNameList1_MySelectYomiColor(ByRef o表面色 As System.Drawing.Color, ByRef o明影色 As System.Drawing.Color, ByRef o暗影色 As System.Drawing.Color) Handles MyNameList1._MySelectYomiColor
        o表面色 = Get表面色()
        ' All three shades equal the surface colour, so the reading selector gets no highlight or
        ' shadow contrast.
        o明影色 = o表面色
        o暗影色 = o表面色
    End Sub
    Private Sub MyNameList1_Myフッタ_Painting(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles MyNameList1._Myフッタ_Painting
        Dim BackColor As Color = Get表面色()
        m保険外サービスリスト.保険外サービスリスト_フッタ描画(sender, g, BackColor)
        IsNoDisp = True
    End Sub
    Private Sub MyNameList1_Myヘッダ_Painting(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles MyNameList1._Myヘッダ_Painting
        Dim BackColor As Color = Get表面色()
        m保険外サービスリスト.保険外サービスリスト_ヘッダ描画(sender, g, BackColor)
        ' Repeated on every header paint, so the panels take on a new Run.MajorNo colour whenever
        ' the header is redrawn.
        With panel氏名リスト
            .BackColor = BackColor
            .Left = 0
        End With
        ' Redrawn here so the selector picks up the surface colour just applied around it.
        MyNameList1.MySelectYomi1.Refresh()

        With panelオプション
            .BackColor = BackColor
            .Left = 0
        End With
        With lbl分類
            .BackColor = BackColor
        End With
        With chk無効
            .BackColor = BackColor
        End With
        IsNoDisp = True
    End Sub
    Private Sub f保険外サービスリスト_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Both branches set Cancel, so the form is never destroyed. Only a close that is not a
        ' close-button press, while MajorNo is 各種登録情報, hides it and notifies Run.
        If e.CloseReason = CloseReason.FormOwnerClosing Then
            e.Cancel = True
        Else
            e.Cancel = True
            If Run.Isクローズボタン押下 = False AndAlso Run.MajorNo = en.タブボタン_番号.各種登録情報 Then
                Me.Visible = False
                Run.カテゴリ別共通リスト_Notify非表示()
            End If
        End If
    End Sub

    Private Sub f保険外サービスリスト_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '背景色
        Dim BackColor As Color = Get表面色()
        With MyNameList1
            .BackColor = BackColor
            .My3Dパネル1._My通常_表面色 = BackColor
            .My3Dパネル2._My通常_表面色 = BackColor
            With .MySelectList1
                ' These are fixed RGB values and do not come from Get表面色. The border colours are
                ' set equal to the face, so no frame shows.
                ._My通常_表面色 = Color.FromArgb(247, 250, 254)
                ._My通常_左上枠色 = ._My通常_表面色
                ._My通常_右下枠色 = ._My通常_表面色

                ._Myフォーカス_表面色 = Color.FromArgb(225, 241, 253)
                ._Myフォーカス_左上枠色 = ._Myフォーカス_表面色
                ._Myフォーカス_右下枠色 = ._Myフォーカス_表面色

                ' The disabled state copies the normal colours, so disabled rows look the same as
                ' enabled ones.
                ._My無効_表面色 = ._My通常_表面色
                ._My無効_左上枠色 = ._My通常_表面色
                ._My無効_右下枠色 = ._My通常_表面色
            End With
            .Refresh()
        End With

        With panelオプション
            .BackColor = BackColor
            .Top = 0
            .Left = 0
        End With
        With panel氏名リスト
            .BackColor = BackColor
            ' Stacks the list panel directly below the options panel. For example, options Top 0
            ' and Height 40 give a list Top of 40.
            .Top = panelオプション.Top + panelオプション.Height
            .Left = 0
        End With
        ' Parks the form at X -1000 before the combo is initialised.
        Me.Left = -1000
        m保険外サービスリスト.保険外サービスリスト_Init(cmb分類)
    End Sub
    Private Function Get表面色() As Color
        Return Run.Get背景色と枠色(Run.MajorNo)
    End Function

    Private Sub f保険外サービスリスト_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Fills the whole form black; whatever the child controls do not cover shows as a black
        ' frame.
        fc.gグラフィック関係.draw四角形_塗りつぶし(e.Graphics, 0, 0, Me.Width, Me.Height, Color.Black, Color.Black, 1)
    End Sub

    Private Sub f保険外サービスリスト_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Debug.Print("f保険外サービスリスト Shown")
    End Sub

    Private Sub MyBtnLeft_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBtnLeft._MyClick
        '＜＜
        Run.利用者リスト_表示座標.X = 1
        Run.共通リストウィンドウ_位置決め(Run.メインフレームForm, Run.保険外サービスリストForm, Me.Height, 250)
    End Sub

    Private Sub MyBtnRight_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBtnRight._MyClick
        '＞＞
        Dim r作業領域 As Rectangle
        r作業領域.X = 0
        r作業領域.Y = 0
        r作業領域.Width = My.Computer.Screen.WorkingArea.Width
        r作業領域.Height = My.Computer.Screen.WorkingArea.Height
        Debug.Print(r作業領域.X)
        Dim X座標 As Integer
        Dim Y座標 As Integer
        ' Places the window just right of the main frame, capped so it fits the work area. With a
        ' work width of 1920, a form width of 300, and a frame Left of 100 and Width of 1200, X is
        ' min(1620, 1301) = 1301. If the frame Left is 800, X becomes min(1620, 2001) = 1620.
        X座標 = Math.Min(r作業領域.Width - Me.Width, Run.メインフレームForm.Left + Run.メインフレームForm.Width + 1)
        ' The value is 70 below the frame's top, clamped to 0 when the frame sits above the
        ' screen.
        Y座標 = Math.Max(0, Run.メインフレームForm.Top + 70)
        Run.利用者リスト_表示座標.X = X座標
        Run.利用者リスト_表示座標.Y = Y座標
        Run.共通リストウィンドウ_位置決め(Run.メインフレームForm, Run.保険外サービスリストForm, Me.Height, 250)
    End Sub
End Class
