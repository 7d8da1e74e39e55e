''' <summary>
''' Drives the user list screen. It wraps an f利用者_一覧 form and passes the form's controls to the base
''' list class through the 画面_ properties. It also supplies the per-row filter (Is条件_一致) and row
''' layout (Display1行分) that the base class applies whenever the list is reloaded. The constructor
''' builds the form and wires the buttons; クライアントForm_Myプログラム開始 then loads the initial rows from the
''' user cache. Filtering combines the form's check boxes with m集計タイプ_介護と医療, which the care/medical
''' toggle button sets before reloading. Clicking a row stores its user key as the shared selection,
''' which the caution-list print reads; the other buttons print reports or export users to CSV.
''' </summary>
Public Class c利用者_一覧
    Inherits c一覧表示_基本クラス

    Private WithEvents クライアントForm As f利用者_一覧
    Private RiyosyaList() As cCashRiyosya

    ''' <summary>
    ''' Set from the 医療 check box each time it is clicked while visible, and the list is reloaded
    ''' right after.
    ''' </summary>
    Public Option医療 As Boolean = False

    ''' <summary>
    ''' After this the 画面_ properties that read form controls would dereference Nothing, so they
    ''' must not be read again.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function
    Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
        Get
            Return クライアントForm.My一覧SelectList1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_担当者combo() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb担当者
        End Get
    End Property
    ''' <summary>
    ''' Returns Nothing because this screen has no reference-month combo. The same applies to the
    ''' office combo, the 国保連 and 包括 checks and the 居宅/予防 buttons below.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_基準年月combo() As System.Windows.Forms.ComboBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_事業所情報combo() As System.Windows.Forms.ComboBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_よみSelect() As MySelectYomi
        Get
            Return クライアントForm.MySelectYomi1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_無効Check() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk無効
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_国保連Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_包括Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_居宅ボタン() As MyButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_予防ボタン() As MyButton
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl表示件数() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl表示件数
        End Get
    End Property
    ''' <summary>
    ''' The care-level properties map to numbered check boxes whose numbers do not follow level
    ''' order: 要介護1 is CheckBox4 and 要介護2 is CheckBox3. Is条件_一致 reads them only through these
    ''' properties, so rewiring the form needs changes only here.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_要支援1Check() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要支援2Check() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox2
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要介護1Check() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox4
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要介護2Check() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox3
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要介護3Check() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox5
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要介護4Check() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox6
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要介護5Check() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox7
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_未定Check() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.CheckBox9
        End Get
    End Property
    Public ReadOnly Property 画面_医療Check() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk医療
        End Get
    End Property
    ''' <summary>
    ''' Clicks on a hidden box are ignored. Otherwise the checked state is copied into Option医療 and
    ''' the list is rebuilt with Reload画面上のリスト(True).
    ''' </summary>
    Private Sub クライアントForm_chk医療_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim c As System.Windows.Forms.CheckBox = CType(sender, System.Windows.Forms.CheckBox)
        If c.Visible = False Then Exit Sub
        Option医療 = c.Checked
        Reload画面上のリスト(True)
    End Sub

    Public Overrides Sub InitContorols()
        MyBase.InitContorols()
        ' The handler is attached with AddHandler rather than a Handles clause, so it fires only
        ' after this initialisation has run.
        If 画面_医療Check IsNot Nothing Then AddHandler 画面_医療Check.Click, AddressOf クライアントForm_chk医療_Click
    End Sub


    ''' <summary>
    ''' Order matters here. The form is published to Run and flagged as loaded before anything else.
    ''' The wait cursor set here is restored only at the end of クライアントForm_Myプログラム開始. The sort items
    ''' are registered in column order so they receive numbers 1, 2 and 3.
    ''' </summary>
    Public Sub New()
        クライアントForm = New f利用者_一覧
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        クライアントForm.Cursor = Cursors.WaitCursor

        init介護_医療_絞り込みトグルボタン()

        addHandler_Sub()
        ソート項目登録(Me.クライアントForm.申請区分) 'ソート番号は　1～になる(0は「解除」なので)
        ソート項目登録(Me.クライアントForm.被保険者証有効期限)
        ソート項目登録(Me.クライアントForm.住所)

        ' Switches the header label to match the end-date, reason and three-flag columns drawn by
        ' the matching branch of Display1行分. It also moves the 住所 header 50 pixels right, because
        ' that branch starts the address at x=783 instead of 728.
        If PropDB.Isクルーさま Then
            Me.クライアントForm.lbl中止情報.Text = "中止日付／情報 独居／認知／中山間"
            Me.クライアントForm.住所.Left += 50
        End If
    End Sub
    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' When Is初回のみ実行 is set, nothing extra is done. Otherwise the list click handler is
        ' attached and the initial list is built from mCashManager.mRiyosya. An exception here
        ' only shows a message; the base start-up and the cursor reset still run.
        If Is初回のみ実行 Then
            '初回のみ
        Else
            Try
                AddHandler Me.クライアントForm.My一覧SelectList1._MyListClick, AddressOf クライアントForm_lst一覧Click
                '最初の一回
                Make初期データリスト(mCashManager.mRiyosya)
            Catch ex As Exception
                MsgBox("利用者一覧：New で、エラーが発生しました。- " & ex.Message)
            End Try
        End If
        MyBase.クライアントForm_Myプログラム開始()
        Me.クライアントForm.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Wires the five report and export buttons; each handler below is reached only through these
    ''' AddHandler calls.
    ''' </summary>
    Private Sub addHandler_Sub()
        With クライアントForm
            AddHandler .btn利用者台帳.Click, AddressOf クライアントForm_印刷_利用者台帳
            AddHandler .btn被保険者証一覧印刷.Click, AddressOf クライアントForm_印刷_被保険者証一覧
            AddHandler .btn利用者一覧.Click, AddressOf クライアントForm_印刷_利用者一覧
            AddHandler .btn利用者CSV出力.Click, AddressOf クライアントForm_印刷_利用者CSV出力
            AddHandler .btn注意事項印刷.Click, AddressOf クライアントForm_印刷_注意事項一覧
        End With
    End Sub

    ''' <summary>
    ''' Prints only when the shared dialog return value is OK. The report kind is chosen by
    ''' comparing m印刷タイプ with the button captions read at run time, so both sides always use the
    ''' current caption. Orientation defaults to portrait; only the insured-certificate list
    ''' switches to landscape. The wait cursor covers the data build only. The preview then shows
    ''' entries 0 to Count-1 of m印刷処理.PrintDataListOfList.
    ''' </summary>
    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
        If Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK Then
            m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
            Dim mPreView As c印刷プレビュー
            Dim e印刷方向 As en.印刷_方向 = en.印刷_方向.たて
            Using wc As New cWaitカーソル(クライアントForm, True)
                Select Case m印刷タイプ
                    Case クライアントForm.btn利用者台帳.Text
                        Dim m印刷処理 As New c印刷_利用者台帳()
                        m印刷処理.Exec利用者台帳印刷()
                    Case クライアントForm.btn被保険者証一覧印刷.Text
                        Dim m印刷処理 As New c印刷_被保険者証一覧()
                        m印刷処理.Exec被保険者証一覧印刷()
                        e印刷方向 = en.印刷_方向.よこ
                    Case クライアントForm.btn利用者一覧.Text
                        Dim m印刷処理 As New c印刷_利用者一覧()
                        m印刷処理.Exec利用者一覧印刷()
                        e印刷方向 = en.印刷_方向.たて
                End Select

            End Using
            mPreView = New c印刷プレビュー(e印刷方向, m印刷タイプ)
            mPreView.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
        End If
    End Sub
    ''' <summary>
    ''' Caption of the report button last pressed. While it is empty, no Case in the Closed handler
    ''' matches and no report data is built.
    ''' </summary>
    Private m印刷タイプ As String = ""

    ''' <summary>
    ''' Unlike the two handlers below, this one opens its dialog through Run.Show利用者一覧リスト付き_ダイアログ
    ''' and does not call the Closed handler itself.
    ''' </summary>
    Private Sub クライアントForm_印刷_利用者台帳(ByVal sender As Object, ByVal e As System.EventArgs)
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        m印刷タイプ = クライアントForm.btn利用者台帳.Text
        Run.Show利用者一覧リスト付き_ダイアログ(New c印刷ダイアログ_利用者台帳(), True, False, False)
    End Sub

    Private Sub クライアントForm_印刷_被保険者証一覧(ByVal sender As Object, ByVal e As System.EventArgs)
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        ' Reset to Cancel before the modal dialog. If the dialog is closed without confirming, the
        ' value stays Cancel and the following Closed call prints nothing.
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.Cancel
        m印刷タイプ = クライアントForm.btn被保険者証一覧印刷.Text
        Dim w As New c印刷ダイアログ_被保険者証一覧
        w.クライアントForm.ShowDialog()
        利用者一覧リスト付き_ダイアログ_Closed()

    End Sub

    Private Sub クライアントForm_印刷_利用者一覧(ByVal sender As Object, ByVal e As System.EventArgs)
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.Cancel
        m印刷タイプ = クライアントForm.btn利用者一覧.Text
        Dim w As New c印刷ダイアログ_利用者一覧
        w.クライアントForm.ShowDialog()
        利用者一覧リスト付き_ダイアログ_Closed()
    End Sub

    ''' <summary>
    ''' Exports users as quoted CSV. An option dialog and a save dialog come first, and cancelling
    ''' either ends quietly. The code then queries the user table with the assigned staff name,
    ''' builds one line per record from the field list below, sorts the lines by the user cache
    ''' order and writes the file. Any exception is caught and shown as a message box.
    ''' </summary>
    Private Sub クライアントForm_印刷_利用者CSV出力(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            Dim myフォームdlg As New dlg利用者情報CSV出力
            If myフォームdlg.ShowDialog(クライアントForm) = Windows.Forms.DialogResult.Cancel Then Exit Sub

            With クライアントForm.SaveFileDialog1
                .Title = "利用者情報のCSVデータを保存するフォルダとファイル名を指定してください。"
                .CheckPathExists = True
                .FileName = "利用者"
                .InitialDirectory = ""
                .Filter = "CSVファイル(*.CSV)|*.CSV|全てのファイル(*.*)|*.*"
                Dim myフルパス As String = ""
                If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
                myフルパス = .FileName


                Dim mySQL As String
                Dim myAdo As cAdo
                Dim myField() As String
                Dim myStr1 As String
                Dim myflgFieldName As Boolean = False
                If MsgBox("先頭行に、フィールド名を出力しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then myflgFieldName = True
                myAdo = fc.AdoObj_Seq
                ' Unless the ini option to include invalid users is set, only rows with a non-null
                ' 有効フラグ are read. This text fills placeholder {4}, directly after the generated
                ' where clause.
                Dim s有効なユーザー_KEY As String = "And [有効フラグ] Is Not Null"
                If PropIni.Is利用者情報CSV出力_無効の利用者も出力する Then
                    s有効なユーザー_KEY = ""
                End If

                ' {0} is the user table filtered by {1}, and {2} is the staff table filtered by
                ' {3}. The subquery takes the first staff row whose 職員コード equals the user's
                ' 担当者コード_利用者 and returns family plus given name as 担当者名, the column name used in
                ' the field list.
                mySQL = "Select *, (Select Top 1 [職員名称_姓] + ' ' + [職員名称_名] From [{2}] {3} [職員コード] = [担当者コード_利用者]) As [担当者名] From [{0}] {1} {4} Order By [姓_ﾌﾘｶﾞﾅ], [名_ﾌﾘｶﾞﾅ]"
                mySQL = String.Format(mySQL, "M_利用者_個人", mAdo.AdoMakeSqlWhere("", True), "M_登録情報_職員", mAdo.AdoMakeSqlWhere("", False), s有効なユーザー_KEY)
                myAdo.GetRs(mySQL)
                ' An empty result shows message 1003 and no file is written.
                If myAdo.EOF Then
                    PropMsg.Show("1003", MsgBoxStyle.OkOnly, "") '出力するデータがありません。
                    Exit Sub
                End If
                Dim P3関係 As String = "/連絡先3_関係/連絡先3_氏名/連絡先3_郵便番号/連絡先3_都道府県/連絡先3_市区町村/連絡先3_住所/連絡先3_TEL/連絡先3_FAX/連絡先3_携帯/連絡先3_EMail"
                Dim p3関係_追加なら = ""
                ' With this ini option set, the contact-3 block is removed from its place after
                ' contact 2. It is appended at the very end of the field list instead, after the
                ' bank fields and after any debug key prefix.
                If PropIni.IsCSV出力_利用者情報CSV出力_連絡先3は最後に追加 Then
                    p3関係_追加なら = P3関係
                    P3関係 = ""
                End If

                'フィールド※色々な処理で使う
                myStr1 = "姓/名/姓_ﾌﾘｶﾞﾅ/名_ﾌﾘｶﾞﾅ/性別/生年月日/保険者番号/被保険者番号/要介護状態区分等/認定の有効期間_開始/認定の有効期間_終了/電話番号/携帯番号/FAX番号/備考/世帯類型/サービス終了理由/担当者名/住所_郵便番号/住所_都道府県/住所_市区町村/住所_その他/住所_その他2" & _
                  "/連絡先1_関係/連絡先1_氏名/連絡先1_郵便番号/連絡先1_都道府県/連絡先1_市区町村/連絡先1_住所/連絡先1_TEL/連絡先1_FAX/連絡先1_携帯/連絡先1_EMail" & _
                  "/連絡先2_関係/連絡先2_氏名/連絡先2_郵便番号/連絡先2_都道府県/連絡先2_市区町村/連絡先2_住所/連絡先2_TEL/連絡先2_FAX/連絡先2_携帯/連絡先2_EMail" & _
                   P3関係 & _
        "/主治医_氏名/主治医_病院名/主治医_科名/主治医_郵便番号/主治医_都道府県/主治医_市区町村/主治医_住所/主治医_TEL/主治医_FAX/主治医_携帯/主治医_EMail/主治医_HP" & _
        "/歯科医_氏名/歯科医_病院名/歯科医_科名/歯科医_郵便番号/歯科医_都道府県/歯科医_市区町村/歯科医_住所/歯科医_TEL/歯科医_FAX" & _
        "/薬局_担当者名/薬局_薬局名/薬局_郵便番号/薬局_都道府県/薬局_市区町村/薬局_住所/薬局_TEL/薬局_FAX" & _
        "/サービス開始日/サービス終了日/有効フラグ"

                myStr1 = myStr1 & _
                         "/請求書住所区分/支払方法/引落とし銀行番号/引落とし銀行名_カナ/引落とし銀行名/引落とし銀行支店番号/引落とし銀行支店名_カナ/引落とし銀行支店名" & _
            "/預金科目/口座番号/預金者名_カナ/預金者名/顧客番号/口座振替_開始日/口座振替_終了日"

                ' The debug option puts PK_利用者 first, both in the header and in every data line.
                If PropIni.IsDebug_利用者CSVデータ出力_キー付加 Then
                    myStr1 = "PK_利用者/" & myStr1
                End If
                myStr1 = myStr1 & p3関係_追加なら

                ' myField drives both the header row and the value loop, so the column order in
                ' the file is exactly the order of this list.
                myField = Split(myStr1, "/")

                Dim myCsv() As String = New String(2000) {}
                Dim myCnt As Integer = -1
                If myflgFieldName Then
                    'ＣＳＶデータの生成
                    Dim s As String
                    Dim mySqlStr As New cSqlString
                    For Each s In myField
                        ' Header cells are passed without the surrounding double quotes that every
                        ' data cell adds.
                        mySqlStr.Add(s, "", ",", "")
                    Next
                    myCnt += 1
                    myCsv(myCnt) = mySqlStr.TextExceptSQL
                End If

                Dim rCash As cCashRiyosya
                Dim PK_利用者 As String
                Dim csvStr As cSqlString
                Dim sFieldValue As String
                Dim sPayBackText As String
                Dim hi保険者 As cCashHokensyo
                Dim d開始日 As Date
                Dim d終了日 As Date
                Dim myS一覧データ As cソート用_一覧CSV_利用者キャッシュを継承

                Dim sデータリスト As New List(Of cソート用_一覧CSV_利用者キャッシュを継承)
                Do Until myAdo.EOF
                    myCnt += 1
                    PK_利用者 = myAdo.GetString("PK_利用者")
                    ' Names and insurance data come from the user cache looked up by PK_利用者, not
                    ' from the record set.
                    rCash = mCashManager.Get利用者情報(PK_利用者)

                    ' Insurance info is looked up for today first. If that gives no 被保険者番号, the
                    ' lookup is repeated at 12/31/2099, so a user with no certificate valid today
                    ' can still show what the cache returns for that date.
                    hi保険者 = rCash.GetHokensyoInf(fc.d日付関係.当日(), False, "")
                    If hi保険者.HihoNo = "" Then
                        hi保険者 = rCash.GetHokensyoInf(#12/31/2099#, False, "")
                    End If

                    sPayBackText = myAdo.GetString("支払方法_その他")

                    csvStr = New cSqlString

                    For Each s被保険者フィールド As String In myField
                        ' Every value is wrapped in double quotes. Birth, service and transfer
                        ' dates come from the record set, and a null date per mAdo.isNullDate
                        ' becomes an empty quoted cell. Certification start and end come from the
                        ' insurance info, formatted with 西暦YMD. Any field not handled by a branch
                        ' is read as a string from the record set.
                        If s被保険者フィールド = "生年月日" Then
                            csvStr.Add("""" & myAdo.GetDate(s被保険者フィールド) & """", "", ",", "")
                        ElseIf s被保険者フィールド = "姓" Then
                            csvStr.Add("""" & rCash.Sei & """", "", ",", "")
                        ElseIf s被保険者フィールド = "名" Then
                            csvStr.Add("""" & rCash.Mei & """", "", ",", "")
                        ElseIf s被保険者フィールド = "保険者番号" Then
                            csvStr.Add("""" & hi保険者.HokensyaNo & """", "", ",", "")
                        ElseIf s被保険者フィールド = "被保険者番号" Then
                            csvStr.Add("""" & hi保険者.HihoNo & """", "", ",", "")
                        ElseIf s被保険者フィールド = "要介護状態区分等" Then
                            csvStr.Add("""" & hi保険者.Yokaigodo & """", "", ",", "")
                        ElseIf s被保険者フィールド = "認定の有効期間_開始" Then
                            If mAdo.isNullDate(hi保険者.KaisiBi(False)) Then
                                csvStr.Add("""""", "", ",", "")
                            Else
                                csvStr.Add("""" & fc.d日付関係.西暦YMD(hi保険者.KaisiBi(False)) & """", "", ",", "")
                            End If
                        ElseIf s被保険者フィールド = "認定の有効期間_終了" Then
                            If mAdo.isNullDate(hi保険者.syuryoBi(False)) Then
                                csvStr.Add("""""", "", ",", "")
                            Else
                                csvStr.Add("""" & fc.d日付関係.西暦YMD(hi保険者.syuryoBi(False)) & """", "", ",", "")
                            End If
                        ElseIf s被保険者フィールド = "サービス開始日" OrElse _
                               s被保険者フィールド = "サービス終了日" Then
                            ' d開始日 holds whichever of the two service dates is being written; it
                            ' is only used for the null test.
                            d開始日 = myAdo.GetDate(s被保険者フィールド)
                            If mAdo.isNullDate(d開始日) Then
                                csvStr.Add("""""", "", ",", "")
                            Else
                                csvStr.Add("""" & myAdo.GetDate(s被保険者フィールド) & """", "", ",", "")
                            End If
                        ElseIf s被保険者フィールド = "口座振替_開始日" OrElse _
                               s被保険者フィールド = "口座振替_終了日" Then
                            d終了日 = myAdo.GetDate(s被保険者フィールド)
                            If mAdo.isNullDate(d終了日) Then
                                csvStr.Add("""""", "", ",", "")
                            Else
                                csvStr.Add("""" & myAdo.GetDate(s被保険者フィールド) & """", "", ",", "")
                            End If

                        ElseIf s被保険者フィールド = "支払方法" Then
                            ' When the payment method contains その他, the free text from 支払方法_その他,
                            ' read once per record above, is appended after a space. For example,
                            ' "その他" with "X" gives "その他 X".
                            sFieldValue = myAdo.GetString(s被保険者フィールド)
                            If InStr(sFieldValue, "その他") > 0 Then
                                sFieldValue = sFieldValue & " " & sPayBackText
                            End If

                            csvStr.Add("""" & sFieldValue & """", "", ",", "")
                        ElseIf s被保険者フィールド = "備考" Then
                            '改行 , " 等の特殊文字
                            csvStr.Add("""" & fc.s文字関係.DecodeChar(myAdo.GetString(s被保険者フィールド), True) & """", "", ",", "")
                        Else
                            csvStr.Add("""" & myAdo.GetString(s被保険者フィールド) & """", "", ",", "")
                        End If
                    Next

                    ' The cache's kana and name fields are copied onto a row object that also
                    ' carries the finished line, so rows can be sorted after reading. The file
                    ' order is what cCashComparer gives in ascending order, not the SQL Order By.
                    myS一覧データ = New cソート用_一覧CSV_利用者キャッシュを継承
                    With myS一覧データ
                        .KanaSei = rCash.KanaSei
                        .KanaMei = rCash.KanaMei
                        .Sei = rCash.Sei
                        .Mei = rCash.Mei
                        .csv一行データ = csvStr.TextExceptSQL
                    End With
                    sデータリスト.Add(myS一覧データ)

                    myAdo.MoveNext()
                Loop
                ' Example: with a header and 3 records, myCnt ends at 3, the array keeps indexes 0
                ' to 3 and the sorted lines go to 1 to 3. Without a header, myCnt ends at 2 and
                ' the lines fill 0 to 2.
                ReDim Preserve myCsv(myCnt)

                '並び順
                sデータリスト.Sort(New cCashComparer(Of cソート用_一覧CSV_利用者キャッシュを継承)(en.ソート順.昇順))
                For myCnt1 As Integer = 0 To sデータリスト.Count - 1
                    ' Shifts each line by one when index 0 holds the header.
                    myCsv(myCnt1 + CInt(IIf(myflgFieldName, 1, 0))) = sデータリスト(myCnt1).csv一行データ
                Next

                cCsvFile.WriteAll(myCsv, myフルパス)

                myAdo = Nothing
            End With

            PropMsg.Show("3953", MsgBoxStyle.OkOnly, "利用者情報")

        Catch ex As Exception
            MsgBox("CSVファイルの書き出しに失敗しました。" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Holder for one CSV row during the sort. It inherits cCashRiyosya so the same comparer type
    ''' used for cache entries accepts it, and adds the finished line.
    ''' </summary>
    Private Class cソート用_一覧CSV_利用者キャッシュを継承
        Inherits cCashRiyosya
        Public csv一行データ As String
    End Class


    ''' <summary>
    ''' The clicked row's 内部キー is the user's PK_Key set in Display1行分. This call makes that user the
    ''' shared selection, which the caution-list print later reads.
    ''' </summary>
    Private Sub クライアントForm_lst一覧Click(ByVal Index As Integer, ByRef obj As c一覧ComboData)
        mFirstCare_共通情報.Selected利用者Key = obj.内部キー
    End Sub

    ''' <summary>
    ''' Precomputes the residence flag that Is条件_一致 checks in residence mode; rows without cache
    ''' data keep the default value.
    ''' </summary>
    Public Overrides Sub SetData1行分(ByVal id As c一覧表示_データクラス)
        If id.利用者キャッシュデータ IsNot Nothing Then
            id.表示用_利用者_入居中 = id.利用者キャッシュデータ.Is高齢者住宅版_入居の利用者
        End If
    End Sub
    ''' <summary>
    ''' Decides whether a row is listed. The checks run in this order: the base check, the Option有効
    ''' short-cut, residence mode, medical detection, the 未定 filter, the care/medical toggle and
    ''' finally the care-level boxes. If any care-level box is ticked, that last step replaces the
    ''' result computed so far.
    ''' </summary>
    Public Overrides Function Is条件_一致(ByVal id As c一覧表示_データクラス) As Boolean
        Dim flg入居中 As Boolean
        Dim flg介護_有無 As Boolean
        Dim flg医療_有無 As Boolean = False

        flg入居中 = MyBase.Is条件_一致(id)

        If flg入居中 = False Then Return False

        ' With Option有効 off, every row that passes the base check is listed and none of the
        ' filters below apply.
        If Option有効 = False Then
            Return True
        End If

        If fc.Is居住モード Then
            If id.表示用_利用者_入居中 Then
                'OK
            Else
                Return False
            End If
        End If

        ' Medical coverage is tested with Date.MinValue. A match also sets id.Is医療, which
        ' Display1行分 uses to prefix the name with [医].
        If id.利用者キャッシュデータ.is医療あり(Date.MinValue) Then
            flg入居中 = True
            flg医療_有無 = True
            id.Is医療 = True
        End If

        'チェックＯＫ
        Dim flg判定 As Boolean

        '自立の利用者は、いれない
        '公費のものだけの人は未定にいれない

        If Option未定 Then
            ' A row counts as 未定 when it is not 自立 and one of these holds: it has no 被保険者番号 and no
            ' medical coverage; its certificate ended before the first day of this month; or its
            ' 申請区分 contains 中 or その他. Example: if today is the 15th and the certificate ended on
            ' the last day of last month, 月初 is later than the end date, so the row is kept.
            flg判定 = False
            '未定の利用者はどれ。
            If id.利用者キャッシュデータ.Is自立 Then
                flg判定 = False '自立は未定にはしない
            Else
                If id.被保険者証データ.HihoNo = "" Then
                    If flg医療_有無 Then
                        flg判定 = False
                    Else
                        '被保険者番号がない＝未定 例外で医療の場合
                        flg判定 = True
                    End If
                Else
                    If fc.d日付関係.月初(fc.d日付関係.当日()) > id.被保険者証データ.syuryoBi(False) Then
                        flg判定 = True
                    Else
                        If InStr(id.被保険者証データ.SinseiKubun, "中") > 0 Then
                            flg判定 = True
                        ElseIf InStr(id.被保険者証データ.SinseiKubun, "その他") > 0 Then
                            flg判定 = True
                        End If
                    End If
                End If
            End If


            If flg判定 = False Then
                Return False
            End If
        End If


        ' flg入居中 is always True at this point, because a False value returned earlier. flg介護_有無
        ' therefore ends up True exactly when the row has a 被保険者番号.
        flg介護_有無 = flg入居中
        If id.被保険者証データ.HihoNo = "" Then
            flg介護_有無 = False
        End If
        flg判定 = False
        ' Mode 1 keeps only rows with care insurance, and mode 2 keeps only medical rows. Mode 0
        ' returns nothing early. Only these early returns decide the result, because the check-box
        ' step below assigns flg判定 in both of its branches.
        If m集計タイプ_介護と医療 = 1 Then
            If flg介護_有無 = False Then Return False
        ElseIf m集計タイプ_介護と医療 = 2 Then
            If flg医療_有無 Then
                flg判定 = True
            Else
                Return False
            End If
        ElseIf m集計タイプ_介護と医療 = 0 Then
            If flg医療_有無 AndAlso flg介護_有無 = False Then
                flg判定 = True
            End If
        End If


        'チェック項目の判定 乱暴な実装だ。
        If 画面_要支援1Check.Checked OrElse 画面_要支援2Check.Checked OrElse 画面_要介護1Check.Checked OrElse 画面_要介護2Check.Checked OrElse 画面_要介護3Check.Checked OrElse 画面_要介護4Check.Checked OrElse 画面_要介護5Check.Checked Then
            ' When any care-level box is ticked, a row passes only if Dis要介護度 equals the
            ' full-width label of a ticked box. For example, ticking 要介護３ keeps only rows showing
            ' 要介護３. With no box ticked, every row still here passes. The 未定 box takes no part in
            ' this test.
            flg判定 = False
            If 画面_要支援1Check.Checked AndAlso (id.Dis要介護度 = "要支援１") Then flg判定 = True
            If 画面_要支援2Check.Checked AndAlso (id.Dis要介護度 = "要支援２") Then flg判定 = True
            If 画面_要介護1Check.Checked AndAlso (id.Dis要介護度 = "要介護１") Then flg判定 = True
            If 画面_要介護2Check.Checked AndAlso (id.Dis要介護度 = "要介護２") Then flg判定 = True
            If 画面_要介護3Check.Checked AndAlso (id.Dis要介護度 = "要介護３") Then flg判定 = True
            If 画面_要介護4Check.Checked AndAlso (id.Dis要介護度 = "要介護４") Then flg判定 = True
            If 画面_要介護5Check.Checked AndAlso (id.Dis要介護度 = "要介護５") Then flg判定 = True
        Else
            flg判定 = True
        End If

        Return flg判定

    End Function
    ''' <summary>
    ''' Builds one list row as positioned text items. The placeholder item created first is what the
    ''' caller receives when the row has no cache data. Columns sit at x offsets accumulated in sx:
    ''' name 2, 被保険者番号 119, 申請区分 199, 要介護度 259, expiry 324, 公費/負担 444, staff 524 and end date 576.
    ''' </summary>
    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        Dim myAdo As cAdo
        Dim myColor As Color

        myAdo = fc.AdoObj_Seq
        cd = New c一覧ComboData(False, "", "  ", " ")
        If id.利用者キャッシュデータ Is Nothing Then Exit Sub

        Dim csKaigoCheck As Drawing.Color = Drawing.Color.Black
        Dim cs介護予防色 As Drawing.Color = PropIni.Get介護予防_文字色()

        cd = New c一覧ComboData(False, "", "  ", id.利用者キャッシュデータ.PK_Key)
        cd.表示テキスト情報 = New List(Of cComboData.ComboTextItem)
        Dim cs被保険者表示色 As Drawing.Color = csKaigoCheck
        ' The name is red when there is no 被保険者番号, takes the ini's preventive-care colour for 予防
        ' certificates, and is black otherwise.
        If id.被保険者証データ.HihoNo = "" Then
            cs被保険者表示色 = Drawing.Color.Red
        ElseIf id.被保険者証データ.IsYobo Then
            cs被保険者表示色 = cs介護予防色
        End If
        Dim sx As Integer = 2
        Dim si被保険者番号 As String = ""
        Dim s利用者名 As String '空白は全角1文字
        Dim s被保険者証有効期限 As String
        Dim s公費 As String
        Dim s負担 As String
        s利用者名 = ""

        ' On the medical home-nursing setup, the name gets a [医] prefix or four spaces so names
        ' line up, and is cut to 17 half-width characters.
        If m認証.Is医療訪問看護 Then
            If id.Is医療 Then
                si被保険者番号 = "[医]" & id.Dis利用者名
                s利用者名 = fc.s文字関係.Mid_半角文字数指定(si被保険者番号, 17, True)
            Else
                si被保険者番号 = "    " & id.Dis利用者名
                s利用者名 = fc.s文字関係.Mid_半角文字数指定(si被保険者番号, 17, True)
            End If
        Else
            Me.Create表示項目(cd, String.Format("{0} {1}", "", id.Dis利用者名), sx, cs被保険者表示色, False, False, 9)
        End If
        Me.Create表示項目(cd, String.Format("{0} {1}", "", s利用者名), sx, cs被保険者表示色, False, False, 9)
        sx += 117

        Me.Create表示項目(cd, id.Dis被保険者番号, sx, csKaigoCheck, False, False, 9)

        sx += 35
        sx += 45
        myColor = Nothing
        ' myColor is reset and passed to Edit申請区分; whatever it holds afterwards colours the 申請区分
        ' text.
        Call Edit申請区分(id.申請区分, id.Dis申請区分, myColor)
        Me.Create表示項目(cd, id.Dis申請区分, sx, myColor, False, False, 9)
        sx += 60
        '要介護度
        Me.Create表示項目(cd, id.Dis要介護度, sx, csKaigoCheck, False, False, 9)
        '被保期限
        s被保険者証有効期限 = ""
        ' Only a value that parses as a date gets an expiry suffix. s被保険者証有効期限 is empty before the
        ' call, so any text it holds afterwards is appended after the date.
        If IsDate(id.Dis被保険者証有効期限) Then
            m利用者リスト_大信田担当分.Set保険証期限切れ情報(csKaigoCheck, s被保険者証有効期限, CDate(id.Dis被保険者証有効期限), Date.MinValue)
            s被保険者証有効期限 = id.Dis被保険者証有効期限 & s被保険者証有効期限
        End If

        sx += 65
        Me.Create表示項目(cd, s被保険者証有効期限, sx, csKaigoCheck, False, False, 9)
        '公費
        s公費 = ""
        s負担 = ""
        ' Example: with both systems set the column shows "公費 負担"; with only 負担 it shows " 負担";
        ' with neither it shows a single space.
        If id.利用者キャッシュデータ.システム当月_KohiSeido <> "" Then s公費 = "公費"
        If id.利用者キャッシュデータ.システム当月_FutanSeido <> "" Then s負担 = "負担"
        sx += 120
        Me.Create表示項目(cd, s公費 & " " & s負担, sx, csKaigoCheck, False, False, 9)
        '担当者
        sx += 80
        Me.Create表示項目(cd, id.Dis担当者名, sx, csKaigoCheck, False, False, 9)
        '終了日
        sx += 52
        ' Both branches put the address at a fixed x. In this branch the end date is at 576, the
        ' reason initial at 636 and the flags at 666 (x jumps straight to 666 when there is no end
        ' date), and the address at 783. In the other branch the era end date is at 576, reason
        ' characters 3 to 5 at 678, and the address at 728 in both cases.
        If (PropDB.Isクルーさま) Then
            If Not mAdo.isNullDate(id.利用者キャッシュデータ.ServiceSyuryoBi) Then
                Me.Create表示項目(cd, fc.d日付関係.__和暦HYYdotMMdotDD_内部用(id.利用者キャッシュデータ.ServiceSyuryoBi), sx, csKaigoCheck, False, False, 9)
                sx += 60
                Me.Create表示項目(cd, "(" & Mid(id.利用者キャッシュデータ.serviceSyuryoRiyu, 1, 1) & ")", sx, csKaigoCheck, False, False, 9)
                sx += 30
            Else
                sx = 666
            End If
            Dim s独居高齢者 As String = ""
            s独居高齢者 = Mid(id.利用者_独居高齢者 & "　　", 1, 2) & "　" & _
            Mid(StrConv(id.利用者_認知症度, VbStrConv.Wide, 0) & "　　", 1, 2) & "　" & _
            id.利用者_中山間地域居住
            Me.Create表示項目(cd, s独居高齢者, sx, csKaigoCheck, False, False, 9)
            sx = 688 + 30 + 40 + 25
        Else
            If Not mAdo.isNullDate(id.利用者キャッシュデータ.ServiceSyuryoBi) Then
                Me.Create表示項目(cd, fc.d日付関係.和暦YMD(id.利用者キャッシュデータ.ServiceSyuryoBi, False), sx, csKaigoCheck, False, False, 9)
                sx += 102
                Me.Create表示項目(cd, Mid(id.利用者キャッシュデータ.serviceSyuryoRiyu, 3, 3), sx, csKaigoCheck, False, False, 9)
                sx += 50
            Else
                sx = 688 + 40
            End If
        End If

        Dim s住所 As String
        s住所 = id.利用者キャッシュデータ.JusyoSiku & id.利用者キャッシュデータ.JusyoSonota1 & id.利用者キャッシュデータ.JusyoSonota2
        Me.Create表示項目(cd, s住所, sx, csKaigoCheck, False, False, 9)

    End Sub

    Private Sub クライアントForm_印刷_注意事項一覧(sender As Object, e As EventArgs)
        ' Prints the caution list for the user stored by the row click. The load handler is
        ' attached before DoPrint so it sees the dialog the print opens.
        Dim m印刷処理 As New c印刷_利用者情報_注意事項_一覧(Me.クライアントForm, mFirstCare_共通情報.Selected利用者Key)
        AddHandler m印刷処理.Loaded印刷ダイアログ, AddressOf 印刷処理クラス_ダイアログLoad
        m印刷処理.DoPrint()
    End Sub
    ''' <summary>
    ''' Runs when the print dialog loads and enables its author combo.
    ''' </summary>
    Private Sub 印刷処理クラス_ダイアログLoad(sender As Object, e As EventArgs)
        Dim d印刷CONTROL As Dlg印刷_利用者情報_注意事項 = CType(sender, Dlg印刷_利用者情報_注意事項)
        d印刷CONTROL.combo作成者.Enabled = True
    End Sub

    ''' <summary>
    ''' This screen asks the base class for no tab- or category-based common list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

    Private m介護_医療_絞り込みトグル_ボタン As MyComboButton
    ''' <summary>
    ''' Runs only on the medical home-nursing setup. The button is first filled with three items at
    ''' index 0. After the change handler is attached, it becomes a two-item toggle with no
    ''' selection. Its unselected state shows 介護と医療, so "all" is represented by SelectedIndex -1
    ''' rather than by an item.
    ''' </summary>
    Private Sub init介護_医療_絞り込みトグルボタン()
        If m認証.Is医療訪問看護 = False Then Exit Sub

        m介護_医療_絞り込みトグル_ボタン = New MyComboButton
        クライアントForm.GroupBox21.Parent.Controls.Add(m介護_医療_絞り込みトグル_ボタン)
        With m介護_医療_絞り込みトグル_ボタン
            .Width = 70

            Call layout介護_医療_絞り込みトグルボタン()

            ._MyIs非選択状態なし = True
            .Items = New List(Of cComboData)({New cComboData("介護と医療", "all"), _
                                              New cComboData("介護のみ", "kaigo"), _
                                              New cComboData("医療のみ", "iryo")})
            .SelectedIndex = 0
            .BringToFront()
        End With

        AddHandler m介護_医療_絞り込みトグル_ボタン.SelectedIndexChanged, AddressOf クライアントForm_btn介護_医療_絞り込みトグルボタンClick

        With m介護_医療_絞り込みトグル_ボタン
            ._MyIsクリックのトグル条件に非選択状態あり = True
            ._MyIs非選択状態なし = False
            ._My非選択_表面色 = mAdo_Welnolio.医療訪問看護_ボタン表面色
            ._My非選択_明影色 = mAdo_Welnolio.医療訪問看護_ボタン左上色
            ._My非選択_暗影色 = mAdo_Welnolio.医療訪問看護_ボタン右下色
            ._My非選択_文字色 = Drawing.Color.Black
            ._My非選択時_文字列 = "介護と医療"

            .Items = New List(Of cComboData)({New cComboData("介護のみ", "kaigo"), _
                                              New cComboData("医療のみ", "iryo")})
            .SelectedIndex = -1
        End With
    End Sub
    ''' <summary>
    ''' Places the 70-wide button so its right edge is 777 pixels right of GroupBox21's left edge
    ''' and 16 below its top. For example, GroupBox21.Left = 10 gives Left = 717.
    ''' </summary>
    Private Sub layout介護_医療_絞り込みトグルボタン()
        If m認証.Is医療訪問看護 = False Then Exit Sub
        If m介護_医療_絞り込みトグル_ボタン IsNot Nothing Then
            With m介護_医療_絞り込みトグル_ボタン
                .Left = クライアントForm.GroupBox21.Left + 777 - 70
                .Top = クライアントForm.GroupBox21.Top + 16
            End With
            m介護_医療_絞り込みトグル_ボタン.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' 0 means all, 1 care only, 2 medical only; Is条件_一致 reads this value.
    ''' </summary>
    Private m集計タイプ_介護と医療 As Integer
    ''' <summary>
    ''' Any selection other than kaigo or iryo, including index -1, gives 0. Keys are compared
    ''' case-insensitively. The list is reloaded after every change.
    ''' </summary>
    Private Sub クライアントForm_btn介護_医療_絞り込みトグルボタンClick(sender As Object, e As EventArgs)
        With クライアントForm
            Dim b As MyComboButton
            m集計タイプ_介護と医療 = 0
            If TypeOf (sender) Is MyComboButton Then
                b = TryCast(sender, MyComboButton)
                If 0 <= b.SelectedIndex Then
                    If LCase(b.SelectedItem.内部キー) = LCase("kaigo") Then
                        m集計タイプ_介護と医療 = 1
                    ElseIf LCase(b.SelectedItem.内部キー) = LCase("iryo") Then
                        m集計タイプ_介護と医療 = 2
                    End If
                End If
            End If
            Reload画面上のリスト(True)
        End With

    End Sub

End Class
