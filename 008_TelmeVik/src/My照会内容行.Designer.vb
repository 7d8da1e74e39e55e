<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My照会内容行
    Inherits TelmeVik.My詳細行_基本

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txt回答_内容 = New TelmeVik.TransTextbox
        Me.txt照会_依頼内容 = New TelmeVik.TransTextbox
        Me.txt照会_回答年月日 = New TelmeVik.TransTextbox
        Me.txt照会_回答者氏名 = New TelmeVik.TransTextbox
        Me.txt照会_依頼年月日 = New TelmeVik.TransTextbox
        Me.txt照会_依頼先 = New TelmeVik.TransTextbox
        Me.SuspendLayout()
        '
        'txt回答_内容
        '
        Me.txt回答_内容._MyText = ""
        Me.txt回答_内容._ReadOnly = False
        Me.txt回答_内容.Location = New System.Drawing.Point(674, 0)
        Me.txt回答_内容.MaxLength = 32767
        Me.txt回答_内容.Name = "txt回答_内容"
        Me.txt回答_内容.Size = New System.Drawing.Size(236, 72)
        Me.txt回答_内容.TabIndex = 5
        Me.txt回答_内容.Tag = "回答内容,varchar,1000"
        Me.txt回答_内容.入力行数 = 2
        Me.txt回答_内容.行数 = 5
        '
        'txt照会_依頼内容
        '
        Me.txt照会_依頼内容._MyText = ""
        Me.txt照会_依頼内容._ReadOnly = False
        Me.txt照会_依頼内容.Location = New System.Drawing.Point(237, 0)
        Me.txt照会_依頼内容.MaxLength = 32767
        Me.txt照会_依頼内容.Name = "txt照会_依頼内容"
        Me.txt照会_依頼内容.Size = New System.Drawing.Size(218, 72)
        Me.txt照会_依頼内容.TabIndex = 2
        Me.txt照会_依頼内容.Tag = "照会内容,varchar,1000"
        Me.txt照会_依頼内容.入力行数 = 2
        Me.txt照会_依頼内容.行数 = 5
        '
        'txt照会_回答年月日
        '
        Me.txt照会_回答年月日._MyText = ""
        Me.txt照会_回答年月日._ReadOnly = False
        Me.txt照会_回答年月日.Location = New System.Drawing.Point(563, 0)
        Me.txt照会_回答年月日.MaxLength = 32767
        Me.txt照会_回答年月日.Name = "txt照会_回答年月日"
        Me.txt照会_回答年月日.Size = New System.Drawing.Size(112, 72)
        Me.txt照会_回答年月日.TabIndex = 4
        Me.txt照会_回答年月日.Tag = "回答年月日ver3,varchar,1000"
        Me.txt照会_回答年月日.入力行数 = 2
        Me.txt照会_回答年月日.行数 = 5
        '
        'txt照会_回答者氏名
        '
        Me.txt照会_回答者氏名._MyText = ""
        Me.txt照会_回答者氏名._ReadOnly = False
        Me.txt照会_回答者氏名.Location = New System.Drawing.Point(454, 0)
        Me.txt照会_回答者氏名.MaxLength = 32767
        Me.txt照会_回答者氏名.Name = "txt照会_回答者氏名"
        Me.txt照会_回答者氏名.Size = New System.Drawing.Size(112, 72)
        Me.txt照会_回答者氏名.TabIndex = 3
        Me.txt照会_回答者氏名.Tag = "回答者氏名,varchar,1000"
        Me.txt照会_回答者氏名.入力行数 = 2
        Me.txt照会_回答者氏名.行数 = 5
        '
        'txt照会_依頼年月日
        '
        Me.txt照会_依頼年月日._MyText = ""
        Me.txt照会_依頼年月日._ReadOnly = False
        Me.txt照会_依頼年月日.Location = New System.Drawing.Point(126, 0)
        Me.txt照会_依頼年月日.MaxLength = 32767
        Me.txt照会_依頼年月日.Name = "txt照会_依頼年月日"
        Me.txt照会_依頼年月日.Size = New System.Drawing.Size(112, 72)
        Me.txt照会_依頼年月日.TabIndex = 1
        Me.txt照会_依頼年月日.Tag = "照会年月日ver3,varchar,1000"
        Me.txt照会_依頼年月日.入力行数 = 2
        Me.txt照会_依頼年月日.行数 = 5
        '
        'txt照会_依頼先
        '
        Me.txt照会_依頼先._MyText = ""
        Me.txt照会_依頼先._ReadOnly = False
        Me.txt照会_依頼先.Location = New System.Drawing.Point(0, 0)
        Me.txt照会_依頼先.MaxLength = 32767
        Me.txt照会_依頼先.Name = "txt照会_依頼先"
        Me.txt照会_依頼先.Size = New System.Drawing.Size(127, 72)
        Me.txt照会_依頼先.TabIndex = 0
        Me.txt照会_依頼先.Tag = "照会先,varchar,1000"
        Me.txt照会_依頼先.入力行数 = 2
        Me.txt照会_依頼先.行数 = 5
        '
        'My照会内容行
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txt回答_内容)
        Me.Controls.Add(Me.txt照会_依頼内容)
        Me.Controls.Add(Me.txt照会_回答年月日)
        Me.Controls.Add(Me.txt照会_回答者氏名)
        Me.Controls.Add(Me.txt照会_依頼年月日)
        Me.Controls.Add(Me.txt照会_依頼先)
        Me.Name = "My照会内容行"
        Me.Size = New System.Drawing.Size(911, 72)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt照会_依頼先 As TelmeVik.TransTextbox
    Friend WithEvents txt照会_依頼年月日 As TelmeVik.TransTextbox
    Friend WithEvents txt照会_依頼内容 As TelmeVik.TransTextbox
    Friend WithEvents txt照会_回答者氏名 As TelmeVik.TransTextbox
    Friend WithEvents txt照会_回答年月日 As TelmeVik.TransTextbox
    Friend WithEvents txt回答_内容 As TelmeVik.TransTextbox

End Class
