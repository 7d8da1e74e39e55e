''' <summary>
''' Dialog of the care-plan (or service-provision) certificate print, driven by
''' c印刷ダイアログ_サービス計画証明書: the user picked in the list, the month, and whether the
''' user pays in full (no public funding or reduction), read as Is利用者全額負担 by the printers.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class dlgサービス計画証明書
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so the choice outlives each dialog instance. Load seeds the check box from it and
    ''' the OK click writes it back, so the next opening shows the last choice.
    ''' </summary>
    Public Shared Is利用者全額負担 As Boolean

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb対象年月 As System.Windows.Forms.ComboBox
    Friend WithEvents chk利用者全額負担 As System.Windows.Forms.CheckBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl利用者 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmb対象年月 = New System.Windows.Forms.ComboBox
        Me.chk利用者全額負担 = New System.Windows.Forms.CheckBox
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "利用者名"
        '
        'lbl利用者
        '
        Me.lbl利用者.BackColor = System.Drawing.Color.White
        Me.lbl利用者.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl利用者.Location = New System.Drawing.Point(100, 16)
        Me.lbl利用者.Name = "lbl利用者"
        Me.lbl利用者.Size = New System.Drawing.Size(200, 20)
        Me.lbl利用者.Text = "(一覧から選んでください)"
        Me.lbl利用者.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "対象年月"
        '
        'cmb対象年月
        '
        Me.cmb対象年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb対象年月.Location = New System.Drawing.Point(100, 50)
        Me.cmb対象年月.Name = "cmb対象年月"
        Me.cmb対象年月.Size = New System.Drawing.Size(150, 20)
        Me.cmb対象年月.TabIndex = 0
        '
        'chk利用者全額負担
        '
        Me.chk利用者全額負担.AutoSize = True
        Me.chk利用者全額負担.Location = New System.Drawing.Point(100, 84)
        Me.chk利用者全額負担.Name = "chk利用者全額負担"
        Me.chk利用者全額負担.TabIndex = 1
        Me.chk利用者全額負担.Text = "利用者の全額負担（公費・減額なし）"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(120, 120)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(90, 23)
        Me.OK_Button.TabIndex = 2
        Me.OK_Button.Text = "次へ(プレビュー)"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(216, 120)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(85, 23)
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "キャンセル"
        '
        'dlgサービス計画証明書
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 156)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl利用者)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmb対象年月)
        Me.Controls.Add(Me.chk利用者全額負担)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgサービス計画証明書"
        Me.ShowInTaskbar = False
        Me.Text = "サービス計画証明書"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Private Sub dlgサービス計画証明書_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chk利用者全額負担.Checked = Is利用者全額負担
    End Sub

    ''' <summary>Runs before the controller's OK handler, so the printers see the choice.</summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Only the OK path stores the box. Closing by Cancel keeps the earlier value.
        Is利用者全額負担 = chk利用者全額負担.Checked
    End Sub
End Class
