<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class My予防支援計画_ポイント行
    Inherits My詳細行_基本

    'Control はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.txt6_期間 = New TelmeVik.TransTextbox
        Me.txt5_事業所 = New TelmeVik.TransTextbox
        Me.txt4_サービス種別 = New TelmeVik.TransTextbox
        Me.txt3_保険または地域 = New TelmeVik.TransTextbox
        Me.txt2_インフォーマル = New TelmeVik.TransTextbox
        Me.txt1_ポイント = New TelmeVik.TransTextbox
        Me.SuspendLayout()
        '
        'txt6_期間
        '
        Me.txt6_期間._MyText = ""
        Me.txt6_期間._ReadOnly = False
        Me.txt6_期間.Location = New System.Drawing.Point(647, 0)
        Me.txt6_期間.MaxLength = 32767
        Me.txt6_期間.Name = "txt6_期間"
        Me.txt6_期間.Size = New System.Drawing.Size(119, 72)
        Me.txt6_期間.TabIndex = 5
        Me.txt6_期間.Tag = "期間,varchar,1000"
        Me.txt6_期間.入力行数 = 2
        Me.txt6_期間.行数 = 5
        '
        'txt5_事業所
        '
        Me.txt5_事業所._MyText = ""
        Me.txt5_事業所._ReadOnly = False
        Me.txt5_事業所.Location = New System.Drawing.Point(529, 0)
        Me.txt5_事業所.MaxLength = 32767
        Me.txt5_事業所.Name = "txt5_事業所"
        Me.txt5_事業所.Size = New System.Drawing.Size(119, 72)
        Me.txt5_事業所.TabIndex = 4
        Me.txt5_事業所.Tag = "事業所,varchar,1000"
        Me.txt5_事業所.入力行数 = 2
        Me.txt5_事業所.行数 = 5
        '
        'txt4_サービス種別
        '
        Me.txt4_サービス種別._MyText = ""
        Me.txt4_サービス種別._ReadOnly = False
        Me.txt4_サービス種別.Location = New System.Drawing.Point(411, 0)
        Me.txt4_サービス種別.MaxLength = 32767
        Me.txt4_サービス種別.Name = "txt4_サービス種別"
        Me.txt4_サービス種別.Size = New System.Drawing.Size(119, 72)
        Me.txt4_サービス種別.TabIndex = 3
        Me.txt4_サービス種別.Tag = "サービス種別,varchar,1000"
        Me.txt4_サービス種別.入力行数 = 2
        Me.txt4_サービス種別.行数 = 5
        '
        'txt3_保険または地域
        '
        Me.txt3_保険または地域._MyText = ""
        Me.txt3_保険または地域._ReadOnly = False
        Me.txt3_保険または地域.Location = New System.Drawing.Point(254, 0)
        Me.txt3_保険または地域.MaxLength = 32767
        Me.txt3_保険または地域.Name = "txt3_保険または地域"
        Me.txt3_保険または地域.Size = New System.Drawing.Size(158, 72)
        Me.txt3_保険または地域.TabIndex = 2
        Me.txt3_保険または地域.Tag = "介護保険,varchar,1000"
        Me.txt3_保険または地域.入力行数 = 2
        Me.txt3_保険または地域.行数 = 5
        '
        'txt2_インフォーマル
        '
        Me.txt2_インフォーマル._MyText = ""
        Me.txt2_インフォーマル._ReadOnly = False
        Me.txt2_インフォーマル.Location = New System.Drawing.Point(127, 0)
        Me.txt2_インフォーマル.MaxLength = 32767
        Me.txt2_インフォーマル.Name = "txt2_インフォーマル"
        Me.txt2_インフォーマル.Size = New System.Drawing.Size(128, 72)
        Me.txt2_インフォーマル.TabIndex = 1
        Me.txt2_インフォーマル.Tag = "インフォーマル,varchar,1000"
        Me.txt2_インフォーマル.入力行数 = 2
        Me.txt2_インフォーマル.行数 = 5
        '
        'txt1_ポイント
        '
        Me.txt1_ポイント._MyText = ""
        Me.txt1_ポイント._ReadOnly = False
        Me.txt1_ポイント.Location = New System.Drawing.Point(0, 0)
        Me.txt1_ポイント.MaxLength = 32767
        Me.txt1_ポイント.Name = "txt1_ポイント"
        Me.txt1_ポイント.Size = New System.Drawing.Size(128, 72)
        Me.txt1_ポイント.TabIndex = 0
        Me.txt1_ポイント.Tag = "支援ポイント,varchar,1000"
        Me.txt1_ポイント.入力行数 = 2
        Me.txt1_ポイント.行数 = 5
        '
        'My予防支援計画_ポイント行
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txt6_期間)
        Me.Controls.Add(Me.txt5_事業所)
        Me.Controls.Add(Me.txt4_サービス種別)
        Me.Controls.Add(Me.txt3_保険または地域)
        Me.Controls.Add(Me.txt2_インフォーマル)
        Me.Controls.Add(Me.txt1_ポイント)
        Me.Name = "My予防支援計画_ポイント行"
        Me.Size = New System.Drawing.Size(766, 72)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt6_期間 As TransTextbox
    Friend WithEvents txt5_事業所 As TransTextbox
    Friend WithEvents txt4_サービス種別 As TransTextbox
    Friend WithEvents txt3_保険または地域 As TransTextbox
    Friend WithEvents txt2_インフォーマル As TransTextbox
    Friend WithEvents txt1_ポイント As TransTextbox

End Class
