' Holds two classes: a print row that wraps one list entry and formats its fields for a report,
' and a controller for the home-care service plan list form. The controller attaches to the form's
' default instance, builds the initial list, and draws each row's plan, meeting, monitoring and
' progress-record columns. Its per-user print buttons load that user's plan records, newest first,
' and preset the print dialog's checkboxes through its Loaded印刷ダイアログ event. Its list-print button
' wraps every entry of 表示データリスト in a print row with a row number, a page number and a shared base
' date, then shows the report in a landscape preview.
Imports fc.fc_Library
Imports fc.d日付関係


''' <summary>
''' 居宅サービス計画一覧印刷用
''' </summary>
''' <remarks></remarks>
Public Class cデータ_居宅サービス計画_一覧印刷
    ''' <summary>
    ''' The wrapped list entry; every read-only property below dereferences it, so it must not be
    ''' Nothing.
    ''' </summary>
    Private m一覧表示_データ As c一覧表示_データクラス
    Public Sub New(ByVal m一覧表示_データ As c一覧表示_データクラス)
        Me.m一覧表示_データ = m一覧表示_データ
    End Sub
    ''' <summary>
    ''' Base date for the " !" warning in Get表示文字列; set it before reading the 作成日 properties. Left
    ''' at the Date default, the month difference is negative, so no warning is ever produced.
    ''' </summary>
    Public Property date作成状況計算基準 As Date
    Public Property 行番号 As Integer
    Public ReadOnly Property 表示用_行番号 As String
        Get
            ' "0#" pads to at least two digits: 7 gives "07", 123 gives "123".
            Return Format(_行番号, "0#")
        End Get
    End Property
    ''' <summary>
    ''' Zero-based page index, filled from Math.Floor in the list-print handler, hence Double.
    ''' </summary>
    Public Property ページ番号 As Double
    Public ReadOnly Property 利用者名 As String
        Get
            ' Keeps only the first 8 characters of the name; shorter names pass through unchanged.
            Return Mid(Me.m一覧表示_データ.Dis利用者名, 1, 8)
        End Get
    End Property
    ReadOnly Property 被保険者番号 As String
        Get
            Return m一覧表示_データ.Dis被保険者番号
        End Get
    End Property
    ReadOnly Property 申請区分 As String
        Get
            Return m一覧表示_データ.Dis申請区分
        End Get
    End Property
    ''' <summary>
    ''' 要介護度入り関係
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property 要介護度 As String
        Get
            Return m一覧表示_データ.Dis要介護度
        End Get
    End Property
    ReadOnly Property 被保険者証有効期限 As String
        Get
            Return m一覧表示_データ.Dis被保険者証有効期限
        End Get
    End Property
    ReadOnly Property 担当者 As String
        Get
            Return m一覧表示_データ.Dis担当者名
        End Get
    End Property
    ''' <summary>
    ''' 作成日
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property 作成日1_居宅サービス計画 As String
        Get
            ' Threshold 3: the service plan date is flagged only once more than three calendar
            ' months lie between it and the base date.
            Return Get表示文字列(3, m一覧表示_データ.利用者キャッシュデータ.K_サービス計画書_最新作成日)
        End Get
    End Property
    ''' <summary>
    ''' targetDateにたいして表示する文字列を返す。
    ''' </summary>
    ''' <param name="month">何か月の行なのか？直接入力</param>
    ''' <param name="targetDate">対象日</param>
    ''' <returns>1976年 7月 7日 ! (!は警告表示)</returns>
    ''' <remarks></remarks>
    Public Function Get表示文字列(ByVal month As Integer, ByVal targetDate As Date) As String
        ' A null date yields an empty string, so the cell gets neither a date nor a warning mark.
        If mAdo.isNullDate(targetDate) Then Return ""
        ' Both branches give two characters, so flagged and unflagged dates keep the same width in
        ' the report.
        Dim 警告 As String
        ' DateDiff by month counts calendar-month boundaries, not elapsed days. With month 3, a
        ' date in January against a May base gives 4, so " !" is appended; against an April base
        ' it gives 3 and no mark.
        If month < DateDiff(DateInterval.Month, targetDate, Me.date作成状況計算基準) Then
            警告 = " !"
        Else
            警告 = "  "
        End If
        Return fc.d日付関係.和暦簡略Dot表示YMD(targetDate) & 警告
    End Function
    ReadOnly Property 作成日2_担当者会議 As String
        Get
            Return Get表示文字列(3, m一覧表示_データ.利用者キャッシュデータ.K_会議要点_最新作成日)
        End Get
    End Property
    ReadOnly Property 作成日3_予防サービス計画 As String
        Get
            ' Threshold 0: any date in an earlier calendar month than the base date is flagged; a
            ' date in the same month is not.
            Return Get表示文字列(0, m一覧表示_データ.利用者キャッシュデータ.K_予防S計画書_最新作成日)
        End Get
    End Property
    ReadOnly Property 作成日4_モニタリング As String
        Get
            Return Get表示文字列(0, m一覧表示_データ.利用者キャッシュデータ.K_モニタリング_最新作成日)
        End Get
    End Property
    ReadOnly Property 作成日5_経過記録 As String
        Get
            Return Get表示文字列(0, m一覧表示_データ.利用者キャッシュデータ.K_経過記録_最新作成日)
        End Get
    End Property
