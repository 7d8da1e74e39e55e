''' <summary>
''' A modal dialog for two text values: the caller sets the public fields before showing it, Load
''' copies them into the controls, and OK rejects empty input, then stores each value through
''' Mid_半角文字数指定 (500 and 200) and closes with OK. Cancel closes and leaves the fields as they were.
''' </summary>
Public Class dlg詳細_情報提供
    Public d提供した情報の概要 As String
    Public d情報提供先の市区町村の名称 As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Each check exits before any field is assigned, so failed validation keeps the caller's
        ' previous values.
        If txt提供した情報の概要.Text = "" Then
            MsgBox("提供した情報の概要 を入力してください")
            Exit Sub
        End If
        If hist情報提供先の市区町村の名称._Myデータ取得または設定 = "" Then
            MsgBox("情報提供先の市(区)町村等の名称 を入力してください")
            Exit Sub
        End If

        d提供した情報の概要 = fc.s文字関係.Mid_半角文字数指定(txt提供した情報の概要.Text, 500, False)
        d情報提供先の市区町村の名称 = fc.s文字関係.Mid_半角文字数指定(hist情報提供先の市区町村の名称._Myデータ取得または設定, 200, False)

        hist情報提供先の市区町村の名称._Myデータ保存("")
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg詳細_情報提供_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txt提供した情報の概要.Text = fc.s文字関係.DecodeChar(d提供した情報の概要, True)

        hist情報提供先の市区町村の名称._Myデータ取得または設定 = d情報提供先の市区町村の名称
    End Sub

End Class
