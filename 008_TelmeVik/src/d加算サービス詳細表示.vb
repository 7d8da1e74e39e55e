''' <summary>
''' A dialog that lists the extra services for one user, reading the user, the date and the service
''' codes from whichever of its two public fields the caller set, checking the monthly per-user one
''' first. The load handler shows the user's name and the month in Japanese-era form. It then adds
''' one grid row for each code whose registered billing code is not empty.
''' </summary>
Public Class d加算サービス詳細表示

    Public 付帯サービス情報_月別利用者毎 As c付帯サービス設定と表示.c一覧_日常業務_月別表示_利用者毎用
    Public 付帯サービス情報_日付別 As c付帯サービス設定と表示.c一覧_日常業務_日付別

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub d付帯サービス詳細表示_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cr As cCashRiyosya = Nothing
        Dim サービス年月 As DateTime = Nothing
        ' If no code list is supplied, this array keeps nine Nothing entries, which the grid loop
        ' skips because VB treats Nothing as equal to "".
        Dim サービス名称リスト(8) As String

        If 付帯サービス情報_月別利用者毎 IsNot Nothing Then
            cr = 付帯サービス情報_月別利用者毎.cr
            サービス年月 = 付帯サービス情報_月別利用者毎.サービス年月_1日
            If 付帯サービス情報_月別利用者毎.付帯サービスリスト IsNot Nothing Then
                ReDim サービス名称リスト(付帯サービス情報_月別利用者毎.付帯サービスリスト.Count - 1)
                For i As Integer = 0 To 付帯サービス情報_月別利用者毎.付帯サービスリスト.Count - 1
                    サービス名称リスト(i) = 付帯サービス情報_月別利用者毎.付帯サービスリスト(i)
                Next
            End If
        ElseIf 付帯サービス情報_日付別 IsNot Nothing Then
            cr = 付帯サービス情報_日付別.cr
            サービス年月 = 付帯サービス情報_日付別.サービス日
            If 付帯サービス情報_日付別.付帯_サービスコードList IsNot Nothing Then
                ReDim サービス名称リスト(付帯サービス情報_日付別.付帯_サービスコードList.Length - 1)
                For i As Integer = 0 To 付帯サービス情報_日付別.付帯_サービスコードList.Length - 1
                    ' "---" slots are left as Nothing rather than removed, so each remaining code
                    ' keeps its original index i, which later becomes the row's value.
                    If "---" = 付帯サービス情報_日付別.付帯_サービスコードList(i) Then
                        Continue For
                    End If
                    サービス名称リスト(i) = 付帯サービス情報_日付別.付帯_サービスコードList(i)
                Next
            End If
        End If

        lbl利用者名.Text = cr.simei
        lbl対象年月.Text = fc.d日付関係.和暦YM(サービス年月, False) & "分"

        With Me.MyGradSelectList1
            .ListClear()
            .BeginUpdate()
            For i As Integer = 0 To サービス名称リスト.Length - 1
                ' This check skips both "" and Nothing entries, including the skipped "---" slots.
                If "" = サービス名称リスト(i) Then
                    Continue For
                End If
                Dim 予定 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(サービス名称リスト(i))
                If 予定.課金コード <> "" Then

                    Dim d As New cComboData("", CStr(i))
                    d._MyAddItem(予定.課金コード, False, Color.Black, 5)
                    Dim mes As String = 予定.課金名称
                    ' A relation value other than 2 marks the name as deleted. For example, 1
                    ' produces "*削除済み* name".
                    If 2 <> fc.ToInt(予定.介護保険サービス種類との関連, False) Then
                        mes = "*削除済み* " & mes
                    End If
                    d._MyAddItem(fc.s文字関係.Mid_半角文字数指定(mes, 36, False), False, Color.Black, 50)
                    ' Format gives "1,234" for 1234, so "1,234円" is passed to the fixed-width
                    ' helper with a width of 9.
                    d._MyAddItem(fc.s文字関係.To文字列_半角文字数桁固定(Format(予定.金額, "##,##0") & "円", 9, False), False, Color.Black, 266)
                    Me.MyGradSelectList1.ListAdd(d)
                End If
            Next
            .EndUpadte()
        End With
    End Sub
End Class