End Class
Public Class c一覧表示_サービス計画_居宅サービス計画
    Inherits c一覧表示_基本クラス
    ''' <summary>
    ''' Set to the form's default instance in New; cleared through クライアントForm_Nothing.
    ''' </summary>
    Private WithEvents クライアントForm As fサービス計画_居宅サービス計画_一覧表示 '呼び出し元のメインのフォーム
    Private RiyosyaList() As cCashRiyosya
    ''' <summary>
    ''' Overwritten from PropIni each time the support print dialog loads; when True, the monitoring
    ''' checkbox is turned on and the signature handlers are attached.
    ''' </summary>
    Private mIsActiveReports印刷 As Boolean = True
    Private mIs旧式印刷 As Boolean = False
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function
    Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
        Get
            Return Me.クライアントForm.My一覧SelectList1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_担当者combo() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb担当者
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_基準年月combo() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb対象年月
        End Get
    End Property
    ''' <summary>
    ''' This screen has no office, 国保連, 包括 or care-level filter controls, so these accessors hand
    ''' Nothing to the base class.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_事業所情報combo() As System.Windows.Forms.ComboBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_よみSelect() As MySelectYomi
        Get
            Return Me.クライアントForm.MySelectYomi1
        End Get
    End Property
    ''' <summary>
    ''' 利用者が無効に読み込んだものが表示されているか？
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>よみ五十音の前処理」中に無効設定の読み直しを行っているのでそのあと呼び出すこと。</remarks>
    Public Overrides ReadOnly Property 画面_無効Check() As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.chk無効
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
            Return Me.クライアントForm.MyBtn居宅
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_予防ボタン() As MyButton
        Get
            Return Me.クライアントForm.MyBtn予防
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl表示件数() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl表示件数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要支援1Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要支援2Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要介護1Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要介護2Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要介護3Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要介護4Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_要介護5Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_経過介護Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_未定Check() As System.Windows.Forms.CheckBox
        Get
            Return Nothing
        End Get
    End Property
    Public Sub New()
        ' Uses the VB default form instance, and gives Run the form and the load-completed flag
        ' before the initial list is built.
        Me.クライアントForm = fサービス計画_居宅サービス計画_一覧表示
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' The wait cursor stays up while the initial list is built from the cached user data.
        Me.クライアントForm.Cursor = Cursors.WaitCursor

        '最初の読み込みリストを作成します。
        'あとは、その時点その時点で作成します。
        '一応、読み込みリストは保持しておきます。
        'リストが作成されたら、よみの五十音を持つすべての方を無効セットします。
        Me.Make初期データリスト(mCashManager.mRiyosya)
        Me.クライアントForm.Cursor = Cursors.Default
    End Sub
    Public Overrides Sub InitContorols()
        ' Base wiring runs first. All five column-header labels share one sort handler, and the
        ' three print buttons get their own handlers.
        MyBase.InitContorols()
        AddHandler Me.クライアントForm.btn印刷.Click, AddressOf クライアントForm_計画書印刷_Click
        AddHandler Me.クライアントForm.btn予防印刷.Click, AddressOf クライアントForm_予防計画書印刷_Click
        AddHandler Me.クライアントForm.担当者会議.Click, AddressOf クライアントForm_項目ソート
        AddHandler Me.クライアントForm.居宅サービス計画.Click, AddressOf クライアントForm_項目ソート
        AddHandler Me.クライアントForm.予防サービス計画.Click, AddressOf クライアントForm_項目ソート
        AddHandler Me.クライアントForm.モニタリング.Click, AddressOf クライアントForm_項目ソート
        AddHandler Me.クライアントForm.経過記録.Click, AddressOf クライアントForm_項目ソート
        AddHandler Me.クライアントForm.btn一覧印刷.Click, AddressOf ClickedBtn一覧印刷EventHandler
    End Sub
    ''' <summary>
    ''' ソートラベルをクリックするとここが呼ばれる。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_項目ソート(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The base sort runs first; afterwards every header except the clicked one has its Text
        ' reset to its control Name, so only the clicked label keeps the text it has now.
        MyBase.クライアントForm_項目ソート(sender, e)
        Dim lbl As Label = TryCast(sender, Label)
        With Me.クライアントForm
            For Each c As Label In New Label() {.担当者会議, .居宅サービス計画, .予防サービス計画, .モニタリング, .経過記録}
                If c.Name <> lbl.Name Then
                    c.Text = c.Name
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' 1行分生成するときにサブクラスからよばれます。
    ''' </summary>
    ''' <param name="cd"></param>
    ''' <remarks></remarks>
    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        ' The base class fills the common columns; rows without cached user data stop here and get
        ' no plan columns.
        MyBase.Display1行分(cd, id)
        If id.利用者キャッシュデータ Is Nothing Then Exit Sub
        ' Stores the user's primary key on the row so later selection can find the user.
        cd.内部キー = id.利用者キャッシュデータ.PK_Key

        Dim 黒 As System.Drawing.Color = Color.Black

        Dim 緑 As System.Drawing.Color = PropIni.Get介護予防_文字色()

        ' Insurance-card validity column at x 285; the dot suffix and the colour are both derived
        ' from the card's end date.
        Create表示項目(cd, String.Concat(id.Dis被保険者証有効期限, "", m更新期限_ドット設定_被保険者証(id.被保険者証データ.syuryoBi())),
                       285, m更新期限カラー設定_被保険者証(id.被保険者証データ.syuryoBi()), , , 9)

        ' Staff name cut to 5 characters, at x 400.
        Create表示項目(cd, Mid(id.Dis担当者名, 1, 5), 285 + 115, 黒, , , 9)

        ' Blank defaults (2 spaces, then 12) keep the column aligned when there is no record: a
        ' missing plan shows "  :" plus 12 spaces, and plan number 3 shows "03:" followed by the
        ' short dotted wareki date.
        Dim サービス計画書_日付 As String = "  "
        Dim サービス計画書_age As String = Space(12)
        ' A record is shown only when both the number is non-zero and the date is not null;
        ' otherwise the blanks remain.
        If id.利用者キャッシュデータ.K_サービス計画書_最新作成番号 <> 0 And Not mAdo.isNullDate(id.利用者キャッシュデータ.K_サービス計画書_最新作成日) Then
            サービス計画書_日付 = Format(id.利用者キャッシュデータ.K_サービス計画書_最新作成番号, "0#")
            サービス計画書_age = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.K_サービス計画書_最新作成日)
        End If
        ' Each column's x is the previous one plus its width: 400+60=460, then 546, 651, 756 and
        ' 841 for the later columns.
        Create表示項目(cd, サービス計画書_日付 & ":" & サービス計画書_age, 400 + 60, m更新期限カラー設定_アセスand居宅S計画(id.利用者キャッシュデータ.K_サービス計画書_最新作成日), , , 9)

        Dim 担当者会議_日付 As String = "  "
        Dim 担当者会議_age As String = Space(12)
        ' The meeting column shows the meeting count, not a plan number.
        If id.利用者キャッシュデータ.K_会議要点_回数 <> 0 And Not mAdo.isNullDate(id.利用者キャッシュデータ.K_会議要点_最新作成日) Then
            担当者会議_日付 = Format(id.利用者キャッシュデータ.K_会議要点_回数, "0#")
            担当者会議_age = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.K_会議要点_最新作成日)
        End If
        Create表示項目(cd, 担当者会議_日付 & ":" & 担当者会議_age, 460 + 86, m更新期限カラー設定_アセスand居宅S計画(id.利用者キャッシュデータ.K_会議要点_最新作成日), , , 9)

        Dim 予防サ計画 As String = "  "
        Dim 予防サ_age As String = Space(12)
        ' Prevention plan column; its colour comes from the prevention-plan colour rule, not the
        ' home-care one.
        If id.利用者キャッシュデータ.K_予防S計画書_最新作成番号 <> 0 And Not mAdo.isNullDate(id.利用者キャッシュデータ.K_予防S計画書_最新作成日) Then
            予防サ計画 = Format(id.利用者キャッシュデータ.K_予防S計画書_最新作成番号, "0#")
            予防サ_age = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.K_予防S計画書_最新作成日)
        End If
        Create表示項目(cd, 予防サ計画 & ":" & 予防サ_age, 546 + 105, m更新期限カラー設定_予防S計画(id.利用者キャッシュデータ.K_予防S計画書_最新作成日), , , 9)

        Dim モニタリング_回数 As String = "  "
        Dim モニタリング_age As String = Space(12)
        If id.利用者キャッシュデータ.K_モニタリング_回数 <> 0 And Not mAdo.isNullDate(id.利用者キャッシュデータ.K_モニタリング_最新作成日) Then
            モニタリング_回数 = Format(id.利用者キャッシュデータ.K_モニタリング_回数, "0#")
            モニタリング_age = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.K_モニタリング_最新作成日)
        End If
        ' Monitoring and the progress record share one colour rule.
        Create表示項目(cd, モニタリング_回数 & ":" & モニタリング_age, 651 + 105, m更新期限カラー設定_モニタリングand支援経過(id.利用者キャッシュデータ.K_モニタリング_最新作成日), , , 9)

        ' The progress-record count is padded to three digits ("0##", e.g. 7 gives "007"), so its
        ' blank default is three spaces.
        Dim 経過記録_回数 As String = "   "
        Dim 経過記録_age As String = Space(12)
        If id.利用者キャッシュデータ.K_経過記録_回数 <> 0 And Not mAdo.isNullDate(id.利用者キャッシュデータ.K_経過記録_最新作成日) Then
            経過記録_回数 = Format(id.利用者キャッシュデータ.K_経過記録_回数, "0##")
            経過記録_age = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.K_経過記録_最新作成日)
        End If
        Create表示項目(cd, 経過記録_回数 & ":" & 経過記録_age, 756 + 85, m更新期限カラー設定_モニタリングand支援経過(id.利用者キャッシュデータ.K_経過記録_最新作成日), , , 9)

    End Sub
    Private Function 計画書作成日_表示色(ByVal LoadDate As Date, ByVal kiknan1 As Integer, ByVal kikan2 As Integer) As Color
        Dim 表示色 As Color = System.Drawing.Color.Black

        If DateDiff(DateInterval.Day, LoadDate, fc.d日付関係.当日) >= kiknan1 Then
            表示色 = Color.FromArgb(&HAA, &HAA, &HAA)
        Else
            If DateDiff(DateInterval.Day, LoadDate, fc.d日付関係.当日) >= kikan2 Then
                表示色 = Color.Red
            End If
        End If
        Return 表示色
    End Function
    Private Function 支援経過作成日_表示色(ByVal LoadDate As Date) As Color
        Dim 表示色 As Color = System.Drawing.Color.Black

        If fc.d日付関係.和暦YM(LoadDate) = fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(fc.d日付関係.当日, -1)) Then
            If CInt(fc.d日付関係.日付D(fc.d日付関係.当日)) >= 25 Then 表示色 = Color.GreenYellow
        ElseIf fc.d日付関係.和暦YM(LoadDate) <> fc.d日付関係.和暦YM(fc.d日付関係.当日) Then
            表示色 = Color.Red
        End If
        Return 表示色
    End Function
    Private Sub EventHandlerPrinterLoaded印刷ダイアログ_支援(sender As Object, e As EventArgs)
        ' Runs when the print dialog loads. It checks and enables plan sheets 1 and 2, the weekly
        ' table, the meeting and the inquiry; monitoring stays off and disabled unless
        ' ActiveReports printing is on.
        Dim dlg As Dlg印刷_サービス計画_居宅サービス計画_1_2_3 = DirectCast(sender, Dlg印刷_サービス計画_居宅サービス計画_1_2_3)
        With dlg
            .chkサービス計画書1.Checked = True
            .chkサービス計画書2.Checked = True
            .chk週間計画表.Checked = True
            .chk担当者会議.Checked = True
            .chk照会内容.Checked = True
            .chkモニタリング.Checked = False
            .chkサービス計画書1.Enabled = True
            .chkサービス計画書2.Enabled = True
            .chk週間計画表.Enabled = True
            .chk担当者会議.Enabled = True
            .chk照会内容.Enabled = True
            .chkモニタリング.Enabled = False
            .chk計画書1事業者用.Enabled = True
            .chk交付者署名.Enabled = True
            .chk利用者同意署名.Enabled = True
            .chk計画書2改ページしない.Enabled = True
            .chk担当者会議_出席者捺印欄.Enabled = True
            .chkモニタリング記録者.Enabled = True
            .cmb対象帳票作成日.Enabled = True

            ' Read from PropIni on each dialog load, so a setting changed between prints takes
            ' effect on the next print.
            mIsActiveReports印刷 = PropIni.Is居宅サービス計画書_AR印刷
            mIs旧式印刷 = PropIni.Is居宅サービス計画書_通常印刷

            If mIsActiveReports印刷 Then
                .chkモニタリング.Checked = True
                .chkモニタリング.Enabled = True
                AddHandler .chk交付者署名.CheckedChanged, AddressOf dlg.chk署名欄_CheckedChanged
                AddHandler .chk利用者同意署名.CheckedChanged, AddressOf dlg.chk署名欄_CheckedChanged
                ' Also firing the signature handler on Shown applies the signature checkboxes'
                ' state before the user touches them.
                AddHandler .Shown, AddressOf dlg.chk署名欄_CheckedChanged
            End If
        End With
    End Sub
    Private Sub クライアントForm_計画書印刷_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Loads every plan-1 record for the selected user, highest plan number first. Single
        ' quotes in the key are doubled so it stays inside the filter's string literal.
        Dim Moto() As cデータ_計画書_計画書1 = cデータ_基本.MakeList(Of cデータ_計画書_計画書1)("T_サービス計画_居宅_計画書1", String.Format("[FK_利用者] = '{0}'", Replace(CStr(mFirstCare_共通情報.Selected利用者Key), "'", "''")), "[計画書番号] desc", "")
        Dim p As New c印刷_サービス計画_居宅サービス計画_1_2_3(Me.クライアントForm, mFirstCare_共通情報.Selected利用者Key, Moto, 0, en.印刷_方向.よこ, Nothing, 0)
        ' The handler is attached before DoPrint so it is in place when the dialog raises
        ' Loaded印刷ダイアログ.
        AddHandler p.Loaded印刷ダイアログ, AddressOf EventHandlerPrinterLoaded印刷ダイアログ_支援
        p.DoPrint()
    End Sub
    Private Sub EventHandlerPrinterLoaded印刷ダイアログ_予防(sender As Object, e As EventArgs)
        ' Presets the prevention dialog: the basic-information sheets, the checklist and the
        ' support plan are on and enabled; the weekly table and the evaluation sheet are off and
        ' disabled.
        Dim dlg As Dlg印刷_サービス計画_予防サービス計画 = DirectCast(sender, Dlg印刷_サービス計画_予防サービス計画)
        With dlg
            .chk基本情報1.Checked = True
            .chk基本情報2.Checked = True
            .chk基本チェックリスト.Checked = True
            .chk支援計画表.Checked = True
            .chk週間計画表.Checked = False
            .chkサービス評価表.Checked = False
            .chk基本情報1.Enabled = True
            .chk基本情報2.Enabled = True
            .chk基本チェックリスト.Enabled = True
            .chk支援計画表.Enabled = True
            .chk週間計画表.Enabled = False
            .chkサービス評価表.Enabled = False
            .gb支援計画印刷形式.Enabled = True
            .cmb対象帳票作成日.Enabled = True
            .txt同意欄文章.Enabled = True

        End With
    End Sub
    Private Sub クライアントForm_予防計画書印刷_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Same pattern as the home-care print, reading the prevention basic-information-1 table.
        Dim Moto() As cデータ_予防計画書_基本情報1 = cデータ_基本.MakeList(Of cデータ_予防計画書_基本情報1)("T_サービス計画_予防_基本情報1", String.Format("[FK_利用者] = '{0}'", Replace(CStr(mFirstCare_共通情報.Selected利用者Key), "'", "''")), "[計画書番号] desc", "")
        Dim p As New c印刷_サービス計画_予防サービス計画(Me.クライアントForm, mFirstCare_共通情報.Selected利用者Key, Moto, 0, Nothing, 0)
        AddHandler p.Loaded印刷ダイアログ, AddressOf EventHandlerPrinterLoaded印刷ダイアログ_予防
        p.DoPrint()
    End Sub

    ''' <summary>
    ''' 選択されている絞りこみのタブと内容を確認して返します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' Always answers リスト表示なし, whatever tab or category is selected.
        Return en.XXリスト表示.リスト表示なし
    End Function

    ''' <summary>
    ''' この辺に一覧印刷処理をいれる。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ClickedBtn一覧印刷EventHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Nothing to print: the user is told and no preview is opened.
        If 表示データリスト.Count = 0 Then
            MsgBox("印刷データはありません。", MsgBoxStyle.OkOnly)
            Return
        End If


        Dim 見出し As String = "サービス計画作成状況一覧"
        Dim pview As New FcReports.c印刷プレビューActiveReports(FcReports.AR_en.印刷_方向.Landscape, 見出し, fcReport印刷.Get印刷設定(True, True), False)

        Dim Datas As New List(Of cデータ_居宅サービス計画_一覧印刷)
        ' Page size used only to compute each row's page number.
        Dim itemPerPage As Integer = 25
        Dim 今日 As Date = fc.d日付関係.当日()

        Dim i1 As Integer = 0
        For Each x As c一覧表示_データクラス In 表示データリスト
            Dim m As New cデータ_居宅サービス計画_一覧印刷(x)
            m.行番号 = i1 + 1
            ' VB "/" is floating division, so Floor is needed: rows 1–25 (i1 0–24) get page 0, and
            ' row 26 (i1 25) gets page 1.
            m.ページ番号 = Math.Floor(i1 / itemPerPage)
            ' Every row gets the same base date, so warning marks in one printout are computed
            ' against the same day.
            m.date作成状況計算基準 = 今日
            Datas.Add(m)
            i1 += 1
        Next

        Dim rpt As New rptサービス計画作成状況一覧(Datas)
        rpt.textHeaderCenter.Text = 見出し
        With rpt.textHeaderUpperLeft
            .Text = "担当者："
            ' An empty staff option means the list is not filtered by staff, and the header says
            ' 全員.
            If Option担当者 = "" Then
                .Text &= "全員"
            Else
                .Text &= mCashManager.Get職員情報(Option担当者).氏名
            End If

        End With

        ' Indexed directly by Optionよみ, so it must lie in 0–11. Index 0 is blank, 1 is the whole
        ' list, and 2–11 are the kana rows.
        Dim wf() As String = New String() {"", "全体", "あ", "か", "さ", "た", "な", "は", "や", "ま", "ら", "わ"}
        With rpt.textHeaderUnderLeft
            .Text = "絞込み："
            .Text &= wf(Me.Optionよみ)
            ' Only kana rows get the 行 suffix: Optionよみ 3 prints "か行", while 1 prints just "全体".
            If Optionよみ > 1 Then .Text &= "行"

            ' 1 adds home-care only, 2 adds prevention only; any other value adds nothing.
            Select Case Option居宅予防
                Case 1
                    .Text &= "　居宅のみ"
                Case 2
                    .Text &= "　予防のみ"
            End Select
            ' When the list includes invalidated users, 無効 is added to the filter line.
            If Option有効 = False Then
                .Text &= "　無効"
            End If
        End With

        ' The author is the logged-in user's staff name; the print date uses the same 今日 as the
        ' rows, followed by its weekday in brackets.
        rpt.textHeaderUpperRight.Text = "作成者：" & mCashManager.Get職員情報(PropRes.LoginUserId).氏名
        rpt.textHeaderUnderRight.Text = "印刷日：" & fc.d日付関係.和暦YMD(今日) & fc.d日付関係.曜日_カッコつき1文字(今日)

        ' The footer carries the basic-information name of the company's own office, looked up
        ' through its office key.
        rpt.textFooterLeft.Text = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報().自己_PK_事業所_43).GetKobetuMeisyo(サービス事業所情報.個別名称_.基本情報)

        rpt.textFooterRight.Text = 見出し

        pview.Show(rpt)
    End Sub
End Class
