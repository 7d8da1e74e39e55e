''' <summary>
''' Shows the user list as a tool window whose list, header, footer and option panels are coloured
''' with the one surface colour from Get表面色, and whose paint handlers draw through m利用者リスト and then
''' return IsNoDisp as True. Closing is always cancelled, and the form is only hidden and reported
''' through the notify call unless Isクローズボタン押下 is set. The caption mouse handlers share the three
''' drag fields to move the window, and the button handlers fill 利用者リスト_表示座標 before calling the
''' common positioning routine.
''' </summary>
Public Class f利用者リスト
    Public Structure タイトルバー色情報
        Dim 濃い色 As Color
        Dim 薄い色 As Color
    End Structure
    ''' <summary>
    ''' Drag state shared by the caption handlers: set on press, read on move, cleared on release;
    ''' mMoveLoc is the press point in caption coordinates.
    ''' </summary>
    Private mIsWindowDragStart As Boolean = False
    Private mIsIgnore As Boolean
    Private mMoveLoc As Point

    Private Sub MyNameList1_My行情報_Painting(ByVal sender As TelmeVik.MyButton, ByVal Index As Integer, ByVal g As System.Drawing.Graphics, ByVal Status As TelmeVik.en.ボタン_表示状態, ByRef cd As _請求viewer.cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._My行情報_Painting
        m利用者リスト.Disp行情報(sender, Index, g, Status, cd, IsNoDisp)
        ' Set after drawing, so the caller always gets True back whatever Disp行情報 left in the
        ' flag.
        IsNoDisp = True
    End Sub
    Private Sub MyNameList1_MySelectYomiColor(ByRef o表面色 As System.Drawing.Color, ByRef o明影色 As System.Drawing.Color, ByRef o暗影色 As System.Drawing.Color) Handles MyNameList1._MySelectYomiColor
        o表面色 = Me.Get表面色()
        ' Highlight and shadow equal the surface, so the reading selector shows no bevel.
        o明影色 = o表面色
        o暗影色 = o表面色
        MyNameList1.BackColor = o表面色
    End Sub

    Private Sub MyNameList1_Myフッタ_Painting(ByVal sender As _請求viewer.My3Dパネル, ByVal g As System.Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._Myフッタ_Painting
        Dim xPic As Color = Me.Get表面色()
        m利用者リスト.利用者リスト_フッタ描画(sender, g, xPic)
        IsNoDisp = True
    End Sub
    Private Sub MyNameList1_Myヘッダ_Painting(ByVal sender As My3Dパネル, ByVal g As System.Drawing.Graphics, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection) Handles MyNameList1._Myヘッダ_Painting
        Dim xPic As Color = Me.Get表面色()
        m利用者リスト.利用者リスト_ヘッダ描画(sender, g, xPic)
        With panel氏名リスト
            .BackColor = xPic
            .Left = 0
        End With

        With MyNameList1.MySelectYomi1
            .Refresh()
        End With

        With panelオプション
            .BackColor = xPic
            .Top = 0
            .Left = 0
        End With
        With lbl担当者
            .BackColor = xPic
        End With
        With lbl基準年月
            .BackColor = xPic
        End With
        With chk無効
            .BackColor = xPic
        End With
        IsNoDisp = True
    End Sub
    Private Sub f利用者リスト_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling keeps the form alive so it can be shown again.
        e.Cancel = True
        If Isクローズボタン押下 = False Then
            Me.Visible = False
            カテゴリ別共通リスト_Notify非表示()
        End If
    End Sub

    Private Sub f利用者リスト_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me
            Dim xPic As Color = Me.Get表面色()

            With MyNameList1
                .BackColor = xPic
                .My3Dパネル1._My通常_表面色 = xPic
                .My3Dパネル2._My通常_表面色 = xPic
                With .MySelectList1
                    ' Border colours copy the surface, so list rows have no visible frame; the
                    ' disabled state reuses the normal colours.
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
                .BackColor = xPic
                .Top = 0
                .Left = 0
            End With

            With panel氏名リスト
                .BackColor = xPic
                ' Stacks the name list directly below the option panel.
                .Top = panelオプション.Top + panelオプション.Height
                .Left = 0
            End With

            ' Places the form left of the visible screen area when loading ends.
            .Left = -1000
        End With
    End Sub
    Private Function Get表面色() As Color
        Return Run.Get背景色と枠色(MajorNo)
    End Function
    Private Sub f利用者リスト_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Fills the whole form with black before child controls paint over it.
        fc.gグラフィック関係.draw四角形_塗りつぶし(e.Graphics, 0, 0, Me.Width, Me.Height, Color.Black, Color.Black, 1)
    End Sub
    Private Sub f利用者リスト_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Debug.Print("f利用者リスト Shown")
    End Sub

    ''' <summary>
    ''' Puts the list at X = 1, then repositions it using the form height and a value of 250.
    ''' </summary>
    Private Sub MyBtnLeft_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        利用者リスト_表示座標.X = 1
        共通リストウィンドウ_位置決め(メインフレームForm, 利用者リストForm, Me.Height, 250)
    End Sub

    Private Sub MyBtnRight_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim wk As Rectangle
        wk.X = 0
        wk.Y = 0
        wk.Width = My.Computer.Screen.WorkingArea.Width
        wk.Height = My.Computer.Screen.WorkingArea.Height
        Debug.Print(wk.X)

        Dim myNextLeft As Integer
        Dim myNextTop As Integer

        ' Keeps the list inside the working area, e.g. screen width 1920, form width 300 and main
        ' frame at Left 1400 with Width 600 give Min(1620, 2001) = 1620, so the list is pulled
        ' back inside the right edge.
        myNextLeft = System.Math.Min(wk.Width - Me.Width, メインフレームForm.Left + メインフレームForm.Width + 1)
        ' Places the list 70 below the main frame's top, clamped to 0 if that would be above the
        ' screen.
        myNextTop = System.Math.Max((0), メインフレームForm.Top + 70)

        利用者リスト_表示座標.X = myNextLeft
        利用者リスト_表示座標.Y = myNextTop

        共通リストウィンドウ_位置決め(メインフレームForm, 利用者リストForm, Me.Height, 250)
    End Sub
    Private Sub MyBtnClose_MyClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Visible = False
        カテゴリ別共通リスト_Notify非表示()
    End Sub

    ''' <summary>
    ''' Records where the caption was pressed.
    ''' </summary>
    Private Sub picCaption_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mIsWindowDragStart = True
        mIsIgnore = False
        mMoveLoc.X = e.Location.X
        mMoveLoc.Y = e.Location.Y
    End Sub

    Private Sub picCaption_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If mIsWindowDragStart And mIsIgnore = False Then
            ' The form moves by the pointer's offset from the press point; because the caption
            ' moves with the form, the pointer ends up back at that point relative to the caption,
            ' so each move adds only the new offset.
            If mMoveLoc.X <> e.Location.X Or mMoveLoc.Y <> e.Location.Y Then
                Me.Left = Me.Left + (e.Location.X - mMoveLoc.X)
                Me.Top = Me.Top + (e.Location.Y - mMoveLoc.Y)
                mIsIgnore = False
            End If
        End If
    End Sub

    Private Sub picCaption_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Ends the drag, so later moves no longer shift the form.
        mIsWindowDragStart = False
    End Sub

    Private Sub cmb基準年月_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb基準年月.SelectedIndexChanged
        If cmb基準年月.Visible = True Then
            ' Runs only while the combo is visible; the selected item's 内部キー is read as a date and
            ' stored as a year-month integer, and CDate raises an exception if the key cannot be
            ' read as a date.
            mFirstCare_共通情報.Selected基準年月 = fc.d日付関係.西暦YM_Int(CDate(CType(cmb基準年月.SelectedItem, cComboData).内部キー))
        End If
    End Sub
End Class
