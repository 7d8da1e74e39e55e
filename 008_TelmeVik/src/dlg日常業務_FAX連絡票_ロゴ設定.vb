''' <summary>
''' Dialog for setting or deleting the FAX contact-sheet logo, which is stored through MyImage under
''' the key "FAX連絡票ロゴ". Get連絡票ロゴ loads that record and, if it is empty, falls back to logo.bmp in a
''' 連絡票ロゴ folder beside the EXE. Set設定状況 and the constructor both use this lookup to decide what
''' state to show. The OK button saves the control's image, and the delete button removes the stored
''' record.
''' </summary>
Public Class dlg日常業務_FAX連絡票_ロゴ設定
    '＝＝＝＝＝＝＝以下、処理に必要なモジュールレベル変数の定義等を記述＝＝＝＝＝＝＝
    Public _FileName As String


    '＝＝＝＝＝＝＝以下、初期処理関連(コンストラクタ等)を記述＝＝＝＝＝＝＝
    Public Shared Sub Set設定状況(ByVal label1 As Label)
        ' Passing Nothing makes the lookup use a throwaway MyImage, so the image is only tested
        ' for existence.
        Dim img As Image = dlg日常業務_FAX連絡票_ロゴ設定.Get連絡票ロゴ(Nothing)
        If img Is Nothing Then
            label1.Text = "未設定"
            label1.ForeColor = Color.Red
        Else
            label1.Text = "設定済"
            label1.ForeColor = Color.Blue
            img.Dispose()
        End If
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Loads into the dialog's own MyImage1 so the stored logo appears in the control.
        Dim img As Image = Get連絡票ロゴ(Me.MyImage1)
        If img Is Nothing Then
            btn削除.Enabled = False
        ElseIf img IsNot Me.MyImage1._MyOrgImage Then
            img.Dispose()
        End If
    End Sub

    Public Shared Function Get連絡票ロゴ(ByVal myImg As MyImage) As Image
        Dim ret As Image = Nothing
        If myImg Is Nothing Then myImg = New MyImage
        myImg._LoadData("FAX連絡票ロゴ")

        If myImg._MyOrgImage Is Nothing Then
            If fc.fファイル関係.Isフォルダが存在(fc.aシステム関係.実行時のEXEパス() & "\連絡票ロゴ") Then
                If fc.fファイル関係.Isファイルが存在(fc.aシステム関係.実行時のEXEパス() & "\連絡票ロゴ\logo.bmp") Then
                    ' A Bitmap opened from a file keeps that file locked until it is disposed.
                    Dim bm As New Bitmap(fc.aシステム関係.実行時のEXEパス() & "\連絡票ロゴ\logo.bmp")
                    Return bm
                End If
            End If
        Else
            ret = myImg._MyOrgImage
        End If
        Return ret
    End Function
    '＝＝＝＝＝＝＝以下、イベント処理を記述＝＝＝＝＝＝＝
    'ファイル表示
    Private Sub SetImage表示(ByVal PicBox As PictureBox, ByVal Str表示 As String)
        Dim g As Graphics
        Dim f As Font

        ' Draws onto a fresh bitmap the size of the box, replacing any image it showed.
        PicBox.Image = New Bitmap(PicBox.Width, PicBox.Height)
        g = Graphics.FromImage(PicBox.Image)
        '文字列を表示するフォントを決定する
        f = New Font("ＭＳ ゴシック", 10)
        '文字列を描く
        g.DrawString(Str表示, f, Brushes.Black, CInt(PicBox.Width / 4), CInt(PicBox.Width / 2))
        'リソースを解放する
        g.Dispose()
    End Sub

    'OKボタン
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Saves under the same key that Get連絡票ロゴ reads.
        MyImage1._SaveData(New cAdo(True), "FAX連絡票ロゴ")
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn削除.Click
        If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Only the stored record is removed, so a logo.bmp fallback file can still make the logo
        ' count as set.
        MyImage._DeleteData("FAX連絡票ロゴ")
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
