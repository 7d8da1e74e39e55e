''' <summary>
''' A form that shows a staff name list control and draws that control's rows, header and footer
''' itself, using one surface color looked up from Run for the current Run.MajorNo. Load, header
''' painting and the reading selector all use that same color through Get表面色, so the list follows
''' the active category. Closing is always cancelled; for some categories the form is hidden and Run
''' is notified instead. The left and right buttons store a display point in Run and then call its
''' shared list window positioning routine.
''' </summary>
Public NotInheritable Class f職員リスト
  Structure タイトルバー色情報
    Dim 濃い色 As Color
    Dim 薄い色 As Color
  End Structure

  Private Sub MyNameList1_My行情報_Painting(ByVal sender As MyButton, ByVal Index As Integer, ByVal g As Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._My行情報_Painting
    ' Row drawing goes to m職員リスト, and the ByRef flag is then set for the control to read back.
    m職員リスト.Disp行情報(sender, Index, g, Status, cd, IsNoDisp)
    IsNoDisp = True
  End Sub

  Private Sub MyNameList1_MySelectYomiColor(ByRef o表面色 As Color, ByRef o明影色 As Color, ByRef o暗影色 As Color) Handles MyNameList1._MySelectYomiColor
    ' All three shades get one color, so the reading selector has no visible bevel.
    o表面色 = Get表面色()
    o明影色 = o表面色
    o暗影色 = o表面色
  End Sub

  Private Sub MyNameList1_Myフッタ_Painting(ByVal sender As My3Dパネル, ByVal g As Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._Myフッタ_Painting
    Dim 背景色 As Color = Get表面色()
    m職員リスト.職員リスト_フッタ描画(sender, g, 背景色)
    IsNoDisp = True
  End Sub

  Private Sub MyNameList1_Myヘッダ_Painting(ByVal sender As My3Dパネル, ByVal g As Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._Myヘッダ_Painting
    Dim 背景色 As Color = Get表面色()
    m職員リスト.職員リスト_ヘッダ描画(sender, g, 背景色)
    ' The panels are recolored on every header paint, so they pick up a color change when
    ' Run.MajorNo changes.
    With panel氏名リスト
      .BackColor = 背景色
      .Left = 0
    End With
    MyNameList1.MySelectYomi1.Refresh()
    With panelオプション
      .BackColor = 背景色
      .Left = 0
    End With
    With lbl基準年月
      .BackColor = 背景色
    End With
    With chk無効
      .BackColor = 背景色
    End With
    IsNoDisp = True
  End Sub

  Private Sub f職員リスト_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    If e.CloseReason = CloseReason.FormOwnerClosing Then
      ' Both branches cancel, so this handler never lets the form close.
      e.Cancel = True
    Else
      e.Cancel = True
      If Not Run.Isクローズボタン押下 Then
        Select Case Run.MajorNo
          ' For these three categories a user close hides the form and tells Run; for other
          ' categories it stays visible.
          Case en.タブボタン_番号.各種登録情報, en.タブボタン_番号.日常業務, en.タブボタン_番号.維持管理
            Me.Visible = False
            Run.カテゴリ別共通リスト_Notify非表示()
        End Select
      End If
    End If
  End Sub

  Private Sub f職員リスト_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    Dim 背景色 As Color = Get表面色()
    With MyNameList1
      .BackColor = 背景色
      .My3Dパネル1._My通常_表面色 = 背景色
      .My3Dパネル2._My通常_表面色 = 背景色
      With .MySelectList1
        ._My通常_表面色 = Color.FromArgb(247, 250, 254)
        ._My通常_左上枠色 = ._My通常_表面色
        ._My通常_右下枠色 = ._My通常_表面色
        ._Myフォーカス_表面色 = Color.FromArgb(225, 241, 253)
        ._Myフォーカス_左上枠色 = ._Myフォーカス_表面色
        ._Myフォーカス_右下枠色 = ._Myフォーカス_表面色
        ' Disabled items take the normal colors, so they look the same as enabled ones.
        ._My無効_表面色 = ._My通常_表面色
        ._My無効_左上枠色 = ._My通常_表面色
        ._My無効_右下枠色 = ._My通常_表面色
      End With
      .Refresh()
    End With
    With panelオプション
      .BackColor = 背景色
      .Top = 0
      .Left = 0
    End With
    With panel氏名リスト
      .BackColor = 背景色
      ' Stacks the name list directly below the options panel.
      .Top = panelオプション.Top + panelオプション.Height
      .Left = 0
    End With
    ' Starts far off-screen until one of the positioning buttons places it.
    Me.Left = -1000
    cmb基準年月.Visible = False
    lbl基準年月.Visible = False
    m職員リスト.職員リスト_Init(cmb基準年月)
  End Sub

  Private Function Get表面色() As Color
    Return Run.Get背景色と枠色(Run.MajorNo)
  End Function

  Private Sub f職員リスト_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
    fc.gグラフィック関係.draw四角形_塗りつぶし(e.Graphics, 0, 0, Me.Width, Me.Height, Color.Black, Color.Black, 1)
  End Sub

  Private Sub f職員リスト_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
    Debug.Print("f職員リスト Shown")
  End Sub

  Private Sub MyBtnLeft_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBtnLeft._MyClick
    Run.利用者リスト_表示座標.X = 1
    ' Only X is set here; Y keeps whatever was stored last.
    Run.共通リストウィンドウ_位置決め(Run.メインフレームForm, Run.職員リストForm, Me.Height, 250)
  End Sub

  Private Sub MyBtnRight_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBtnRight._MyClick
    Dim 画面 As Rectangle
    画面.X = 0
    画面.Y = 0
    画面.Width = My.Computer.Screen.WorkingArea.Width
    画面.Height = My.Computer.Screen.WorkingArea.Height
    Debug.Print(CStr(画面.X))
    ' Right of the main frame, clamped to the screen edge: screen 1920, form 300, frame left 100
    ' width 1200 gives Min(1620, 1301) = 1301.
    Dim 表示X As Integer = Math.Min(画面.Width - Me.Width, Run.メインフレームForm.Left + Run.メインフレームForm.Width + 1)
    ' A frame top of -100 gives Max(0, -30) = 0, which keeps Y on screen.
    Dim 表示Y As Integer = Math.Max(0, Run.メインフレームForm.Top + 70)
    Run.利用者リスト_表示座標.X = 表示X
    Run.利用者リスト_表示座標.Y = 表示Y
    Run.共通リストウィンドウ_位置決め(Run.メインフレームForm, Run.職員リストForm, Me.Height, 250)
  End Sub

End Class
