<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My予防支援計画_目標行
    Inherits TelmeVik.My詳細行_基本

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
        Me.txt4_目標 = New TelmeVik.TransTextbox
        Me.txt2_目標と提案 = New TelmeVik.TransTextbox
        Me.txt1_総合的課題 = New TelmeVik.TransTextbox
        Me.txt3_意向 = New TelmeVik.TransTextbox
        Me.SuspendLayout()
        '
        'txt4_目標
        '
        Me.txt4_目標._MyText = ""
        Me.txt4_目標._ReadOnly = False
        Me.txt4_目標.Location = New System.Drawing.Point(592, 0)
        Me.txt4_目標.MaxLength = 32767
        Me.txt4_目標.Name = "txt4_目標"
        Me.txt4_目標.Size = New System.Drawing.Size(129, 72)
        Me.txt4_目標.TabIndex = 3
        Me.txt4_目標.Tag = "目標,varchar,1000"
        Me.txt4_目標.入力行数 = 2
        Me.txt4_目標.行数 = 5
        '
        'txt2_目標と提案
        '
        Me.txt2_目標と提案._MyText = ""
        Me.txt2_目標と提案._ReadOnly = False
        Me.txt2_目標と提案.Location = New System.Drawing.Point(150, 0)
        Me.txt2_目標と提案.MaxLength = 32767
        Me.txt2_目標と提案.Name = "txt2_目標と提案"
        Me.txt2_目標と提案.Size = New System.Drawing.Size(222, 72)
        Me.txt2_目標と提案.TabIndex = 1
        Me.txt2_目標と提案.Tag = "具体策,varchar,1500"
        Me.txt2_目標と提案.入力行数 = 2
        Me.txt2_目標と提案.行数 = 5
        '
        'txt1_総合的課題
        '
        Me.txt1_総合的課題._MyText = ""
        Me.txt1_総合的課題._ReadOnly = False
        Me.txt1_総合的課題.Location = New System.Drawing.Point(0, 0)
        Me.txt1_総合的課題.MaxLength = 32767
        Me.txt1_総合的課題.Name = "txt1_総合的課題"
        Me.txt1_総合的課題.Size = New System.Drawing.Size(151, 72)
        Me.txt1_総合的課題.TabIndex = 0
        Me.txt1_総合的課題.Tag = "課題,varchar,1500"
        Me.txt1_総合的課題.入力行数 = 2
        Me.txt1_総合的課題.行数 = 5
        '
        'txt3_意向
        '
        Me.txt3_意向._MyText = ""
        Me.txt3_意向._ReadOnly = False
        Me.txt3_意向.Location = New System.Drawing.Point(371, 0)
        Me.txt3_意向.MaxLength = 32767
        Me.txt3_意向.Name = "txt3_意向"
        Me.txt3_意向.Size = New System.Drawing.Size(222, 72)
        Me.txt3_意向.TabIndex = 2
        Me.txt3_意向.Tag = "意向,varchar,1500"
        Me.txt3_意向.入力行数 = 2
        Me.txt3_意向.行数 = 5
        '
        'My予防支援計画_目標行
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txt3_意向)
        Me.Controls.Add(Me.txt4_目標)
        Me.Controls.Add(Me.txt2_目標と提案)
        Me.Controls.Add(Me.txt1_総合的課題)
        Me.Name = "My予防支援計画_目標行"
        Me.Size = New System.Drawing.Size(722, 72)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt4_目標 As TelmeVik.TransTextbox
    Friend WithEvents txt2_目標と提案 As TelmeVik.TransTextbox
    Friend WithEvents txt1_総合的課題 As TelmeVik.TransTextbox
    Friend WithEvents txt3_意向 As TelmeVik.TransTextbox


End Class
