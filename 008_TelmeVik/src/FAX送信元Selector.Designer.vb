<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FAX送信元Selector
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txt送信元事業所名 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbo送信者 = New TelmeVik.MyCombo職員情報()
        Me.txt送信元FAX = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt送信元TEL = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt送信元住所 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbo自社事業所 = New TelmeVik.MyComboBox自社事業所名称リスト()
        Me.Label0 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txt送信元事業所名
        '
        Me.txt送信元事業所名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt送信元事業所名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt送信元事業所名.Location = New System.Drawing.Point(101, 64)
        Me.txt送信元事業所名.MaxLength = 50
        Me.txt送信元事業所名.Name = "txt送信元事業所名"
        Me.txt送信元事業所名.Size = New System.Drawing.Size(462, 19)
        Me.txt送信元事業所名.TabIndex = 5
        Me.txt送信元事業所名.Text = "１２３４５６７８９０１２３４５６７８９０１２３４５６７８"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(47, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "名称"
        '
        'cbo送信者
        '
        Me.cbo送信者._Isリスト先頭に空行あり = True
        Me.cbo送信者._Selected職員Key = ""
        Me.cbo送信者._指定サービス種類 = TelmeVik.cDb共通定数.サービス種類.ｻｰﾋﾞｽ種類なし
        Me.cbo送信者._空行のキャプション = ""
        Me.cbo送信者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo送信者.FormattingEnabled = True
        Me.cbo送信者.Location = New System.Drawing.Point(101, 0)
        Me.cbo送信者.Name = "cbo送信者"
        Me.cbo送信者.Size = New System.Drawing.Size(164, 20)
        Me.cbo送信者.TabIndex = 1
        '
        'txt送信元FAX
        '
        Me.txt送信元FAX.Enabled = False
        Me.txt送信元FAX.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt送信元FAX.Location = New System.Drawing.Point(383, 134)
        Me.txt送信元FAX.Name = "txt送信元FAX"
        Me.txt送信元FAX.ReadOnly = True
        Me.txt送信元FAX.Size = New System.Drawing.Size(178, 19)
        Me.txt送信元FAX.TabIndex = 11
        Me.txt送信元FAX.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(329, 137)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 12)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "FAX"
        '
        'txt送信元TEL
        '
        Me.txt送信元TEL.Enabled = False
        Me.txt送信元TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt送信元TEL.Location = New System.Drawing.Point(101, 135)
        Me.txt送信元TEL.Name = "txt送信元TEL"
        Me.txt送信元TEL.ReadOnly = True
        Me.txt送信元TEL.Size = New System.Drawing.Size(178, 19)
        Me.txt送信元TEL.TabIndex = 9
        Me.txt送信元TEL.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(47, 137)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "TEL"
        '
        'txt送信元住所
        '
        Me.txt送信元住所.Enabled = False
        Me.txt送信元住所.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt送信元住所.Location = New System.Drawing.Point(101, 93)
        Me.txt送信元住所.Multiline = True
        Me.txt送信元住所.Name = "txt送信元住所"
        Me.txt送信元住所.ReadOnly = True
        Me.txt送信元住所.Size = New System.Drawing.Size(393, 33)
        Me.txt送信元住所.TabIndex = 7
        Me.txt送信元住所.TabStop = False
        Me.txt送信元住所.Text = "〒100-0001　東京都千代田区見本町　１－２－３　見本ビル" & _
            "　1階"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(47, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "住所"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(0, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "送信元の事業所"
        '
        'cbo自社事業所
        '
        Me.cbo自社事業所.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo自社事業所.FormattingEnabled = True
        Me.cbo自社事業所.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbo自社事業所.Location = New System.Drawing.Point(101, 32)
        Me.cbo自社事業所.Name = "cbo自社事業所"
        Me.cbo自社事業所.Size = New System.Drawing.Size(462, 20)
        Me.cbo自社事業所.TabIndex = 3
        '
        'Label0
        '
        Me.Label0.AutoSize = True
        Me.Label0.Location = New System.Drawing.Point(4, -29)
        Me.Label0.Name = "Label0"
        Me.Label0.Size = New System.Drawing.Size(41, 12)
        Me.Label0.TabIndex = 16
        Me.Label0.Text = "送信者"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "送信者"
        '
        'FAX送信元Selector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt送信元事業所名)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cbo送信者)
        Me.Controls.Add(Me.txt送信元FAX)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt送信元TEL)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt送信元住所)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbo自社事業所)
        Me.Controls.Add(Me.Label0)
        Me.Name = "FAX送信元Selector"
        Me.Size = New System.Drawing.Size(567, 158)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt送信元事業所名 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbo送信者 As MyCombo職員情報
    Friend WithEvents txt送信元FAX As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt送信元TEL As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt送信元住所 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbo自社事業所 As MyComboBox自社事業所名称リスト
    Friend WithEvents Label0 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
