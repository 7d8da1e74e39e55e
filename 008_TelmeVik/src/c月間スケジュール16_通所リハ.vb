' Builds one schedule entry for a 通所リハ visit and turns the chosen add-ons into child billing rows.
' The constructor stores the flags, checks the care level and times, and gets the base service
' code, name and units through Ver4対応_サービスコード. It then adds date detail rows, builds the
' aggregation and sort keys, and appends one option row to オプション行リスト for each flagged add-on. The
' shared Code fields supply the option codes, so they must be assigned before any instance is
' built. Two overrides copy the same flags into weekly and monthly DB data objects.
Option Explicit On 

Option Strict On

Public Class c月間スケジュール16_通所リハ
    Inherits TelmeVik.c請求_基本

#Region "スケジュール 項目"

    ''' <summary>
    ''' Like the other 有無_ fields, only its first character is read: the constructor adds an option
    ''' row only when that character is "2". This one is also forced to "1.非該当" during construction
    ''' unless this office is the designated one.
    ''' </summary>
    Public 有無_訪問指導 As String = ""            '算定している場合は　「2.該当」

    Public 有無_日常生活上の世話 As String = ""    'Mid(有無_日常生活上の世話,1,1)="2" の場合は、確定でサービスコードの「t」がつきます。

    Public 有無_入浴介助 As String = ""            '算定している場合は　「2.該当」

    Public 有無_リハビリ管理 As String = ""        '算定している場合は　「2.該当」

    ''' <summary>
    ''' Only the first character is tested: "2" adds the 短期集中リハ加算１ row, "3" adds 加算２, and anything
    ''' else adds neither. Its numeric form also decides the billing unit of the individual rehab
    ''' row.
    ''' </summary>
    Public 短期集中リハビリ As String = ""         '①退院、②新規認定

    Public 有無_栄養マネジメント As String = ""    '算定している場合は　「2.該当」

    Public 有無_口腔機能向上 As String = ""        '算定している場合は　「2.該当」

    Public 有無_認知症短期集中リハビリ As String = ""         '算定している場合は　「2.該当」

    ''' <summary>
    ''' Has no initializer, so it stays Nothing until the constructor assigns it. It is read as a
    ''' number: 2 or more adds an individual rehab row, and 3 or 4 and up feed the time check.
    ''' </summary>
    Public 回数_個別リハビリ As String             '1・2・3以上

    Public 有無_理学療法士体制強化 As String      '算定している場合は　「2.該当」

    Public 有無_重度療養管理加算 As String


    ''' <summary>
    ''' Nothing is the default Date here. When mAdo.isNullDate reports a real date, it is copied as
    ''' YYYYMMDD into 摘要 of the short-term rehab row.
    ''' </summary>
    Public 退院日 As Date = Nothing

