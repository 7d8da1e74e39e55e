<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fcメールアドレス設定Dlg
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Grp現在状況 = New System.Windows.Forms.GroupBox
        Me.lblメールアドレス = New System.Windows.Forms.Label
        Me.lblメール通知 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Grpメール設定 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtメールアドレス2 = New System.Windows.Forms.TextBox
        Me.txtメールアドレス1 = New System.Windows.Forms.TextBox
        Me.RdoSendMail_OFF = New System.Windows.Forms.RadioButton
        Me.RdoSendMail_ON = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.BtnProvEntryMailAddress = New System.Windows.Forms.Button
        Me.Grp現在状況.SuspendLayout()
        Me.Grpメール設定.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grp現在状況
        '
        Me.Grp現在状況.Controls.Add(Me.lblメールアドレス)
        Me.Grp現在状況.Controls.Add(Me.lblメール通知)
        Me.Grp現在状況.Controls.Add(Me.Label3)
        Me.Grp現在状況.Controls.Add(Me.Label1)
        Me.Grp現在状況.Location = New System.Drawing.Point(13, 13)
        Me.Grp現在状況.Name = "Grp現在状況"
        Me.Grp現在状況.Size = New System.Drawing.Size(256, 54)
        Me.Grp現在状況.TabIndex = 0
        Me.Grp現在状況.TabStop = False
        Me.Grp現在状況.Text = "現在の状況"
        '
        'lblメールアドレス
        '
        Me.lblメールアドレス.AutoSize = True
        Me.lblメールアドレス.Location = New System.Drawing.Point(81, 33)
        Me.lblメールアドレス.Name = "lblメールアドレス"
        Me.lblメールアドレス.Size = New System.Drawing.Size(0, 12)
        Me.lblメールアドレス.TabIndex = 4
        '
        'lblメール通知
        '
        Me.lblメール通知.AutoSize = True
        Me.lblメール通知.Location = New System.Drawing.Point(81, 16)
        Me.lblメール通知.Name = "lblメール通知"
        Me.lblメール通知.Size = New System.Drawing.Size(0, 12)
        Me.lblメール通知.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "メールアドレス"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "メール通知"
        '
        'Grpメール設定
        '
        Me.Grpメール設定.Controls.Add(Me.Label5)
        Me.Grpメール設定.Controls.Add(Me.txtメールアドレス2)
        Me.Grpメール設定.Controls.Add(Me.txtメールアドレス1)
        Me.Grpメール設定.Controls.Add(Me.RdoSendMail_OFF)
        Me.Grpメール設定.Controls.Add(Me.RdoSendMail_ON)
        Me.Grpメール設定.Controls.Add(Me.Label2)
        Me.Grpメール設定.Controls.Add(Me.Label4)
        Me.Grpメール設定.Location = New System.Drawing.Point(13, 73)
        Me.Grpメール設定.Name = "Grpメール設定"
        Me.Grpメール設定.Size = New System.Drawing.Size(256, 115)
        Me.Grpメール設定.TabIndex = 1
        Me.Grpメール設定.TabStop = False
        Me.Grpメール設定.Text = "設定変更"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 12)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "メールアドレス　（再入力）"
        '
        'txtメールアドレス2
        '
        Me.txtメールアドレス2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtメールアドレス2.Location = New System.Drawing.Point(5, 90)
        Me.txtメールアドレス2.MaxLength = 255
        Me.txtメールアドレス2.Name = "txtメールアドレス2"
        Me.txtメールアドレス2.Size = New System.Drawing.Size(242, 19)
        Me.txtメールアドレス2.TabIndex = 3
        '
        'txtメールアドレス1
        '
        Me.txtメールアドレス1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtメールアドレス1.Location = New System.Drawing.Point(5, 53)
        Me.txtメールアドレス1.MaxLength = 255
        Me.txtメールアドレス1.Name = "txtメールアドレス1"
        Me.txtメールアドレス1.Size = New System.Drawing.Size(242, 19)
        Me.txtメールアドレス1.TabIndex = 2
        '
        'RdoSendMail_OFF
        '
        Me.RdoSendMail_OFF.AutoSize = True
        Me.RdoSendMail_OFF.Location = New System.Drawing.Point(152, 14)
        Me.RdoSendMail_OFF.Name = "RdoSendMail_OFF"
        Me.RdoSendMail_OFF.Size = New System.Drawing.Size(47, 16)
        Me.RdoSendMail_OFF.TabIndex = 1
        Me.RdoSendMail_OFF.TabStop = True
        Me.RdoSendMail_OFF.Text = "停止"
        Me.RdoSendMail_OFF.UseVisualStyleBackColor = True
        '
        'RdoSendMail_ON
        '
        Me.RdoSendMail_ON.AutoSize = True
        Me.RdoSendMail_ON.Location = New System.Drawing.Point(80, 14)
        Me.RdoSendMail_ON.Name = "RdoSendMail_ON"
        Me.RdoSendMail_ON.Size = New System.Drawing.Size(66, 16)
        Me.RdoSendMail_ON.TabIndex = 0
        Me.RdoSendMail_ON.TabStop = True
        Me.RdoSendMail_ON.Text = "通知する"
        Me.RdoSendMail_ON.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(251, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "メールアドレス　（携帯メールは、ご利用になれません）"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "メール通知"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnProvEntryMailAddress, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(126, 193)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'BtnProvEntryMailAddress
        '
        Me.BtnProvEntryMailAddress.Location = New System.Drawing.Point(3, 3)
        Me.BtnProvEntryMailAddress.Name = "BtnProvEntryMailAddress"
        Me.BtnProvEntryMailAddress.Size = New System.Drawing.Size(67, 21)
        Me.BtnProvEntryMailAddress.TabIndex = 0
        Me.BtnProvEntryMailAddress.Text = "送信"
        Me.BtnProvEntryMailAddress.UseVisualStyleBackColor = True
        '
        'Fcメールアドレス設定Dlg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 232)
        Me.Controls.Add(Me.Grpメール設定)
        Me.Controls.Add(Me.Grp現在状況)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Fcメールアドレス設定Dlg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "メール通知サービス設定"
        Me.Grp現在状況.ResumeLayout(False)
        Me.Grp現在状況.PerformLayout()
        Me.Grpメール設定.ResumeLayout(False)
        Me.Grpメール設定.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grp現在状況 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Grpメール設定 As System.Windows.Forms.GroupBox
    Friend WithEvents RdoSendMail_ON As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnProvEntryMailAddress As System.Windows.Forms.Button
    Friend WithEvents txtメールアドレス1 As System.Windows.Forms.TextBox
    Friend WithEvents RdoSendMail_OFF As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lblメールアドレス As System.Windows.Forms.Label
    Friend WithEvents lblメール通知 As System.Windows.Forms.Label
    Friend WithEvents txtメールアドレス2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
