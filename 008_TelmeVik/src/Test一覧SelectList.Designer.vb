<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Test一覧SelectList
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
        Me.My一覧SelectList1 = New TelmeVik.My一覧SelectList()
        Me.MyCalendar1 = New TelmeVik.MyCalendar()
        Me.SuspendLayout()
        '
        'My一覧SelectList1
        '
        Me.My一覧SelectList1._Button_X = 0
        Me.My一覧SelectList1._CheckBox_X = 50
        Me.My一覧SelectList1._My行頭Index = -1
        Me.My一覧SelectList1.List = Nothing
        Me.My一覧SelectList1.ListIndex = -1
        Me.My一覧SelectList1.Location = New System.Drawing.Point(42, 49)
        Me.My一覧SelectList1.Name = "My一覧SelectList1"
        Me.My一覧SelectList1.Size = New System.Drawing.Size(426, 150)
        Me.My一覧SelectList1.TabIndex = 0
        '
        'MyCalendar1
        '
        Me.MyCalendar1._MyIsクローズボタン = False
        Me.MyCalendar1._MyIs日付複数選択可 = False
        Me.MyCalendar1._MyIs月固定 = True
        Me.MyCalendar1._Myデフォルト年月 = New Date(2008, 2, 4, 0, 0, 0, 0)
        Me.MyCalendar1._Myデフォルト日付 = 0
        Me.MyCalendar1._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.MyCalendar1._Myフォーカス_左上枠色 = System.Drawing.Color.White
        Me.MyCalendar1._Myフォーカス_文字色 = System.Drawing.Color.Black
        Me.MyCalendar1._Myフォーカス_表面色 = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.MyCalendar1._My当日_右下枠色 = System.Drawing.Color.Empty
        Me.MyCalendar1._My当日_左上枠色 = System.Drawing.Color.Empty
        Me.MyCalendar1._My当日_文字色 = System.Drawing.Color.White
        Me.MyCalendar1._My当日_表面色 = System.Drawing.Color.MistyRose
        Me.MyCalendar1._My文字フォント = Nothing
        Me.MyCalendar1._My無効_右下枠色 = System.Drawing.Color.White
        Me.MyCalendar1._My無効_左上枠色 = System.Drawing.Color.White
        Me.MyCalendar1._My無効_文字色 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MyCalendar1._My無効_表面色 = System.Drawing.Color.White
        Me.MyCalendar1._My通常_右下枠色 = System.Drawing.Color.White
        Me.MyCalendar1._My通常_左上枠色 = System.Drawing.Color.White
        Me.MyCalendar1._My通常_文字色 = System.Drawing.Color.Black
        Me.MyCalendar1._My通常_表面色 = System.Drawing.Color.White
        Me.MyCalendar1._My選択中_右下枠色 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.MyCalendar1._My選択中_左上枠色 = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.MyCalendar1._My選択中_文字色 = System.Drawing.Color.White
        Me.MyCalendar1._My選択中_表面色 = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.MyCalendar1._My選択日リスト = New Boolean(31) {False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False, False}
        Me.MyCalendar1.Location = New System.Drawing.Point(42, 229)
        Me.MyCalendar1.Name = "MyCalendar1"
        Me.MyCalendar1.Size = New System.Drawing.Size(232, 147)
        Me.MyCalendar1.TabIndex = 1
        '
        'Test一覧SelectList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(703, 505)
        Me.Controls.Add(Me.MyCalendar1)
        Me.Controls.Add(Me.My一覧SelectList1)
        Me.Name = "Test一覧SelectList"
        Me.Text = "Test一覧SelectList"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents My一覧SelectList1 As TelmeVik.My一覧SelectList
    Friend WithEvents MyCalendar1 As TelmeVik.MyCalendar
End Class
