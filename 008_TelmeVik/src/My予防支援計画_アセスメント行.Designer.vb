<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My予防支援計画_アセスメント行
    Inherits My詳細行_基本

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
        Me.rb問題有り = New System.Windows.Forms.RadioButton
        Me.rb問題無し = New System.Windows.Forms.RadioButton
        Me.My3Dパネル1 = New _請求viewer.My3Dパネル
        Me.txt課題 = New TelmeVik.TransTextbox
        Me.cmbアセスメント題名 = New TelmeVik.MyHistoryCombo
        Me.txt意欲意向 = New TelmeVik.TransTextbox
        Me.txtアセスメント = New TelmeVik.TransTextbox
        Me.SuspendLayout()
        '
        'rb問題有り
        '
        Me.rb問題有り.AutoSize = True
        Me.rb問題有り.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rb問題有り.Location = New System.Drawing.Point(469, 4)
        Me.rb問題有り.Name = "rb問題有り"
        Me.rb問題有り.Size = New System.Drawing.Size(35, 16)
        Me.rb問題有り.TabIndex = 4
        Me.rb問題有り.TabStop = True
        Me.rb問題有り.Tag = "課題_有無,varchar,10,有"
        Me.rb問題有り.Text = "有"
        Me.rb問題有り.UseVisualStyleBackColor = False
        '
        'rb問題無し
        '
        Me.rb問題無し.AutoSize = True
        Me.rb問題無し.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rb問題無し.Location = New System.Drawing.Point(520, 4)
        Me.rb問題無し.Name = "rb問題無し"
        Me.rb問題無し.Size = New System.Drawing.Size(35, 16)
        Me.rb問題無し.TabIndex = 5
        Me.rb問題無し.TabStop = True
        Me.rb問題無し.Tag = "課題_有無,varchar,10,無"
        Me.rb問題無し.Text = "無"
        Me.rb問題無し.UseVisualStyleBackColor = False
        '
        'My3Dパネル1
        '
        Me.My3Dパネル1._Myツールチップ = ""
        Me.My3Dパネル1._Myパネル形状 = TelmeVik.en.PanelType.浮上り
        Me.My3Dパネル1._My文字列 = ""
        Me.My3Dパネル1._My文字列フォント = Nothing
        Me.My3Dパネル1._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.My3Dパネル1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.My3Dパネル1._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.My3Dパネル1._My通常_文字色 = System.Drawing.Color.Black
        Me.My3Dパネル1._My通常_表面色 = System.Drawing.Color.WhiteSmoke
        Me.My3Dパネル1.Location = New System.Drawing.Point(444, 0)
        Me.My3Dパネル1.Name = "My3Dパネル1"
        Me.My3Dパネル1.Size = New System.Drawing.Size(223, 24)
        Me.My3Dパネル1.TabIndex = 3
        Me.My3Dパネル1.TabStop = False
        '
        'txt課題
        '
        Me.txt課題._MyText = ""
        Me.txt課題._ReadOnly = False
        Me.txt課題.Location = New System.Drawing.Point(444, 24)
        Me.txt課題.MaxLength = 32767
        Me.txt課題.Name = "txt課題"
        Me.txt課題.Size = New System.Drawing.Size(223, 108)
        Me.txt課題.TabIndex = 6
        Me.txt課題.Tag = "課題,varchar,1500"
        Me.txt課題.入力行数 = 2
        Me.txt課題.行数 = 8
        '
        'cmbアセスメント題名
        '
        Me.cmbアセスメント題名._MyMax漢字文字数 = 20
        Me.cmbアセスメント題名._Myかな漢字モード = True
        Me.cmbアセスメント題名._Myデータ取得または設定 = ""
        Me.cmbアセスメント題名._Myヒストリ項目名 = "予防支援計画（アセスメント題名）"
        Me.cmbアセスメント題名.BackColor = System.Drawing.Color.White
        Me.cmbアセスメント題名.Location = New System.Drawing.Point(1, 2)
        Me.cmbアセスメント題名.Name = "cmbアセスメント題名"
        Me.cmbアセスメント題名.Size = New System.Drawing.Size(251, 20)
        Me.cmbアセスメント題名.TabIndex = 0
        Me.cmbアセスメント題名.Tag = "アセスメント題名,varchar,40"
        '
        'txt意欲意向
        '
        Me.txt意欲意向._MyText = ""
        Me.txt意欲意向._ReadOnly = False
        Me.txt意欲意向.Location = New System.Drawing.Point(252, 1)
        Me.txt意欲意向.MaxLength = 32767
        Me.txt意欲意向.Name = "txt意欲意向"
        Me.txt意欲意向.Size = New System.Drawing.Size(192, 108)
        Me.txt意欲意向.TabIndex = 2
        Me.txt意欲意向.Tag = "意欲意向,varchar,1500"
        Me.txt意欲意向.入力行数 = 2
        Me.txt意欲意向.行数 = 8
        '
        'txtアセスメント
        '
        Me.txtアセスメント._MyText = ""
        Me.txtアセスメント._ReadOnly = False
        Me.txtアセスメント.Location = New System.Drawing.Point(0, 24)
        Me.txtアセスメント.MaxLength = 32767
        Me.txtアセスメント.Name = "txtアセスメント"
        Me.txtアセスメント.Size = New System.Drawing.Size(253, 108)
        Me.txtアセスメント.TabIndex = 1
        Me.txtアセスメント.Tag = "アセスメント,varchar,1500"
        Me.txtアセスメント.入力行数 = 2
        Me.txtアセスメント.行数 = 8
        '
        'My予防支援計画_アセスメント行
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.rb問題無し)
        Me.Controls.Add(Me.rb問題有り)
        Me.Controls.Add(Me.My3Dパネル1)
        Me.Controls.Add(Me.txt課題)
        Me.Controls.Add(Me.cmbアセスメント題名)
        Me.Controls.Add(Me.txt意欲意向)
        Me.Controls.Add(Me.txtアセスメント)
        Me.Name = "My予防支援計画_アセスメント行"
        Me.Size = New System.Drawing.Size(667, 126)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt課題 As TelmeVik.TransTextbox
    Friend WithEvents txt意欲意向 As TelmeVik.TransTextbox
    Friend WithEvents txtアセスメント As TelmeVik.TransTextbox
    Friend WithEvents cmbアセスメント題名 As TelmeVik.MyHistoryCombo
    Friend WithEvents My3Dパネル1 As _請求viewer.My3Dパネル
    Friend WithEvents rb問題有り As System.Windows.Forms.RadioButton
    Friend WithEvents rb問題無し As System.Windows.Forms.RadioButton

End Class
