' Drives the pharmacist's management plan screen: it hands its form parts to the base screen,
' binds the plan table, and offers a shared routine that fills a visit calendar from monthly
' schedule data. The fetch button builds the plan's text from the clinical information record and
' the guidance record that share this plan's PK_計画基準, joining only the non-empty sections under
' bracketed headings. スケジュール取得 is Shared, so the report screen reuses it with actual records,
' while this screen passes plan records. Calendar edits flag a change and recount visits, and text
' box resizes restack the group boxes.
Imports dcllib
Public Class c居宅療養管理指導計画書_薬学的管理計画書
    Inherits Abstract画面_居宅療養管理指導計画書_薬剤師
    Private WithEvents クライアントForm As f居宅療養管理指導計画書_薬学的管理計画書
    Public Const DB_TBL_NAME As String = "T_サービス計画_療養管理_薬剤師_薬学的管理指導計画書"
    Dim mData As cデータ_居宅療養管理指導計画書_薬学的管理指導計画書
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing

    End Sub

    Public Overrides ReadOnly Property 画面_My_Form() As System.Windows.Forms.Form
        Get

            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_My_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_My_Pagebuttons() As My居宅療養管理指導_計画書PageButton
        Get
            Return クライアントForm.My居宅療養管理指導_計画書PageButton1
        End Get
    End Property

    ''' <summary>
    ''' The same order as the report screen: set up the form, fill the ignore list, register
    ''' handlers, set Run, and only then build the control list and the data object.
    ''' </summary>
    Public Sub New()
        クライアントForm = f居宅療養管理指導計画書_薬学的管理計画書
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = クライアントForm.My居宅療養管理指導_計画書PageButton1
        AddHandler_Sub()
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True
        Dim cl As List(Of cItemData) = MyBase.CreateControlList       'コントロール一覧取得
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, cl, "")
        mData = New cデータ_居宅療養管理指導計画書_薬学的管理指導計画書(cl, DB_TBL_NAME)


    End Sub

    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return Me.mData
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()
        '★イベントハンドラ追加
        MyBase.AddHandler_Sub()                        'ベースのハンドラ登録
        With Me.クライアントForm
            AddHandler .btn取得.Click, AddressOf クライアントForm_btn取得_Click '取得ボタン
            AddHandler .btn月間スケジュール取得.Click, AddressOf クライアントForm_btn月間スケジュール取得_Click
            AddHandler .tb2.SizeChanged, AddressOf クライアントForm_TextSizeChanged   'サイズ変更　→グループボックスサイズ調整
            AddHandler .tb3.SizeChanged, AddressOf クライアントForm_TextSizeChanged   'サイズ変更　→グループボックスサイズ調整
            AddHandler .tb6.SizeChanged, AddressOf クライアントForm_TextSizeChanged   'サイズ変更　→グループボックスサイズ調整
            AddHandler .tb5.SizeChanged, AddressOf クライアントForm_TextSizeChanged   'サイズ変更　→グループボックスサイズ調整
            AddHandler .My訪問看護報告書_訪問日1._Mycahnge, AddressOf Event_値変更 '訪問日変更する
            AddHandler .My訪問看護報告書_訪問日1._Mycahnge, AddressOf クライアントForm_カレンダーCheckCount
        End With
    End Sub

    'テキストボックスサイズが変更されたときに、グループボックスのサイズを変更する
    Private Sub クライアントForm_TextSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each group box's height is its text box's bottom plus 10, and each following box starts
        ' 10 below the previous one. gb4 only anchors gb5, and gb7 is moved but not resized.
        With Me.クライアントForm
            .gb2.Height = .tb2.Top + .tb2.Height + 10
            .gb3.Top = .gb2.Top + .gb2.Height + 10
            .gb3.Height = .tb3.Top + .tb3.Height + 10
            .gb5.Top = .gb4.Top + .gb4.Height + 10
            .gb5.Height = .tb5.Top + .tb5.Height + 10
            .gb6.Top = .gb5.Top + .gb5.Height + 10
            .gb6.Height = .tb6.Top + .tb6.Height + 10
            .gb7.Top = .gb6.Top + .gb6.Height + 10
        End With
    End Sub

    ''' <summary>
    ''' Loads the clinical information record and the guidance record, both keyed on this plan's
    ''' PK_計画基準, then turns their fields into headed text sections.
    ''' </summary>
    Private Sub クライアントForm_btn取得_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mdata診療情報提供書 As New cデータ_居宅療養管理指導計画書_診療情報提供書
        mdata診療情報提供書.LoadData("T_サービス計画_療養管理_薬剤師_診療情報提供書", String.Format("[PK_計画基準] ={0}", mData.PK_計画基準), "")
        Dim mdata指導記録簿 As New cデータ_居宅療養管理指導計画書_指導記録簿
        mdata指導記録簿.LoadData("T_サービス計画_療養管理_薬剤師_管理指導記録簿", String.Format("[PK_計画基準] ={0}", mData.PK_計画基準), "")

        ' Each section is added only when its source is non-empty. For example, 治療経過="A", 検査結果=""
        ' and 特記事項="B" give "【治療経過】", "A", a blank line, "【特記事項】", "B". Every section except the
        ' last ends with a blank line, so adjacent sections stay separated.
        Dim study As String = ""
        If mdata診療情報提供書.治療経過 <> "" Then
            study = "【治療経過】" & vbCrLf & mdata診療情報提供書.治療経過 & vbCrLf & vbCrLf
        End If
        Dim study2 As String = ""
        If mdata診療情報提供書.検査結果 <> "" Then
            study2 = "【検査結果】" & vbCrLf & mdata診療情報提供書.検査結果 & vbCrLf & vbCrLf
        End If

        Dim study3 As String = ""
        If mdata診療情報提供書.特記事項 <> "" Then
            study3 = "【特記事項】" & vbCrLf & mdata診療情報提供書.特記事項
        End If

        Dim mdata5 As String = ""
        If mdata指導記録簿.指導上の注意 <> "" Then
            mdata5 = "【指導上の注意】" & vbCrLf & mdata指導記録簿.指導上の注意 & vbCrLf & vbCrLf
        End If

        Dim mdata6 As String = ""
        If mdata指導記録簿.調剤上の注意 <> "" Then
            mdata6 = "【調剤上の注意】" & vbCrLf & mdata指導記録簿.調剤上の注意 & vbCrLf & vbCrLf
        End If

        Dim study4 As String = ""
        If mdata指導記録簿.その他 <> "" Then
            study4 = "【その他】" & vbCrLf & mdata指導記録簿.その他
        End If


        With Me.クライアントForm
            .tb2.Text = mdata診療情報提供書.傷病名 ' 傷病名
            .tb3.Text = study & study2 & study3 '治療経過
            .tb6.Text = mdata診療情報提供書.処方  '処方
            ' A radio button is chosen only when its displayed text equals the record's value;
            ' otherwise the current selection stays.
            If .rb服薬_良好.Text = mdata指導記録簿.服薬状況 Then
                .rb服薬_良好.Checked = True
            ElseIf .rb服薬_不安.Text = mdata指導記録簿.服薬状況 Then
                .rb服薬_不安.Checked = True
            End If
            .hist服薬_管理者._Myデータ取得または設定 = mdata指導記録簿.服薬状況_管理者

            If .rb保管_良好.Text = mdata指導記録簿.保管状況 Then
                .rb保管_良好.Checked = True
            ElseIf .rb保管_不安.Text = mdata指導記録簿.保管状況 Then
                .rb保管_不安.Checked = True
            End If
            .hist保管_管理者._Myデータ取得または設定 = mdata指導記録簿.保管状況_管理者
            ' Built the same way as tb3: the two notes sections end with a blank line, and その他
            ' comes last.
            .tb5.Text = mdata5 & mdata6 & study4
        End With

    End Sub
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        With クライアントForm
            Dim sd2 As cComboData = CType(クライアントForm.cmb計画作成日.SelectedItem, cComboData)
            Dim tmp As DateTime = CDate(Left(sd2.内部キー, 4) & "/" & Mid(sd2.内部キー, 5, 2) & "/01 00:00:00")
            .My訪問看護報告書_訪問日1._Myデフォルト年月 = tmp
            .My訪問看護報告書_訪問日1.Data2Screen(mData.訪問日)
        End With
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        With Me.クライアントForm
            .txt訪問日.Text = .My訪問看護報告書_訪問日1.Screen2Data

        End With
        Return MyBase.InvokeScreen2Data()
    End Function
    Private Sub クライアントForm_btn月間スケジュール取得_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            Dim _mFK_利用者 As String = mData.FK_利用者
            Dim _m対象年月 As String = mData.対象年月
            c居宅療養管理指導計画書_薬学的管理計画書.スケジュール取得(_mFK_利用者, _m対象年月, .My訪問看護報告書_訪問日1, en.プランまたは実績.プラン)

        End With

    End Sub
    ''' <summary>
    ''' Clears the calendar, queries one month's schedule rows joined to their monthly information,
    ''' and marks "○" on the start date of each row whose office is one of the company's own. The
    ''' plan or actual argument only switches the table and column names. Dates hit by more than one
    ''' row are just marked again.
    ''' </summary>
    Public Overloads Shared Sub スケジュール取得(ByVal mFK_利用者 As String, ByVal m対象年月 As String, ByRef CalenderCtl As My訪問看護報告書_訪問日, ByVal mプランまたは実績 As en.プランまたは実績)
        CalenderCtl.ClearData()
        Dim pAdo As cAdo = fc.AdoObj_Upd
        Dim sv As New c請求_月単位情報("", 0)

        Dim m月間DBdataList As New List(Of c月間DB_データ)
        Dim strMSql, KEY1, KEY2, strWhere1, strWhere2, strWhere4, cSTR1 As String
        Dim prefix As String = "T_予定管理_居宅月間"
        Dim prefix2 As String = "T_予定管理_月単位情報"
        KEY2 = "PK_プラン_メイン"
        KEY1 = "FK_プラン_メイン"
        cSTR1 = "ケアプラン_対象年月"
        Dim JYOUTAI As String = "ケアプラン_状態"
        ' For actuals, all six table, key, month and status names are switched together so the
        ' query stays consistent.
        If mプランまたは実績 = en.プランまたは実績.実績 Then
            prefix = "T_実績管理_居宅_月間"
            prefix2 = "T_実績管理_月単位情報"
            KEY2 = "PK_実績_メイン"
            KEY1 = "FK_実績_メイン"
            cSTR1 = "実績_対象年月"
            JYOUTAI = "実績_状態"
        End If
        ' Single quotes are doubled before the value goes into the SQL text.
        strWhere2 = String.Format("And  P.[FK_利用者] = '{0}'", Replace(mFK_利用者, "'", "''"))                                         '### 紐付け
        ' Keeps only the two home medical management service types.
        strWhere4 = "And (P.[対象_サービス種類] = '31.居宅療養管理指導' or P.[対象_サービス種類] = '34.介護予防居宅療養管理指導')"
        ' Matches the target month and drops rows whose status is '試算'.
        strWhere1 = String.Format("And M.[{0}] = '{1}' And M.[{2}] <> '試算'", cSTR1, Replace(m対象年月, "'", "''"), JYOUTAI)
        strMSql = "Select * {6} From [{0}] P Left Join [{1}] M On M.[レコード削除情報] Is Null And M.[{2}] = P.[{3}] {4} {5}"
        ' Placeholder {6} gets an empty string. {5} is the three filters joined together, and each
        ' of them starts with "And".
        strMSql = String.Format(strMSql, prefix, prefix2, KEY2, KEY1, mAdo.AdoMakeSqlWhere("P", True), strWhere1 & strWhere2 & strWhere4, "")
        pAdo.GetRs(strMSql)
        Dim lngTotal As Integer = pAdo.RecordCount
        While pAdo.EOF = False
            Dim m月間データ As New c月間DB_データ
            With m月間データ
                .LoadData_Ado(pAdo, mプランまたは実績)
                ' Val reads the leading number of the service type, so "31.居宅療養管理指導" gives 31,
                ' which is passed with the office key to the own-company check.
                If mCashManager.Get自社情報().Is自社_サービス提供事業所(CInt(Val(.対象_サービス種類)), .FK_サービス事業所) Then
                    CalenderCtl.SetbyDate(.サービス開始日時, "○")
                End If
            End With
            pAdo.MoveNext()
        End While

    End Sub
    Private Sub クライアントForm_カレンダーCheckCount(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iCount As Integer = 0
        ' Counts the labels marked "○" and writes the total as the visit count; no marks give 0.
        For Each check As Label In クライアントForm.My訪問看護報告書_訪問日1.lbl_List
            If check.Text = "○" Then
                iCount += 1
            End If
        Next
        クライアントForm.txt訪問回数.Text = iCount
    End Sub


End Class
