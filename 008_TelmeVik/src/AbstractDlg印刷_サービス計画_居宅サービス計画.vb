''' <summary>
''' Keeps the enabled state of dependent print options in step with the signature and plan-sheet
''' checkboxes on the service-plan print dialog. The constructor attaches two rule handlers to the
''' checkboxes' CheckedChanged events. It also runs the proxy-signer rule once when the form is
''' first shown, so the initial state follows the checkboxes' starting values.
''' </summary>
Public Class AbstractDlg印刷_サービス計画_居宅サービス計画

    Protected Const MyHeight As Integer = 586

    Public Sub New()

        ' この呼び出しはデザイナで必要です。
        Me.InitializeComponent()

        With Me
            AddHandler .chk交付者署名.CheckedChanged, AddressOf chk署名欄_代筆者名_CheckedChanged
            AddHandler .chk利用者同意署名.CheckedChanged, AddressOf chk署名欄_代筆者名_CheckedChanged
            AddHandler .chkサービス計画書1.CheckedChanged, AddressOf chk署名欄_代筆者名_CheckedChanged
            ' Only the two signature boxes drive the "plan sheet 1 only" rule.
            AddHandler .chk交付者署名.CheckedChanged, AddressOf chk署名欄_CheckedChanged
            AddHandler .chk利用者同意署名.CheckedChanged, AddressOf chk署名欄_CheckedChanged
            ' Shown has the same (sender, EventArgs) signature, so the handler can be reused. The
            ' "plan sheet 1 only" rule gets no such initial pass.
            AddHandler .Shown, AddressOf chk署名欄_代筆者名_CheckedChanged
        End With

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub


    Private Sub txt同意欄文章_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt同意欄文章.TextChanged

    End Sub

#Region "署名欄及び代筆者名_続柄欄の設定と連動"
    ''' <summary>
    ''' 「交付者署名」「利用者同意署名」　と「署名捺印欄を計画書（１）のみ印刷」の連動
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub chk署名欄_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Either signature is enough. With only 交付者署名 checked, the box is enabled. Only Enabled
        ' changes; the box's Checked value stays as it was.
        If chk交付者署名.Checked OrElse chk利用者同意署名.Checked Then
            Me.chk署名捺印欄計画書1のみ.Enabled = True
        Else
            Me.chk署名捺印欄計画書1のみ.Enabled = False
        End If
    End Sub
    ''' <summary>
    '''「利用者同意署名」と「代筆者名、続柄欄を設ける」の連動
    '''「サービス計画書（１）」と「代筆者名、続柄欄を設ける」の連動
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub chk署名欄_代筆者名_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Both boxes must be checked. Checking only chkサービス計画書1 leaves the proxy-signer option
        ' disabled.
        If Me.chk利用者同意署名.Checked AndAlso Me.chkサービス計画書1.Checked Then
            Me.chk代筆者名_続柄欄を設ける.Enabled = True
        Else
            Me.chk代筆者名_続柄欄を設ける.Enabled = False
        End If
    End Sub
#End Region
End Class