#End Region

    ''' <summary>
    ''' Shared, so one value serves every instance. Each option row takes its code from here at
    ''' construction time, so a code left unassigned reaches the row as Nothing.
    ''' </summary>
    Public Shared Code理学療法士等体制強化加算 As String
    Public Shared Code入浴介助加算 As String
    Public Shared Code訪問指導加算 As String
    Public Shared Codeリハビリマネジメント加算 As String
    Public Shared Code短期集中リハ加算１ As String
    Public Shared Code短期集中リハ加算２ As String
    Public Shared Code個別リハビリ加算２ As String
    Public Shared Code個別リハビリ加算１ As String
    Public Shared Code認知症短期集中リハ加算 As String
    Public Shared Code栄養改善加算 As String
    Public Shared Code口腔機能向上加算 As String

    Public Shared Code若年性認知症利用者受入加算 As String
    Public Shared Codeサービス提供体制加算Ⅰ As String
    Public Shared Codeサービス提供体制加算Ⅱ As String
    Public Shared Code重度療養管理加算 As String
    Public Shared Code送迎減算 As String

    Public Shared Code処遇改善加算Ⅰ As String
    Public Shared Code処遇改善加算Ⅱ As String
    Public Shared Code処遇改善加算Ⅲ As String

    Public Shared Code中山間地域利用者加算 As String
    Public 週間データ用_曜日 As String = ""            'RPT用;週間のデータ計算用

    ''' <summary>
    ''' Returns Nothing instead of throwing for an out-of-range index. For example, with three
    ''' option rows, index 2 returns the last row and index 3 or -1 returns Nothing.
    ''' </summary>
    Public Overrides Function Getオプション行リスト(i行番号 As Integer) As c請求_基本
        Dim rc As c請求_基本 = Nothing
        If 0 <= i行番号 AndAlso i行番号 < オプション行リスト.Count Then
            rc = オプション行リスト(i行番号)
        End If
        Return rc
    End Function
    ''' <summary>
    ''' Declared Shadows, so if the base type has a member with this name, code holding the object
    ''' as c請求_基本 reaches that member, not the value the constructor writes here.
    ''' </summary>
    Public Shadows 指定済み_訪問指導加算_FK_事業所 As String

    Public Shadows 摘要_重度療養加算_利用者の状態 As String

    ''' <summary>
    ''' Filled only by the constructor, in its fixed block order. Each entry is created with Me as
    ''' its first argument, and its detail rows are added right after it is appended.
    ''' </summary>
    Public オプション行リスト As New List(Of c請求_基本)

    Public Sub New( _
                    ByVal iサービス種類_番号 As Integer, _
                    ByVal isErrAssertなし As Boolean, _
                    ByVal i更新キー As String, _
                    ByVal iCash事業所情報 As cCashJigyosyo, _
                    ByVal i公費リスト As List(Of c請求_公費情報), _
                    ByVal iサービス開始_日時 As DateTime, _
                    ByVal iサービス終了_日時 As DateTime, _
                    ByVal i対象日_要介護度 As String, _
                    ByVal i有無_日常生活上の世話 As String, _
                    ByVal i有無_訪問指導 As String, _
                    ByVal i有無_入浴介助 As String, _
                    ByVal i有無_リハビリ管理 As String, _
                    ByVal i短期集中リハビリ As String, _
                    ByVal i有無_栄養マネジメント As String, _
                    ByVal i有無_口腔機能向上 As String, _
                    ByVal i減算区分 As String, _
                    ByVal i退院日 As Date, _
                    ByVal i指定済み_訪問指導加算_FK_事業所 As String, _
                    ByVal i有無_認知症短期集中リハビリ As String, _
                    ByVal i回数_個別リハビリ As String, _
                    ByVal i有無_理学療法士体制強化 As String, _
                    ByVal iサービス提供体制強化加算 As String, _
                    ByVal iIs中山間地域利用者 As Boolean, _
                    ByVal iIs若年性認知症受入加算 As Boolean, _
                    ByVal i有無_重度療養管理加算 As String, _
                    ByVal i送迎減算 As String, _
                    ByVal i処遇改善加算 As String, _
                    ByVal i摘要_重度療養加算_利用者の状態 As String)

        ' The 送迎減算 argument reaches the base as a Boolean that is True only when fc.ToInt gives 2.
        ' For example, "2.該当" gives True and "1.非該当" gives False.
        MyBase.New(i更新キー, iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, _
                   iCash事業所情報.地域区分, iCash事業所情報.事業区分, _
                   iCash事業所情報.GetMeisyoByService, iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称, _
                   iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, iCash事業所情報.TEL, iCash事業所情報.FAX, _
                   iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), _
                   i減算区分, _
                   iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), _
                   False, iIs中山間地域利用者, iサービス提供体制強化加算, iIs若年性認知症受入加算, i処遇改善加算, _
                   False, _
                   2 = fc.ToInt(i送迎減算), _
                   "", CStr(iサービス種類_番号))
        Dim Sサービス種類名称 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)
        Me.サービス開始_日時 = iサービス開始_日時
        Me.サービス終了_日時 = iサービス終了_日時

        Dim Sサービス詳細 As String = ""
        Dim Sサービスコード As String = ""
        Dim Sエラー内容 As String = ""
        Dim Iサービス単位数_月1回 As Integer = 0
        Dim S他計算用曜日リスト As String = ""
