<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dFCC利用規約に同意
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dFCC利用規約に同意))
        Me.btn製品版登録 = New System.Windows.Forms.Button()
        Me.btn終了 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl利用規約本文 = New System.Windows.Forms.Label()
        Me.lbl利用規約タイトル = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn製品版登録
        '
        Me.btn製品版登録.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn製品版登録.Location = New System.Drawing.Point(13, 3)
        Me.btn製品版登録.Name = "btn製品版登録"
        Me.btn製品版登録.Size = New System.Drawing.Size(129, 21)
        Me.btn製品版登録.TabIndex = 0
        Me.btn製品版登録.Text = "契約約款に同意する"
        '
        'btn終了
        '
        Me.btn終了.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btn終了.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn終了.Location = New System.Drawing.Point(164, 3)
        Me.btn終了.Name = "btn終了"
        Me.btn終了.Size = New System.Drawing.Size(67, 21)
        Me.btn終了.TabIndex = 1
        Me.btn終了.Text = "同意しない"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.41666!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.58333!))
        Me.TableLayoutPanel1.Controls.Add(Me.btn製品版登録, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btn終了, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(718, 408)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(240, 27)
        Me.TableLayoutPanel1.TabIndex = 13
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(13, 21)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(946, 381)
        Me.Panel1.TabIndex = 14
        '
        'Panel2
        '
        Me.Panel2.AutoSize = True
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.lbl利用規約本文)
        Me.Panel2.Controls.Add(Me.lbl利用規約タイトル)
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(921, 1662)
        Me.Panel2.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(879, 1636)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "以上"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(2, 258)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(909, 1371)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(5, 243)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(906, 2)
        Me.Label3.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 188)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(277, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "ソフトウェア製品使用権（ライセンス）"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 204)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(909, 31)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "本オプションソフトウェアは、著作権法および著作権に関する条約をはじめ、その他無" & _
            "体財産権に関する法律および条約によって保護されています。本オプションソフトウェ" & _
            "アは、本サービスの利用の為に使用許諾されるもので、販売されるものではありません。"
        '
        'lbl利用規約本文
        '
        Me.lbl利用規約本文.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl利用規約本文.Location = New System.Drawing.Point(2, 79)
        Me.lbl利用規約本文.Margin = New System.Windows.Forms.Padding(3)
        Me.lbl利用規約本文.Name = "lbl利用規約本文"
        Me.lbl利用規約本文.Size = New System.Drawing.Size(909, 106)
        Me.lbl利用規約本文.TabIndex = 1
        Me.lbl利用規約本文.Text = resources.GetString("lbl利用規約本文.Text")
        '
        'lbl利用規約タイトル
        '
        Me.lbl利用規約タイトル.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl利用規約タイトル.Location = New System.Drawing.Point(5, 22)
        Me.lbl利用規約タイトル.Name = "lbl利用規約タイトル"
        Me.lbl利用規約タイトル.Size = New System.Drawing.Size(910, 33)
        Me.lbl利用規約タイトル.TabIndex = 0
        Me.lbl利用規約タイトル.Text = "「ファーストケア」クラウドサービス契約約款"
        Me.lbl利用規約タイトル.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dFCC利用規約に同意
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(970, 447)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "dFCC利用規約に同意"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "契約約款"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn製品版登録 As System.Windows.Forms.Button
    Friend WithEvents btn終了 As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl利用規約タイトル As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl利用規約本文 As System.Windows.Forms.Label
End Class
