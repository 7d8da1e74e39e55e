<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Dlg印刷_経過記録_居宅介護支援
    Inherits TelmeVik.AbstractDlg印刷_経過記録

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        'この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gb介護予防 = New System.Windows.Forms.GroupBox
        Me.check題名に介護予防をつける = New System.Windows.Forms.CheckBox
        Me.gb作成者.SuspendLayout()
        Me.gb介護予防.SuspendLayout()
        Me.SuspendLayout()
        '
        'combo作成者
        '
        Me.combo作成者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'gb介護予防
        '
        Me.gb介護予防.Controls.Add(Me.check題名に介護予防をつける)
        Me.gb介護予防.Location = New System.Drawing.Point(187, 186)
        Me.gb介護予防.Name = "gb介護予防"
        Me.gb介護予防.Size = New System.Drawing.Size(182, 48)
        Me.gb介護予防.TabIndex = 264
        Me.gb介護予防.TabStop = False
        '
        'check題名に介護予防をつける
        '
        Me.check題名に介護予防をつける.AutoSize = True
        Me.check題名に介護予防をつける.Location = New System.Drawing.Point(14, 18)
        Me.check題名に介護予防をつける.Name = "check題名に介護予防をつける"
        Me.check題名に介護予防をつける.Size = New System.Drawing.Size(157, 16)
        Me.check題名に介護予防をつける.TabIndex = 0
        Me.check題名に介護予防をつける.Text = "題名に""介護予防""を付ける"
        Me.check題名に介護予防をつける.UseVisualStyleBackColor = True
        '
        'Dlg印刷_経過記録_居宅介護支援
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(508, 363)
        Me.Controls.Add(Me.gb介護予防)
        Me.Name = "Dlg印刷_計画書関連_経過記録"
        Me.Controls.SetChildIndex(Me.gb作成者, 0)
        Me.Controls.SetChildIndex(Me.gb個人情報保護用印刷, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.GroupBox6, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.gb枠外作成年月日, 0)
        Me.Controls.SetChildIndex(Me.gb介護予防, 0)
        Me.gb作成者.ResumeLayout(False)
        Me.gb介護予防.ResumeLayout(False)
        Me.gb介護予防.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gb介護予防 As System.Windows.Forms.GroupBox
    Friend WithEvents check題名に介護予防をつける As System.Windows.Forms.CheckBox

End Class