#Region "HC"
        Me.有無_訪問指導 = i有無_訪問指導
        Me.有無_入浴介助 = i有無_入浴介助
        Me.有無_日常生活上の世話 = i有無_日常生活上の世話
        Me.有無_リハビリ管理 = i有無_リハビリ管理
        Me.短期集中リハビリ = i短期集中リハビリ
        Me.有無_栄養マネジメント = i有無_栄養マネジメント
        Me.有無_口腔機能向上 = i有無_口腔機能向上
        Me.退院日 = i退院日


        ' Turns the visiting guidance add-on off when this entry's FK_事業所 is empty or differs from
        ' the designated office. That way only the designated office's entry can produce the
        ' monthly visiting guidance row, whatever the caller passed.
        If "" = Me.FK_事業所 OrElse
           Me.FK_事業所 <> i指定済み_訪問指導加算_FK_事業所 Then
            Me.有無_訪問指導 = "1.非該当"
        End If

        Me.指定済み_訪問指導加算_FK_事業所 = i指定済み_訪問指導加算_FK_事業所
        Me.有無_認知症短期集中リハビリ = i有無_認知症短期集中リハビリ
        Me.回数_個別リハビリ = i回数_個別リハビリ
        Me.有無_理学療法士体制強化 = i有無_理学療法士体制強化

        Me.有無_重度療養管理加算 = i有無_重度療養管理加算

        Me.摘要_重度療養加算_利用者の状態 = i摘要_重度療養加算_利用者の状態
