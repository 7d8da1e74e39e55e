''' <summary>
''' Dialog that shows one month's service details: on load it takes the service month, and the user
''' when available, from whichever of its two public fields the caller filled, and writes them to
''' labels. It then fills the grid list with one row per service code that resolves to a master
''' name. The caller must set a field before the form loads.
''' </summary>
Public Class d加減算_詳細表示
    ''' <summary>
    ''' Checked first on load; when set it supplies both the user and the month, and the date-based
    ''' field is ignored.
    ''' </summary>
    Public 加減算情報_月別利用者毎 As c実績管理_サービス提供_加算設定と表示.c一覧_実績_加減算_月別表示_利用者毎用
    ''' <summary>
    ''' Read only when the per-user field is Nothing; gives a date but no user, so the name label
    ''' keeps its designed text.
    ''' </summary>
    Public 加減算情報_日付別 As c実績管理_サービス提供_加算設定と表示.c一覧_実績_加減算_月別表示_日付毎用

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub d付帯サービス詳細表示_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim d添付サービスコード(8) As String
        Dim cr As cCashRiyosya = Nothing
        Dim 年月 As Date

        If Not 加減算情報_月別利用者毎 Is Nothing Then
            cr = 加減算情報_月別利用者毎.cr
            年月 = 加減算情報_月別利用者毎.サービス年月_1日
        ElseIf Not 加減算情報_日付別 Is Nothing Then
            年月 = 加減算情報_日付別.サービス年月日
        End If

        '利用者名をセット
        If Not cr Is Nothing Then Me.lbl利用者名.Text = cr.simei
        ' If neither field was set, 年月 keeps the default Date value and that is formatted.
        Me.lbl対象年月.Text = fc.d日付関係.和暦YM(年月, False) & "分"

        Dim i As Integer
        Dim サービスコード名 As String
        Dim Value As cComboData
        Dim 単位数 As Integer
        Dim strサイン As String


        With Me.MyGradSelectList1
            .ListClear()
            .BeginUpdate()
            For i = 0 To UBound(d添付サービスコード)
                If "" = d添付サービスコード(i) Then
                    Continue For
                End If

                サービスコード名 = ""
                単位数 = 0
                strサイン = ""

                'サービスコードからサービス名を取得
                Call Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(fc.d日付関係.当日, d添付サービスコード(i), サービスコード名, 単位数)

                ' Codes without a master name produce no row.
                If "" <> サービスコード名 Then
                    ' Keying each row by its slot index keeps keys unique and in slot order.
                    Value = New cComboData("", CStr(i))

                    Value._MyAddItem(d添付サービスコード(i), False, System.Drawing.Color.Black, 5)
                    Value._MyAddItem(fc.s文字関係.Mid_半角文字数指定(サービスコード名, 32, False), False, System.Drawing.Color.Black, 50)

                    Me.MyGradSelectList1.ListAdd(Value)
                End If
            Next
            .EndUpadte()
        End With

    End Sub

End Class
