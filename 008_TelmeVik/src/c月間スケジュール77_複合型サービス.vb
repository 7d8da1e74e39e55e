' Builds one monthly-schedule billing row for the composite service from a c介護保険_00基本 record,
' checks it, and attaches the monthly add-on and deduction rows that go with it. The constructor
' passes office data to the c請求_基本 base, checks care level, office, service kind and times, looks
' up the service code, name and unit count, then builds the grouping and display sort keys. Add-on
' rows are collected in オプション行リスト, each with its own date detail list, and callers read them back
' by index through Getオプション行リスト. The insurance record is kept so the weekly and monthly DB setters
' can write it back out.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Public Class c月間スケジュール77_複合型サービス
    Inherits TelmeVik.c請求_基本

    ''' <summary>
    ''' Service codes for the add-on and deduction rows, shared by every instance; this class only
    ''' reads them, so they must be set before a constructor that builds option rows runs.
    ''' </summary>
    Public Shared Code緊急時訪問看護加算 As String
    Public Shared Code特別管理加算Ⅰ As String
    Public Shared Code特別管理加算Ⅱ As String
    Public Shared Code退院時共同指導加算 As String

    Public Shared Code医療訪問看護減算１ As String
    Public Shared Code医療訪問看護減算２ As String
    Public Shared Code医療訪問看護減算３ As String
    Public Shared Code医療訪問看護減算４ As String
    Public Shared Code医療訪問看護減算５ As String
    Public Shared Code訪問看護特別指示減算１ As String
    Public Shared Code訪問看護特別指示減算２ As String
    Public Shared Code訪問看護特別指示減算３ As String
    Public Shared Code訪問看護特別指示減算４ As String
    Public Shared Code訪問看護特別指示減算５ As String
    Public Shared Codeターミナルケア加算 As String

    Public Shared Codeサービス提供体制加算Ⅰ As String
    Public Shared Codeサービス提供体制加算Ⅱ As String
    Public Shared Codeサービス提供体制加算Ⅲ As String
    Public Shared Code処遇改善加算Ⅰ As String
    Public Shared Code処遇改善加算Ⅱ As String
    Public Shared Code処遇改善加算Ⅲ As String
    Public Shared Code認知症加算Ⅰ As String
    Public Shared Code認知症加算Ⅱ As String

    Public Shared Code事業開始時支援加算 As String
    Public Shared Code初期加算 As String

    ''' <summary>
    ''' Only Code市町村独自加算１ is read here; the other municipal codes are reached by offsetting from it
    ''' in the constructor.
    ''' </summary>
    Public Shared Code市町村独自加算１ As String
    Public Shared Code市町村独自加算２ As String
    Public Shared Code市町村独自加算３ As String
    Public Shared Code市町村独自加算４ As String
    Public Shared Code市町村独自加算５ As String
    Public Shared Code市町村独自加算６ As String
    Public Shared Code市町村独自加算７ As String
    Public Shared Code市町村独自加算８ As String
    Public Shared Code市町村独自加算９ As String
    Public Shared Code市町村独自加算１０ As String
    Public Shared Code市町村独自加算１１ As String
    Public Shared Code市町村独自加算１２ As String
    Public Shared Code市町村独自加算１３ As String
    Public Shared Code市町村独自加算１４ As String
    Public Shared Code市町村独自加算１５ As String
    Public Shared Code市町村独自加算１６ As String
    Public Shared Code市町村独自加算１７ As String
    Public Shared Code市町村独自加算１８ As String
    Public Shared Code市町村独自加算１９ As String
    Public Shared Code市町村独自加算２０ As String


    Public サービス種別 As en.小規模多機能サービス種別

    ''' <summary>
    ''' Add-on rows built by the constructor, in the order they were added; each new row is filled
    ''' through index Count - 1, so the Add must come right before that fill.
    ''' </summary>
    Public オプション行リスト As New List(Of c請求_基本)

    ''' <summary>
    ''' Kept after construction because both DB setter methods below fill their result objects from
    ''' it.
    ''' </summary>
    Public 介護保険情報_77複合型サービス As c介護保険_77複合型サービス
    ''' <summary>
    ''' With isErrAssertなし True the constructor stops at the first problem and leaves a message in
    ''' ErrMsg with no option rows built; with False it records error codes on the row and carries
    ''' on to build everything.
    ''' </summary>
    Public Sub New(ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal i公費リスト As List(Of c請求_公費情報), ByVal i介護保険情報 As c介護保険_00基本)
        ' Hands the office number, region, names, full address (prefecture, city and the two extra
        ' parts joined with no separator), phone, fax, per-service discount and add-on settings to
        ' the base row.
        MyBase.New(i更新キー _
        , i介護保険情報.dbFK_サービス事業所 _
        , i介護保険情報._pCash事業所情報.事業所番号 _
        , i介護保険情報._pCash事業所情報.地域区分 _
        , i介護保険情報._pCash事業所情報.事業区分 _
        , i介護保険情報._pCash事業所情報.GetMeisyoByService _
        , i介護保険情報._pCash事業所情報.GetKobetuMeisyo(i介護保険情報._pサービス種類) _
        , i介護保険情報._pCash事業所情報.名称 _
        , i介護保険情報._pCash事業所情報.住所_郵便番号 _
        , i介護保険情報._pCash事業所情報.住所_都道府県 & i介護保険情報._pCash事業所情報.住所_市区町村 & i介護保険情報._pCash事業所情報.住所_その他 & i介護保険情報._pCash事業所情報.住所_その他2 _
        , i介護保険情報._pCash事業所情報.TEL _
        , i介護保険情報._pCash事業所情報.FAX _
        , i介護保険情報._pCash事業所情報.GetKobetuWaribiki(i介護保険情報._pサービス種類) _
        , i介護保険情報.dbM減算区分 _
        , i介護保険情報._pCash事業所情報.GetKobetuTokutiKasan(i介護保険情報._pサービス種類) _
        , False, False, i介護保険情報.dbサービス提供体制加算, False, i介護保険情報.db処遇改善加算, False, False _
        , "", CStr(i介護保険情報._pサービス種類))

        Dim b要介護度変更エラー, bサービス事業所未指定エラー As Boolean
        Dim bサービス開始時間エラー, bサービス終了時間エラー, b事業所サービスがない As Boolean

        Dim i要介護度, i算定単位数 As Integer
        Dim 要介護度名称, str限度回数, str市町村名 As String
        Dim tサービス種別 As en.小規模多機能サービス種別

        介護保険情報_77複合型サービス = i介護保険情報

        With 介護保険情報_77複合型サービス
            Me.サービス開始_日時 = .dbサービス開始日時
            Me.サービス終了_日時 = .dbサービス終了日時
            ' The service kind drives every later branch: day-rate eligibility, validation, time
            ' checks, charging unit, keys and which option rows are made.
            tサービス種別 = ._t小規模多機能系_サービス種別()

            ' Day-rate fields are set only when a start day is present; 日割_日数 counts both ends, so
            ' days 10 to 20 give 20 - 10 + 1 = 11.
            If 0 < .dbM日割_開始日付 Then
                ' Only 訪問, 通所, 宿泊 and 複合型サービス_訪問看護 rows can be day-rate rows.
                Me.Is日割タイプ = (en.小規模多機能サービス種別.訪問 = tサービス種別 OrElse en.小規模多機能サービス種別.通所 = tサービス種別 OrElse en.小規模多機能サービス種別.宿泊 = tサービス種別 OrElse en.小規模多機能サービス種別.複合型サービス_訪問看護 = tサービス種別)
                Me.日割_サービス開始日付 = .dbM日割_開始日付
                Me.日割_サービス終了日付 = .dbM日割_終了日付
                Me.日割_日数 = 0
                If ._pIs日割タイプ Then
                    Me.日割_日数 = .dbM日割_終了日付 - .dbM日割_開始日付 + 1
                End If
            End If
            Me.日割_月間リスト = ._p日割_月間スケジュールList

            Dim サービス名 As String = Me.Getサービス種類名称(i介護保険情報._pサービス種類, en.Getサービス種類名称_オプション.番号つき)

            ' Default charge unit is once a month; the initial addition and the
            ' special-instruction deduction change it further down.
            Me.算定単位 = en.スケジュール_算定単位.月1回限度
            i要介護度 = 0
            If "" <> ._pM要介護度 Then
                ' Takes the last character of the care level name and narrows it to half width, so
                ' "要介護３" gives 3; an empty name leaves 0.
                i要介護度 = ToInt(StrConv(Mid(._pM要介護度, Len(._pM要介護度)), VbStrConv.Narrow), False)
            End If

            Me.ErrMsg = ""
            ' True when a start date exists and the care level is not one of 要介護１ to 要介護５; And and
            ' AndAlso share precedence, so all terms must hold.
            b要介護度変更エラー = Not isNullDate(.dbサービス開始日時) AndAlso ._pM要介護度 <> "要介護１" _
                        And ._pM要介護度 <> "要介護２" _
                        And ._pM要介護度 <> "要介護３" _
                        And ._pM要介護度 <> "要介護４" _
                        And ._pM要介護度 <> "要介護５"

            If b要介護度変更エラー Then
                Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)

            End If
            bサービス事業所未指定エラー = ("" = ._pCash事業所情報.PK_サービス事業者)
            bサービス開始時間エラー = isNullDate(.dbサービス開始日時)
            ' True when the end time is missing or is not strictly later than the start.
            bサービス終了時間エラー = Not ((Not isNullDate(.dbサービス終了日時)) AndAlso (.dbサービス開始日時 < .dbサービス終了日時))

            ' True for any service kind outside the six this row handles.
            b事業所サービスがない = (tサービス種別 <> en.小規模多機能サービス種別.通所 AndAlso tサービス種別 <> en.小規模多機能サービス種別.訪問 AndAlso tサービス種別 <> en.小規模多機能サービス種別.宿泊 AndAlso tサービス種別 <> en.小規模多機能サービス種別.初期加算 AndAlso tサービス種別 <> en.小規模多機能サービス種別.複合型サービス_訪問看護 AndAlso tサービス種別 <> en.小規模多機能サービス種別.訪問看護特別指示減算)

            ' A deduction class counts only when it is non-empty and contains none of "なし", "超" or
            ' "欠"; it is reported only in the non-stopping mode.
            Dim b減算 As Boolean = (.dbM減算区分 <> "") And (0 = InStr(.dbM減算区分, "なし") And 0 = InStr(.dbM減算区分, "超") And 0 = InStr(.dbM減算区分, "欠"))
            If isErrAssertなし Then
                If b要介護度変更エラー Then
                    ErrMsg = "指定の日付は、要介護度が異なるため「" & c請求_基本.Getサービス種類名称(._pサービス種類, en.Getサービス種類名称_オプション.番号なし) & "」をスケジュールできません"
                    Exit Sub
                End If
                If bサービス事業所未指定エラー Then
                    ErrMsg = "事業所を指定してください"
                    Exit Sub
                End If
                If b事業所サービスがない Then
                    ErrMsg = "指定区分を選択し、利用サービスを選択してください"
                    Exit Sub
                End If
                '2007.1.15	FROM
                If tサービス種別 = en.小規模多機能サービス種別.初期加算 OrElse tサービス種別 = en.小規模多機能サービス種別.訪問看護特別指示減算 Then
                    '算定単位はデフォルトの一月'''''初期加算は一月
                Else
                    ' Overnight rows skip the start and end time checks; the initial addition and
                    ' special-instruction deduction skip them too.
                    If tサービス種別 <> en.小規模多機能サービス種別.宿泊 Then
                        If bサービス開始時間エラー Then
                            ErrMsg = "開始時間を指定してください"
                            Exit Sub
                        End If
                        If bサービス終了時間エラー Then
                            ErrMsg = "終了時間を指定してください"
                            Exit Sub
                        End If
                    End If
                End If
                '2007.1.15	TO
            Else
                ' In the non-stopping mode every failed check adds its own error code, so one row
                ' can carry several.
                If bサービス事業所未指定エラー Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
                If bサービス開始時間エラー Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
                If bサービス終了時間エラー Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
                If b事業所サービスがない Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_小規模多_サービス種別)
                If b減算 Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_職員欠員または定員超過)
            End If

            要介護度名称 = "" : str限度回数 = "" : str市町村名 = "" : i算定単位数 = 0
            c介護保険_マスター情報取得.s_Get介護保険情報_コードと名称(介護保険情報_77複合型サービス)

            If isErrAssertなし And str市町村名 <> "" Then
                ErrMsg = str市町村名 : Exit Sub
            End If
            '算定履歴
            If "" = .dbMサービスコード Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
            ' A blank service code is flagged but still copied, so later keys are built with an
            ' empty code.
            Me.サービスコード = .dbMサービスコード
            Me.サービス名称 = .dbMサービス名称

            ' Fills the care level name and unit count for the service type plus code at the start
            ' date; a blank name or zero units is flagged as a lookup failure.
            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu_73(.dbサービス開始日時, ._pサービス種類 & Me.サービスコード, 要介護度名称, i算定単位数, ._pCash事業所情報.詳細_複合型サービス_市町村独自加算)
            If "" = 要介護度名称 Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
            If 0 = i算定単位数 Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
            Me.サービス単位数 = i算定単位数

            ' A per-service discount is appended to the remarks as a percentage, e.g. 5 becomes
            ' "5%".
            If 0 <> ._pCash事業所情報.GetKobetuWaribiki(._pサービス種類) Then
                Me.摘要 &= ._pCash事業所情報.GetKobetuWaribiki(._pサービス種類) & "%"
            End If

            ' These flags let the provision-slip view place the row in the home-care, nursing, day
            ' or overnight column; at most one is True.
            Me.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 = (tサービス種別 = en.小規模多機能サービス種別.訪問)
            Me.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 = (tサービス種別 = en.小規模多機能サービス種別.複合型サービス_訪問看護)
            Me.Is小規模多機能_提供票ビュー用_サービス種別_通い = (tサービス種別 = en.小規模多機能サービス種別.通所)
            Me.Is小規模多機能_提供票ビュー用_サービス種別_宿泊 = (tサービス種別 = en.小規模多機能サービス種別.宿泊)

            If tサービス種別 = en.小規模多機能サービス種別.初期加算 Then
                Me.Is小規模多機能_初期加算の期間_スケジュール = True
            End If
            If tサービス種別 = en.小規模多機能サービス種別.宿泊 Then
            End If
            ' Of the two assignments below, the second leaves 月30日限度 in effect for
            ' initial-addition rows.
            If tサービス種別 = en.小規模多機能サービス種別.初期加算 Then
                Me.Is小規模多機能_初期加算の期間_スケジュール = True
                Me.算定単位 = en.スケジュール_算定単位.一回につき '2007.3.7
                Me.算定単位 = en.スケジュール_算定単位.月30日限度 '2007.3.7
            ElseIf tサービス種別 = en.小規模多機能サービス種別.訪問看護特別指示減算 Then
                Me.算定単位 = en.スケジュール_算定単位.一日につき
            End If

            ' Public expense list narrowed to this service type; every detail list built below
            ' uses it.
            Dim l公費 = c請求_基本.Adj公費リスト(._pサービス種類, i公費リスト)
            Dim 日割_日付開始 As Date = Nothing : Dim 日割_日付終了 As Date = Nothing
            ' Day-rate dates are the start and end timestamps' year and month with the day
            ' replaced by the day-rate start and end days.
            If ._pIs日割タイプ Then
                日割_日付開始 = fc.d日付関係.西暦YMD_Date日指定(.dbサービス開始日時, .dbM日割_開始日付)
                日割_日付終了 = fc.d日付関係.西暦YMD_Date日指定(.dbサービス終了日時, .dbM日割_終了日付)
            End If
            ' Main row's date detail spans the whole service start to end; Integer.MinValue and
            ' count 1 are passed as for every option row below.
            c請求_基本.Add明細行_日付リスト(Me, .dbサービス開始日時, .dbサービス終了日時, Integer.MinValue, l公費, False, 1, False, en.送迎加算_タイプ.なし, "")
            ' Grouping key for the usage slip is office number, a kind marker, service type,
            ' service code and start and end times, so rows with the same slot and code group
            ' together.
            Dim str限度回数キー As String = ".1.1."
            If tサービス種別 = en.小規模多機能サービス種別.初期加算 Then str限度回数キー = ".2.8"
            If tサービス種別 = en.小規模多機能サービス種別.訪問看護特別指示減算 Then str限度回数キー = ".2.7"
            Me.利用提供票用集計キー = ._pCash事業所情報.事業所番号 & str限度回数キー & ._pサービス種類 _
                & "." & Me.サービスコード _
                & "." & d日付関係.時間HM(Me.サービス開始_日時, False) _
                & "." & d日付関係.時間HM(Me.サービス終了_日時, False)

            ' Sort key begins "1." for timed rows; monthly-only rows get a fixed "23:59." in front
            ' of their times.
            str限度回数キー = "1."
            If tサービス種別 = en.小規模多機能サービス種別.初期加算 OrElse tサービス種別 = en.小規模多機能サービス種別.訪問看護特別指示減算 Then
                str限度回数キー = "1.23:59."
            End If
            Me.画面表示用ソートキー = str限度回数キー _
                & d日付関係.時間HM(Me.サービス開始_日時, False) _
                & "." & d日付関係.時間HM(Me.サービス終了_日時, False) _
                & "." & ._intサービス種類 _
                & "." & Mid(.dbサービス種別, 1, 1) _
                & "." & .dbFK_サービス事業所

            'オプション項目
            ''''オプション行
            Dim strCode, strCode1 As String
            'オプション２　(複合型サービス_訪問看護)　のターミナルケア加算
            strCode1 = ".1.2."
            ' Option rows use the ".1.2." marker in their grouping key, giving office number +
            ' ".1.2." + service type + "." + code.
            strCode = ""
            ' Rows marked as standalone deduction rows get no terminal care row.
            If Me.Is地域密着型_7X_減算独立行 Then
            Else
                If "" <> ._p13看護系_ターミナルケア加算_ボタンまたは吹き出しから算定した_FK_事業所 Then
                    ' Terminal care is added only on the row whose office matches the office that
                    ' charged it from the button or popup.
                    If FK_事業所 = ._p13看護系_ターミナルケア加算_ボタンまたは吹き出しから算定した_FK_事業所 Then
                        strCode = Codeターミナルケア加算
                        オプション行リスト.Add(New c請求_基本(Me, strCode, ._pCash事業所情報.事業所番号 & strCode1 & ._pサービス種類 & "." & strCode, en.スケジュール_算定単位.一月につき))
                        c請求_基本.Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), サービス開始_日時, サービス終了_日時, Integer.MinValue, l公費, True, 1, False, en.送迎加算_タイプ.なし, "")
                    End If
                End If
                If Not isNullDate(._p13看護系_ターミナルケア加算_ボタンまたは吹き出しから算定した_死亡日) Then
                    ' The list is empty before the terminal care step, so a non-empty list here
                    ' means the last row is the terminal care row, which takes the death date as
                    ' its remark.
                    If 0 < オプション行リスト.Count Then オプション行リスト(オプション行リスト.Count - 1).摘要 = d日付関係.__西暦YYYYMMDD_内部用(._p13看護系_ターミナルケア加算_ボタンまたは吹き出しから算定した_死亡日)
                End If

                If Me.Is地域密着型_7X_初期加算行 Then
                Else
                    ' When only terminal care is charged, the main row collapses to the death date
                    ' as both start and end, with that date in its remarks.
                    If ._pIsターミナルケアのみ算定 Then
                        Me.Isターミナルケア加算のみ算定 = ._pIsターミナルケアのみ算定
                        Me.摘要 = d日付関係.__西暦YYYYMMDD_内部用(._p13看護系_ターミナルケア加算_ボタンまたは吹き出しから算定した_死亡日)
                        Me.サービス開始_日時 = ._p13看護系_ターミナルケア加算_ボタンまたは吹き出しから算定した_死亡日
                        Me.サービス終了_日時 = Me.サービス開始_日時
                    End If
                End If
            End If

            '2007.2.23()　地域密着初期加算はオプションを作らない
            If Me.Is地域密着型_7X_初期加算行 OrElse Me.Is地域密着型_7X_減算独立行 Then
                str限度回数キー = str限度回数キー
            Else
                '2007.2.23()　保険者独自加算は必要

                If ._pIsターミナルケアのみ算定 Then
                Else
                    '認知症加算　月の回数にかかわらず１回
                    If "2" = Mid(.db認知症加算, 1, 1) Then
                        strCode = Code認知症加算Ⅰ
                        オプション行リスト.Add(New c請求_基本(Me, strCode, ._pCash事業所情報.事業所番号 & strCode1 & ._pサービス種類 & "." & strCode, en.スケジュール_算定単位.一月につき))
                        c請求_基本.Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), サービス開始_日時, サービス終了_日時, Integer.MinValue, l公費, True, 1, False, en.送迎加算_タイプ.なし, "")
                    End If
                    If "3" = Mid(.db認知症加算, 1, 1) Then
                        strCode = Code認知症加算Ⅱ
                        オプション行リスト.Add(New c請求_基本(Me, strCode, ._pCash事業所情報.事業所番号 & strCode1 & ._pサービス種類 & "." & strCode, en.スケジュール_算定単位.一月につき))
                        c請求_基本.Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), サービス開始_日時, サービス終了_日時, Integer.MinValue, l公費, True, 1, False, en.送迎加算_タイプ.なし, "")
                    End If

                    '''市町村独自加算(20パターンを一つにまとめたため、数を一つずつ増やしていく)
                    If 1 < ToInt(.db市町村独自加算, False) Then '空白でない場合のInt値は2以上の値が入っているので、１より大きい場合ＯＫ
                        'ここで基本からの情報で、該当市町村独自加算の番号をとっている
                        '１つめからの詳細の該当の市町村数　-1　人それより過去の分は請求対象の人数
                        ' さらに１２月開始の場合、日割／半額があるからそこを足したものが、日付扱いであげることになる
                        strCode = ToInt(Code市町村独自加算１, False) + (ToInt(.db市町村独自加算, False) - 1 - 1) * 2 + CInt(IIf(Me.Is日割タイプ, 1, 0))
                        Dim c市町村独自加算行 As c請求_基本 = New c請求_基本(Me, strCode, ._pCash事業所情報.事業所番号 & strCode1 & ._pサービス種類 & "." & strCode, en.スケジュール_算定単位.一月につき)
                        オプション行リスト.Add(c市町村独自加算行)
                        ' A day-rate municipal row covers only the day-rate start to end dates and
                        ' is flagged as day-rate; otherwise it spans the full service period.
                        If Me.Is日割タイプ Then
                            c市町村独自加算行.Is日割タイプ = Me.Is日割タイプ
                            c請求_基本.Add明細行_日付リスト(c市町村独自加算行, 日割_日付開始, 日割_日付終了, Integer.MinValue, l公費, False, 1, False, en.送迎加算_タイプ.なし, "")
                        Else
                            c請求_基本.Add明細行_日付リスト(c市町村独自加算行, サービス開始_日時, サービス終了_日時, Integer.MinValue, l公費, True, 1, False, en.送迎加算_タイプ.なし, "")
                        End If
                    End If

                    '医療訪問看護(減一) は自由項目
                    If "2" = Mid(._p月単位_医療訪問看護減算, 1, 1) Then
                        ' Codes step by two per care level, plus one when a day-rate start day
                        ' exists; if Code医療訪問看護減算１ is 100, care level 3 with no day-rate gives 100
                        ' + (3 - 1) * 2 + 0 = 104.
                        strCode = ToInt(Code医療訪問看護減算１, False) + (i要介護度 - 1) * 2 + CInt(IIf(0 < .dbM日割_開始日付, 1, 0))
                        Dim c医療訪問看護減算行 As c請求_基本 = New c請求_基本(Me, strCode, ._pCash事業所情報.事業所番号 & strCode1 & ._pサービス種類 & "." & strCode, en.スケジュール_算定単位.一月につき)
                        オプション行リスト.Add(c医療訪問看護減算行)
                        If ._pIs日割タイプ Then
                            c医療訪問看護減算行.Is日割タイプ = Me.Is日割タイプ
                            c請求_基本.Add明細行_日付リスト(c医療訪問看護減算行, 日割_日付開始, 日割_日付終了, Integer.MinValue, l公費, False, 1, False, en.送迎加算_タイプ.なし, "")
                        Else
                            c請求_基本.Add明細行_日付リスト(c医療訪問看護減算行, サービス開始_日時, サービス終了_日時, Integer.MinValue, l公費, True, 1, False, en.送迎加算_タイプ.なし, "")
                        End If
                    End If

                    '事業開始時支援加算
                    If "2" = Mid(.db事業開始支援加算, 1, 1) Then
                        strCode = Code事業開始時支援加算
                        オプション行リスト.Add(New c請求_基本(Me, strCode, ._pCash事業所情報.事業所番号 & strCode1 & ._pサービス種類 & "." & strCode, en.スケジュール_算定単位.一月につき))
                        c請求_基本.Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), サービス開始_日時, サービス終了_日時, Integer.MinValue, l公費, True, 1, False, en.送迎加算_タイプ.なし, "")
                        オプション行リスト(オプション行リスト.Count - 1).摘要 = d日付関係.__西暦YYYYMMDD_内部用(.db事業開始日)
                    End If

                    '緊急時訪問看護加算
                    If "" <> ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 Then
                        ' The emergency nursing row is added only for the office recorded in that
                        ' month's setting.
                        If FK_事業所 = ._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所 Then
                            strCode = Code緊急時訪問看護加算
                            オプション行リスト.Add(New c請求_基本(Me, strCode, ._pCash事業所情報.事業所番号 & strCode1 & ._pサービス種類 & "." & strCode, en.スケジュール_算定単位.一月につき))
                            c請求_基本.Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), サービス開始_日時, サービス終了_日時, Integer.MinValue, l公費, True, 1, False, en.送迎加算_タイプ.なし, "")
                        End If
                    End If
                    '特別管理加算(二か三)
                    If 2 <= ToInt(._p13看護系_特別管理加算_区分, False) Then
                        If FK_事業所 = ._p13看護系_特別管理加算_月単位情報_FK_事業所 Then
                            strCode = Code特別管理加算Ⅰ ''1.1:小数点　通常　１　0.1　２　0.25　３
                            If ToInt(._p13看護系_特別管理加算_区分, False) = 3 Then strCode = Code特別管理加算Ⅱ
                            オプション行リスト.Add(New c請求_基本(Me, strCode, ._pCash事業所情報.事業所番号 & strCode1 & ._pサービス種類 & "." & strCode, en.スケジュール_算定単位.一月につき))
                            c請求_基本.Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), サービス開始_日時, サービス終了_日時, Integer.MinValue, l公費, True, 1, False, en.送迎加算_タイプ.なし, "")
                        End If
                    End If

                    '退院時共同指導加算
                    Dim int月単位の算定時の回数 As Integer = 0
                    Dim str退院時共同指導指導日 As String = ""
                    Dim isFrom退院時に2にはかんけい As Boolean = False
                    ' Each of the two discharge guidance slots counts when its service type and
                    ' office both match this row, so the count ends at 0, 1 or 2, and when both
                    ' match, slot 2's guidance date is the one kept.
                    If intサービス種類 = ._p13看護系_退院時共同指導加算_月単位情報_サービス種類1 AndAlso "" <> ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1 Then
                        If FK_事業所 = ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1 Then
                            isFrom退院時に2にはかんけい = True
                            int月単位の算定時の回数 += 1
                            str退院時共同指導指導日 = d日付関係.__西暦MMDD_内部用(._p13看護系_退院時共同指導加算_月単位情報_指導日1)
                        End If
                    End If
                    If intサービス種類 = ._p13看護系_退院時共同指導加算_月単位情報_サービス種類2 AndAlso "" <> ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2 Then
                        If FK_事業所 = ._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2 Then
                            isFrom退院時に2にはかんけい = True
                            int月単位の算定時の回数 += 1
                            str退院時共同指導指導日 = d日付関係.__西暦MMDD_内部用(._p13看護系_退院時共同指導加算_月単位情報_指導日2)
                        End If
                    End If
                    If isFrom退院時に2にはかんけい Then
                        Dim en算定単位 As en.スケジュール_算定単位 = en.スケジュール_算定単位.一月につき
                        ' With the two-per-month setting on, the row is limited to two per month
                        ' instead of once a month, and the matched count is passed as the detail
                        ' count.
                        If PropIni.Is訪問看護_退院時共同指導加算2回 Then
                            en算定単位 = en.スケジュール_算定単位.月2回限度
                        End If
                        strCode = Code退院時共同指導加算
                        オプション行リスト.Add(New c請求_基本(Me, strCode, ._pCash事業所情報.事業所番号 & strCode1 & ._pサービス種類 & "." & strCode, en算定単位))
                        オプション行リスト(オプション行リスト.Count - 1).月単位の算定時の回数 = int月単位の算定時の回数
                        c請求_基本.Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), サービス開始_日時, サービス終了_日時, Integer.MinValue, l公費, True, int月単位の算定時の回数, False, en.送迎加算_タイプ.なし, "")
                        オプション行リスト(オプション行リスト.Count - 1).摘要 = str退院時共同指導指導日
                    End If

                    ' First character "2", "3" or "4" of the service provision setting picks level
                    ' Ⅰ, Ⅱ or Ⅲ.
                    If "2" = Mid(.dbサービス提供体制加算, 1, 1) Then
                        strCode = Codeサービス提供体制加算Ⅰ
                        オプション行リスト.Add(New c請求_基本(Me, strCode, ._pCash事業所情報.事業所番号 & strCode1 & ._pサービス種類 & "." & strCode, en.スケジュール_算定単位.一月につき))
                        c請求_基本.Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), サービス開始_日時, サービス終了_日時, Integer.MinValue, l公費, True, 1, False, en.送迎加算_タイプ.なし, "")
                    End If
                    If "3" = Mid(.dbサービス提供体制加算, 1, 1) Then
                        strCode = Codeサービス提供体制加算Ⅱ
                        オプション行リスト.Add(New c請求_基本(Me, strCode, ._pCash事業所情報.事業所番号 & strCode1 & ._pサービス種類 & "." & strCode, en.スケジュール_算定単位.一月につき))
                        c請求_基本.Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), サービス開始_日時, サービス終了_日時, Integer.MinValue, l公費, True, 1, False, en.送迎加算_タイプ.なし, "")
                    End If
                    If "4" = Mid(.dbサービス提供体制加算, 1, 1) Then
                        strCode = Codeサービス提供体制加算Ⅲ
                        オプション行リスト.Add(New c請求_基本(Me, strCode, ._pCash事業所情報.事業所番号 & strCode1 & ._pサービス種類 & "." & strCode, en.スケジュール_算定単位.一月につき))
                        c請求_基本.Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), サービス開始_日時, サービス終了_日時, Integer.MinValue, l公費, True, 1, False, en.送迎加算_タイプ.なし, "")
                    End If
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns the option row at the given index, or Nothing for any index outside the list, so
    ''' callers can stop at the first Nothing.
    ''' </summary>
    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        If 0 <= i行番号 AndAlso i行番号 < オプション行リスト.Count Then
            Return オプション行リスト(i行番号)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Creates fresh weekly data and has the stored insurance record fill it; the record must have
    ''' been set by the constructor.
    ''' </summary>
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim new週間DB_データ As New c週間DB_データ
        _Assert(介護保険情報_77複合型サービス IsNot Nothing, "<複合型サービス.月間DB設定()>介護保険情報が Nothing")
        介護保険情報_77複合型サービス.s_Set介護保険情報To週間スケジュール等(new週間DB_データ)
        Return new週間DB_データ
    End Function

    ''' <summary>
    ''' Same as the weekly setter but fills fresh monthly data from the stored insurance record.
    ''' </summary>
    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim new月間DB_データ As New c月間DB_データ
        _Assert(介護保険情報_77複合型サービス IsNot Nothing, "<複合型サービス.月間DB設定()>介護保険情報が Nothing")
        介護保険情報_77複合型サービス.s_Set介護保険情報To月間スケジュール等(new月間DB_データ)

        Return new月間DB_データ

    End Function
#Region "ProcObject"
    ''' <summary>
    ''' True for the four main schedule kinds (訪問, 通所, 宿泊, 複合型サービス_訪問看護), the same set that can be
    ''' day-rate rows; any other kind reaches End Function and returns the default False.
    ''' </summary>
    Public Function Is複合型サービス_訪問など本体スケジュール() As Boolean
        If 介護保険情報_77複合型サービス._t小規模多機能系_サービス種別() = en.小規模多機能サービス種別.訪問 OrElse 介護保険情報_77複合型サービス._t小規模多機能系_サービス種別() = en.小規模多機能サービス種別.通所 _
     OrElse 介護保険情報_77複合型サービス._t小規模多機能系_サービス種別() = en.小規模多機能サービス種別.宿泊 _
     OrElse 介護保険情報_77複合型サービス._t小規模多機能系_サービス種別() = en.小規模多機能サービス種別.複合型サービス_訪問看護 Then

            Return True
        End If
    End Function
#End Region

End Class