#End Region

        ' Cleared before validation, so a message left from earlier use of the object cannot look
        ' like a failure of this construction.
        ErrMsg = ""

        ' Uses And, so all five comparisons run. The error code is set only when the text matches
        ' none of the five levels. Construction continues either way.
        If "要介護１" <> i対象日_要介護度 And _
           "要介護２" <> i対象日_要介護度 And _
           "要介護３" <> i対象日_要介護度 And _
           "要介護４" <> i対象日_要介護度 And _
           "要介護５" <> i対象日_要介護度 Then
            Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
        End If

        Dim エラー_事業所ID未設定 As Boolean = ("" = iCash事業所情報.PK_サービス事業者)
        Dim エラー_サービス開始_未設定 As Boolean = mAdo.isNullDate(iサービス開始_日時)
        ' An end time equal to the start counts as unset. For example, start 10:00 and end 10:00
        ' fails because the start must be strictly earlier.
        Dim エラー_サービス終了_未設定 As Boolean = (mAdo.isNullDate(iサービス終了_日時) OrElse _
                                        Not (iサービス開始_日時 < iサービス終了_日時))

        ' Two modes. With isErrAssertなし, the first missing office or time sets a user message and
        ' stops construction. Otherwise error codes are recorded and construction goes on, so the
        ' object may hold partial data.
        If isErrAssertなし Then
            If エラー_事業所ID未設定 Then
                ErrMsg = "事業所を指定してください"
                Exit Sub
            End If

            If エラー_サービス開始_未設定 Then
                ErrMsg = "開始時間を指定してください"
                Exit Sub
            End If

            If エラー_サービス終了_未設定 Then
                ErrMsg = "終了時間を指定してください"
                Exit Sub
            End If

            ' Only at 120 or more: a count of 4 or more always sets the message, and a count of 3
            ' sets it unless 短期集中リハビリ is 2. The message does not end construction, so later steps
            ' can still overwrite ErrMsg or leave it set.
            Dim T時間 As Integer = Ver4対応_サービスコード.Get時間分数_未満か以上(iサービス種類_番号, Me.サービス開始_日時, Me.サービス終了_日時)
            If 120 <= T時間 Then
                If 4 <= fc.ToInt(Me.回数_個別リハビリ) Then
                    ErrMsg = "１時間以上～２時間未満の場合のみ、個別リハビリ実施加算が３回以上算定できます"
                ElseIf 3 = fc.ToInt(Me.回数_個別リハビリ) Then
                    If 2 = fc.ToInt(Me.短期集中リハビリ) Then
                    Else
                        ErrMsg = "短期集中リハビリ実施加算が「一月以内」の場合のみ、個別リハビリ実施加算が２回算定できます"
                    End If
                End If
            End If
        Else
            If エラー_事業所ID未設定 Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
            End If
            ' Same test as エラー_サービス開始_未設定, recorded as an error code instead of a message.
            If mAdo.isNullDate(iサービス開始_日時) Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            If エラー_サービス終了_未設定 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
        End If

        ' Gets the cached office again by its key, so the facility class is read as of the service
        ' start date. The passed-in iCash事業所情報 still supplies the hospital-or-老健 flag.
        Dim oCS As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(iCash事業所情報.PK_サービス事業者)
        ' Writes results back into Sサービス詳細, Sサービスコード and Sエラー内容, which the next lines read. The
        ' 日常生活上の世話 flag goes in as True only when its first character is "2".
        Ver4対応_サービスコード.Get_16_ServiceCode(Me.対象_XX_減算指定, _
                                                    "2" = Mid(Me.有無_日常生活上の世話, 1, 1), _
                                                    i対象日_要介護度, Me.サービス開始_日時, Me.サービス終了_日時, Sサービス詳細, Sサービスコード, Sエラー内容, _
                                                    oCS.詳細_通所リハ_施設区分(Me.サービス開始_日時), _
                                                    iCash事業所情報.詳細_通所リハ_施設区分_病院または老健)

        ' In assert mode a code lookup error ends construction here, before any detail or option
        ' rows exist.
        If isErrAssertなし And Sエラー内容 <> "" Then
            ErrMsg = Sエラー内容
            Exit Sub
        End If

        ' An empty code is only recorded as an error. The entry keeps going with an empty サービスコード,
        ' which then appears in both keys below.
        If "" = Sサービスコード Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
        Me.サービス名称 = Sサービス詳細  '　更新キー生成の為先に名称を設定

        Me.サービスコード = Sサービスコード
        ' The master lookup key is サービス種類 followed directly by the code. It overwrites Sサービス詳細
        ' with the master name and fills the unit count used below.
        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(Me.サービス開始_日時, Me.サービス種類 & Sサービスコード, Sサービス詳細, Iサービス単位数_月1回)

        If isErrAssertなし And Sエラー内容 <> "" Then
            ErrMsg = Sエラー内容
            Exit Sub
        End If
        If "" = Sサービス詳細 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
        ' A unit count of 0 is flagged but still stored in サービス単位数.
        If 0 = Iサービス単位数_月1回 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
        Me.サービス単位数 = Iサービス単位数_月1回

        ' The adjusted public funding list is computed once and passed to the main row and to
        ' every option row, so they all share the same funding assignment.
        Dim L公費リスト As List(Of c請求_公費情報) = c請求_基本.Adj公費リスト(iサービス種類_番号, i公費リスト)
        ' Adds the date detail rows of the main service for the start-to-end range. Each option
        ' row below gets its own call with the same range.
        Add明細行_日付リスト(Me, Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, L公費リスト, , , , en.送迎加算_タイプ.なし)

        ' Entries with the same office, type, code, start time and end time get the same key. For
        ' example, two entries from office A with code C, both 10:00 to 15:00, aggregate together.
        Me.利用提供票用集計キー = Me.事業所番号 & ".1.1." & Me.サービス種類 & "." & Me.サービスコード & "." & _
                              fc.d日付関係.時間HM(サービス開始_日時) & "." & _
                              fc.d日付関係.時間HM(サービス終了_日時)

        ' The leading "1." places main service entries in the display sort by start time, then end
        ' time, type, office and code.
        Me.画面表示用ソートキー = "1." & fc.d日付関係.時間HM(サービス開始_日時) & "." & fc.d日付関係.時間HM(サービス終了_日時) & _
                            "." & iサービス種類_番号 & "." & Me.FK_事業所 & "." & Me.サービスコード

        ' Each option row's key is office, this text, type and code. For example, office A, type T
        ' and code C give "A.2.5.T.C", which keeps it apart from the ".1.1." main keys.
        Dim Sオプションキー As String = ".2.5." 'ユニークとなる文字列
