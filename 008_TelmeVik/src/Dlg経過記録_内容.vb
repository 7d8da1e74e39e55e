''' <summary>
''' Picks a progress-record sentence (M_記録設定_経過記録, 項目名 経過記録_内容, kept by dlg経過記録_設定)
''' for the 経過記録_内容 box: the list can be narrowed by classification, the chosen sentence can be
''' edited, and 挿入/上書 hand it back through 値 together with its classification and place.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class Dlg経過記録_内容
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set from the edited text only when 挿入 or 上書 closes the dialog; the two flags say which one
    ''' did, and both stay False when the dialog is cancelled or closed from the title bar.
    ''' </summary>
    Public 値 As String = ""
    Public Flg上書 As Boolean = False
    Public Flg挿入 As Boolean = False

    ''' <summary>
    ''' Loaded once in the constructor; m表示中List mirrors the grid row for row, so a grid row index
    ''' picks its record directly.
    ''' </summary>
    Private m文例List As List(Of cデータ_記録設定_経過記録)
    Private m表示中List As New List(Of cデータ_記録設定_経過記録)
    Private m選択 As cデータ_記録設定_経過記録

    Public Sub New(ByVal iTBLName As String, ByVal FieldName As String, ByVal MaxLen As Integer, ByVal DisplayString As String)
        InitializeComponent()
        Me.GroupBox.Text = If(DisplayString = "", FieldName, DisplayString)
        ' Caps the text length, so a MaxLen of 3000 becomes 2000.
        If MaxLen > 2000 Then MaxLen = 2000
        Me.TextBox.MaxLength = MaxLen

        Me.cmb分類._Myヒストリ項目名 = "経過記録_分類"
        Me.cmb分類._Myデータ読込み("", False, True)
        ' The blank first item lists the sentences of every classification.
        Me.cmb分類.ComboBox1.Items.Insert(0, New cComboData(Nothing, Nothing))

        ' Loaded before the handler is attached, because the handler reads this list; make文例List
        ' is then called explicitly so the grid is filled whether or not setting the index raises
        ' the change event.
        m文例List = cデータ_基本.MakeリストOf基本データ(Of cデータ_記録設定_経過記録)("M_記録設定_経過記録", "[項目名] = '経過記録_内容'", "登録seq番号 DESC", "")
        AddHandler Me.cmb分類._MySelectedValueChanged, AddressOf cmb分類_Changed
        Me.cmb分類.ComboBox1.SelectedIndex = 0
        make文例List()
    End Sub

    ''' <summary>The classification of the chosen sentence as its combo item, or Nothing.</summary>
    Public ReadOnly Property get分類comboData() As cComboData
        Get
            ' Matches the sentence's 選択項目 against each item's 内部キー; the blank first item has no
            ' key and is skipped.
            If m選択 Is Nothing OrElse m選択.選択項目 = "" Then Return Nothing
            For Each item As cComboData In Me.cmb分類.ComboBox1.Items
                If item.内部キー IsNot Nothing AndAlso item.内部キー = m選択.選択項目 Then Return item
            Next
            Return Nothing
        End Get
    End Property

    ''' <summary>The place of the chosen sentence, or "".</summary>
    Public ReadOnly Property get場所() As String
        Get
            If m選択 Is Nothing OrElse m選択.場所 Is Nothing Then Return ""
            Return fc.s文字関係.DecodeChar(m選択.場所, True)
        End Get
    End Property

    Private Sub cmb分類_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        make文例List()
    End Sub

    Private Sub make文例List()
        Dim 分類 As cComboData = TryCast(Me.cmb分類.ComboBox1.SelectedItem, cComboData)
        ' No selection or the blank item gives "", which keeps every sentence; with a key of "A",
        ' only records whose 選択項目 is "A" are shown.
        Dim 分類キー As String = If(分類 Is Nothing OrElse 分類.内部キー Is Nothing, "", 分類.内部キー)
        m表示中List.Clear()
        Me.List文例.Rows.Clear()
        For Each rec As cデータ_記録設定_経過記録 In m文例List
            If 分類キー <> "" AndAlso rec.選択項目 <> 分類キー Then Continue For
            m表示中List.Add(rec)
            ' A missing 場所 is shown as an empty cell.
            Me.List文例.Rows.Add(fc.s文字関係.DecodeChar(rec.文例, True), fc.s文字関係.DecodeChar(If(rec.場所, ""), True))
        Next
        ' Clears the choice after every refilter, so 挿入 and 上書 require a row to be picked from the
        ' current list.
        m選択 = Nothing
        Me.TextBox.Text = ""
    End Sub

    Private Sub List文例_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles List文例.SelectionChanged
        ' Guards the index against the parallel list before using it.
        If Me.List文例.CurrentRow Is Nothing OrElse Me.List文例.CurrentRow.Index >= m表示中List.Count Then Exit Sub
        m選択 = m表示中List(Me.List文例.CurrentRow.Index)
        Me.TextBox.Text = fc.s文字関係.DecodeChar(m選択.文例, True)
    End Sub

    Private Sub btn挿入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn挿入.Click
        If m選択 Is Nothing Then
            MsgBox("リストから文章を選択してください。")
        Else
            値 = Me.TextBox.Text
            Flg挿入 = True
            Me.Close()
        End If
    End Sub

    Private Sub btn上書_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn上書.Click
        If m選択 Is Nothing Then
            MsgBox("リストから文章を選択してください。")
        Else
            値 = Me.TextBox.Text
            Flg上書 = True
            Me.Close()
        End If
    End Sub

    Private Sub btnキャンセル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnキャンセル.Click
        値 = ""
        Me.Close()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is disposed even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmb分類 = New TelmeVik.MySentakuCombo
        Me.List文例 = New System.Windows.Forms.DataGridView
        Me.TextBox = New System.Windows.Forms.TextBox
        Me.btn挿入 = New System.Windows.Forms.Button
        Me.btn上書 = New System.Windows.Forms.Button
        Me.btnキャンセル = New System.Windows.Forms.Button
        Me.GroupBox.SuspendLayout()
        CType(Me.List文例, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox
        '
        Me.GroupBox.Controls.Add(Me.Label1)
        Me.GroupBox.Controls.Add(Me.cmb分類)
        Me.GroupBox.Controls.Add(Me.List文例)
        Me.GroupBox.Controls.Add(Me.TextBox)
        Me.GroupBox.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox.Name = "GroupBox"
        Me.GroupBox.Size = New System.Drawing.Size(560, 372)
        Me.GroupBox.TabIndex = 0
        Me.GroupBox.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.Text = "分類："
        '
        'cmb分類
        '
        Me.cmb分類.Location = New System.Drawing.Point(60, 20)
        Me.cmb分類.Name = "cmb分類"
        Me.cmb分類.Size = New System.Drawing.Size(220, 20)
        Me.cmb分類.TabIndex = 0
        '
        'List文例
        '
        Me.List文例.AllowUserToAddRows = False
        Me.List文例.AllowUserToDeleteRows = False
        Me.List文例.AllowUserToResizeRows = False
        Me.List文例.ColumnCount = 2
        Me.List文例.Columns(0).HeaderText = "経過記録内容"
        Me.List文例.Columns(0).Width = 360
        Me.List文例.Columns(1).HeaderText = "場所"
        Me.List文例.Columns(1).Width = 150
        Me.List文例.Location = New System.Drawing.Point(15, 50)
        Me.List文例.MultiSelect = False
        Me.List文例.Name = "List文例"
        Me.List文例.ReadOnly = True
        Me.List文例.RowHeadersVisible = False
        Me.List文例.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.List文例.Size = New System.Drawing.Size(530, 220)
        Me.List文例.TabIndex = 1
        '
        'TextBox
        '
        Me.TextBox.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox.Location = New System.Drawing.Point(15, 280)
        Me.TextBox.Multiline = True
        Me.TextBox.Name = "TextBox"
        Me.TextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox.Size = New System.Drawing.Size(530, 80)
        Me.TextBox.TabIndex = 2
        '
        'btn挿入
        '
        Me.btn挿入.Location = New System.Drawing.Point(300, 394)
        Me.btn挿入.Name = "btn挿入"
        Me.btn挿入.Size = New System.Drawing.Size(86, 26)
        Me.btn挿入.TabIndex = 1
        Me.btn挿入.Text = "挿入"
        '
        'btn上書
        '
        Me.btn上書.Location = New System.Drawing.Point(392, 394)
        Me.btn上書.Name = "btn上書"
        Me.btn上書.Size = New System.Drawing.Size(86, 26)
        Me.btn上書.TabIndex = 2
        Me.btn上書.Text = "上書"
        '
        'btnキャンセル
        '
        Me.btnキャンセル.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnキャンセル.Location = New System.Drawing.Point(484, 394)
        Me.btnキャンセル.Name = "btnキャンセル"
        Me.btnキャンセル.Size = New System.Drawing.Size(86, 26)
        Me.btnキャンセル.TabIndex = 3
        Me.btnキャンセル.Text = "キャンセル"
        '
        'Dlg経過記録_内容
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnキャンセル
        Me.ClientSize = New System.Drawing.Size(584, 432)
        Me.Controls.Add(Me.GroupBox)
        Me.Controls.Add(Me.btn挿入)
        Me.Controls.Add(Me.btn上書)
        Me.Controls.Add(Me.btnキャンセル)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dlg経過記録_内容"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "経過記録 文例"
        Me.GroupBox.ResumeLayout(False)
        Me.GroupBox.PerformLayout()
        CType(Me.List文例, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmb分類 As TelmeVik.MySentakuCombo
    Friend WithEvents List文例 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox As System.Windows.Forms.TextBox
    Friend WithEvents btn挿入 As System.Windows.Forms.Button
    Friend WithEvents btn上書 As System.Windows.Forms.Button
    Friend WithEvents btnキャンセル As System.Windows.Forms.Button
End Class
