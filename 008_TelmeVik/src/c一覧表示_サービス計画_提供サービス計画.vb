' Drives a list screen that shows, for each cached user, the latest provided-service plan
' documents of the service type picked with one of ten service buttons. The constructor builds the
' form and the button controller, and that controller's currently clicked button is the shared
' state almost every method reads: its name containing "11", "13", "15", "16" or "17" decides
' header captions, row columns, copied dates and which print class is built. A service button
' click re-lays the headers and rebuilds the list. Each row is then laid out column by column at
' fixed x positions that line up with the header labels placed by changeヘッダー情報.
Imports System
Imports FcInterface.Interfaces
Imports FcReports
Imports System.Data.Odbc
Imports FcReports.Reports

Public Class c一覧表示_サービス計画_提供サービス計画
    Inherits c一覧表示_基本クラス

    'Suppress Warning BC42105 : 関数は値を返します。
#Disable Warning BC42105

    ''' <summary>
    ''' Created in New and cleared by クライアントForm_Nothing; the screen properties read it directly, so
    ''' they must not be used after it is cleared.
    ''' </summary>
    Private WithEvents クライアントForm As fサービス計画_提供サービス計画_一覧表示
    Private RiyosyaList As cCashRiyosya()

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
        Get
            Return クライアントForm.My一覧SelectList1
        End Get
    End Property

    ''' <summary>
    ''' Returning Nothing here and in the other Nothing properties hands the base class no control
    ''' for that filter on this screen.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_担当者combo() As System.Windows.Forms.ComboBox
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_基準年月combo() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb対象年月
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
            Return クライアントForm.MyBtn居宅
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_予防ボタン() As MyButton
        Get
            Return クライアントForm.MyBtn予防
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl表示件数() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl表示件数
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
        クライアントForm = New fサービス計画_提供サービス計画_一覧表示
        クライアントForm.btn提供印刷.Visible = Not fc.Is小規模多機能版_認証済み
        ' Run is given the form and marked as loaded before the list is built below.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        With クライアントForm
            .Cursor = Cursors.WaitCursor
            ' The controller has to exist before changeヘッダー情報 and the first list build, because
            ' both read its クリック状態ボタン.
            mサービス種別ボタンController = New サービス種別ボタンController( _
            .btn訪問介護11, .btn訪問入浴12, .btn訪問看護13, .btn訪問リハ14, .btn通所介護15, .btn通所リハ16, .btn福祉用具17, .btn療養管理31, .btn認知通所72, .btn夜間訪問71)
            AddHandler mサービス種別ボタンController.サービス種別btn_Click, AddressOf クライアントForm_サービス種別btn_Click
            changeヘッダー情報()
            Me.Make初期データリスト(mCashManager.mRiyosya)
            .Cursor = Cursors.Default
        End With

    End Sub

    ''' <summary>
    ''' Base wiring runs first; then the print button and the six header labels are hooked up here.
    ''' </summary>
    Public Overrides Sub InitContorols()
        MyBase.InitContorols()
        With クライアントForm
            AddHandler .btn提供印刷.Click, AddressOf クライアントForm_計画書印刷_Click
            AddHandler .提供サービス計画.Click, AddressOf クライアントForm_項目ソート
            AddHandler .提供サービス報告.Click, AddressOf クライアントForm_項目ソート
            AddHandler .訪問看護_指示書.Click, AddressOf クライアントForm_項目ソート
            AddHandler .訪問看護_指示書_終了.Click, AddressOf クライアントForm_項目ソート
            AddHandler .訪問看護_情報提供書.Click, AddressOf クライアントForm_項目ソート
            AddHandler .提供経過記録.Click, AddressOf クライアントForm_項目ソート
        End With
    End Sub

    ''' <summary>
    ''' After the base handler runs, the header captions are rebuilt so that only the clicked label
    ''' keeps its ▲ or ▼ mark.
    ''' </summary>
    Public Overrides Sub クライアントForm_項目ソート(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_項目ソート(sender, e)
        With CType(sender, Label)
            Dim lb As Label() = {クライアントForm.提供サービス計画, クライアントForm.提供サービス報告, クライアントForm.提供経過記録}
            Dim labelItem As Label

            For Each labelItem In lb
                ' Every other label among these three gets its Name as its Text, which drops any
                ' arrow it had.
                If labelItem.Name <> .Name Then
                    labelItem.Text = labelItem.Name
                End If
            Next

            ' For service 13 only, all five labels are rewritten: the clicked one keeps whichever
            ' arrow its current text has, and each of the others goes back to its plain caption.
            ' For example, a clicked 指示書_開始▼ stays 指示書_開始▼, while an unclicked 情報提供書▲ becomes
            ' 情報提供書.
            If InStr(mサービス種別ボタンController.クリック状態ボタン.Name, "13") > 0 Then
                '訪問看護
                With クライアントForm
                    .訪問看護_指示書.Text = IIf(sender Is .訪問看護_指示書, _
                                    IIf(InStr(.訪問看護_指示書.Text, "▲") > 0, "指示書_開始▲", _
                                    IIf(InStr(.訪問看護_指示書.Text, "▼") > 0, "指示書_開始▼", "指示書_開始")), "指示書_開始")
                    .訪問看護_指示書_終了.Text = IIf(sender Is .訪問看護_指示書_終了, _
                                    IIf(InStr(.訪問看護_指示書_終了.Text, "▲") > 0, "指示書_終了▲", _
                                    IIf(InStr(.訪問看護_指示書_終了.Text, "▼") > 0, "指示書_終了▼", "指示書_終了")), "指示書_終了")
                    .訪問看護_情報提供書.Text = IIf(sender Is .訪問看護_情報提供書, _
                                     IIf(InStr(.訪問看護_情報提供書.Text, "▲") > 0, "情報提供書▲", _
                                      IIf(InStr(.訪問看護_情報提供書.Text, "▼") > 0, "情報提供書▼", "情報提供書")), "情報提供書")

                    .提供サービス計画.Text = IIf(sender Is .提供サービス計画, _
                                    IIf(InStr(.提供サービス計画.Text, "▲") > 0, "計画書▲", _
                                    IIf(InStr(.提供サービス計画.Text, "▼") > 0, "計画書▼", "計画書")), "計画書")
                    .提供サービス報告.Text = IIf(sender Is .提供サービス報告, _
                                    IIf(InStr(.提供サービス報告.Text, "▲") > 0, "報告書▲", _
                                    IIf(InStr(.提供サービス報告.Text, "▼") > 0, "報告書▼", "報告書")), "報告書")
                End With
            End If
        End With
    End Sub

    ''' <summary>
    ''' Appends one row's columns through Create表示項目, advancing pos from 285. With no cached user
    ''' data, only the base columns are added.
    ''' </summary>
    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        MyBase.Display1行分(cd, id)
        Dim ドット As String
        Dim colorN As System.Drawing.Color
        Dim color必須 As System.Drawing.Color
        Dim color任意 As System.Drawing.Color
        Dim pos As Integer
        Dim 更新期限文字 As String
        Dim 更新期限開始Date As Date
        If id.利用者キャッシュデータ Is Nothing Then
            Exit Sub
        End If
        cd.内部キー = id.利用者キャッシュデータ.PK_Key


        colorN = Color.Black
        color必須 = PropIni.Get介護予防_文字色
        color任意 = Color.Black

        pos = 285

        ' The first column is the insurance card expiry text, with a marker and colour both
        ' derived from its end date.
        Call Create表示項目(cd, id.Dis被保険者証有効期限 & "" & m更新期限_ドット設定_被保険者証(id.被保険者証データ.syuryoBi), pos, _
                        m更新期限カラー設定_被保険者証(id.被保険者証データ.syuryoBi), , , 9)

        ' pos is now 400. The blank defaults keep a slot when the user has no document of the
        ' selected type.
        pos = pos + 115
        更新期限文字 = "  "
        更新期限開始Date = Nothing


        ドット = Space(12)

        ' For services 11, 15, 16 and 17, the number and date are filled only when the number is
        ' non-zero and the date is not null. "0#" pads the number, so 3 becomes "03" and the cell
        ' reads "03:" followed by the dotted date.
        If InStr(mサービス種別ボタンController.クリック状態ボタン.Name, "11") > 0 Then

            If (id.利用者キャッシュデータ.K_訪問介護計画書_最新作成番号 <> 0) And (isNullDate(id.利用者キャッシュデータ.K_訪問介護計画書_最新作成日) = False) Then
                更新期限文字 = Format(id.利用者キャッシュデータ.K_訪問介護計画書_最新作成番号, "0#")
                ドット = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.K_訪問介護計画書_最新作成日)
                更新期限開始Date = id.利用者キャッシュデータ.K_訪問介護計画書_最新作成日
            End If

        ElseIf InStr(mサービス種別ボタンController.クリック状態ボタン.Name, "15") > 0 Then

            If (id.利用者キャッシュデータ.K_通所介護計画書_最新作成番号 <> 0) And (isNullDate(id.利用者キャッシュデータ.K_通所介護計画書_最新作成日) = False) Then
                更新期限文字 = Format(id.利用者キャッシュデータ.K_通所介護計画書_最新作成番号, "0#")
                ドット = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.K_通所介護計画書_最新作成日)
                更新期限開始Date = id.利用者キャッシュデータ.K_通所介護計画書_最新作成日
            End If

        ElseIf InStr(mサービス種別ボタンController.クリック状態ボタン.Name, "16") > 0 Then

            If (id.利用者キャッシュデータ.K_通所リハビリ計画書_最新作成番号 <> 0) And (isNullDate(id.利用者キャッシュデータ.K_通所リハビリ計画書_最新作成日) = False) Then
                更新期限文字 = Format(id.利用者キャッシュデータ.K_通所リハビリ計画書_最新作成番号, "0#")
                ドット = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.K_通所リハビリ計画書_最新作成日)
                更新期限開始Date = id.利用者キャッシュデータ.K_通所リハビリ計画書_最新作成日
            End If

        ElseIf InStr(mサービス種別ボタンController.クリック状態ボタン.Name, "17") > 0 Then
            If (id.利用者キャッシュデータ.K_福祉用具貸与計画書_最新作成番号 <> 0) And (isNullDate(id.利用者キャッシュデータ.K_福祉用具貸与計画書_最新作成日) = False) Then
                更新期限文字 = Format(id.利用者キャッシュデータ.K_福祉用具貸与計画書_最新作成番号, "0#")
                ドット = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.K_福祉用具貸与計画書_最新作成日)
                更新期限開始Date = id.利用者キャッシュデータ.K_福祉用具貸与計画書_最新作成日
            End If
        End If
        ' Service 13 skips this column and leaves pos at 400. Every other service places it at
        ' 460, showing "  :" plus blanks when there is no document.
        If InStr(mサービス種別ボタンController.クリック状態ボタン.Name, "13") > 0 Then
            '訪問看護の場合、期間表示に差し替え
        Else
            '訪問リハ・福祉用具・療養管理
            pos = pos + 60
            Call Create表示項目(cd, 更新期限文字 & ":" & ドット, pos, m更新期限カラー設定_アセスand居宅S計画(更新期限開始Date), , , 9)
        End If

        ' This makes pos 500 for service 13, though that branch then sets fixed positions, and 560
        ' for the others.
        pos = pos + 100
        If InStr(mサービス種別ボタンController.クリック状態ボタン.Name, "13") > 0 Then

            '訪問看護計画書_RENEW
            pos = 620
            ドット = Space(12)
            ' Only the date is displayed, at 620, which is where changeヘッダー情報 puts the 計画書 header.
            If (id.利用者キャッシュデータ.K_訪問看護計画書Renew_登録数 <> 0) And (isNullDate(id.利用者キャッシュデータ.K_訪問看護計画書Renew_最新作成日) = False) Then
                更新期限文字 = Format(id.利用者キャッシュデータ.K_訪問看護計画書Renew_登録数, "0#")
                ドット = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.K_訪問看護計画書Renew_最新作成日)
            End If
            Call Create表示項目(cd, ドット, pos, _
                    m更新期限カラー設定_提供S計画_訪問看護(id.利用者キャッシュデータ.K_訪問看護計画書Renew_最新作成日), , , 9)

            '訪問看護報告書_RENEW
            pos = 690
            Dim 更新期限文字2 As String = "  "
            Dim ドット2 As String = Space(12)
            ' The report column at 690 uses its own locals, so the plan values above are left
            ' untouched.
            If (id.利用者キャッシュデータ.K_訪問看護報告書_登録数 <> 0) And (isNullDate(id.利用者キャッシュデータ.K_訪問看護報告書_最新作成日) = False) Then
                更新期限文字2 = Format(id.利用者キャッシュデータ.K_訪問看護報告書_登録数, "0#")
                ドット2 = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.K_訪問看護報告書_最新作成日)
            End If
            Call Create表示項目(cd, ドット2, pos, _
                   m更新期限カラー設定_提供S計画_訪問看護(id.利用者キャッシュデータ.K_訪問看護報告書_最新作成日), , , 9)

            '以降訪問看護項目変更
            pos = 450
            Dim ドット8 As String = Space(9)
            Dim ドット9 As String = Space(9)
            ' The special period is preferred when both of its dates exist and it overlaps the
            ' current month, meaning it starts by this month's end and ends on or after this
            ' month's start. For example, in May a 4/20–5/3 period qualifies, but 3/1–4/30 does
            ' not.
            If (isNullDate(id.利用者キャッシュデータ.K_訪問看護指示書_最新期間_開始日_特別) = False) _
                And (isNullDate(id.利用者キャッシュデータ.K_訪問看護指示書_最新期間_終了日_特別) = False) _
                And (fc.d日付関係.月末(Now) >= id.利用者キャッシュデータ.K_訪問看護指示書_最新期間_開始日_特別) _
                And (fc.d日付関係.月初(Now) <= id.利用者キャッシュデータ.K_訪問看護指示書_最新期間_終了日_特別) Then
                '有効な特別指示書がある場合優先表示
                '訪問看護指示書_OK
                ドット8 = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.K_訪問看護指示書_最新期間_開始日_特別)
                ドット9 = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.K_訪問看護指示書_最新期間_終了日_特別)
                ' Drawn at 431 rather than 450 to leave room for the "特 " prefix.
                Call Create表示項目(cd, "特 " & ドット8 & " ～ " & ドット9, pos - 19, _
                         m更新期限カラー設定_提供S計画_訪問看護(id.利用者キャッシュデータ.K_訪問看護指示書_最新期間_終了日_特別), , , 9)

                ' The row's data object is given the period actually shown, replacing the regular
                ' dates that データセット_キャッシュ利用者 assigns.
                id.Dis提供サービス計画_訪問看護指示書_開始Date = id.利用者キャッシュデータ.K_訪問看護指示書_最新期間_開始日_特別
                id.Dis提供サービス計画_訪問看護指示書_終了Date = id.利用者キャッシュデータ.K_訪問看護指示書_最新期間_終了日_特別
            Else

                '訪問看護指示書_OK
                If (isNullDate(id.利用者キャッシュデータ.K_訪問看護指示書_最新期間_開始日) = False) And (isNullDate(id.利用者キャッシュデータ.K_訪問看護指示書_最新期間_終了日) = False) Then
                    ドット8 = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.K_訪問看護指示書_最新期間_開始日)
                    ドット9 = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.K_訪問看護指示書_最新期間_終了日)
                End If
                ' If either regular date is null, both halves stay as nine blanks and the cell
                ' shows only " ～ ".
                Call Create表示項目(cd, ドット8 & " ～ " & ドット9, pos, _
                        m更新期限カラー設定_提供S計画_訪問看護(id.利用者キャッシュデータ.K_訪問看護指示書_最新期間_終了日), , , 9)

            End If

            '訪問看護情報提供書_OK
            pos = 760
            更新期限文字 = "  "
            ドット = Space(12)
            ' The information document column is placed at 760, next to the header at 758.
            If (id.利用者キャッシュデータ.K_訪問看護情報提供書_登録数 <> 0) And (isNullDate(id.利用者キャッシュデータ.K_訪問看護情報提供書_最新作成日) = False) Then
                更新期限文字 = Format(id.利用者キャッシュデータ.K_訪問看護情報提供書_登録数, "0#")
                ドット = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.K_訪問看護情報提供書_最新作成日)
            End If
            Call Create表示項目(cd, ドット, pos, _
                       m更新期限カラー設定_提供S計画_訪問看護(id.利用者キャッシュデータ.K_訪問看護情報提供書_最新作成日), , , 9)
        End If

        '経過記録
        更新期限文字 = "  "

        ドット = Space(12)

        ' The record count is padded to three digits, so 7 becomes "007".
        If (id.利用者キャッシュデータ.K_提供_経過記録_回数 <> 0) And (isNullDate(id.利用者キャッシュデータ.K_提供_経過記録_最新作成日) = False) Then
            更新期限文字 = Format(id.利用者キャッシュデータ.K_提供_経過記録_回数, "0##")
            ドット = fc.d日付関係.和暦簡略Dot表示YMD(id.利用者キャッシュデータ.K_提供_経過記録_最新作成日)
        End If
        ' Service 13 uses the fixed position 850; the others land at 560 + 286 = 846.
        If InStr(mサービス種別ボタンController.クリック状態ボタン.Name, "13") > 0 Then
            pos = 850
        Else
            pos = pos + 286

        End If
        Call Create表示項目(cd, 更新期限文字 & ":" & ドット, pos, _
                     m更新期限カラー設定_モニタリングand支援経過(id.利用者キャッシュデータ.K_提供_経過記録_最新作成日), , , 9)

    End Sub
    ''' <summary>
    ''' Builds the print object for the selected service from that user's records. For any other
    ''' service, printObj stays Nothing and the click does nothing.
    ''' </summary>
    Private Sub クライアントForm_計画書印刷_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim printObj As Abstract印刷_計画書関連_作成リストあり = Nothing
        If InStr(mサービス種別ボタンController.クリック状態ボタン.Name, "11") > 0 Then
            printObj = New c提供サービス計画書_印刷_訪問介護(クライアントForm, mFirstCare_共通情報.Selected利用者Key, Make作成状況リスト(Of cデータ_提供サービス計画書_基本情報_訪問介護)(11), c提供サービス計画書_基本情報_訪問介護計画書.訪問介護作成状況ComboLastSelectedIndex, Nothing, 0)
        ElseIf InStr(mサービス種別ボタンController.クリック状態ボタン.Name, "13") > 0 Then
            printObj = New c提供サービス計画書_印刷_訪問看護_基本情報(クライアントForm, mFirstCare_共通情報.Selected利用者Key, Make作成状況リスト(Of cデータ_提供サービス計画書_基本情報_訪問看護)(13), c提供サービス計画書_基本情報_訪問看護.訪問看護作成状況ComboLastSelectedIndex, Nothing, 0, Nothing)
        ElseIf InStr(mサービス種別ボタンController.クリック状態ボタン.Name, "15") > 0 Then
            printObj = New c提供サービス計画書_印刷_通所介護(クライアントForm, mFirstCare_共通情報.Selected利用者Key, Make作成状況リスト(Of cデータ_提供サービス計画書_基本情報_通所介護)(15), c提供サービス計画書_基本情報_通所介護計画書.通所介護作成状況ComboLastSelectedIndex, Nothing, 0)
        ElseIf InStr(mサービス種別ボタンController.クリック状態ボタン.Name, "16") > 0 Then
            printObj = New c提供サービス計画書_印刷_通所リハビリ(クライアントForm, mFirstCare_共通情報.Selected利用者Key, Make作成状況リスト(Of cデータ_提供サービス計画書_基本情報_通所リハビリ)(16), c提供サービス計画書_基本情報_通所リハビリ.通所リハビリ作成状況ComboLastSelectedIndex, Nothing, 0)
        ElseIf InStr(mサービス種別ボタンController.クリック状態ボタン.Name, "17") > 0 Then
            ' Loads this user's plan rows for service 17, newest plan number first, with quotes in
            ' the key doubled so it stays a valid literal.
            Dim sps As cデータ_サービス計画_提供サービス計画書_福祉用具() = cデータ_基本.MakeList(Of cデータ_サービス計画_提供サービス計画書_福祉用具)( _
                                    "T_サービス計画_提供_福祉用具貸与個別援助計画書", _
                                    String.Format("[FK_利用者] = '{0}'", Replace(CStr(mFirstCare_共通情報.Selected利用者Key), "'", "''")), "[計画書番号] desc")
            ' Each plan's child lists are loaded by its own key before printing.
            For Each sp As cデータ_サービス計画_提供サービス計画書_福祉用具 In sps
                sp.選定福祉用具リスト.LoadDataByFK_親キー(sp.PK_福祉用具貸与計画書)
                sp.課題と目標リスト.LoadDataByFK_親キー(sp.PK_福祉用具貸与計画書)
            Next
            printObj = New c印刷_サービス計画_提供サービス計画書_福祉用具(クライアントForm, mFirstCare_共通情報.Selected利用者Key, sps, 0, Nothing, 0)
        End If

        ' The handler is attached before DoPrint, so it is in place when the dialog raises
        ' Loaded印刷ダイアログ.
        If Not printObj Is Nothing Then
            AddHandler printObj.Loaded印刷ダイアログ, AddressOf EventHandlerLoaded計画書_印刷ダイアログ
            printObj.DoPrint()
        End If
    End Sub
    ''' <summary>
    ''' Turns on the creation-date combo in the print dialog once it has loaded.
    ''' </summary>
    Private Sub EventHandlerLoaded計画書_印刷ダイアログ(ByVal sender As Object, ByVal e As System.EventArgs)
        With CType(sender, AbstractDlg印刷_計画書関連_作成リストあり)
            .cmb対象帳票作成日.Enabled = True
        End With
    End Sub
    ''' <param name="argサービス番号">
    ''' 11 ->JC_介護(訪問介護) 12 ->JC_入浴介援, 13 ->JC_(訪問看護),  機能訓練
    ''' 15 ->JC_介護(通所介護) 16 ->JC_ (通所リハビリテーション) 20 ->JC_介護(外泊時在宅サービス) 
    ''' </param>
    Private Function Make作成状況リスト(Of T As {cデータ_基本, New})(ByVal argサービス番号 As Integer) As cデータ_基本()

        ' Starts as an empty array and grows by one slot per record, so a user with no records
        ' gets a zero-length array, not Nothing.
        Dim ary((-1)) As cデータ_基本
        Dim i As Integer = 0
        Dim ado As cAdo
        Dim obj As T
        ' Selects this user's rows for the given サービス区分, newest 計画書番号 first, with quotes in the
        ' key doubled.
        For Each ado In New SelectAll("T_サービス計画_提供_基本情報", _
                                String.Format("[FK_利用者] = '{0}' And [サービス区分] = {1}", Replace(CStr(mFirstCare_共通情報.Selected利用者Key), "'", "''"), _
                                argサービス番号), "[計画書番号] desc")
            obj = New T
            ReDim Preserve ary(i)
            ' The record's values are copied into the fields that the new T exposes through
            ' GetFields.
            ado.Load_1レコード(obj, obj.GetType.GetFields)
            ary(i) = obj
            i += 1
        Next
        Make作成状況リスト = ary
    End Function

    ''' <summary>
    ''' Holds the current service selection that the header, row, print and data-copy code all
    ''' branch on.
    ''' </summary>
    Private mサービス種別ボタンController As サービス種別ボタンController

    ''' <summary>
    ''' The headers must switch before the rebuild, so that they match the columns Display1行分 now
    ''' produces for the new service.
    ''' </summary>
    Private Sub クライアントForm_サービス種別btn_Click(sender As Object, e As EventArgs)
        changeヘッダー情報()
        With クライアントForm
            .Cursor = Cursors.WaitCursor
            Me.Make初期データリスト(mCashManager.mRiyosya)
            Me.Reload画面上のリスト(True)
            .Cursor = Cursors.Default
        End With
    End Sub

    ''' <summary>
    ''' For service 13, five headers are shown at x positions matching the row columns (445/525 over
    ''' the 431/450 period cell, then 620, 690 and 758). Otherwise only 提供サービス計画 stays visible, at
    ''' 460.
    ''' </summary>
    Private Sub changeヘッダー情報()
        If InStr(mサービス種別ボタンController.クリック状態ボタン.Name, "13") > 0 Then
            '訪問看護計画書
            '訪問看護記録書
            Me.クライアントForm.提供サービス報告.Visible = True
            Me.クライアントForm.提供サービス計画.Text = "計画書"
            Me.クライアントForm.提供サービス計画.Left = 620
            Me.クライアントForm.提供サービス報告.Text = "報告書"
            Me.クライアントForm.提供サービス報告.Left = 690
            Me.クライアントForm.訪問看護_指示書.Visible = True
            Me.クライアントForm.訪問看護_指示書.Left = 445
            Me.クライアントForm.訪問看護_指示書_終了.Visible = True
            Me.クライアントForm.訪問看護_指示書_終了.Left = 525
            Me.クライアントForm.訪問看護_情報提供書.Visible = True
            Me.クライアントForm.訪問看護_情報提供書.Left = 758

        Else

            Me.クライアントForm.提供サービス計画.Text = "提供サービス計画"
            Me.クライアントForm.提供サービス計画.Left = 460
            Me.クライアントForm.提供サービス報告.Text = "提供サービス報告"
            Me.クライアントForm.訪問看護_指示書.Visible = False
            Me.クライアントForm.訪問看護_情報提供書.Visible = False
            Me.クライアントForm.訪問看護_指示書_終了.Visible = False
            Me.クライアントForm.提供サービス報告.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Copies the latest dates of the selected service from the cache into the row object; this is
    ''' skipped while no service button is in the clicked state.
    ''' </summary>
    Public Overrides Sub データセット_キャッシュ利用者(rd As cCashRiyosya, ByRef id As c一覧表示_データクラス)
        MyBase.データセット_キャッシュ利用者(rd, id)
        If mサービス種別ボタンController.クリック状態ボタン IsNot Nothing Then
            Dim idString As String = mサービス種別ボタンController.選択中サービス番号()
            ' The service number is held as a String and matched against the Integer cases, so
            ' "13" selects Case 13. Numbers without a case leave the dates unset.
            Select Case idString
                Case 11
                    id.Dis提供サービス計画Date = rd.K_訪問介護計画書_最新作成日

                Case 13
                    id.Dis提供サービス計画Date = rd.K_訪問看護計画書Renew_最新作成日
                    id.Dis提供サービス報告Date = rd.K_訪問看護報告書_最新作成日

                    id.Dis提供サービス計画_訪問看護指示書_開始Date = rd.K_訪問看護指示書_最新期間_開始日
                    id.Dis提供サービス計画_訪問看護指示書_終了Date = rd.K_訪問看護指示書_最新期間_終了日
                    id.Dis提供サービス計画_訪問看護情報提供書Date = rd.K_訪問看護情報提供書_最新作成日

                Case 15
                    id.Dis提供サービス計画Date = rd.K_通所介護計画書_最新作成日
                Case 16
                    id.Dis提供サービス計画Date = rd.K_通所リハビリ計画書_最新作成日
                Case 17
                    id.Dis提供サービス計画Date = rd.K_福祉用具貸与計画書_最新作成日
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Every tab gets リスト表示なし from this screen.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

End Class