#Region "スケジュールの確定オプション行生成_サービスコードからシステム設定オプション内容まで設定します"
        Dim sオプションコード As String = ""

        ' Every add-on block follows the same pattern: append a row, then add detail rows to the
        ' last list element. This relies on Add appending at the end.
        If "2" = Mid(Me.有無_理学療法士体制強化, 1, 1) Then
            sオプションコード = Code理学療法士等体制強化加算
            Me.オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & Sオプションキー & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一回につき))
            Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, L公費リスト, , , , en.送迎加算_タイプ.なし)
        End If

        If "2" = Mid(Me.有無_入浴介助, 1, 1) Then
            sオプションコード = Code入浴介助加算
            Me.オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & Sオプションキー & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一回につき))
            Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, L公費リスト, , , , en.送迎加算_タイプ.なし)
        End If

        If "2" = Mid(Me.有無_訪問指導, 1, 1) Then
            sオプションコード = Code訪問指導加算
            ' Billed per month rather than per visit, unlike the 一回につき rows.
            Me.オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & Sオプションキー & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一月につき))
            Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, L公費リスト, , , , en.送迎加算_タイプ.なし)
        End If

        If "2" = Mid(Me.有無_リハビリ管理, 1, 1) Then
            sオプションコード = Codeリハビリマネジメント加算
            Me.オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & Sオプションキー & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一月につき))
            Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, L公費リスト, , , , en.送迎加算_タイプ.なし)
        End If
        ' The inner checks are separate Ifs, but only one first character can match, so at most
        ' one short-term rehab row is added.
        If "2" = Mid(Me.短期集中リハビリ, 1, 1) OrElse "3" = Mid(Me.短期集中リハビリ, 1, 1) Then

            If "2" = Mid(Me.短期集中リハビリ, 1, 1) Then
                sオプションコード = Code短期集中リハ加算１
                Me.オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & Sオプションキー & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一回につき))
                Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, L公費リスト, , , , en.送迎加算_タイプ.なし)
                If Not mAdo.isNullDate(Me.退院日) Then
                    Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(Me.退院日)
                End If
            End If
            If "3" = Mid(Me.短期集中リハビリ, 1, 1) Then
                sオプションコード = Code短期集中リハ加算２
                Me.オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & Sオプションキー & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一回につき))
                Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, L公費リスト, , , , en.送迎加算_タイプ.なし)
                If Not mAdo.isNullDate(Me.退院日) Then
                    Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(Me.退院日)
                End If
            End If
        End If
        If "2" = Mid(Me.有無_栄養マネジメント, 1, 1) Then
            sオプションコード = Code栄養改善加算
            ' Billed with a monthly limit of two, as is 口腔機能向上 below.
            Me.オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & Sオプションキー & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.月2回限度))
            Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, L公費リスト, , , , en.送迎加算_タイプ.なし)
        End If
        If "2" = Mid(Me.有無_口腔機能向上, 1, 1) Then
            sオプションコード = Code口腔機能向上加算
            Me.オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & Sオプションキー & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.月2回限度))
            Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, L公費リスト, , , , en.送迎加算_タイプ.なし)
        End If

        ' Added only for a count of 2 or more. The detail rows receive the count minus one, so a
        ' count of 3 passes 2.
        If 2 <= fc.ToInt(Me.回数_個別リハビリ) Then
            Dim S先頭文字列 As String
            S先頭文字列 = fc.s文字関係.Mid_指定文字直前まで(Sサービス詳細, "・")
            ' Reads the second-to-last character of S先頭文字列. For example, with length 5 it checks
            ' Mid(S先頭文字列, 4, 1). The length guard keeps the start index at 1 or more, and any
            ' other character picks 加算２.
            If 1 < Len(S先頭文字列) AndAlso "１" = Mid(S先頭文字列, Len(S先頭文字列) - 1, 1) Then
                'サービス名称の末尾に「短期集中リハビリテーション実施加算【１】」だったら
                sオプションコード = Code個別リハビリ加算１
            Else
                sオプションコード = Code個別リハビリ加算２
            End If
            Dim Tこの加算の算定単位 As en.スケジュール_算定単位
            Tこの加算の算定単位 = en.スケジュール_算定単位.月13日限度
            ' Any short-term value converting to 2 or more switches the unit from the 13-day
            ' monthly limit to per visit.
            If 2 <= fc.ToInt(Me.短期集中リハビリ) Then
                '短期集中リハビリ実施加算【１】、【２】は一回につき
                Tこの加算の算定単位 = en.スケジュール_算定単位.一回につき
            End If

            Me.オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & Sオプションキー & Me.サービス種類 & "." & sオプションコード, Tこの加算の算定単位))
            Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, L公費リスト, , fc.ToInt(Me.回数_個別リハビリ) - 1, , en.送迎加算_タイプ.なし)

        End If

        If "2" = Mid(Me.有無_認知症短期集中リハビリ, 1, 1) Then
            sオプションコード = Code認知症短期集中リハ加算
            Me.オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & Sオプションキー & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一回につき))
            Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, L公費リスト, , , , en.送迎加算_タイプ.なし)
        End If

        ' The flags tested from here down are the base members named 対象_XX_, not fields set in
        ' this class.
        If "2" = Mid(Me.対象_XX_若年性認知症利用者受入加算, 1, 1) Then
            sオプションコード = Code若年性認知症利用者受入加算
            Me.オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & Sオプションキー & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一回につき))
            Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, L公費リスト, , , , en.送迎加算_タイプ.なし)
        End If

        ' "2" gives level Ⅰ and "3" gives level Ⅱ. These two Ifs are exclusive because only one
        ' first character can match.
        If "2" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1) Then
            sオプションコード = Codeサービス提供体制加算Ⅰ
            Me.オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & Sオプションキー & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一回につき))
            Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, L公費リスト, , , , en.送迎加算_タイプ.なし)
        End If

        If "3" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1) Then
            sオプションコード = Codeサービス提供体制加算Ⅱ
            Me.オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & Sオプションキー & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一回につき))
            Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, L公費リスト, , , , en.送迎加算_タイプ.なし)
        End If

        If "2" = Mid(Me.有無_重度療養管理加算, 1, 1) Then
            sオプションコード = Code重度療養管理加算
            Me.オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & Sオプションキー & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一回につき))
            Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, L公費リスト, , , , en.送迎加算_タイプ.なし)
            ' 摘要 keeps only the first character of the state text, converted to narrow width. For
            ' example, a full-width "１" becomes "1", and an empty state gives an empty 摘要.
            Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = StrConv(Mid(摘要_重度療養加算_利用者の状態, 1, 1), VbStrConv.Narrow)
        End If
        '送迎減算

        If "2" = Mid(Me.対象_XX_通所_送迎減算, 1, 1) Then
            ' Added as a per-visit row whenever the base flag starts with "2", alongside the
            ' Boolean already passed to the base constructor.
            sオプションコード = Code送迎減算
            Me.オプション行リスト.Add(New c請求_基本(Me, sオプションコード, Me.事業所番号 & Sオプションキー & Me.サービス種類 & "." & sオプションコード, en.スケジュール_算定単位.一回につき))
            Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, L公費リスト, , , , en.送迎加算_タイプ.なし)
        End If


