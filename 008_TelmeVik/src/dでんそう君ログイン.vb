''' <summary>
''' Login details for でんそう君 (the claim-transmission service the claim data can be handed to):
''' the user ID and password kept in the ini and the management table (PropIni.でんそう君_LoginID /
''' _LoginPwd), and a button that opens the service's login page with them to check the state of
''' the sent data.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class dでんそう君ログイン
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The text boxes exist only after InitializeComponent, so the stored ID and password are
    ''' loaded here, after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.txtID.Text = PropIni.でんそう君_LoginID
        Me.txtPassword.Text = PropIni.でんそう君_LoginPwd
    End Sub

    ''' <summary>
    ''' Copies the boxes back to PropIni. Both the login button and OK call this, but Cancel does
    ''' not, so closing with 閉じる or Esc keeps the stored values unchanged.
    ''' </summary>
    Private Sub 保存()
        PropIni.でんそう君_LoginID = Me.txtID.Text
        PropIni.でんそう君_LoginPwd = Me.txtPassword.Text
    End Sub

    Private Sub btnログイン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnログイン.Click
        保存()
        Dim s_target As String = "https://www.densoukun.jp/"
        ' If either box is empty, only the site's top page opens. The member path is appended only
        ' when both boxes are filled.
        If "" <> Me.txtID.Text AndAlso "" <> Me.txtPassword.Text Then
            s_target += String.Format("aspc/member/member_auth.php?mode=enc&member_id={0}&member_pw={1}", Me.txtID.Text, Me.txtPassword.Text)
        End If
        fc.aシステム関係.ブラウザをIE限定で開く(s_target)
        Me.Close()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        保存()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' The designer also makes this the form's CancelButton, so Esc ends up here too.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtID = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.btnログイン = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "ユーザーID："
        '
        'txtID
        '
        Me.txtID.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtID.Location = New System.Drawing.Point(110, 20)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(200, 19)
        Me.txtID.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "パスワード："
        '
        'txtPassword
        '
        Me.txtPassword.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPassword.Location = New System.Drawing.Point(110, 50)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(200, 19)
        Me.txtPassword.TabIndex = 1
        '
        'btnログイン
        '
        Me.btnログイン.Location = New System.Drawing.Point(20, 90)
        Me.btnログイン.Name = "btnログイン"
        Me.btnログイン.Size = New System.Drawing.Size(110, 26)
        Me.btnログイン.TabIndex = 2
        Me.btnログイン.Text = "ログインして確認"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(150, 90)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(76, 26)
        Me.OK_Button.TabIndex = 3
        Me.OK_Button.Text = "保存"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(234, 90)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(76, 26)
        Me.Cancel_Button.TabIndex = 4
        Me.Cancel_Button.Text = "閉じる"
        '
        'dでんそう君ログイン
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(330, 130)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.btnログイン)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dでんそう君ログイン"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "でんそう君 ログイン情報"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    ''' <summary>
    ''' WithEvents lets the Handles clauses above bind to these buttons, so removing it breaks those
    ''' handlers.
    ''' </summary>
    Friend WithEvents btnログイン As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
