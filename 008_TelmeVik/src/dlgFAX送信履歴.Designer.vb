<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgFAX送信履歴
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.dgvHistory = New System.Windows.Forms.DataGridView
        Me.bgWorker = New System.ComponentModel.BackgroundWorker
        Me.cbo送信先事業所 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblProcessing = New System.Windows.Forms.Label
        Me.lbl注記 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbo送信年月 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl枚 = New System.Windows.Forms.Label
        Me.lbl正常枚数 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblFAX種別 = New System.Windows.Forms.Label
        Me.cboFAX種別 = New System.Windows.Forms.ComboBox
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFAX種別 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col送信日時 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col対象年月 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col送信先事業所名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col利用者数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col枚数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col再送信フラグ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col送信先FAX番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col結果 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col送信キー = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colダウンロード = New System.Windows.Forms.DataGridViewButtonColumn
        Me.col再送信実行 = New System.Windows.Forms.DataGridViewButtonColumn
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.Location = New System.Drawing.Point(911, 590)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(91, 24)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "閉じる"
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdate.Location = New System.Drawing.Point(884, 14)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(118, 31)
        Me.btnUpdate.TabIndex = 6
        Me.btnUpdate.Text = "最新データを取得"
        '
        'dgvHistory
        '
        Me.dgvHistory.AllowUserToAddRows = False
        Me.dgvHistory.AllowUserToDeleteRows = False
        Me.dgvHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvHistory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFAX種別, Me.col送信日時, Me.col対象年月, Me.col送信先事業所名, Me.col利用者数, Me.col枚数, Me.col再送信フラグ, Me.col送信先FAX番号, Me.col結果, Me.col送信キー, Me.colダウンロード, Me.col再送信実行})
        Me.dgvHistory.Location = New System.Drawing.Point(12, 63)
        Me.dgvHistory.Name = "dgvHistory"
        Me.dgvHistory.ReadOnly = True
        Me.dgvHistory.RowTemplate.Height = 30
        Me.dgvHistory.Size = New System.Drawing.Size(990, 496)
        Me.dgvHistory.TabIndex = 7
        '
        'bgWorker
        '
        Me.bgWorker.WorkerSupportsCancellation = True
        '
        'cbo送信先事業所
        '
        Me.cbo送信先事業所.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo送信先事業所.FormattingEnabled = True
        Me.cbo送信先事業所.Location = New System.Drawing.Point(377, 17)
        Me.cbo送信先事業所.Name = "cbo送信先事業所"
        Me.cbo送信先事業所.Size = New System.Drawing.Size(331, 20)
        Me.cbo送信先事業所.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(296, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "送信先事業所"
        '
        'lblProcessing
        '
        Me.lblProcessing.AutoSize = True
        Me.lblProcessing.ForeColor = System.Drawing.Color.Blue
        Me.lblProcessing.Location = New System.Drawing.Point(714, 23)
        Me.lblProcessing.Name = "lblProcessing"
        Me.lblProcessing.Size = New System.Drawing.Size(151, 12)
        Me.lblProcessing.TabIndex = 8
        Me.lblProcessing.Text = "送信履歴を取得しています・・・"
        Me.lblProcessing.Visible = False
        '
        'lbl注記
        '
        Me.lbl注記.AutoSize = True
        Me.lbl注記.Location = New System.Drawing.Point(536, 579)
        Me.lbl注記.Name = "lbl注記"
        Me.lbl注記.Size = New System.Drawing.Size(330, 12)
        Me.lbl注記.TabIndex = 9
        Me.lbl注記.Text = "※送信依頼後、履歴に反映されるまでに数分かかる場合があります。"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(146, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "送信年月"
        '
        'cbo送信年月
        '
        Me.cbo送信年月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo送信年月.FormattingEnabled = True
        Me.cbo送信年月.Location = New System.Drawing.Point(201, 17)
        Me.cbo送信年月.Name = "cbo送信年月"
        Me.cbo送信年月.Size = New System.Drawing.Size(88, 20)
        Me.cbo送信年月.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 578)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 12)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "送信枚数："
        '
        'lbl枚
        '
        Me.lbl枚.AutoSize = True
        Me.lbl枚.Location = New System.Drawing.Point(130, 578)
        Me.lbl枚.Name = "lbl枚"
        Me.lbl枚.Size = New System.Drawing.Size(17, 12)
        Me.lbl枚.TabIndex = 28
        Me.lbl枚.Text = "枚"
        '
        'lbl正常枚数
        '
        Me.lbl正常枚数.Location = New System.Drawing.Point(85, 578)
        Me.lbl正常枚数.Name = "lbl正常枚数"
        Me.lbl正常枚数.Size = New System.Drawing.Size(39, 16)
        Me.lbl正常枚数.TabIndex = 27
        Me.lbl正常枚数.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(536, 597)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(242, 12)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "※送信履歴は直近60日分のみ閲覧が可能です。"
        '
        'lblFAX種別
        '
        Me.lblFAX種別.AutoSize = True
        Me.lblFAX種別.Location = New System.Drawing.Point(15, 21)
        Me.lblFAX種別.Name = "lblFAX種別"
        Me.lblFAX種別.Size = New System.Drawing.Size(29, 12)
        Me.lblFAX種別.TabIndex = 0
        Me.lblFAX種別.Text = "種別"
        '
        'cboFAX種別
        '
        Me.cboFAX種別.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFAX種別.FormattingEnabled = True
        Me.cboFAX種別.Location = New System.Drawing.Point(48, 17)
        Me.cboFAX種別.Name = "cboFAX種別"
        Me.cboFAX種別.Size = New System.Drawing.Size(92, 20)
        Me.cboFAX種別.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "FAX種別タイトル"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn1.HeaderText = "種"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 25
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "送信日時"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Format = "G"
        DataGridViewCellStyle4.NullValue = Nothing
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn2.HeaderText = "送信日時"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 115
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "対象年月"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn3.HeaderText = "対象年月"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 76
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "送信先事業所名"
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn4.HeaderText = "送信先事業所名"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "利用者数"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn5.HeaderText = "利用者数"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 76
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "枚数"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn6.HeaderText = "枚数"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 55
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "再送信"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn7.HeaderText = "再"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 30
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "送信先FAX番号"
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn8.HeaderText = "送信先FAX番号"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 110
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "結果"
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn9.HeaderText = "結果"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "送信キー"
        Me.DataGridViewTextBoxColumn10.HeaderText = "送信キー"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'colFAX種別
        '
        Me.colFAX種別.DataPropertyName = "FAX種別タイトル"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colFAX種別.DefaultCellStyle = DataGridViewCellStyle12
        Me.colFAX種別.HeaderText = "種"
        Me.colFAX種別.Name = "colFAX種別"
        Me.colFAX種別.ReadOnly = True
        Me.colFAX種別.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colFAX種別.Width = 25
        '
        'col送信日時
        '
        Me.col送信日時.DataPropertyName = "送信日時"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.Format = "G"
        DataGridViewCellStyle13.NullValue = Nothing
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col送信日時.DefaultCellStyle = DataGridViewCellStyle13
        Me.col送信日時.HeaderText = "送信日時"
        Me.col送信日時.Name = "col送信日時"
        Me.col送信日時.ReadOnly = True
        Me.col送信日時.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.col送信日時.Width = 115
        '
        'col対象年月
        '
        Me.col対象年月.DataPropertyName = "対象年月"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.NullValue = Nothing
        Me.col対象年月.DefaultCellStyle = DataGridViewCellStyle14
        Me.col対象年月.HeaderText = "対象年月"
        Me.col対象年月.Name = "col対象年月"
        Me.col対象年月.ReadOnly = True
        Me.col対象年月.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.col対象年月.Width = 76
        '
        'col送信先事業所名
        '
        Me.col送信先事業所名.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col送信先事業所名.DataPropertyName = "送信先事業所名"
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col送信先事業所名.DefaultCellStyle = DataGridViewCellStyle15
        Me.col送信先事業所名.HeaderText = "送信先事業所名"
        Me.col送信先事業所名.Name = "col送信先事業所名"
        Me.col送信先事業所名.ReadOnly = True
        Me.col送信先事業所名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'col利用者数
        '
        Me.col利用者数.DataPropertyName = "利用者数"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col利用者数.DefaultCellStyle = DataGridViewCellStyle16
        Me.col利用者数.HeaderText = "利用者数"
        Me.col利用者数.Name = "col利用者数"
        Me.col利用者数.ReadOnly = True
        Me.col利用者数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.col利用者数.Width = 76
        '
        'col枚数
        '
        Me.col枚数.DataPropertyName = "枚数"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.col枚数.DefaultCellStyle = DataGridViewCellStyle17
        Me.col枚数.HeaderText = "枚数"
        Me.col枚数.Name = "col枚数"
        Me.col枚数.ReadOnly = True
        Me.col枚数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.col枚数.Width = 55
        '
        'col再送信フラグ
        '
        Me.col再送信フラグ.DataPropertyName = "再送信"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.col再送信フラグ.DefaultCellStyle = DataGridViewCellStyle18
        Me.col再送信フラグ.HeaderText = "再"
        Me.col再送信フラグ.Name = "col再送信フラグ"
        Me.col再送信フラグ.ReadOnly = True
        Me.col再送信フラグ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.col再送信フラグ.Width = 30
        '
        'col送信先FAX番号
        '
        Me.col送信先FAX番号.DataPropertyName = "送信先FAX番号"
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.col送信先FAX番号.DefaultCellStyle = DataGridViewCellStyle19
        Me.col送信先FAX番号.HeaderText = "送信先FAX番号"
        Me.col送信先FAX番号.Name = "col送信先FAX番号"
        Me.col送信先FAX番号.ReadOnly = True
        Me.col送信先FAX番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.col送信先FAX番号.Width = 110
        '
        'col結果
        '
        Me.col結果.DataPropertyName = "結果"
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col結果.DefaultCellStyle = DataGridViewCellStyle2
        Me.col結果.HeaderText = "結果"
        Me.col結果.Name = "col結果"
        Me.col結果.ReadOnly = True
        Me.col結果.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.col結果.Width = 80
        '
        'col送信キー
        '
        Me.col送信キー.DataPropertyName = "送信キー"
        Me.col送信キー.HeaderText = "送信キー"
        Me.col送信キー.Name = "col送信キー"
        Me.col送信キー.ReadOnly = True
        Me.col送信キー.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.col送信キー.Visible = False
        '
        'colダウンロード
        '
        Me.colダウンロード.HeaderText = "ダウンロード"
        Me.colダウンロード.Name = "colダウンロード"
        Me.colダウンロード.ReadOnly = True
        Me.colダウンロード.Text = "ダウンロード"
        Me.colダウンロード.UseColumnTextForButtonValue = True
        Me.colダウンロード.Width = 90
        '
        'col再送信実行
        '
        Me.col再送信実行.HeaderText = "再送信"
        Me.col再送信実行.Name = "col再送信実行"
        Me.col再送信実行.ReadOnly = True
        Me.col再送信実行.Text = "再送信"
        Me.col再送信実行.UseColumnTextForButtonValue = True
        Me.col再送信実行.Width = 70
        '
        'dlgFAX送信履歴
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 626)
        Me.Controls.Add(Me.cboFAX種別)
        Me.Controls.Add(Me.lblFAX種別)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbl枚)
        Me.Controls.Add(Me.lbl正常枚数)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbo送信年月)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl注記)
        Me.Controls.Add(Me.lblProcessing)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbo送信先事業所)
        Me.Controls.Add(Me.dgvHistory)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgFAX送信履歴"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FAX送信履歴"
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents dgvHistory As System.Windows.Forms.DataGridView
    Friend WithEvents bgWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents cbo送信先事業所 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblProcessing As System.Windows.Forms.Label
    Friend WithEvents lbl注記 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbo送信年月 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl枚 As System.Windows.Forms.Label
    Friend WithEvents lbl正常枚数 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblFAX種別 As System.Windows.Forms.Label
    Friend WithEvents cboFAX種別 As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFAX種別 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col送信日時 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col対象年月 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col送信先事業所名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col利用者数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col枚数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col再送信フラグ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col送信先FAX番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col結果 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col送信キー As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colダウンロード As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents col再送信実行 As System.Windows.Forms.DataGridViewButtonColumn
End Class
