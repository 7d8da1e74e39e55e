<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My介護支援経過_検索行
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.lbl年月日 = New System.Windows.Forms.Label
        Me.lbl時刻 = New System.Windows.Forms.Label
        Me.lbl分類 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblサービス種類 = New System.Windows.Forms.Label
        Me.lbl表示色 = New System.Windows.Forms.Label
        Me.lbl表示色タイトル = New System.Windows.Forms.Label
        Me.lbl報告者 = New System.Windows.Forms.Label
        Me.lbl利用者名 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl重要度 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Trtb = New TelmeVik.TransRichTextbox
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl年月日
        '
        Me.lbl年月日.AutoSize = True
        Me.lbl年月日.Location = New System.Drawing.Point(6, 23)
        Me.lbl年月日.Name = "lbl年月日"
        Me.lbl年月日.Size = New System.Drawing.Size(41, 12)
        Me.lbl年月日.TabIndex = 1
        Me.lbl年月日.Text = "年月日"
        '
        'lbl時刻
        '
        Me.lbl時刻.AutoSize = True
        Me.lbl時刻.Location = New System.Drawing.Point(109, 23)
        Me.lbl時刻.Name = "lbl時刻"
        Me.lbl時刻.Size = New System.Drawing.Size(29, 12)
        Me.lbl時刻.TabIndex = 2
        Me.lbl時刻.Text = "時刻"
        '
        'lbl分類
        '
        Me.lbl分類.AutoSize = True
        Me.lbl分類.Location = New System.Drawing.Point(178, 23)
        Me.lbl分類.Name = "lbl分類"
        Me.lbl分類.Size = New System.Drawing.Size(29, 12)
        Me.lbl分類.TabIndex = 3
        Me.lbl分類.Text = "分類"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lblサービス種類)
        Me.Panel1.Controls.Add(Me.lbl表示色)
        Me.Panel1.Controls.Add(Me.lbl表示色タイトル)
        Me.Panel1.Controls.Add(Me.lbl報告者)
        Me.Panel1.Controls.Add(Me.lbl分類)
        Me.Panel1.Controls.Add(Me.lbl利用者名)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lbl重要度)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lbl年月日)
        Me.Panel1.Controls.Add(Me.lbl時刻)
        Me.Panel1.Location = New System.Drawing.Point(3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(365, 59)
        Me.Panel1.TabIndex = 4
        '
        'lblサービス種類
        '
        Me.lblサービス種類.AutoSize = True
        Me.lblサービス種類.Location = New System.Drawing.Point(6, 4)
        Me.lblサービス種類.Name = "lblサービス種類"
        Me.lblサービス種類.Size = New System.Drawing.Size(42, 12)
        Me.lblサービス種類.TabIndex = 12
        Me.lblサービス種類.Text = "サービス"
        '
        'lbl表示色
        '
        Me.lbl表示色.AutoSize = True
        Me.lbl表示色.Location = New System.Drawing.Point(345, 44)
        Me.lbl表示色.Name = "lbl表示色"
        Me.lbl表示色.Size = New System.Drawing.Size(17, 12)
        Me.lbl表示色.TabIndex = 7
        Me.lbl表示色.Text = "■"
        '
        'lbl表示色タイトル
        '
        Me.lbl表示色タイトル.AutoSize = True
        Me.lbl表示色タイトル.Location = New System.Drawing.Point(301, 43)
        Me.lbl表示色タイトル.Name = "lbl表示色タイトル"
        Me.lbl表示色タイトル.Size = New System.Drawing.Size(47, 12)
        Me.lbl表示色タイトル.TabIndex = 11
        Me.lbl表示色タイトル.Text = "表示色："
        '
        'lbl報告者
        '
        Me.lbl報告者.AutoSize = True
        Me.lbl報告者.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl報告者.Location = New System.Drawing.Point(202, 44)
        Me.lbl報告者.Name = "lbl報告者"
        Me.lbl報告者.Size = New System.Drawing.Size(101, 12)
        Me.lbl報告者.TabIndex = 10
        Me.lbl報告者.Text = "１２３４５６７８"
        '
        'lbl利用者名
        '
        Me.lbl利用者名.AutoSize = True
        Me.lbl利用者名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl利用者名.Location = New System.Drawing.Point(60, 44)
        Me.lbl利用者名.Name = "lbl利用者名"
        Me.lbl利用者名.Size = New System.Drawing.Size(101, 12)
        Me.lbl利用者名.TabIndex = 4
        Me.lbl利用者名.Text = "１２３４５６７８"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "利用者名："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(144, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 12)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "分類："
        '
        'lbl重要度
        '
        Me.lbl重要度.AutoSize = True
        Me.lbl重要度.Location = New System.Drawing.Point(319, 23)
        Me.lbl重要度.Name = "lbl重要度"
        Me.lbl重要度.Size = New System.Drawing.Size(41, 12)
        Me.lbl重要度.TabIndex = 6
        Me.lbl重要度.Text = "【重度】"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(159, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 12)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "報告者："
        '
        'Trtb
        '
        Me.Trtb._ReadOnly = False
        Me.Trtb._Text = ""
        Me.Trtb.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Trtb.Location = New System.Drawing.Point(0, 63)
        Me.Trtb.MaxLength = 2147483647
        Me.Trtb.Name = "Trtb"
        Me.Trtb.Size = New System.Drawing.Size(368, 64)
        Me.Trtb.TabIndex = 5
        Me.Trtb.入力行数 = 2
        Me.Trtb.行数 = 3
        '
        'My介護支援経過_検索行
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Trtb)
        Me.Name = "My介護支援経過_検索行"
        Me.Size = New System.Drawing.Size(372, 128)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl年月日 As System.Windows.Forms.Label
    Friend WithEvents lbl時刻 As System.Windows.Forms.Label
    Friend WithEvents lbl分類 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl利用者名 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl表示色 As System.Windows.Forms.Label
    Friend WithEvents lbl重要度 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl報告者 As System.Windows.Forms.Label
    Friend WithEvents lbl表示色タイトル As System.Windows.Forms.Label
    Friend WithEvents Trtb As TelmeVik.TransRichTextbox
    Friend WithEvents lblサービス種類 As System.Windows.Forms.Label

End Class
