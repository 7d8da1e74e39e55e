<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgプランの新規作成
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnキャンセル = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.grp医療訪問看護 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chk情報提供療養費 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chk月単位_医療 = New System.Windows.Forms.CheckBox()
        Me.chk週間_医療 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCopyMsg = New System.Windows.Forms.Label()
        Me.chk夜間基本 = New System.Windows.Forms.CheckBox()
        Me.chk福祉用具 = New System.Windows.Forms.CheckBox()
        Me.chk週間 = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grp医療訪問看護.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnキャンセル, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(242, 242)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(210, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btnキャンセル
        '
        Me.btnキャンセル.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnキャンセル.Location = New System.Drawing.Point(118, 3)
        Me.btnキャンセル.Name = "btnキャンセル"
        Me.btnキャンセル.Size = New System.Drawing.Size(89, 21)
        Me.btnキャンセル.TabIndex = 1
        Me.btnキャンセル.Text = "キャンセル"
        Me.btnキャンセル.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOK.Location = New System.Drawing.Point(7, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 21)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.grp医療訪問看護)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblCopyMsg)
        Me.GroupBox1.Controls.Add(Me.chk夜間基本)
        Me.GroupBox1.Controls.Add(Me.chk福祉用具)
        Me.GroupBox1.Controls.Add(Me.chk週間)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(437, 221)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "前月からの複写オプション"
        '
        'grp医療訪問看護
        '
        Me.grp医療訪問看護.Controls.Add(Me.Label8)
        Me.grp医療訪問看護.Controls.Add(Me.chk情報提供療養費)
        Me.grp医療訪問看護.Controls.Add(Me.Label4)
        Me.grp医療訪問看護.Controls.Add(Me.Label5)
        Me.grp医療訪問看護.Controls.Add(Me.Label6)
        Me.grp医療訪問看護.Controls.Add(Me.Label7)
        Me.grp医療訪問看護.Controls.Add(Me.chk月単位_医療)
        Me.grp医療訪問看護.Controls.Add(Me.chk週間_医療)
        Me.grp医療訪問看護.ForeColor = System.Drawing.Color.Maroon
        Me.grp医療訪問看護.Location = New System.Drawing.Point(88, 117)
        Me.grp医療訪問看護.Name = "grp医療訪問看護"
        Me.grp医療訪問看護.Size = New System.Drawing.Size(343, 92)
        Me.grp医療訪問看護.TabIndex = 7
        Me.grp医療訪問看護.TabStop = False
        Me.grp医療訪問看護.Text = "医療訪問看護"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(117, 69)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 12)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "を引き継ぐ"
        '
        'chk情報提供療養費
        '
        Me.chk情報提供療養費.AutoSize = True
        Me.chk情報提供療養費.ForeColor = System.Drawing.Color.Blue
        Me.chk情報提供療養費.Location = New System.Drawing.Point(13, 68)
        Me.chk情報提供療養費.Name = "chk情報提供療養費"
        Me.chk情報提供療養費.Size = New System.Drawing.Size(108, 16)
        Me.chk情報提供療養費.TabIndex = 7
        Me.chk情報提供療養費.Text = "情報提供療養費"
        Me.chk情報提供療養費.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(250, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "※ 実績から複写"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Green
        Me.Label5.Location = New System.Drawing.Point(97, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "療養費明細情報"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(140, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 12)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "週間スケジュール"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 94)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(0, 12)
        Me.Label7.TabIndex = 3
        '
        'chk月単位_医療
        '
        Me.chk月単位_医療.AutoSize = True
        Me.chk月単位_医療.ForeColor = System.Drawing.Color.Black
        Me.chk月単位_医療.Location = New System.Drawing.Point(13, 46)
        Me.chk月単位_医療.Name = "chk月単位_医療"
        Me.chk月単位_医療.Size = New System.Drawing.Size(234, 16)
        Me.chk月単位_医療.TabIndex = 1
        Me.chk月単位_医療.Text = "月単位情報（　　　　　　　　　　　）を引き継ぐ"
        Me.chk月単位_医療.UseVisualStyleBackColor = True
        '
        'chk週間_医療
        '
        Me.chk週間_医療.AutoSize = True
        Me.chk週間_医療.ForeColor = System.Drawing.Color.Black
        Me.chk週間_医療.Location = New System.Drawing.Point(13, 24)
        Me.chk週間_医療.Name = "chk週間_医療"
        Me.chk週間_医療.Size = New System.Drawing.Size(278, 16)
        Me.chk週間_医療.TabIndex = 0
        Me.chk週間_医療.Text = "曜日毎のスケジュール（　　　　　　　　　　　）を複写する"
        Me.chk週間_医療.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(179, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "月間スケジュール"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(108, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "月間スケジュール"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(140, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "週間スケジュール"
        '
        'lblCopyMsg
        '
        Me.lblCopyMsg.AutoSize = True
        Me.lblCopyMsg.Location = New System.Drawing.Point(16, 94)
        Me.lblCopyMsg.Name = "lblCopyMsg"
        Me.lblCopyMsg.Size = New System.Drawing.Size(0, 12)
        Me.lblCopyMsg.TabIndex = 3
        '
        'chk夜間基本
        '
        Me.chk夜間基本.AutoSize = True
        Me.chk夜間基本.Location = New System.Drawing.Point(13, 68)
        Me.chk夜間基本.Name = "chk夜間基本"
        Me.chk夜間基本.Size = New System.Drawing.Size(316, 16)
        Me.chk夜間基本.TabIndex = 2
        Me.chk夜間基本.Text = "夜間対応型訪問介護の基本（　　　　　　　　　　　）を引き継ぐ"
        Me.chk夜間基本.UseVisualStyleBackColor = True
        '
        'chk福祉用具
        '
        Me.chk福祉用具.AutoSize = True
        Me.chk福祉用具.Location = New System.Drawing.Point(13, 46)
        Me.chk福祉用具.Name = "chk福祉用具"
        Me.chk福祉用具.Size = New System.Drawing.Size(246, 16)
        Me.chk福祉用具.TabIndex = 1
        Me.chk福祉用具.Text = "福祉用具貸与（　　　　　　　　　　　）を引き継ぐ"
        Me.chk福祉用具.UseVisualStyleBackColor = True
        '
        'chk週間
        '
        Me.chk週間.AutoSize = True
        Me.chk週間.Location = New System.Drawing.Point(13, 24)
        Me.chk週間.Name = "chk週間"
        Me.chk週間.Size = New System.Drawing.Size(278, 16)
        Me.chk週間.TabIndex = 0
        Me.chk週間.Text = "曜日毎のスケジュール（　　　　　　　　　　　）を複写する"
        Me.chk週間.UseVisualStyleBackColor = True
        '
        'dlgプランの新規作成
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(464, 277)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgプランの新規作成"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "当月のスケジュールを作成します..."
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grp医療訪問看護.ResumeLayout(False)
        Me.grp医療訪問看護.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk福祉用具 As System.Windows.Forms.CheckBox
    Friend WithEvents chk週間 As System.Windows.Forms.CheckBox
    Friend WithEvents chk夜間基本 As System.Windows.Forms.CheckBox
    Friend WithEvents lblCopyMsg As System.Windows.Forms.Label
    Friend WithEvents btnキャンセル As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grp医療訪問看護 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chk月単位_医療 As System.Windows.Forms.CheckBox
    Friend WithEvents chk週間_医療 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chk情報提供療養費 As System.Windows.Forms.CheckBox

End Class