#End Region
    End Sub

#Region "     Sub 新_スケジュールから週間DBデータ設定()"
    ''' <summary>
    ''' Copies the same flags used by the constructor into a new weekly record without any times.
    ''' The target member names differ from the monthly version for 認知症短期集中.
    ''' </summary>
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        スケジュールから週間DBデータ設定 = New c週間DB_データ
        スケジュールから週間DBデータ設定.対象_サービス種類 = Me.サービス種類   '←遅延対応の為、こっちあてしてるが、サービス識別ではない！
        With スケジュールから週間DBデータ設定
            .対象_16_月１回_訪問指導 = Me.有無_訪問指導
            .対象_通所_入浴 = Me.有無_入浴介助
            .対象_通所_栄養改善サービス = Me.有無_栄養マネジメント
            .対象_通所_口腔機能向上 = Me.有無_口腔機能向上
            .対象_16_療法士体制強化 = Me.有無_理学療法士体制強化
            .対象_16_リハビリマネジメント = Me.有無_リハビリ管理
            .対象_16_個別リハ = Me.回数_個別リハビリ
            .対象_16_短期集中リハ = Me.短期集中リハビリ
            .対象_16_認知症短期集中リハ = Me.有無_認知症短期集中リハビリ
            .対象_16_月単位_退院日 = Me.退院日
            .対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化
            .対象_XX_若年性認知症利用者受入加算 = Me.対象_XX_若年性認知症利用者受入加算
            .対象_XX_中山間地域利用者加算 = Me.対象_XX_中山間地域利用者

            .対象_16_重度療養管理加算 = Me.有無_重度療養管理加算
            .対象_16_重度療養加算_摘要_利用者の状態 = Me.摘要_重度療養加算_利用者の状態

        End With
    End Function
