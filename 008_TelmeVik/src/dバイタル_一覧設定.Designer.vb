<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dバイタル_一覧設定
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl記録日時 = New System.Windows.Forms.Label()
        Me.lbl利用者名 = New System.Windows.Forms.Label()
        Me.lbl性別と年齢 = New System.Windows.Forms.Label()
        Me.cmb脈拍 = New System.Windows.Forms.ComboBox()
        Me.cmb呼吸 = New System.Windows.Forms.ComboBox()
        Me.cmb血圧_高 = New System.Windows.Forms.ComboBox()
        Me.cmb血圧_低 = New System.Windows.Forms.ComboBox()
        Me.cmb体温 = New System.Windows.Forms.ComboBox()
        Me.cmb酸素 = New System.Windows.Forms.ComboBox()
        Me.txtコメント = New System.Windows.Forms.TextBox()
        Me.MyCombo職員情報1 = New TelmeVik.MyCombo職員情報()
        Me.chk経過記録にも反映 = New System.Windows.Forms.CheckBox()
        Me.chk注意事項にも反映 = New System.Windows.Forms.CheckBox()
        Me.chk連絡メールで通知 = New System.Windows.Forms.CheckBox()
        Me.cmb連絡メール_グループ = New System.Windows.Forms.ComboBox()
        Me.txt内容 = New System.Windows.Forms.TextBox()
        Me.btnバイタル入力内容複写 = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.lbl記録日時.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl記録日時.Location = New System.Drawing.Point(16, 12)
        Me.lbl記録日時.Name = "lbl記録日時"
        Me.lbl記録日時.Size = New System.Drawing.Size(300, 16)
        Me.Controls.Add(Me.lbl記録日時)
        Me.lbl利用者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl利用者名.Location = New System.Drawing.Point(16, 36)
        Me.lbl利用者名.Name = "lbl利用者名"
        Me.lbl利用者名.Size = New System.Drawing.Size(300, 16)
        Me.Controls.Add(Me.lbl利用者名)
        Me.lbl性別と年齢.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl性別と年齢.Location = New System.Drawing.Point(16, 60)
        Me.lbl性別と年齢.Name = "lbl性別と年齢"
        Me.lbl性別と年齢.Size = New System.Drawing.Size(300, 16)
        Me.Controls.Add(Me.lbl性別と年齢)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "脈拍（回/分）"
        Me.Controls.Add(Me.Label1)
        Me.cmb脈拍.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb脈拍.Location = New System.Drawing.Point(130, 84)
        Me.cmb脈拍.Name = "cmb脈拍"
        Me.cmb脈拍.Size = New System.Drawing.Size(90, 20)
        Me.Controls.Add(Me.cmb脈拍)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 115)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "呼吸（回/分）"
        Me.Controls.Add(Me.Label2)
        Me.cmb呼吸.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb呼吸.Location = New System.Drawing.Point(130, 112)
        Me.cmb呼吸.Name = "cmb呼吸"
        Me.cmb呼吸.Size = New System.Drawing.Size(90, 20)
        Me.Controls.Add(Me.cmb呼吸)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "血圧（高）"
        Me.Controls.Add(Me.Label3)
        Me.cmb血圧_高.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb血圧_高.Location = New System.Drawing.Point(130, 140)
        Me.cmb血圧_高.Name = "cmb血圧_高"
        Me.cmb血圧_高.Size = New System.Drawing.Size(90, 20)
        Me.Controls.Add(Me.cmb血圧_高)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "血圧（低）"
        Me.Controls.Add(Me.Label4)
        Me.cmb血圧_低.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb血圧_低.Location = New System.Drawing.Point(130, 168)
        Me.cmb血圧_低.Name = "cmb血圧_低"
        Me.cmb血圧_低.Size = New System.Drawing.Size(90, 20)
        Me.Controls.Add(Me.cmb血圧_低)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 199)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "体温（℃）"
        Me.Controls.Add(Me.Label5)
        Me.cmb体温.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb体温.Location = New System.Drawing.Point(130, 196)
        Me.cmb体温.Name = "cmb体温"
        Me.cmb体温.Size = New System.Drawing.Size(90, 20)
        Me.Controls.Add(Me.cmb体温)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 227)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "酸素（％）"
        Me.Controls.Add(Me.Label6)
        Me.cmb酸素.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb酸素.Location = New System.Drawing.Point(130, 224)
        Me.cmb酸素.Name = "cmb酸素"
        Me.cmb酸素.Size = New System.Drawing.Size(90, 20)
        Me.Controls.Add(Me.cmb酸素)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 255)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "コメント"
        Me.Controls.Add(Me.Label7)
        Me.txtコメント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtコメント.Location = New System.Drawing.Point(130, 252)
        Me.txtコメント.Name = "txtコメント"
        Me.txtコメント.Size = New System.Drawing.Size(300, 19)
        Me.Controls.Add(Me.txtコメント)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 282)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "報告者"
        Me.Controls.Add(Me.Label8)
        Me.MyCombo職員情報1.Location = New System.Drawing.Point(130, 279)
        Me.MyCombo職員情報1.Name = "MyCombo職員情報1"
        Me.MyCombo職員情報1.Size = New System.Drawing.Size(200, 20)
        Me.Controls.Add(Me.MyCombo職員情報1)
        Me.chk経過記録にも反映.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk経過記録にも反映.Location = New System.Drawing.Point(16, 307)
        Me.chk経過記録にも反映.Name = "chk経過記録にも反映"
        Me.chk経過記録にも反映.Size = New System.Drawing.Size(200, 16)
        Me.chk経過記録にも反映.Text = "経過記録にも反映"
        Me.Controls.Add(Me.chk経過記録にも反映)
        Me.chk注意事項にも反映.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk注意事項にも反映.Location = New System.Drawing.Point(16, 331)
        Me.chk注意事項にも反映.Name = "chk注意事項にも反映"
        Me.chk注意事項にも反映.Size = New System.Drawing.Size(200, 16)
        Me.chk注意事項にも反映.Text = "注意事項にも反映"
        Me.Controls.Add(Me.chk注意事項にも反映)
        Me.chk連絡メールで通知.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk連絡メールで通知.Location = New System.Drawing.Point(16, 355)
        Me.chk連絡メールで通知.Name = "chk連絡メールで通知"
        Me.chk連絡メールで通知.Size = New System.Drawing.Size(200, 16)
        Me.chk連絡メールで通知.Text = "連絡メールで通知"
        Me.Controls.Add(Me.chk連絡メールで通知)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 382)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "メールグループ"
        Me.Controls.Add(Me.Label9)
        Me.cmb連絡メール_グループ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb連絡メール_グループ.Location = New System.Drawing.Point(130, 379)
        Me.cmb連絡メール_グループ.Name = "cmb連絡メール_グループ"
        Me.cmb連絡メール_グループ.Size = New System.Drawing.Size(200, 20)
        Me.Controls.Add(Me.cmb連絡メール_グループ)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 410)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "内容"
        Me.Controls.Add(Me.Label10)
        Me.txt内容.Multiline = True
        Me.txt内容.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt内容.Location = New System.Drawing.Point(130, 407)
        Me.txt内容.Name = "txt内容"
        Me.txt内容.Size = New System.Drawing.Size(300, 80)
        Me.Controls.Add(Me.txt内容)
        Me.btnバイタル入力内容複写.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnバイタル入力内容複写.Location = New System.Drawing.Point(16, 495)
        Me.btnバイタル入力内容複写.Name = "btnバイタル入力内容複写"
        Me.btnバイタル入力内容複写.Size = New System.Drawing.Size(120, 24)
        Me.btnバイタル入力内容複写.Text = "入力内容を複写"
        Me.Controls.Add(Me.btnバイタル入力内容複写)
        Me.OK_Button.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OK_Button.Location = New System.Drawing.Point(260, 495)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(80, 24)
        Me.OK_Button.Text = "OK"
        Me.Controls.Add(Me.OK_Button)
        Me.Cancel_Button.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cancel_Button.Location = New System.Drawing.Point(346, 495)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(80, 24)
        Me.Cancel_Button.Text = "キャンセル"
        Me.Controls.Add(Me.Cancel_Button)
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 531)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dバイタル_一覧設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バイタル"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lbl記録日時 As System.Windows.Forms.Label
    Friend WithEvents lbl利用者名 As System.Windows.Forms.Label
    Friend WithEvents lbl性別と年齢 As System.Windows.Forms.Label
    Friend WithEvents cmb脈拍 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb呼吸 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb血圧_高 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb血圧_低 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb体温 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb酸素 As System.Windows.Forms.ComboBox
    Friend WithEvents txtコメント As System.Windows.Forms.TextBox
    Friend WithEvents MyCombo職員情報1 As TelmeVik.MyCombo職員情報
    Friend WithEvents chk経過記録にも反映 As System.Windows.Forms.CheckBox
    Friend WithEvents chk注意事項にも反映 As System.Windows.Forms.CheckBox
    Friend WithEvents chk連絡メールで通知 As System.Windows.Forms.CheckBox
    Friend WithEvents cmb連絡メール_グループ As System.Windows.Forms.ComboBox
    Friend WithEvents txt内容 As System.Windows.Forms.TextBox
    Friend WithEvents btnバイタル入力内容複写 As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
