<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My療養管理_医師向け_計画書PageButton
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn計画書 = New TelmeVik.MyButton
        Me.btn提供書_支援 = New TelmeVik.MyButton
        Me.btn主治医意見書 = New TelmeVik.MyButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.btn計画書)
        Me.GroupBox1.Controls.Add(Me.btn提供書_支援)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(456, 42)
        Me.GroupBox1.TabIndex = 166
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "■医師用"
        '
        'btn計画書
        '
        Me.btn計画書._MyIs選択状態 = False
        Me.btn計画書._Myツールチップ = ""
        Me.btn計画書._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn計画書._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn計画書._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn計画書._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn計画書._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn計画書._My文字列 = "在宅医療計画書（訪問診療同意書）"
        Me.btn計画書._My文字列フォント = Nothing
        Me.btn計画書._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn計画書._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn計画書._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn計画書._My無効_文字色 = System.Drawing.Color.White
        Me.btn計画書._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn計画書._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn計画書._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn計画書._My通常_文字色 = System.Drawing.Color.Black
        Me.btn計画書._My通常_表面色 = System.Drawing.Color.White
        Me.btn計画書._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn計画書._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn計画書._My選択中_文字色 = System.Drawing.Color.White
        Me.btn計画書._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn計画書.Location = New System.Drawing.Point(8, 15)
        Me.btn計画書.Name = "btn計画書"
        Me.btn計画書.Size = New System.Drawing.Size(216, 21)
        Me.btn計画書.TabIndex = 6
        Me.btn計画書.Tag = ""
        '
        'btn提供書_支援
        '
        Me.btn提供書_支援._MyIs選択状態 = False
        Me.btn提供書_支援._Myツールチップ = ""
        Me.btn提供書_支援._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn提供書_支援._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn提供書_支援._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn提供書_支援._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn提供書_支援._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn提供書_支援._My文字列 = "診療情報提供書（支援事業所向け）"
        Me.btn提供書_支援._My文字列フォント = Nothing
        Me.btn提供書_支援._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn提供書_支援._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn提供書_支援._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn提供書_支援._My無効_文字色 = System.Drawing.Color.White
        Me.btn提供書_支援._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn提供書_支援._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn提供書_支援._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn提供書_支援._My通常_文字色 = System.Drawing.Color.Black
        Me.btn提供書_支援._My通常_表面色 = System.Drawing.Color.White
        Me.btn提供書_支援._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn提供書_支援._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn提供書_支援._My選択中_文字色 = System.Drawing.Color.White
        Me.btn提供書_支援._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn提供書_支援.Location = New System.Drawing.Point(229, 15)
        Me.btn提供書_支援.Name = "btn提供書_支援"
        Me.btn提供書_支援.Size = New System.Drawing.Size(216, 21)
        Me.btn提供書_支援.TabIndex = 7
        Me.btn提供書_支援.Tag = "1"
        '
        'btn主治医意見書
        '
        Me.btn主治医意見書._MyIs選択状態 = False
        Me.btn主治医意見書._Myツールチップ = ""
        Me.btn主治医意見書._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn主治医意見書._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn主治医意見書._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.btn主治医意見書._Myフォーカス_表面色 = System.Drawing.Color.White
        Me.btn主治医意見書._Myボタンタイプ = TelmeVik.en.ButtonType.選択固定_ボタン動作
        Me.btn主治医意見書._My文字列 = "主治医意見書"
        Me.btn主治医意見書._My文字列フォント = Nothing
        Me.btn主治医意見書._My文字表示位置 = TelmeVik.en.文字列表示位置.センター
        Me.btn主治医意見書._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn主治医意見書._My無効_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn主治医意見書._My無効_文字色 = System.Drawing.Color.White
        Me.btn主治医意見書._My無効_表面色 = System.Drawing.Color.Silver
        Me.btn主治医意見書._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.btn主治医意見書._My通常_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn主治医意見書._My通常_文字色 = System.Drawing.Color.Black
        Me.btn主治医意見書._My通常_表面色 = System.Drawing.Color.White
        Me.btn主治医意見書._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btn主治医意見書._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn主治医意見書._My選択中_文字色 = System.Drawing.Color.White
        Me.btn主治医意見書._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn主治医意見書.Location = New System.Drawing.Point(6, 14)
        Me.btn主治医意見書.Name = "btn主治医意見書"
        Me.btn主治医意見書.Size = New System.Drawing.Size(116, 21)
        Me.btn主治医意見書.TabIndex = 8
        Me.btn主治医意見書.Tag = "1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn主治医意見書)
        Me.GroupBox2.Location = New System.Drawing.Point(462, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(131, 42)
        Me.GroupBox2.TabIndex = 168
        Me.GroupBox2.TabStop = False
        '
        'My療養管理_医師向け_計画書PageButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "My療養管理_医師向け_計画書PageButton"
        Me.Size = New System.Drawing.Size(604, 42)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn計画書 As TelmeVik.MyButton
    Friend WithEvents btn提供書_支援 As TelmeVik.MyButton
    Friend WithEvents btn主治医意見書 As TelmeVik.MyButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

End Class
