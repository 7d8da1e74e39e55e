''' <summary>
''' Lets the user view, replace or delete the logo bitmap stored as logo.bmp in the 連絡票ロゴ folder
''' beside the executable. The constructor shows the current logo in PictureBox1, or draws a 未設定
''' placeholder when none exists. btn変更 previews a chosen image in PictureBox2 and keeps its path in
''' _FileName, which OK then copies to logo.bmp after creating the folder if needed. btn削除 deletes
''' logo.bmp after a Yes confirmation and closes the dialog.
''' </summary>
Public Class d連絡票_ロゴ変更
    ''' <summary>
    ''' Path of the image picked with btn変更; while it is empty or Nothing, OK copies nothing.
    ''' </summary>
    Public _FileName As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
        ' Disposing releases the file lock the Bitmap loaded from logo.bmp holds, so the copy
        ' below can write to that path.
        Me.PictureBox1.Image.Dispose()

        If fc.fファイル関係.Isフォルダが存在(fc.aシステム関係.実行時のEXEパス & "\連絡票ロゴ") = False Then
            fc.fファイル関係.フォルダを作成(fc.aシステム関係.実行時のEXEパス & "\連絡票ロゴ")
        End If
        If Not String.IsNullOrEmpty(Me._FileName) Then
            fc.fファイル関係.ファイルを複写(Me._FileName, fc.aシステム関係.実行時のEXEパス & "\連絡票ロゴ\logo.bmp")
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.PictureBox1.Image.Dispose()

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Public Sub New()

        Me.InitializeComponent()

        ' Stays True unless logo.bmp is found and loaded, which selects the placeholder branch
        ' below.
        Dim bLogoなし As Boolean = True

        If fc.fファイル関係.Isフォルダが存在(fc.aシステム関係.実行時のEXEパス() & "\連絡票ロゴ") Then

            If fc.fファイル関係.Isファイルが存在(fc.aシステム関係.実行時のEXEパス() & "\連絡票ロゴ\logo.bmp") Then
                bLogoなし = False

                Dim pLogo As New Bitmap(fc.aシステム関係.実行時のEXEパス() & "\連絡票ロゴ\logo.bmp")
                Me.PictureBox1.Image = pLogo

            End If

        End If

        'ファイルが存在しない場合は、再現画像も「未設定」と表示する。
        If bLogoなし = True Then
            ' A blank 150×150 image with 未設定 drawn at (40, 60) also ensures PictureBox1 has an
            ' image for the Dispose calls in OK and Cancel.
            Me.PictureBox1.Image = New Bitmap(150, 150) '画像作成

            Dim g As Graphics = Graphics.FromImage(Me.PictureBox1.Image)
            Dim f As New Font("ＭＳ ゴシック", 14)
            g.DrawString("未設定", f, System.Drawing.Brushes.Black, 40.0F, 60.0F)     '文字描画

            g.Dispose() 'Graphicsオブジェクトを破棄
            f.Dispose()

            Me.PictureBox1.BackColor = Color.White
        End If

    End Sub

    Private Sub btn変更_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn変更.Click

        With Me.OpenFileDialog1
            .Title = "ロゴデータの画像ファイルを選択してください。"
            .CheckFileExists = True
            .FileName = ""
            .InitialDirectory = ""
            .Filter = "画像ファイル|*.bmp;*.jpg"

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim pLogo As New Bitmap(.FileName)

                ' Disposing the previous preview frees its file before the new one replaces it.
                If Me.PictureBox2.Image IsNot Nothing Then Me.PictureBox2.Image.Dispose()
                Me.PictureBox2.Image = pLogo
                Me._FileName = .FileName
            End If

        End With

    End Sub

    Private Sub d連絡票_ロゴ変更_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Me.PictureBox2.Image IsNot Nothing Then Me.PictureBox2.Image.Dispose()
    End Sub

    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn削除.Click

        If fc.fファイル関係.Isフォルダが存在(fc.aシステム関係.実行時のEXEパス() & "\連絡票ロゴ") Then

            If fc.fファイル関係.Isファイルが存在(fc.aシステム関係.実行時のEXEパス() & "\連絡票ロゴ\logo.bmp") Then
                Dim ans As MsgBoxResult = MsgBox("現在のロゴデータを削除します。よろしいですか？", MsgBoxStyle.YesNo)
                If ans = MsgBoxResult.Yes Then

                    ' Releases the loaded logo's file lock so logo.bmp can be deleted.
                    Me.PictureBox1.Image.Dispose()
                    fc.fファイル関係.ファイルを削除(fc.aシステム関係.実行時のEXEパス() & "\連絡票ロゴ\logo.bmp")
                    Me.Close()
                End If
            Else

                MsgBox("ロゴデータは存在しません。")
            End If

        Else

            MsgBox("ロゴデータは存在しません。")
        End If

    End Sub
End Class
