' Lets the user reorder a list of public-expense entries and saves that order for one user. The up
' and down buttons swap the selected item with its neighbour and move the selection along with it,
' so repeated clicks carry one item through the list. On OK, dbUpdateProc runs under the locked
' update routine. It rebuilds the order string from the list's current item order and writes it to
' the M_利用者_個人 row keyed by the constructor's user key.
Imports FcReports
Public Class dlg優先度設定２_医療保険
    Dim mStr利用者キー As String = ""

    Public Sub New(ByVal iStr利用者キー As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mStr利用者キー = iStr利用者キー
    End Sub
    Private Sub Up_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn上.Click
        If list法別番号_その他公費.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim index As Integer
        Dim tmp保険 As Object
        Dim tmp公費 As Object

        index = list法別番号_その他公費.SelectedIndex
        ' The first item has no predecessor, so exiting here leaves the list unchanged.
        If 0 = index Then
            Exit Sub
        End If

        tmp保険 = list法別番号_その他公費.SelectedItem
        tmp公費 = list法別番号_その他公費.Items(index - 1)
        list法別番号_その他公費.Items(index - 1) = tmp保険
        list法別番号_その他公費.Items(index) = tmp公費
        list法別番号_その他公費.SelectedIndex -= 1
    End Sub

    Private Sub Down_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn下.Click
        If list法別番号_その他公費.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim index As Integer
        Dim tmp保険 As Object
        Dim tmp公費 As Object

        index = list法別番号_その他公費.SelectedIndex
        ' The last item cannot move further down, so the list is left as it is.
        If list法別番号_その他公費.Items.Count - 1 = index Then
            Exit Sub
        End If

        tmp保険 = list法別番号_その他公費.SelectedItem
        tmp公費 = list法別番号_その他公費.Items(index + 1)
        list法別番号_その他公費.Items(index + 1) = tmp保険
        list法別番号_その他公費.Items(index) = tmp公費
        list法別番号_その他公費.SelectedIndex += 1
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        fc.AdoObj_Upd.LockありのDB更新(AddressOf dbUpdateProc)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Function dbUpdateProc(ByVal adoObj As cAdo) As Boolean

        Dim str制限 As String
        Dim str優先度 As String = ""
        For i As Integer = 0 To list法別番号_その他公費.Items.Count - 1
            ' Each item adds a comma and its first two characters, encoded on their own. For
            ' example, items "12 X" then "21 Y" give the encoded ",12" followed by the encoded
            ' ",21", so list position sets the order in the stored string.
            str優先度 &= fc.s文字関係.EncodeChar("," & Mid(CStr(list法別番号_その他公費.Items(i)), 1, 2), True)
        Next

        str制限 = String.Format("[PK_利用者] = '{0}' ", Replace(mStr利用者キー, "'", "''"))
        For Each adoObj1 As cAdo In New SelectUpdate("M_利用者_個人", str制限, adoObj)
            adoObj1.SetString("医療保険_公費優先度", str優先度)
            adoObj1.Update()
            ' Only the first row that matches the user key is updated.
            Exit For
        Next

        Return True
    End Function
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg優先度設定２_医療公費_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
