''' <summary>
''' Form of the weekly service plan (c計画書_居宅_計画書3 / c計画書_予防_計画書3); the client class adds
''' its page button at (18, 103) and draws the week on pic週間.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class f計画書_計画書3
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose (disposing True) releases the components container. The base
        ' call then disposes the form and the controls it holds.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.My利用者パネル1 = New TelmeVik.My利用者パネル()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmb計画作成日 = New System.Windows.Forms.ComboBox()
        Me.btn保存 = New System.Windows.Forms.Button()
        Me.btn印刷 = New System.Windows.Forms.Button()
        Me.btn週間スケジュールから複写 = New System.Windows.Forms.Button()
        Me.pic週間 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt主な日常生活上の活動 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt週単位以外のサービス = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'My利用者パネル1
        '
        Me.My利用者パネル1.Location = New System.Drawing.Point(18, 45)
        Me.My利用者パネル1.Name = "My利用者パネル1"
        Me.My利用者パネル1.Size = New System.Drawing.Size(712, 56)
        Me.My利用者パネル1.TabIndex = 0
        Me.Controls.Add(Me.My利用者パネル1)
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(727, 88)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(101, 12)
        Me.Label34.TabIndex = 1
        Me.Label34.AutoSize = True
        Me.Label34.Text = "計画作成(変更)日"
        Me.Controls.Add(Me.Label34)
        '
        'cmb計画作成日
        '
        Me.cmb計画作成日.Location = New System.Drawing.Point(828, 83)
        Me.cmb計画作成日.Name = "cmb計画作成日"
        Me.cmb計画作成日.Size = New System.Drawing.Size(155, 20)
        Me.cmb計画作成日.TabIndex = 2
        Me.cmb計画作成日.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Controls.Add(Me.cmb計画作成日)
        '
        'btn保存
        '
        Me.btn保存.Location = New System.Drawing.Point(802, 44)
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Size = New System.Drawing.Size(58, 22)
        Me.btn保存.TabIndex = 3
        Me.btn保存.Tag = "保存"
        Me.btn保存.Text = "保存"
        Me.btn保存.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn保存)
        '
        'btn印刷
        '
        Me.btn印刷.Location = New System.Drawing.Point(866, 44)
        Me.btn印刷.Name = "btn印刷"
        Me.btn印刷.Size = New System.Drawing.Size(58, 22)
        Me.btn印刷.TabIndex = 4
        Me.btn印刷.Tag = "印刷"
        Me.btn印刷.Text = "印刷"
        Me.btn印刷.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn印刷)
        '
        'btn週間スケジュールから複写
        '
        Me.btn週間スケジュールから複写.Location = New System.Drawing.Point(650, 112)
        Me.btn週間スケジュールから複写.Name = "btn週間スケジュールから複写"
        Me.btn週間スケジュールから複写.Size = New System.Drawing.Size(180, 24)
        Me.btn週間スケジュールから複写.TabIndex = 5
        Me.btn週間スケジュールから複写.Text = "週間スケジュールから複写"
        Me.btn週間スケジュールから複写.UseVisualStyleBackColor = True
        Me.Controls.Add(Me.btn週間スケジュールから複写)
        '
        'pic週間
        '
        Me.pic週間.Location = New System.Drawing.Point(18, 150)
        Me.pic週間.Name = "pic週間"
        Me.pic週間.Size = New System.Drawing.Size(700, 440)
        Me.pic週間.TabIndex = 6
        Me.pic週間.BackColor = System.Drawing.Color.White
        Me.pic週間.TabStop = False
        Me.Controls.Add(Me.pic週間)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(730, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 12)
        Me.Label1.TabIndex = 7
        Me.Label1.AutoSize = True
        Me.Label1.Text = "主な日常生活上の活動"
        Me.Controls.Add(Me.Label1)
        '
        'txt主な日常生活上の活動
        '
        Me.txt主な日常生活上の活動.Location = New System.Drawing.Point(730, 150)
        Me.txt主な日常生活上の活動.Name = "txt主な日常生活上の活動"
        Me.txt主な日常生活上の活動.Size = New System.Drawing.Size(255, 440)
        Me.txt主な日常生活上の活動.TabIndex = 8
        Me.txt主な日常生活上の活動.Multiline = True
        Me.txt主な日常生活上の活動.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt主な日常生活上の活動.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Controls.Add(Me.txt主な日常生活上の活動)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(18, 598)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.AutoSize = True
        Me.Label2.Text = "週単位以外のサービス"
        Me.Controls.Add(Me.Label2)
        '
        'txt週単位以外のサービス
        '
        Me.txt週単位以外のサービス.Location = New System.Drawing.Point(18, 612)
        Me.txt週単位以外のサービス.Name = "txt週単位以外のサービス"
        Me.txt週単位以外のサービス.Tag = "週単位以外のサービス,varchar"
        Me.txt週単位以外のサービス.Size = New System.Drawing.Size(967, 44)
        Me.txt週単位以外のサービス.TabIndex = 10
        Me.txt週単位以外のサービス.Multiline = True
        Me.txt週単位以外のサービス.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt週単位以外のサービス.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.Controls.Add(Me.txt週単位以外のサービス)
        '
        'f計画書_計画書3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 667)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f計画書_計画書3"
        Me.ShowInTaskbar = False
        Me.Text = "週間サービス計画表"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' These fields are set by InitializeComponent, which creates each control and adds it to
    ''' Controls in the same step.
    ''' </summary>
    Friend WithEvents My利用者パネル1 As TelmeVik.My利用者パネル
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cmb計画作成日 As System.Windows.Forms.ComboBox
    Friend WithEvents btn保存 As System.Windows.Forms.Button
    Friend WithEvents btn印刷 As System.Windows.Forms.Button
    Friend WithEvents btn週間スケジュールから複写 As System.Windows.Forms.Button
    Friend WithEvents pic週間 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt主な日常生活上の活動 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is the only control here whose Tag has the column,type form. The activity box beside
    ''' the week view has no Tag.
    ''' </summary>
    Friend WithEvents txt週単位以外のサービス As System.Windows.Forms.TextBox
End Class