#End Region
#Region "     Sub 新_スケジュールから月間DBデータ設定()"
    ''' <summary>
    ''' Builds a monthly record for day i日付 of the start date's year and month, keeping the stored
    ''' clock times. For example, a 10:00–15:00 entry with i日付 = 12 yields 10:00 and 15:00 on the
    ''' 12th. DateSerial rolls a day past month end into the next month.
    ''' </summary>
    Public Overrides Function スケジュールから月間DBデータ設定(i日付 As Integer) As c月間DB_データ
        スケジュールから月間DBデータ設定 = New c月間DB_データ
        スケジュールから月間DBデータ設定.対象_サービス種類 = Me.サービス種類   '←遅延対応の為、こっちあてしてるが、サービス識別ではない！
        With スケジュールから月間DBデータ設定
            Dim iY年 As Integer = fc.d日付関係.西暦Y_Int(Me.サービス開始_日時)
            Dim iM月 As Integer = fc.d日付関係.西暦M_Int(Me.サービス開始_日時)
            Dim S時分 As String = ""
            '主キー
            S時分 = fc.d日付関係.時間HM(Me.サービス開始_日時)
            ' Start and end are both built on the same day, so an entry whose times cross midnight
            ' would get an end earlier than its start here.
            .サービス開始日時 = CDate(DateSerial(iY年, iM月, i日付) & " " & S時分)
            S時分 = fc.d日付関係.時間HM(Me.サービス終了_日時)
            .サービス終了日時 = CDate(DateSerial(iY年, iM月, i日付) & " " & S時分)
            .対象_16_月１回_訪問指導 = Me.有無_訪問指導
            .対象_通所_入浴 = Me.有無_入浴介助
            .対象_通所_栄養改善サービス = Me.有無_栄養マネジメント
            .対象_通所_口腔機能向上 = Me.有無_口腔機能向上
            .対象_16_療法士体制強化 = Me.有無_理学療法士体制強化
            .対象_16_リハビリマネジメント = Me.有無_リハビリ管理
            .対象_16_個別リハ = Me.回数_個別リハビリ
            .対象_16_短期集中リハ = Me.短期集中リハビリ
            .対象_16_認知症短期集中 = Me.有無_認知症短期集中リハビリ
            .対象_16_月単位_退院日 = Me.退院日
            .対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化
            .対象_XX_若年性認知症利用者受入加算 = Me.対象_XX_若年性認知症利用者受入加算
            .対象_XX_中山間地域利用者加算 = Me.対象_XX_中山間地域利用者
            .対象_16_重度療養管理加算 = Me.有無_重度療養管理加算
            .対象_16_重度療養加算_摘要_利用者の状態 = Me.摘要_重度療養加算_利用者の状態

        End With

    End Function
#End Region

End Class
