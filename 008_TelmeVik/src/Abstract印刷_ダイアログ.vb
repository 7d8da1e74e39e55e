' Puts a settings dialog in front of the base print flow. DoPrint has the subclass create the
' dialog, then wires Load, OK and Cancel, and shows it modally over the parent form. It runs
' DoPrint印刷後 only on OK, then disposes the dialog. On Load, the title and the copy-count list are
' set and subclass hooks run. On OK, the chosen count goes to PropRes.DlgPrintBusu before the
' subclass reads its own controls. Two helpers move the privacy-suppression setting between
' PropIni and three radio buttons.
Imports FCReports
Public MustInherit Class Abstract印刷_ダイアログ
    Inherits Abstract印刷

    Implements I印刷_計画書系_基本

    Protected MustOverride ReadOnly Property Dlg印刷() As AbstractDlg印刷_ダイアログ

    Public Event Loaded印刷ダイアログ(ByVal sender As Object, ByVal e As System.EventArgs) Implements I印刷_計画書系_基本.Loaded印刷ダイアログ

    ''' <summary>
    ''' Owner form for the modal ShowDialog call.
    ''' </summary>
    Private mParentForm As System.Windows.Forms.Form
    Public Sub New(ByVal ParentFom As System.Windows.Forms.Form)
        mParentForm = ParentFom
    End Sub

    Public Overrides Sub DoPrint() Implements I印刷_計画書系_基本.DoPrint
        Init印刷Dialog()
        Me.Dlg印刷.ShowDialog(mParentForm)
        ' Any other result, including Cancel, skips printing entirely. The dialog is still
        ' disposed below.
        If Me.Dlg印刷.DialogResult = Windows.Forms.DialogResult.OK Then
            ' What a print does once the dialog closes with OK; by default the base DoPrint opens the preview.
            DoPrint印刷後()
        End If
        Me.Dlg印刷.Dispose()
    End Sub

    Protected Overridable Sub DoPrint印刷後()
        MyBase.DoPrint()
    End Sub

    ''' <summary>
    ''' An empty key returns a prompt text without a lookup. Otherwise it returns simei from the
    ''' cached user record.
    ''' </summary>
    Protected Overridable Function Ger表示利用者氏名(ByVal argFK_利用者 As String) As String
        If argFK_利用者 = "" Then Return "（利用者を選択して下さい。）"

        Dim w利用者 = mCashManager.Get利用者情報(argFK_利用者)
        Return w利用者.simei
    End Function

    ''' <summary>
    ''' Order matters: the copy list is built before the subclass hook runs, and the event is raised
    ''' last, so listeners see filled controls.
    ''' </summary>
    Private Sub Dlg印刷_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.Dlg印刷
            .Text = "印刷設定　" & 印刷ドキュメント名
            make部数ComboList()
            Me.InvokeLoad時Controlセット()
            RaiseEvent Loaded印刷ダイアログ(sender, e)
        End With
    End Sub

    Protected Overridable Sub InvokeLoad時Controlセット()

    End Sub

    ''' <summary>
    ''' Adds items 1 to 10, shown as "1部" to "10部", each keyed by its number. Selecting index 0
    ''' makes one copy the default.
    ''' </summary>
    Private Sub make部数ComboList()

        Dim intI As Integer
        With Me.Dlg印刷.cmb部数
            .Text = ""
            .Items.Clear()
            For intI = 1 To 10
                .Items.Add(New cComboData(intI & "部", intI))
            Next
            .SelectedIndex = 0
        End With
    End Sub

    Protected Overridable Sub Dlg印刷_btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Dlg印刷.DialogResult = Windows.Forms.DialogResult.OK
        ' Screen values are read while the dialog is still open; Close only follows.
        Me.Dlg印刷Screen2Field()

        Me.Dlg印刷.Close()
    End Sub

    Private Sub Dlg印刷Screen2Field()
        ' The cast relies on an item always being selected, which Load guarantees. For example,
        ' choosing "3部" stores 3.
        PropRes.DlgPrintBusu = CType(Me.Dlg印刷.cmb部数.SelectedItem, cComboData).内部キー
        InvokeDlg印刷Screen2Field()
    End Sub

    Protected Overridable Sub InvokeDlg印刷Screen2Field()

    End Sub

    Private Sub Dlg印刷_btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Dlg印刷.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dlg印刷.Close()
    End Sub

    ''' <summary>
    ''' Create印刷Dialog must run first, because the handlers attach to whatever Dlg印刷 returns after
    ''' it.
    ''' </summary>
    Protected Overridable Sub Init印刷Dialog()

        Me.Create印刷Dialog()

        AddHandler Me.Dlg印刷.Load, AddressOf Me.Dlg印刷_Load
        AddHandler Me.Dlg印刷.btnOK.Click, AddressOf Me.Dlg印刷_btnOK_Click
        AddHandler Me.Dlg印刷.btnCancel.Click, AddressOf Me.Dlg印刷_btnCancel_Click
    End Sub

    Protected MustOverride Sub Create印刷Dialog()

    ''' <summary>
    ''' Writes go to PropIni, and Set個人情報抑止ラジオボタンFromIni reads that same value back.
    ''' </summary>
    Protected Overridable Property Its個人情報印刷抑止_計画書_アセスメント等() As en.印刷_セキュリティ考慮
        Get
            Return PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等
        End Get
        Set(ByVal Value As en.印刷_セキュリティ考慮)
            PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等 = Value
        End Set
    End Property

    Protected Sub Set個人情報抑止ラジオボタンFromIni(ByVal rb個人情報保護用_虫食い As RadioButton, _
                                                  ByVal rb個人情報保護用_塗り潰し As RadioButton, _
                                                  ByVal rb個人情報保護用_考慮しない As RadioButton _
                                                  )
        ' A value matching none of the three cases leaves every button untouched.
        Select Case Me.Its個人情報印刷抑止_計画書_アセスメント等
            Case en.印刷_セキュリティ考慮.一部虫食い
                rb個人情報保護用_虫食い.Checked = True
            Case en.印刷_セキュリティ考慮.全部墨塗り
                rb個人情報保護用_塗り潰し.Checked = True
            Case en.印刷_セキュリティ考慮.考慮しない
                rb個人情報保護用_考慮しない.Checked = True
        End Select
    End Sub

    Protected Sub Get個人情報印刷抑止パラメータFromラジオボタン(ByVal rb個人情報保護用_虫食い As RadioButton, _
                                                                   ByVal rb個人情報保護用_塗り潰し As RadioButton)

        If rb個人情報保護用_虫食い.Checked Then
            Me.Its個人情報印刷抑止_計画書_アセスメント等 = en.印刷_セキュリティ考慮.一部虫食い
        ElseIf rb個人情報保護用_塗り潰し.Checked Then
            Me.Its個人情報印刷抑止_計画書_アセスメント等 = en.印刷_セキュリティ考慮.全部墨塗り
        Else
            Me.Its個人情報印刷抑止_計画書_アセスメント等 = en.印刷_セキュリティ考慮.考慮しない
        End If
    End Sub

End Class
