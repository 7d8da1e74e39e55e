<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f吹き出し_計画書_共通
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
        Me.components = New System.ComponentModel.Container
        Me.lblDuration = New System.Windows.Forms.Label
        Me.lblFrom = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Label35 = New System.Windows.Forms.Label
        Me.btn削除 = New System.Windows.Forms.Button
        Me.baseサービス種類 = New System.Windows.Forms.Panel
        Me.zBase提供時間 = New System.Windows.Forms.Panel
        Me.time開始時間 = New TelmeVik.MyTime
        Me.time終了時間 = New TelmeVik.MyTime
        Me.grp小規模多機能 = New System.Windows.Forms.Panel
        Me.Rdo宿泊 = New System.Windows.Forms.RadioButton
        Me.Rdo通い = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Rdo訪問 = New System.Windows.Forms.RadioButton
        Me.grp保険外サービス = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.hist保険外サービス_名称 = New TelmeVik.MyHistoryCombo
        Me.grp訪問介護 = New System.Windows.Forms.Panel
        Me.radioサービス区分_乗降 = New System.Windows.Forms.RadioButton
        Me.Label25 = New System.Windows.Forms.Label
        Me.radioサービス区分_身体 = New System.Windows.Forms.RadioButton
        Me.lblサービス種類タイトル = New System.Windows.Forms.Label
        Me.picタイトル = New System.Windows.Forms.PictureBox
        Me.lblMsg = New System.Windows.Forms.Label
        Me.line = New System.Windows.Forms.Panel
        Me.line_gray = New System.Windows.Forms.PictureBox
        Me.line_white = New System.Windows.Forms.PictureBox
        Me.base背景 = New System.Windows.Forms.PictureBox
        Me.Rdo看護 = New System.Windows.Forms.RadioButton
        Me.baseサービス種類.SuspendLayout()
        Me.zBase提供時間.SuspendLayout()
        Me.grp小規模多機能.SuspendLayout()
        Me.grp保険外サービス.SuspendLayout()
        Me.grp訪問介護.SuspendLayout()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.line.SuspendLayout()
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDuration
        '
        Me.lblDuration.AutoSize = True
        Me.lblDuration.BackColor = System.Drawing.Color.Gainsboro
        Me.lblDuration.Location = New System.Drawing.Point(195, 6)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(77, 12)
        Me.lblDuration.TabIndex = 18
        Me.lblDuration.Text = "【　　　分未満】"
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.BackColor = System.Drawing.Color.Gainsboro
        Me.lblFrom.Location = New System.Drawing.Point(119, 5)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(17, 12)
        Me.lblFrom.TabIndex = 17
        Me.lblFrom.Text = "～"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(332, 126)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(74, 19)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "ＯＫ"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(416, 126)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(74, 19)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "ｷｬﾝｾﾙ"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Gainsboro
        Me.Label35.Location = New System.Drawing.Point(3, 5)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 12)
        Me.Label35.TabIndex = 4
        Me.Label35.Text = "提供時間"
        '
        'btn削除
        '
        Me.btn削除.Location = New System.Drawing.Point(252, 126)
        Me.btn削除.Name = "btn削除"
        Me.btn削除.Size = New System.Drawing.Size(54, 19)
        Me.btn削除.TabIndex = 342
        Me.btn削除.Text = "削除"
        Me.btn削除.UseVisualStyleBackColor = True
        '
        'baseサービス種類
        '
        Me.baseサービス種類.BackColor = System.Drawing.Color.Gainsboro
        Me.baseサービス種類.Controls.Add(Me.zBase提供時間)
        Me.baseサービス種類.Controls.Add(Me.grp小規模多機能)
        Me.baseサービス種類.Controls.Add(Me.grp保険外サービス)
        Me.baseサービス種類.Controls.Add(Me.grp訪問介護)
        Me.baseサービス種類.Controls.Add(Me.lblサービス種類タイトル)
        Me.baseサービス種類.Controls.Add(Me.btn削除)
        Me.baseサービス種類.Controls.Add(Me.picタイトル)
        Me.baseサービス種類.Controls.Add(Me.lblMsg)
        Me.baseサービス種類.Controls.Add(Me.line)
        Me.baseサービス種類.Controls.Add(Me.btnOK)
        Me.baseサービス種類.Controls.Add(Me.btnCancel)
        Me.baseサービス種類.Controls.Add(Me.base背景)
        Me.baseサービス種類.Location = New System.Drawing.Point(0, 2)
        Me.baseサービス種類.Name = "baseサービス種類"
        Me.baseサービス種類.Size = New System.Drawing.Size(505, 156)
        Me.baseサービス種類.TabIndex = 328
        '
        'zBase提供時間
        '
        Me.zBase提供時間.Controls.Add(Me.Label35)
        Me.zBase提供時間.Controls.Add(Me.lblFrom)
        Me.zBase提供時間.Controls.Add(Me.lblDuration)
        Me.zBase提供時間.Controls.Add(Me.time開始時間)
        Me.zBase提供時間.Controls.Add(Me.time終了時間)
        Me.zBase提供時間.Location = New System.Drawing.Point(171, 50)
        Me.zBase提供時間.Name = "zBase提供時間"
        Me.zBase提供時間.Size = New System.Drawing.Size(331, 24)
        Me.zBase提供時間.TabIndex = 364
        '
        'time開始時間
        '
        Me.time開始時間.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time開始時間.Location = New System.Drawing.Point(74, 2)
        Me.time開始時間.Name = "time開始時間"
        Me.time開始時間.Size = New System.Drawing.Size(38, 19)
        Me.time開始時間.TabIndex = 2
        '
        'time終了時間
        '
        Me.time終了時間.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.time終了時間.Location = New System.Drawing.Point(140, 2)
        Me.time終了時間.Name = "time終了時間"
        Me.time終了時間.Size = New System.Drawing.Size(38, 19)
        Me.time終了時間.TabIndex = 3
        '
        'grp小規模多機能
        '
        Me.grp小規模多機能.Controls.Add(Me.Rdo看護)
        Me.grp小規模多機能.Controls.Add(Me.Rdo宿泊)
        Me.grp小規模多機能.Controls.Add(Me.Rdo通い)
        Me.grp小規模多機能.Controls.Add(Me.Label2)
        Me.grp小規模多機能.Controls.Add(Me.Rdo訪問)
        Me.grp小規模多機能.Location = New System.Drawing.Point(171, 10)
        Me.grp小規模多機能.Name = "grp小規模多機能"
        Me.grp小規模多機能.Size = New System.Drawing.Size(331, 21)
        Me.grp小規模多機能.TabIndex = 363
        Me.grp小規模多機能.Visible = False
        '
        'Rdo宿泊
        '
        Me.Rdo宿泊.AutoSize = True
        Me.Rdo宿泊.BackColor = System.Drawing.Color.Gainsboro
        Me.Rdo宿泊.Location = New System.Drawing.Point(250, 3)
        Me.Rdo宿泊.Name = "Rdo宿泊"
        Me.Rdo宿泊.Size = New System.Drawing.Size(47, 16)
        Me.Rdo宿泊.TabIndex = 363
        Me.Rdo宿泊.TabStop = True
        Me.Rdo宿泊.Tag = ""
        Me.Rdo宿泊.Text = "宿泊"
        Me.Rdo宿泊.UseVisualStyleBackColor = False
        '
        'Rdo通い
        '
        Me.Rdo通い.AutoSize = True
        Me.Rdo通い.BackColor = System.Drawing.Color.Gainsboro
        Me.Rdo通い.Location = New System.Drawing.Point(199, 3)
        Me.Rdo通い.Name = "Rdo通い"
        Me.Rdo通い.Size = New System.Drawing.Size(45, 16)
        Me.Rdo通い.TabIndex = 362
        Me.Rdo通い.TabStop = True
        Me.Rdo通い.Tag = ""
        Me.Rdo通い.Text = "通い"
        Me.Rdo通い.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Location = New System.Drawing.Point(4, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 12)
        Me.Label2.TabIndex = 361
        Me.Label2.Text = "サービス種別"
        '
        'Rdo訪問
        '
        Me.Rdo訪問.AutoSize = True
        Me.Rdo訪問.BackColor = System.Drawing.Color.Gainsboro
        Me.Rdo訪問.Location = New System.Drawing.Point(75, 3)
        Me.Rdo訪問.Name = "Rdo訪問"
        Me.Rdo訪問.Size = New System.Drawing.Size(47, 16)
        Me.Rdo訪問.TabIndex = 360
        Me.Rdo訪問.TabStop = True
        Me.Rdo訪問.Tag = ""
        Me.Rdo訪問.Text = "訪問"
        Me.Rdo訪問.UseVisualStyleBackColor = False
        '
        'grp保険外サービス
        '
        Me.grp保険外サービス.Controls.Add(Me.Label1)
        Me.grp保険外サービス.Controls.Add(Me.hist保険外サービス_名称)
        Me.grp保険外サービス.Location = New System.Drawing.Point(171, 78)
        Me.grp保険外サービス.Name = "grp保険外サービス"
        Me.grp保険外サービス.Size = New System.Drawing.Size(309, 32)
        Me.grp保険外サービス.TabIndex = 360
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(4, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 12)
        Me.Label1.TabIndex = 361
        Me.Label1.Text = "保険外サービス名称"
        '
        'hist保険外サービス_名称
        '
        Me.hist保険外サービス_名称._MyMax漢字文字数 = 16
        Me.hist保険外サービス_名称._Myかな漢字モード = True
        Me.hist保険外サービス_名称._Myかな漢字モード_半角カタカナ固定 = False
        Me.hist保険外サービス_名称._Myツールチップ = Nothing
        Me.hist保険外サービス_名称._Myデータ取得または設定 = ""
        Me.hist保険外サービス_名称._Myヒストリ項目名 = "計画書_サービス種類"
        Me.hist保険外サービス_名称.BackColor = System.Drawing.Color.White
        Me.hist保険外サービス_名称.Location = New System.Drawing.Point(106, 5)
        Me.hist保険外サービス_名称.Name = "hist保険外サービス_名称"
        Me.hist保険外サービス_名称.Size = New System.Drawing.Size(200, 20)
        Me.hist保険外サービス_名称.TabIndex = 360
        '
        'grp訪問介護
        '
        Me.grp訪問介護.Controls.Add(Me.radioサービス区分_乗降)
        Me.grp訪問介護.Controls.Add(Me.Label25)
        Me.grp訪問介護.Controls.Add(Me.radioサービス区分_身体)
        Me.grp訪問介護.Location = New System.Drawing.Point(171, 28)
        Me.grp訪問介護.Name = "grp訪問介護"
        Me.grp訪問介護.Size = New System.Drawing.Size(309, 21)
        Me.grp訪問介護.TabIndex = 359
        '
        'radioサービス区分_乗降
        '
        Me.radioサービス区分_乗降.AutoSize = True
        Me.radioサービス区分_乗降.BackColor = System.Drawing.Color.Gainsboro
        Me.radioサービス区分_乗降.Location = New System.Drawing.Point(220, 3)
        Me.radioサービス区分_乗降.Name = "radioサービス区分_乗降"
        Me.radioサービス区分_乗降.Size = New System.Drawing.Size(71, 16)
        Me.radioサービス区分_乗降.TabIndex = 362
        Me.radioサービス区分_乗降.TabStop = True
        Me.radioサービス区分_乗降.Tag = ""
        Me.radioサービス区分_乗降.Text = "通院乗降"
        Me.radioサービス区分_乗降.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Gainsboro
        Me.Label25.Location = New System.Drawing.Point(4, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(66, 12)
        Me.Label25.TabIndex = 361
        Me.Label25.Text = "サービス区分"
        '
        'radioサービス区分_身体
        '
        Me.radioサービス区分_身体.AutoSize = True
        Me.radioサービス区分_身体.BackColor = System.Drawing.Color.Gainsboro
        Me.radioサービス区分_身体.Location = New System.Drawing.Point(75, 3)
        Me.radioサービス区分_身体.Name = "radioサービス区分_身体"
        Me.radioサービス区分_身体.Size = New System.Drawing.Size(131, 16)
        Me.radioサービス区分_身体.TabIndex = 360
        Me.radioサービス区分_身体.TabStop = True
        Me.radioサービス区分_身体.Tag = ""
        Me.radioサービス区分_身体.Text = "身体介護＆生活援助"
        Me.radioサービス区分_身体.UseVisualStyleBackColor = False
        '
        'lblサービス種類タイトル
        '
        Me.lblサービス種類タイトル.AutoSize = True
        Me.lblサービス種類タイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lblサービス種類タイトル.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサービス種類タイトル.Location = New System.Drawing.Point(12, 6)
        Me.lblサービス種類タイトル.Name = "lblサービス種類タイトル"
        Me.lblサービス種類タイトル.Size = New System.Drawing.Size(126, 12)
        Me.lblサービス種類タイトル.TabIndex = 357
        Me.lblサービス種類タイトル.Text = "吹き出し_計画書_共通"
        Me.lblサービス種類タイトル.UseWaitCursor = True
        Me.lblサービス種類タイトル.Visible = False
        '
        'picタイトル
        '
        Me.picタイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.picタイトル.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picタイトル.Location = New System.Drawing.Point(3, 3)
        Me.picタイトル.Name = "picタイトル"
        Me.picタイトル.Size = New System.Drawing.Size(499, 18)
        Me.picタイトル.TabIndex = 0
        Me.picタイトル.TabStop = False
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMsg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMsg.Location = New System.Drawing.Point(10, 128)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(197, 12)
        Me.lblMsg.TabIndex = 337
        Me.lblMsg.Text = "カレンダーから対象日を指定してください。"
        '
        'line
        '
        Me.line.Controls.Add(Me.line_gray)
        Me.line.Controls.Add(Me.line_white)
        Me.line.Location = New System.Drawing.Point(11, 118)
        Me.line.Name = "line"
        Me.line.Size = New System.Drawing.Size(480, 2)
        Me.line.TabIndex = 333
        '
        'line_gray
        '
        Me.line_gray.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.line_gray.Location = New System.Drawing.Point(0, 0)
        Me.line_gray.Name = "line_gray"
        Me.line_gray.Size = New System.Drawing.Size(480, 1)
        Me.line_gray.TabIndex = 331
        Me.line_gray.TabStop = False
        '
        'line_white
        '
        Me.line_white.BackColor = System.Drawing.Color.White
        Me.line_white.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.line_white.Location = New System.Drawing.Point(0, 1)
        Me.line_white.Name = "line_white"
        Me.line_white.Size = New System.Drawing.Size(480, 1)
        Me.line_white.TabIndex = 332
        Me.line_white.TabStop = False
        '
        'base背景
        '
        Me.base背景.Dock = System.Windows.Forms.DockStyle.Fill
        Me.base背景.Location = New System.Drawing.Point(0, 0)
        Me.base背景.Name = "base背景"
        Me.base背景.Size = New System.Drawing.Size(505, 156)
        Me.base背景.TabIndex = 341
        Me.base背景.TabStop = False
        '
        'Rdo看護
        '
        Me.Rdo看護.AutoSize = True
        Me.Rdo看護.BackColor = System.Drawing.Color.Gainsboro
        Me.Rdo看護.Location = New System.Drawing.Point(125, 3)
        Me.Rdo看護.Name = "Rdo看護"
        Me.Rdo看護.Size = New System.Drawing.Size(71, 16)
        Me.Rdo看護.TabIndex = 364
        Me.Rdo看護.TabStop = True
        Me.Rdo看護.Tag = ""
        Me.Rdo看護.Text = "訪問看護"
        Me.Rdo看護.UseVisualStyleBackColor = False
        '
        'f吹き出し_計画書_共通
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(505, 162)
        Me.Controls.Add(Me.baseサービス種類)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "f吹き出し_計画書_共通"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "f吹き出し_計画書_共通"
        Me.TopMost = True
        Me.baseサービス種類.ResumeLayout(False)
        Me.baseサービス種類.PerformLayout()
        Me.zBase提供時間.ResumeLayout(False)
        Me.zBase提供時間.PerformLayout()
        Me.grp小規模多機能.ResumeLayout(False)
        Me.grp小規模多機能.PerformLayout()
        Me.grp保険外サービス.ResumeLayout(False)
        Me.grp保険外サービス.PerformLayout()
        Me.grp訪問介護.ResumeLayout(False)
        Me.grp訪問介護.PerformLayout()
        CType(Me.picタイトル, System.ComponentModel.ISupportInitialize).EndInit()
        Me.line.ResumeLayout(False)
        CType(Me.line_gray, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.line_white, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.base背景, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents base背景 As System.Windows.Forms.PictureBox
    Friend WithEvents btn削除 As System.Windows.Forms.Button
    Friend WithEvents picタイトル As System.Windows.Forms.PictureBox
    Friend WithEvents baseサービス種類 As System.Windows.Forms.Panel
    Friend WithEvents lblサービス種類タイトル As System.Windows.Forms.Label
    Friend WithEvents time終了時間 As TelmeVik.MyTime
    Friend WithEvents time開始時間 As TelmeVik.MyTime
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents line As System.Windows.Forms.Panel
    Friend WithEvents line_gray As System.Windows.Forms.PictureBox
    Friend WithEvents line_white As System.Windows.Forms.PictureBox
    Friend WithEvents grp訪問介護 As System.Windows.Forms.Panel
    Friend WithEvents radioサービス区分_乗降 As System.Windows.Forms.RadioButton
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents radioサービス区分_身体 As System.Windows.Forms.RadioButton
    Friend WithEvents hist保険外サービス_名称 As TelmeVik.MyHistoryCombo
    Friend WithEvents grp保険外サービス As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grp小規模多機能 As System.Windows.Forms.Panel
    Friend WithEvents Rdo通い As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Rdo訪問 As System.Windows.Forms.RadioButton
    Friend WithEvents Rdo宿泊 As System.Windows.Forms.RadioButton
    Friend WithEvents zBase提供時間 As System.Windows.Forms.Panel
    Friend WithEvents Rdo看護 As System.Windows.Forms.RadioButton
End Class
