<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.タイトルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.データを送信ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.即時実行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.終了ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "こちらからデータの転送が行えます。"
        Me.NotifyIcon1.BalloonTipTitle = "FCtool"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "FCtool"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.タイトルToolStripMenuItem, Me.ToolStripSeparator1, Me.データを送信ToolStripMenuItem, Me.即時実行ToolStripMenuItem, Me.設定ToolStripMenuItem, Me.終了ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(213, 142)
        '
        'タイトルToolStripMenuItem
        '
        Me.タイトルToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.タイトルToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.タイトルToolStripMenuItem.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.タイトルToolStripMenuItem.Image = My.Resources.Resources.bee_16nn
        Me.タイトルToolStripMenuItem.Name = "タイトルToolStripMenuItem"
        Me.タイトルToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.タイトルToolStripMenuItem.Text = "FirstCare Cloud Service"
        Me.タイトルToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.タイトルToolStripMenuItem.ToolTipText = "ファーストケアオプション機能です"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(209, 6)
        '
        'データを送信ToolStripMenuItem
        '
        Me.データを送信ToolStripMenuItem.Name = "データを送信ToolStripMenuItem"
        Me.データを送信ToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.データを送信ToolStripMenuItem.Text = "クラウドサービスと同期"
        '
        '即時実行ToolStripMenuItem
        '
        Me.即時実行ToolStripMenuItem.Name = "即時実行ToolStripMenuItem"
        Me.即時実行ToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.即時実行ToolStripMenuItem.Text = "あずけてねっと即時送信"
        '
        '設定ToolStripMenuItem
        '
        Me.設定ToolStripMenuItem.Name = "設定ToolStripMenuItem"
        Me.設定ToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.設定ToolStripMenuItem.Text = "設定"
        '
        '終了ToolStripMenuItem
        '
        Me.終了ToolStripMenuItem.Name = "終了ToolStripMenuItem"
        Me.終了ToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.終了ToolStripMenuItem.Text = "終了"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.ShowIcon = False
        Me.Text = "Form1"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents データを送信ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents タイトルToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 即時実行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator

End Class
