<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FCtoolDlg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FCtoolDlg))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.DTPバックアップ時刻 = New System.Windows.Forms.DateTimePicker
        Me.CBUploadProcess = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Grpバックアップ = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.BtnMailConfig = New System.Windows.Forms.Button
        Me.Chk処理画面表示 = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Txt次回実行日時 = New System.Windows.Forms.TextBox
        Me.Grpアップロード = New System.Windows.Forms.GroupBox
        Me.Lblおたより = New System.Windows.Forms.Label
        Me.Lblケアレポ = New System.Windows.Forms.Label
        Me.Lblバックアップ = New System.Windows.Forms.Label
        Me.Grp契約情報 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Grpバックアップ.SuspendLayout()
        Me.Grpアップロード.SuspendLayout()
        Me.Grp契約情報.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(150, 267)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "バックアップ時刻"
        '
        'DTPバックアップ時刻
        '
        Me.DTPバックアップ時刻.CustomFormat = "HH:mm"
        Me.DTPバックアップ時刻.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPバックアップ時刻.Location = New System.Drawing.Point(91, 20)
        Me.DTPバックアップ時刻.Name = "DTPバックアップ時刻"
        Me.DTPバックアップ時刻.ShowUpDown = True
        Me.DTPバックアップ時刻.Size = New System.Drawing.Size(52, 19)
        Me.DTPバックアップ時刻.TabIndex = 1
        Me.DTPバックアップ時刻.Value = New Date(2011, 10, 26, 12, 30, 0, 0)
        '
        'CBUploadProcess
        '
        Me.CBUploadProcess.AutoSize = True
        Me.CBUploadProcess.Location = New System.Drawing.Point(8, 18)
        Me.CBUploadProcess.Name = "CBUploadProcess"
        Me.CBUploadProcess.Size = New System.Drawing.Size(159, 16)
        Me.CBUploadProcess.TabIndex = 0
        Me.CBUploadProcess.Text = "データの送信を定期的に行う"
        Me.CBUploadProcess.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(222, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "チェックを入れると5分ごとに、更新された情報を"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "送信します。"
        '
        'Grpバックアップ
        '
        Me.Grpバックアップ.Controls.Add(Me.Label7)
        Me.Grpバックアップ.Controls.Add(Me.Label6)
        Me.Grpバックアップ.Controls.Add(Me.Label5)
        Me.Grpバックアップ.Controls.Add(Me.BtnMailConfig)
        Me.Grpバックアップ.Controls.Add(Me.Chk処理画面表示)
        Me.Grpバックアップ.Controls.Add(Me.Label4)
        Me.Grpバックアップ.Controls.Add(Me.Txt次回実行日時)
        Me.Grpバックアップ.Controls.Add(Me.DTPバックアップ時刻)
        Me.Grpバックアップ.Controls.Add(Me.Label1)
        Me.Grpバックアップ.Location = New System.Drawing.Point(12, 131)
        Me.Grpバックアップ.Name = "Grpバックアップ"
        Me.Grpバックアップ.Size = New System.Drawing.Size(284, 133)
        Me.Grpバックアップ.TabIndex = 2
        Me.Grpバックアップ.TabStop = False
        Me.Grpバックアップ.Text = "あずけてねっと"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 110)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(185, 12)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "画面が開くまでそのままお待ちください。"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 94)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(281, 12)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "※［設定］ボタンをクリックすると、現在の設定を確認します。"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "メール通知サービス"
        '
        'BtnMailConfig
        '
        Me.BtnMailConfig.Location = New System.Drawing.Point(106, 67)
        Me.BtnMailConfig.Name = "BtnMailConfig"
        Me.BtnMailConfig.Size = New System.Drawing.Size(65, 23)
        Me.BtnMailConfig.TabIndex = 6
        Me.BtnMailConfig.Text = "設定"
        Me.BtnMailConfig.UseVisualStyleBackColor = True
        '
        'Chk処理画面表示
        '
        Me.Chk処理画面表示.AutoSize = True
        Me.Chk処理画面表示.Location = New System.Drawing.Point(149, 22)
        Me.Chk処理画面表示.Name = "Chk処理画面表示"
        Me.Chk処理画面表示.Size = New System.Drawing.Size(96, 16)
        Me.Chk処理画面表示.TabIndex = 2
        Me.Chk処理画面表示.Text = "進捗状況表示"
        Me.Chk処理画面表示.UseVisualStyleBackColor = True
        Me.Chk処理画面表示.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "次回実行日時"
        '
        'Txt次回実行日時
        '
        Me.Txt次回実行日時.Location = New System.Drawing.Point(91, 45)
        Me.Txt次回実行日時.Name = "Txt次回実行日時"
        Me.Txt次回実行日時.ReadOnly = True
        Me.Txt次回実行日時.Size = New System.Drawing.Size(124, 19)
        Me.Txt次回実行日時.TabIndex = 4
        '
        'Grpアップロード
        '
        Me.Grpアップロード.Controls.Add(Me.CBUploadProcess)
        Me.Grpアップロード.Controls.Add(Me.Label2)
        Me.Grpアップロード.Controls.Add(Me.Label3)
        Me.Grpアップロード.Location = New System.Drawing.Point(12, 48)
        Me.Grpアップロード.Name = "Grpアップロード"
        Me.Grpアップロード.Size = New System.Drawing.Size(284, 77)
        Me.Grpアップロード.TabIndex = 1
        Me.Grpアップロード.TabStop = False
        Me.Grpアップロード.Text = "おたより.Net ・ ケアレポ.Net"
        '
        'Lblおたより
        '
        Me.Lblおたより.AutoSize = True
        Me.Lblおたより.Location = New System.Drawing.Point(6, 15)
        Me.Lblおたより.Name = "Lblおたより"
        Me.Lblおたより.Size = New System.Drawing.Size(61, 12)
        Me.Lblおたより.TabIndex = 0
        Me.Lblおたより.Text = "おたより.Net"
        '
        'Lblケアレポ
        '
        Me.Lblケアレポ.AutoSize = True
        Me.Lblケアレポ.Location = New System.Drawing.Point(73, 15)
        Me.Lblケアレポ.Name = "Lblケアレポ"
        Me.Lblケアレポ.Size = New System.Drawing.Size(62, 12)
        Me.Lblケアレポ.TabIndex = 1
        Me.Lblケアレポ.Text = "ケアレポ.Net"
        '
        'Lblバックアップ
        '
        Me.Lblバックアップ.AutoSize = True
        Me.Lblバックアップ.Location = New System.Drawing.Point(141, 15)
        Me.Lblバックアップ.Name = "Lblバックアップ"
        Me.Lblバックアップ.Size = New System.Drawing.Size(71, 12)
        Me.Lblバックアップ.TabIndex = 2
        Me.Lblバックアップ.Text = "あずけてねっと"
        '
        'Grp契約情報
        '
        Me.Grp契約情報.Controls.Add(Me.Lblおたより)
        Me.Grp契約情報.Controls.Add(Me.Lblバックアップ)
        Me.Grp契約情報.Controls.Add(Me.Lblケアレポ)
        Me.Grp契約情報.Location = New System.Drawing.Point(12, 4)
        Me.Grp契約情報.Name = "Grp契約情報"
        Me.Grp契約情報.Size = New System.Drawing.Size(284, 38)
        Me.Grp契約情報.TabIndex = 0
        Me.Grp契約情報.TabStop = False
        Me.Grp契約情報.Text = "契約状況"
        '
        'FCtoolDlg
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(308, 305)
        Me.Controls.Add(Me.Grp契約情報)
        Me.Controls.Add(Me.Grpバックアップ)
        Me.Controls.Add(Me.Grpアップロード)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FCtoolDlg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FirstCare Cloud Service 設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Grpバックアップ.ResumeLayout(False)
        Me.Grpバックアップ.PerformLayout()
        Me.Grpアップロード.ResumeLayout(False)
        Me.Grpアップロード.PerformLayout()
        Me.Grp契約情報.ResumeLayout(False)
        Me.Grp契約情報.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DTPバックアップ時刻 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CBUploadProcess As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Grpバックアップ As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt次回実行日時 As System.Windows.Forms.TextBox
    Friend WithEvents Grpアップロード As System.Windows.Forms.GroupBox
    Friend WithEvents Chk処理画面表示 As System.Windows.Forms.CheckBox
    Friend WithEvents Lblおたより As System.Windows.Forms.Label
    Friend WithEvents Lblケアレポ As System.Windows.Forms.Label
    Friend WithEvents Lblバックアップ As System.Windows.Forms.Label
    Friend WithEvents Grp契約情報 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnMailConfig As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
