''' <summary>
''' Edits one month's receivable record from the receivable list (cV4_請求_売掛入金管理): the
''' adjustment with its comment, what was collected and when for the record's payment method,
''' the uncollected and carry-to-next-month flags, and the note. OK writes the values into
''' 売掛入金データ and recalculates it against 前月分_売掛入金データ.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class dlg利用者請求_売掛入金管理金額設定
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The record being edited. Load reads it with no null check, so the caller must set it before
    ''' showing the dialog; OK writes the edited values back into it.
    ''' </summary>
    Public 売掛入金データ As cV4_データ_売掛入金
    ''' <summary>
    ''' Passed to Calc金額計算 when OK is pressed, so the recalculation runs against the previous
    ''' month's record.
    ''' </summary>
    Public 前月分_売掛入金データ As cV4_データ_売掛入金
    Public 翌月分_売掛入金データ As cV4_データ_売掛入金

    Friend WithEvents lbl利用者 As System.Windows.Forms.Label
    Friend WithEvents lbl前月繰越分 As System.Windows.Forms.Label
    Friend WithEvents lbl当月請求金額 As System.Windows.Forms.Label
    Friend WithEvents txt当月調整金額 As System.Windows.Forms.TextBox
    Friend WithEvents txt当月調整金額コメント As System.Windows.Forms.TextBox
    Friend WithEvents txt回収済み金額 As System.Windows.Forms.TextBox
    Friend WithEvents date回収日 As MyDate
    Friend WithEvents chk未回収 As System.Windows.Forms.CheckBox
    Friend WithEvents chk翌月へ繰越し As System.Windows.Forms.CheckBox
    Friend WithEvents txt備考 As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl利用者 = New System.Windows.Forms.Label
        Me.lbl前月繰越分 = New System.Windows.Forms.Label
        Me.lbl当月請求金額 = New System.Windows.Forms.Label
        Me.txt当月調整金額 = New System.Windows.Forms.TextBox
        Me.txt当月調整金額コメント = New System.Windows.Forms.TextBox
        Me.txt回収済み金額 = New System.Windows.Forms.TextBox
        Me.date回収日 = New MyDate
        Me.chk未回収 = New System.Windows.Forms.CheckBox
        Me.chk翌月へ繰越し = New System.Windows.Forms.CheckBox
        Me.txt備考 = New System.Windows.Forms.TextBox
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Dim captions As String() = {"前月繰越分", "当月請求金額", "当月調整金額", "調整コメント", "回収済み金額", "回収日", "", "", "備考"}
        Dim fields As System.Windows.Forms.Control() = {Me.lbl前月繰越分, Me.lbl当月請求金額, Me.txt当月調整金額, Me.txt当月調整金額コメント, Me.txt回収済み金額, Me.date回収日, Me.chk未回収, Me.chk翌月へ繰越し, Me.txt備考}
        Dim names As String() = {"lbl前月繰越分", "lbl当月請求金額", "txt当月調整金額", "txt当月調整金額コメント", "txt回収済み金額", "date回収日", "chk未回収", "chk翌月へ繰越し", "txt備考"}
        Dim widths As Integer() = {100, 100, 100, 260, 100, 125, 200, 200, 260}
        Me.lbl利用者.AutoSize = True
        Me.lbl利用者.Location = New System.Drawing.Point(20, 16)
        Me.lbl利用者.Name = "lbl利用者"
        Me.Controls.Add(Me.lbl利用者)
        For i As Integer = 0 To fields.Length - 1
            If captions(i) <> "" Then
                Dim cap As New System.Windows.Forms.Label
                cap.AutoSize = True
                cap.Location = New System.Drawing.Point(20, 48 + i * 28)
                cap.Text = captions(i)
                Me.Controls.Add(cap)
            End If
            fields(i).Location = New System.Drawing.Point(120, 44 + i * 28)
            fields(i).Name = names(i)
            fields(i).Size = New System.Drawing.Size(widths(i), If(i = 8, 40, 19))
            fields(i).TabIndex = i
            Me.Controls.Add(fields(i))
        Next
        Me.lbl前月繰越分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl当月請求金額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txt当月調整金額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt回収済み金額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chk未回収.Text = "未回収"
        Me.chk翌月へ繰越し.Text = "翌月へ繰越す"
        Me.txt備考.Multiline = True
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(200, 320)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(85, 23)
        Me.OK_Button.TabIndex = 20
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(295, 320)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(85, 23)
        Me.Cancel_Button.TabIndex = 21
        Me.Cancel_Button.Text = "キャンセル"
        '
        'dlg利用者請求_売掛入金管理金額設定
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(400, 358)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlg利用者請求_売掛入金管理金額設定"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "売掛入金管理 金額設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Private Sub dlg利用者請求_売掛入金管理金額設定_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With 売掛入金データ
            ' 対象年月 holds year and month as one number: integer division by 100 gives the year and
            ' Mod 100 gives the month.
            lbl利用者.Text = String.Format("{0}　{1}年{2}月分　{3}", .氏名, .対象年月 \ 100, .対象年月 Mod 100, .支払い方法)
            lbl前月繰越分.Text = Format(._p支払い方法_前月繰越分, "#,0")
            lbl当月請求金額.Text = Format(._p当月_請求金額, "#,0")
            ' Uses the same Null2Int conversion that OK_Button_Click uses when it checks whether
            ' the adjustment changed.
            txt当月調整金額.Text = CStr(mAdo.Null2Int(.当月調整金額1))
            txt当月調整金額コメント.Text = .当月調整金額1コメント
            txt回収済み金額.Text = CStr(._p支払い方法_回収済み金額)
            date回収日._My日付 = ._p支払い方法_回収日
            ' Auto debit has no uncollected flag; its result comes from the bank's file.
            chk未回収.Enabled = (._p支払い方法 <> cV4_データ_売掛入金.en支払い方法.口座自動引落)
            chk未回収.Checked = ._p支払い方法_未回収フラグ
            chk翌月へ繰越し.Checked = 翌月へ繰越しフラグ
            txt備考.Text = .備考
        End With
    End Sub

    ''' <summary>The carry-to-next-month flag of the record's payment method.</summary>
    Private Property 翌月へ繰越しフラグ As Boolean
        Get
            ' The payment method picks which of the four flag fields is read. Any method other
            ' than the three named ones uses the その他 field.
            With 売掛入金データ
                Select Case ._p支払い方法
                    Case cV4_データ_売掛入金.en支払い方法.口座自動引落 : Return .自動引落し_翌月へ繰越しフラグ
                    Case cV4_データ_売掛入金.en支払い方法.指定口座振込 : Return .口座振込み_翌月へ繰越しフラグ
                    Case cV4_データ_売掛入金.en支払い方法.現金集金 : Return .現金集金_翌月へ繰越しフラグ
                    Case Else : Return .その他_翌月へ繰越しフラグ
                End Select
            End With
        End Get
        Set(ByVal value As Boolean)
            With 売掛入金データ
                Select Case ._p支払い方法
                    Case cV4_データ_売掛入金.en支払い方法.口座自動引落 : .自動引落し_翌月へ繰越しフラグ = value
                    Case cV4_データ_売掛入金.en支払い方法.指定口座振込 : .口座振込み_翌月へ繰越しフラグ = value
                    Case cV4_データ_売掛入金.en支払い方法.現金集金 : .現金集金_翌月へ繰越しフラグ = value
                    Case Else : .その他_翌月へ繰越しフラグ = value
                End Select
            End With
        End Set
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Text that IsNumeric accepts but that lies outside the Integer range makes CInt below
        ' throw. Decimal text is rounded by CInt, for example "2.5" becomes 2.
        If Not IsNumeric(txt当月調整金額.Text) OrElse Not IsNumeric(txt回収済み金額.Text) Then
            MsgBox("金額は数字で入力してください")
            Exit Sub
        End If
        Dim 調整 As Integer = CInt(txt当月調整金額.Text)
        Dim 回収 As Integer = CInt(txt回収済み金額.Text)
        With 売掛入金データ
            ' The set date is refreshed only when the amount differs from the stored one, so
            ' saving an unchanged adjustment keeps its earlier date.
            If 調整 <> mAdo.Null2Int(.当月調整金額1) Then .当月調整金額1設定_年月日 = fc.d日付関係.当日()
            .当月調整金額1 = 調整
            .当月調整金額1コメント = txt当月調整金額コメント.Text
            ' The collected amount goes only into the field for the record's payment method; the
            ' other methods' amounts are left as they are.
            Select Case ._p支払い方法
                Case cV4_データ_売掛入金.en支払い方法.口座自動引落 : ._p自動引落し_回収済み金額 = 回収
                Case cV4_データ_売掛入金.en支払い方法.指定口座振込 : .口座振込み_回収済み金額 = 回収
                Case cV4_データ_売掛入金.en支払い方法.現金集金 : .現金集金_回収済み金額 = 回収
                Case Else : .その他_回収済み金額 = 回収
            End Select
            .Set支払い方法_回収日(date回収日._My日付)
            ._p支払い方法_未回収フラグ = chk未回収.Checked
            翌月へ繰越しフラグ = chk翌月へ繰越し.Checked
            .備考 = txt備考.Text
            ' The per-method billing amount is set before Calc金額計算, so the recalculation uses the
            ' values written above.
            .Set支払い方法_当月請求金額()
            .Calc金額計算(前月分_売掛入金データ)
        End With
        ' OK is how the caller tells a save from a cancel. The Cancel button returns Cancel and
        ' leaves the record untouched.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
