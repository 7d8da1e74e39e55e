<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My一覧SelectList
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
        Me.MyGradSelectList1 = New TelmeVik.MyGradSelectList
        Me.SuspendLayout()
        '
        'MyGradSelectList1
        '
        Me.MyGradSelectList1._MyIs有効_ホイール = False
        Me.MyGradSelectList1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyGradSelectList1._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.MyGradSelectList1._My無効_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.MyGradSelectList1._My無効_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyGradSelectList1._My無効_表面色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My行の高さ = 17
        Me.MyGradSelectList1._My行表示_無変化 = False
        Me.MyGradSelectList1._My行間 = 0
        Me.MyGradSelectList1._My行頭Index = -1
        Me.MyGradSelectList1._My通常_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.MyGradSelectList1._My通常_左上枠色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My通常_文字色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._My通常_表面明色 = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MyGradSelectList1._My通常_表面暗色 = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.MyGradSelectList1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.MyGradSelectList1._My選択中_左上枠色 = System.Drawing.Color.Black
        Me.MyGradSelectList1._My選択中_文字色 = System.Drawing.Color.White
        Me.MyGradSelectList1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.MyGradSelectList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyGradSelectList1.ListIndex = -1
        Me.MyGradSelectList1.Location = New System.Drawing.Point(0, 0)
        Me.MyGradSelectList1.Name = "MyGradSelectList1"
        Me.MyGradSelectList1.Size = New System.Drawing.Size(426, 150)
        Me.MyGradSelectList1.TabIndex = 0
        '
        'My一覧SelectList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MyGradSelectList1)
        Me.Name = "My一覧SelectList"
        Me.Size = New System.Drawing.Size(426, 150)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MyGradSelectList1 As TelmeVik.MyGradSelectList

End Class
