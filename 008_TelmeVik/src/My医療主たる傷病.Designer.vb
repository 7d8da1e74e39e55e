<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My医療主たる傷病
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
        Me.grp主たる傷病名 = New System.Windows.Forms.GroupBox
        Me.txt主たる傷病名_別途 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.hist主たる傷病名２ = New TelmeVik.MyHistoryCombo
        Me.hist主たる傷病名１ = New TelmeVik.MyHistoryCombo
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.hist主たる傷病名３ = New TelmeVik.MyHistoryCombo
        Me.grp主たる傷病名.SuspendLayout()
        Me.SuspendLayout()
        '
        'grp主たる傷病名
        '
        Me.grp主たる傷病名.Controls.Add(Me.txt主たる傷病名_別途)
        Me.grp主たる傷病名.Controls.Add(Me.Label5)
        Me.grp主たる傷病名.Controls.Add(Me.hist主たる傷病名２)
        Me.grp主たる傷病名.Controls.Add(Me.hist主たる傷病名１)
        Me.grp主たる傷病名.Controls.Add(Me.Label3)
        Me.grp主たる傷病名.Controls.Add(Me.Label4)
        Me.grp主たる傷病名.Controls.Add(Me.hist主たる傷病名３)
        Me.grp主たる傷病名.Location = New System.Drawing.Point(0, 3)
        Me.grp主たる傷病名.Name = "grp主たる傷病名"
        Me.grp主たる傷病名.Size = New System.Drawing.Size(458, 116)
        Me.grp主たる傷病名.TabIndex = 1
        Me.grp主たる傷病名.TabStop = False
        Me.grp主たる傷病名.Text = "主たる傷病名"
        '
        'txt主たる傷病名_別途
        '
        Me.txt主たる傷病名_別途.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt主たる傷病名_別途.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt主たる傷病名_別途.Location = New System.Drawing.Point(9, 90)
        Me.txt主たる傷病名_別途.MaxLength = 33
        Me.txt主たる傷病名_別途.Name = "txt主たる傷病名_別途"
        Me.txt主たる傷病名_別途.Size = New System.Drawing.Size(443, 20)
        Me.txt主たる傷病名_別途.TabIndex = 3
        Me.txt主たる傷病名_別途.Tag = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 12)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "３"
        '
        'hist主たる傷病名２
        '
        Me.hist主たる傷病名２._MyMax漢字文字数 = 32
        Me.hist主たる傷病名２._Myかな漢字モード = True
        Me.hist主たる傷病名２._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist主たる傷病名２._Myツールチップ = Nothing
        Me.hist主たる傷病名２._Myデータ取得または設定 = ""
        Me.hist主たる傷病名２._Myヒストリ項目名 = "主たる傷病_指示書画面"
        Me.hist主たる傷病名２.BackColor = System.Drawing.Color.White
        Me.hist主たる傷病名２.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.hist主たる傷病名２.Location = New System.Drawing.Point(27, 44)
        Me.hist主たる傷病名２.Name = "hist主たる傷病名２"
        Me.hist主たる傷病名２.Size = New System.Drawing.Size(425, 20)
        Me.hist主たる傷病名２.TabIndex = 1
        Me.hist主たる傷病名２.Tag = ""
        '
        'hist主たる傷病名１
        '
        Me.hist主たる傷病名１._MyMax漢字文字数 = 32
        Me.hist主たる傷病名１._Myかな漢字モード = True
        Me.hist主たる傷病名１._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist主たる傷病名１._Myツールチップ = Nothing
        Me.hist主たる傷病名１._Myデータ取得または設定 = ""
        Me.hist主たる傷病名１._Myヒストリ項目名 = "主たる傷病_指示書画面"
        Me.hist主たる傷病名１.BackColor = System.Drawing.Color.White
        Me.hist主たる傷病名１.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.hist主たる傷病名１.Location = New System.Drawing.Point(27, 21)
        Me.hist主たる傷病名１.Name = "hist主たる傷病名１"
        Me.hist主たる傷病名１.Size = New System.Drawing.Size(425, 20)
        Me.hist主たる傷病名１.TabIndex = 0
        Me.hist主たる傷病名１.Tag = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 12)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "１"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 12)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "２"
        '
        'hist主たる傷病名３
        '
        Me.hist主たる傷病名３._MyMax漢字文字数 = 32
        Me.hist主たる傷病名３._Myかな漢字モード = True
        Me.hist主たる傷病名３._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist主たる傷病名３._Myツールチップ = Nothing
        Me.hist主たる傷病名３._Myデータ取得または設定 = ""
        Me.hist主たる傷病名３._Myヒストリ項目名 = "主たる傷病_指示書画面"
        Me.hist主たる傷病名３.BackColor = System.Drawing.Color.White
        Me.hist主たる傷病名３.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hist主たる傷病名３.Location = New System.Drawing.Point(27, 67)
        Me.hist主たる傷病名３.Name = "hist主たる傷病名３"
        Me.hist主たる傷病名３.Size = New System.Drawing.Size(425, 20)
        Me.hist主たる傷病名３.TabIndex = 2
        Me.hist主たる傷病名３.Tag = ""
        '
        'My医療主たる傷病
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grp主たる傷病名)
        Me.Name = "My医療主たる傷病"
        Me.Size = New System.Drawing.Size(464, 126)
        Me.Controls.SetChildIndex(Me.grp主たる傷病名, 0)
        Me.grp主たる傷病名.ResumeLayout(False)
        Me.grp主たる傷病名.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grp主たる傷病名 As System.Windows.Forms.GroupBox
    Friend WithEvents txt主たる傷病名_別途 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents hist主たる傷病名１ As TelmeVik.MyHistoryCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents hist主たる傷病名３ As TelmeVik.MyHistoryCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents hist主たる傷病名２ As TelmeVik.MyHistoryCombo

End Class
