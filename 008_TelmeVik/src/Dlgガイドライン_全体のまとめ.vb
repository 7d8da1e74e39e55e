''' <summary>
''' Builds a summary text from five guideline assessment records that share one registration key,
''' and lets the user choose how the caller should use it. The constructor calls GetData right after
''' InitializeComponent, so Str is already filled when the form is created. The caller reads Str and
''' FlgOverWrite after the dialog closes with OK, while Cancel returns No and leaves FlgOverWrite as
''' it was.
''' </summary>
Public Class Dlgガイドライン_全体のまとめ
    Public FlgOverWrite As Boolean
    Public Str As String

    Public Sub New(ByVal Key As Integer)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        GetData(Key)
    End Sub
    Private Sub GetData(ByVal Key As Integer)
        Dim WhereStr As String

        ' The key is quoted inside the filter, and this one filter is used for all five tables.
        WhereStr = String.Format("[登録seq番号] = '{0}'", Key)
        Str = ""
        Dim cg0601 As New cデータ_ガイドラインN0601_基本動作
        cg0601.LoadData("T_アセスメント_ガイドライン0601_基本動作", WhereStr, "")
        Dim cg0602 As New cデータ_ガイドラインN0602_生活機能
        cg0602.LoadData("T_アセスメント_ガイドライン0602_生活機能", WhereStr, "")
        Dim cg0603 As New cデータ_ガイドラインN0603_認知精神
        cg0603.LoadData("T_アセスメント_ガイドライン0603_認知精神", WhereStr, "")
        Dim cg0604 As New cデータ_ガイドラインN0604_社会生活力
        cg0604.LoadData("T_アセスメント_ガイドライン0604_社会生活力", WhereStr, "")
        Dim cg0605 As New cデータ_ガイドラインN0605_医療健康
        cg0605.LoadData("T_アセスメント_ガイドライン0605_医療健康", WhereStr, "")

        ' Each row pairs a note with its heading, and the row order sets the section order in Str.
        Dim c(,) As String = New String(,) {{cg0601.特記_体位変換, "体位変換・起居"}, _
                                            {cg0601.特記_入浴, "入浴"}, _
                                            {cg0601.特記_コミュニケーション, "コミュニケーション"}, _
                                            {cg0602.特記_食事, "食事"}, _
                                            {cg0602.特記_排泄, "排泄等"}, _
                                            {cg0602.特記_移送外出, "外出"}, _
                                            {cg0603.特記_認知精神行動, "認知・精神・行動障害"}, _
                                            {cg0604.特記_社会生活力, "社会生活力"}, _
                                            {cg0605.特記_医療健康, "医療・健康関係"}}
        For n As Integer = 0 To c.GetLength(0) - 1
            ' Rows with empty notes are skipped. If only 食事 and 排泄 have notes, Str holds two
            ' sections, each made of "■" and the heading, the note, then a blank line. If every
            ' note is empty, Str stays "".
            If c(n, 0) <> "" Then
                Str &= "■" & c(n, 1) & vbCrLf & c(n, 0) & vbCrLf & vbCrLf
            End If
        Next n
    End Sub

    Private Sub btn挿入_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn挿入.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' Insert and overwrite both return OK, so only FlgOverWrite tells them apart.
        FlgOverWrite = False
        Me.Close()
    End Sub
    Private Sub btn上書_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn上書.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        FlgOverWrite = True
        Me.Close()
    End Sub
    Private Sub btnキャンセル_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnキャンセル.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

End Class
