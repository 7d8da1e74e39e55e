''' <summary>
''' Shows a name list control and hands the drawing of its rows, header and footer to m保険者リスト,
''' setting IsNoDisp to True after each one. The surface colour comes from Run.Get背景色と枠色 for the
''' current Run.MajorNo. Load applies it to the list and the panels, and each header paint applies
''' it again to the panels and option controls. Closing is always cancelled, and in one case the
''' form is hidden instead. Two buttons move the window with Run.共通リストウィンドウ_位置決め, either to the main
''' frame's left edge or just right of it.
''' </summary>
Public Class f保険者リスト

    Public Structure タイトルバー色情報
        Dim 濃い色 As Color
        Dim 薄い色 As Color
    End Structure


    Private Sub MyNameList1_My行情報_Painting(ByVal sender As TelmeVik.MyButton, ByVal Index As Integer, ByVal g As System.Drawing.Graphics, ByVal Status As TelmeVik.en.ボタン_表示状態, ByRef cd As _請求viewer.cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles MyNameList1._My行情報_Painting
        Call m保険者リスト.Disp行情報(sender, Index, g, Status, cd, IsNoDisp)
        ' Set after the drawing is delegated; IsNoDisp is ByRef, so the list control gets the flag
        ' back.
        IsNoDisp = True
    End Sub

    Private Sub MyNameList1_MySelectYomiColor(ByRef o表面色 As System.Drawing.Color, ByRef o明影色 As System.Drawing.Color, ByRef o暗影色 As System.Drawing.Color) Handles MyNameList1._MySelectYomiColor
        o表面色 = Me.Get表面色
        ' Highlight and shadow both equal the surface colour, so the reading selector is drawn
        ' flat with no visible bevel.
        o明影色 = o表面色
        o暗影色 = o表面色
    End Sub

    Private Sub MyNameList1_Myフッタ_Painting(ByVal sender As _請求viewer.My3Dパネル, ByVal g As System.Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles MyNameList1._Myフッタ_Painting
        Dim mainBackColor = Me.Get表面色
        Call m保険者リスト.保険者リスト_フッタ描画(sender, g, mainBackColor)
        IsNoDisp = True
    End Sub

    Private Sub MyNameList1_Myヘッダ_Painting(ByVal sender As _請求viewer.My3Dパネル, ByVal g As System.Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles MyNameList1._Myヘッダ_Painting
        Dim mainBackColor = Me.Get表面色
        Call m保険者リスト.保険者リスト_ヘッダ描画(sender, g, mainBackColor)

        'ヘッダ描画後ならパネル部分の色が塗られるのでここで設定する
        With Me.panel氏名リスト
            .BackColor = mainBackColor
            .Left = 0
        End With
        ' Repaints the nested reading selector so it matches the panel colour just set.
        Me.MyNameList1.MySelectYomi1.Refresh()

        With Me.panelオプション
            .BackColor = mainBackColor
            .Left = 0
        End With
        With Me.lbl基準年月
            .BackColor = mainBackColor
        End With
        With Me.chk無効
            .BackColor = mainBackColor
        End With
        IsNoDisp = True
    End Sub

    Private Sub f保険者リスト_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Both branches set Cancel, so this event never lets the form close; an owner close does
        ' nothing more.
        If e.CloseReason = CloseReason.FormOwnerClosing Then
            e.Cancel = True
        Else
            e.Cancel = True
            ' The form is hidden and hidden-state notified only when Run.Isクローズボタン押下 is False and
            ' the current tab is 各種登録情報.
            If Run.Isクローズボタン押下 = False Then
                If Run.MajorNo = en.タブボタン_番号.各種登録情報 Then
                    Me.Visible = False
                    Run.カテゴリ別共通リスト_Notify非表示()
                End If
            End If
        End If
    End Sub

    Private Sub f保険者リスト_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mainBackColor = Me.Get表面色

        '1.背景色以外を統一色でやっているため
        '2.背景色自体を統一色に変えたいため、保険者リストデザインを少し変更します
        'MyNameList1に関係する色(11:半分組み込み_表面色までのすべて)を設定
        With Me.MyNameList1
            '背景色(統一色)設定
            .BackColor = mainBackColor

            '11:半分組み込み_表面色にメインフレーム色を塗る
            .My3Dパネル1._My通常_表面色 = mainBackColor
            .My3Dパネル2._My通常_表面色 = mainBackColor

            'MySelectListのデザイン変更
            With .MySelectList1
                '11:半分組み込み_表面色にメインフレーム色を塗る
                ._My通常_表面色 = Color.FromArgb(247, 250, 254)              '表面色
                ' Border colours equal the surface colour, so list items show no visible frame in
                ' the normal state.
                ._My通常_左上枠色 = ._My通常_表面色     '左上枠色
                ._My通常_右下枠色 = ._My通常_表面色     '右下枠色

                '13:フォーカス_表面色変更
                ._Myフォーカス_表面色 = Color.FromArgb(225, 241, 253)        '表面色
                ._Myフォーカス_左上枠色 = ._Myフォーカス_表面色     '左上枠色
                ._Myフォーカス_右下枠色 = ._Myフォーカス_表面色     '右下枠色

                '17:選択中_表面色変更
                '選択中はないはず

                '15:無効_表面色
                ._My無効_表面色 = ._My通常_表面色
                ._My無効_左上枠色 = ._My通常_表面色     '左上枠色
                ._My無効_右下枠色 = ._My通常_表面色     '右下枠色
            End With
            '見た目が変わるかも
            .Refresh()
        End With

        With Me.panel氏名リスト
            .BackColor = mainBackColor
            .Top += 0
            .Left = 0
        End With
        With Me.panelオプション
            .BackColor = mainBackColor
            .Top += 0
            .Left = 0
        End With
        ' Puts the form off the left edge of the screen at load.
        Me.Left = -1000
        ' The year-month combo is initialised first and then hidden along with its label.
        Call m保険者リスト.保険者リスト_Init(Me.cmb基準年月)
        Me.cmb基準年月.Visible = False
        Me.lbl基準年月.Visible = False
    End Sub
    Private Function Get表面色() As Color
        ' The colour depends on the current tab number in Run.MajorNo, so the form's colours
        ' follow the active tab.
        Return Run.Get背景色と枠色(Run.MajorNo)
    End Function

    Private Sub f保険者リスト_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Fills the whole form area with black on every paint.
        Call fc.gグラフィック関係.draw四角形_塗りつぶし(e.Graphics, 0, 0, Me.Width, Me.Height, Color.Black, Color.Black, 1)
    End Sub

    Private Sub f保険者リスト_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Debug.Print("f保険者リスト Shown")
    End Sub

    Private Sub MyBtnLeft_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBtnLeft._MyClick
        ' Only X is changed here; the Y already stored in Run.利用者リスト_表示座標 is kept.
        Run.利用者リスト_表示座標.X = 1   '0,0だと1ドット開けないため。
        Run.共通リストウィンドウ_位置決め(Run.メインフレームForm, Run.保険者リストForm, Me.Height, 250)
    End Sub

    Private Sub MyBtnRight_MyClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBtnRight._MyClick
        Dim monRect As New Rectangle
        monRect.X = 0
        monRect.Y = 0
        monRect.Width = My.Computer.Screen.WorkingArea.Width
        monRect.Height = My.Computer.Screen.WorkingArea.Height
        Debug.Print(monRect.X)
        ' Puts the form 1 pixel right of the main frame, but no further right than the
        ' working-area width allows; e.g. width 1920, form 300, frame left 100 and width 1600
        ' gives Min(1620, 1701) = 1620.
        Dim newLeft = Math.Min(monRect.Width - Me.Width, Run.メインフレームForm.Left + Run.メインフレームForm.Width + 1)
        ' Places the form 70 pixels below the main frame's top, and never above 0.
        Dim newTop = Math.Max(0, Run.メインフレームForm.Top + 70)
        Run.利用者リスト_表示座標 = New Point(newLeft, newTop)
        Run.共通リストウィンドウ_位置決め(Run.メインフレームForm, Run.保険者リストForm, Me.Height, 250)
    End Sub

End Class
