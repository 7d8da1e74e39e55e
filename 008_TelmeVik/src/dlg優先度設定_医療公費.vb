' Lets the user pick two different entries from a user's medical public-expense records and stores
' their order as priority values. OK_Button_Click checks both selections and then hands
' dbUpdateProc to the locked update routine. dbUpdateProc writes 50 to the rows whose 更新キー matches
' the first choice and 55 to the rows matching the second. It then refreshes the user's management
' information using the key passed to the constructor. The dialog closes with OK after the update
' call returns.
Imports FcReports
Public Class dlg優先度設定_医療公費
    Dim mStr利用者キー As String = ""


    Public Sub New(ByVal iStr利用者キー As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mStr利用者キー = iStr利用者キー
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If cmb優先１_その他公費.SelectedItem Is Nothing Then
            MsgBox("第一公費 を選択してください")
            Exit Sub
        End If
        If cmb優先２_その他公費.SelectedItem Is Nothing Then
            MsgBox("第二公費 を選択してください")
            Exit Sub
        End If
        ' The Is test compares item objects, so the two selections count as the same only when
        ' both combos hold the same list item.
        If cmb優先１_その他公費.SelectedItem Is cmb優先２_その他公費.SelectedItem Then
            MsgBox("第一公費と第二公費は異なる公費を選択してください")
            Exit Sub
        End If
        fc.AdoObj_Upd.LockありのDB更新(AddressOf dbUpdateProc)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Function dbUpdateProc(ByVal adoObj As cAdo) As Boolean

        Dim str制限 As String

        Dim str優先１_その他公費 As String = CType(cmb優先１_その他公費.SelectedItem, cComboData).内部キー
        Dim str優先２_その他公費 As String = CType(cmb優先２_その他公費.SelectedItem, cComboData).内部キー

        ' Single quotes in the key are doubled so that the value stays inside the SQL string
        ' literal.
        str制限 = String.Format("[更新キー] = '{0}' ", Replace(str優先１_その他公費, "'", "''"))
        For Each adoObj1 As cAdo In New SelectUpdate("M_利用者情報_公費_医療", str制限, adoObj)
            adoObj1.SetInt("優先度", 50)
            adoObj1.Update()
        Next

        str制限 = String.Format("[更新キー] = '{0}' ", Replace(str優先２_その他公費, "'", "''"))
        For Each adoObj2 As cAdo In New SelectUpdate("M_利用者情報_公費_医療", str制限, adoObj)
            adoObj2.SetInt("優先度", 55)
            adoObj2.Update()
        Next
        mCashManager.Update管理情報_利用者基本(adoObj, mStr利用者キー, False)
        Return True
    End Function

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg優先度設定_医療公費_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
