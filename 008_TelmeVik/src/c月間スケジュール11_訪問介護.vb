' Builds one home-care visit entry for billing and schedule export. The constructor passes office
' data to the billing base, then stores the visit's times, service code and option flags. Next it
' validates them: in one mode it stops at the first gap with a message in ErrMsg, and in the other
' it records each gap as an error code. It then looks up the service name and unit count, composes
' the remarks and the aggregation and sort keys, and registers the visit's dates with the adjusted
' public-funding list. Finally it adds one child row per enabled surcharge, which Getオプション行リスト
' exposes by index; the two export methods copy the flags into weekly and monthly records.
Option Strict On
Option Explicit On
Public Class c月間スケジュール11_訪問介護
    Inherits c請求_基本

#Region " コード 11.訪問介護 "
    Public Shared Code特別地域加算 As String
    Public Shared Code中山間地域事業所加算 As String
    Public Shared Code中山間地域利用者加算 As String
    Public Shared Code緊急時訪問介護加算 As String
    Public Shared Code初回加算 As String
    Public Shared Code生活機能向上連携加算 As String
    Public Shared Code処遇改善加算Ⅰ As String
    Public Shared Code処遇改善加算Ⅱ As String
    Public Shared Code処遇改善加算Ⅲ As String

#End Region
    Public サービス区分 As String = ""  ' 1=身体介護 2=通院乗降介助
    Public 有無_2人訪問 As String = ""  ' 2=2人の身体介護の定員訪問
    Public 特定事業所加算 As String = ""  ' 1=特定事業所加算Ⅰ　2=特定事業所Ⅱ  3,4=その他の
    ''' <summary>
    ''' Option flags are tested by their first character only, so "2" and "2=..." both enable a
    ''' surcharge, while an empty or unset value never does.
    ''' </summary>
    Public 有無_初回加算 As String  ' 1=初回加算を算定しない 2=...する
    Public 有無_緊急時訪問加算 As String  ' 1=緊急時訪問加算を算定しない 2=....する
    Public 有無_サービス提供責任者減算 As String
    Public 有無_生活機能向上連携加算 As String
    Public 週間データ用_曜日 As String = ""

#Region " オプション行用リスト "
    ' 週間チェックのための 加算追加用リスト
    Public オプション行リスト As New List(Of c請求_基本)
#End Region

#Region " コンストラクタ "
    Public Sub New( _
    ByVal iサービス種類_番号 As Integer, _
    ByVal isErrAssertなし As Boolean, _
    ByVal i更新キー As String, _
    ByVal iCash事業所情報 As cCashJigyosyo, _
    ByVal i公費リスト As List(Of c請求_公費情報), _
    ByVal iサービス開始_日時 As Date, _
    ByVal iサービス終了_日時 As Date, _
    ByVal iサービスコード As String, _
    ByVal iサービス区分 As String, _
    ByVal i特定事業所加算 As String, _
    ByVal i2人訪問 As String, _
    ByVal i緊急時訪問加算 As String, _
    ByVal i初回加算 As String, _
    ByVal i実サービス時間数 As Integer, _
    ByVal iサービス提供責任者減算 As String, _
    ByVal i生活機能向上連携加算 As String, _
    ByVal iIs中山間地域事業所 As Boolean, _
    ByVal iIs中山間地域利用者 As Boolean, _
    ByVal i処遇改善加算 As String, _
    ByVal iIs同一建物居住減算 As Boolean _
    )

        ' Compared with the facility entries, the reduction category is blank here. The two flag
        ' slots after the special-area surcharge take the mountain-area office and user flags. The
        ' service-system slot is blank, and the two following slots carry the
        ' treatment-improvement surcharge and the same-building reduction.
        MyBase.New(
    i更新キー, iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分,
    iCash事業所情報.GetMeisyoByService(), iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称,
    iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2,
    iCash事業所情報.TEL, iCash事業所情報.FAX, iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号),
        "", iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), iIs中山間地域事業所, iIs中山間地域利用者,
    "", False, i処遇改善加算, iIs同一建物居住減算, False, "", CStr(iサービス種類_番号))

        Me.サービス開始_日時 = iサービス開始_日時
        Me.サービス終了_日時 = iサービス終了_日時
        Me.サービスコード = iサービスコード

        Me.サービス区分 = iサービス区分 '.... File名から取得できる場合は、その後 Set する
        ' Only the first character counts: a category starting with "2" sets Is通院乗降. Anything else
        ' leaves that flag as the base left it.
        If "2" = Mid(サービス区分, 1, 1) Then
            Is通院乗降 = True
        End If

        Me.特定事業所加算 = i特定事業所加算

        Me.有無_2人訪問 = i2人訪問
        Me.有無_初回加算 = i初回加算
        Me.有無_緊急時訪問加算 = i緊急時訪問加算
        Me.訪問介護_実サービス時間数 = i実サービス時間数
        Me.有無_サービス提供責任者減算 = iサービス提供責任者減算
        Me.有無_生活機能向上連携加算 = i生活機能向上連携加算

        ' エラーチェック

        Me.ErrMsg = ""
        ' All checks are first gathered as flags so that both reporting modes below share them. An
        ' empty office key counts as no office.
        Dim f事業所未指定 As Boolean = ("" = iCash事業所情報.PK_サービス事業者)
        Dim fサービス区分未指定 As Boolean
        Dim f開始未指定 As Boolean
        Dim f終了未指定 As Boolean
        Dim f特定事業所加算未指定 As Boolean
        Dim fサービス項目未指定 As Boolean
        Dim f実サービス時間数オーバー As Boolean = False
        Dim iW As String

        ' サービス区分
        iW = Mid(iサービス区分, 1, 1)
        ' The category must start with "1" or "2": "1" and "2..." pass, while "" and "3" fail. The
        ' end-time check below applies only to category 1.
        fサービス区分未指定 = ("1" <> iW) And ("2" <> iW)

        ' サービス 開始時間
        f開始未指定 = mAdo.isNullDate(iサービス開始_日時)

        ' サービス 終了時間
        f終了未指定 = ("1" = iW) And ((mAdo.isNullDate(iサービス終了_日時)) Or (iサービス開始_日時 >= iサービス終了_日時))

        ' サービス 実サービス時間数
        Dim isuu As Long = 0
        ' The actual-minutes comparison runs only for category 1 with valid times. For example,
        ' 10:00 to 10:45 gives isuu 45, so an entered 訪問介護_実サービス時間数 of 50 sets the overrun flag,
        ' while 45 does not.
        If ("1" = iW) AndAlso Not f開始未指定 AndAlso Not f終了未指定 Then
            isuu = DateDiff(DateInterval.Minute, iサービス開始_日時, iサービス終了_日時)
            If (CInt(isuu) < Me.訪問介護_実サービス時間数) Then
                f実サービス時間数オーバー = True
            End If
        End If


        ' 特定事業所加算
        iW = Mid(i特定事業所加算, 1, 1)
        If ("" = iW) Then iW = "1"  ' Null 値は、もともと"1"だった名残.....以前Insert しているのか？
        ' Accepted codes are 1 to 4 by first character. An empty value was turned into "1" just
        ' above, so it passes.
        f特定事業所加算未指定 = ("1" <> iW) And ("2" <> iW) And ("3" <> iW) And ("4" <> iW)

        ' サービス項目
        fサービス項目未指定 = ("" = Me.サービスコード)

        ' In message mode, the first missing field sets ErrMsg and leaves the constructor at once,
        ' which skips the name lookup, the keys and the option rows. The overrun and conflict
        ' checks do not exit, and a conflict message replaces an overrun message. In the other
        ' mode, every failure becomes an error code and construction goes on.
        If (isErrAssertなし = True) Then
            If f事業所未指定 Then Me.ErrMsg = "事業所を指定してください" : Exit Sub
            If fサービス区分未指定 Then Me.ErrMsg = "サービス区分を指定してください" : Exit Sub
            If f開始未指定 Then Me.ErrMsg = "開始時間を指定してください" : Exit Sub
            If f終了未指定 Then Me.ErrMsg = "終了時間を指定してください" : Exit Sub
            If f特定事業所加算未指定 Then Me.ErrMsg = "特定事業所加算を指定してください" : Exit Sub
            If fサービス項目未指定 Then Me.ErrMsg = "サービス項目を選択してください" : Exit Sub
            If (f実サービス時間数オーバー) Then
                Me.ErrMsg = "実サービス時間数が開始時間～終了時間よりも、大きい (サービス提供時間数:" & CStr(isuu) & "分)"
            End If

            ' Both values must convert to 2 for the conflict: "2" with "2" sets the message, but
            ' "2" with "1" does not.
            If (2 = fc.ToInt(i特定事業所加算, False)) AndAlso (2 = fc.ToInt(iサービス提供責任者減算, False)) Then
                Me.ErrMsg = "特定事業所加算が 2.加算Ⅰ のときは サービス提供者減算を チェックできません"
            End If
        Else
            ' Only the six missing-field checks map to error codes here; the overrun and conflict
            ' checks affect ErrMsg alone.
            If (f事業所未指定) Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
            If (fサービス区分未指定) Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_訪問介護_サービス区分)
            If (f開始未指定) Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            If (f終了未指定) Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
            If (f特定事業所加算未指定) Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_訪問介護_特定事業所加算)

            If (fサービス項目未指定) Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
        End If

        ' サービス名称　設定
        Dim nm As String = ""
        Dim tan As Integer = 0
        ' The lookup key is the service type followed directly by the service code, and the
        ' minutes and times are passed along with it. nm and tan start as empty and zero, so if
        ' the lookup leaves them unchanged, both errors below are recorded in either mode.
        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu_訪問介護専用(Me.サービス種類 & Me.サービスコード, Me.訪問介護_実サービス時間数, Me.サービス開始_日時, Me.サービス終了_日時, nm, tan)
        If ("" = nm) Then
            Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
        End If
        If (0 = tan) Then
            Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
        End If

        Me.サービス名称 = nm : Me.サービス単位数 = tan

        '利用提供票用集計キー & 画面表示用ソートキー  設定
        Dim 有効分数 As Long = DateDiff(DateInterval.Minute, Me.サービス開始_日時, Me.サービス終了_日時)
        Me.摘要 = ""
        ' When the looked-up name contains a full-width ９, the remarks hold the minutes minus one.
        ' A positive actual-minutes value takes precedence over the clock span. For example, 10:00
        ' to 10:45 gives "44" with 0 actual minutes and "39" with 40.
        If (InStr(nm, "９") > 0) Then
            ' 身体介護　３０分以上１時間未満 = 30分以上超えた場合   '  に対応

            If (0 < Me.訪問介護_実サービス時間数) Then
                有効分数 = Me.訪問介護_実サービス時間数
            End If

            Me.摘要 = CStr(有効分数 - 1)

        End If
        ' A non-zero discount rate is appended as a percentage, with a slash if remarks already
        ' exist; e.g. "44" with 10 gives "44/10%".
        If (CDbl(0) <> iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号)) Then
            If "" <> Me.摘要 Then
                Me.摘要 &= "/"
            End If
            Me.摘要 &= CStr(iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号)) & "%"
        End If

        '------------------------
        ' 公費設定　
        '------------------------
        Dim list公費 As List(Of c請求_公費情報) = Adj公費リスト(iサービス種類_番号, i公費リスト)
        ' The funding list is adjusted for this service type once. The same list is reused for the
        ' main row and for every option row below.
        Add明細行_日付リスト(Me, Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, list公費, True, 1, False, en.送迎加算_タイプ.なし, "")
        ' Key layout: office number, ".1.1.", type, code, start and end as HM, then minutes padded
        ' to four digits (45 becomes "0045"). Option rows use ".1.2." in the same position, which
        ' keeps their keys distinct from the main row's.
        Me.利用提供票用集計キー = Me.事業所番号 & ".1.1." & Me.サービス種類 & "." & Me.サービスコード & "." & fc.d日付関係.時間HM(Me.サービス開始_日時, False) & "." & fc.d日付関係.時間HM(Me.サービス終了_日時, False) & "." & Format(有効分数, "0000")
        Me.画面表示用ソートキー = "1." & fc.d日付関係.時間HM(Me.サービス開始_日時, False) & "." & fc.d日付関係.時間HM(Me.サービス終了_日時, False) & "." & CStr(iサービス種類_番号) & "." & Me.FK_事業所 & "." & Me.サービスコード & "." & Format(有効分数, "0000")

        Dim sj As String = ".1.2."
        Dim opコ As String = ""

        ' Each enabled surcharge becomes a child c請求_基本 with its own code, key and counting unit:
        ' per visit, at most once a month, or per month. It is registered for the same dates and
        ' funding as the main row. The row just added is always the list's last item, which is why
        ' Count - 1 selects it.
        If ("2" = Mid(Me.有無_緊急時訪問加算, 1, 1)) Then
            opコ = c月間スケジュール11_訪問介護.Code緊急時訪問介護加算
            オプション行リスト.Add(New c請求_基本(Me, opコ, Me.事業所番号 & sj & Me.サービス種類 & "." & opコ, en.スケジュール_算定単位.一回につき))
            Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, list公費, True, 1, False, en.送迎加算_タイプ.なし, "")
        End If
        If ("2" = Mid(Me.有無_初回加算, 1, 1)) Then
            opコ = c月間スケジュール11_訪問介護.Code初回加算
            オプション行リスト.Add(New c請求_基本(Me, opコ, Me.事業所番号 & sj & Me.サービス種類 & "." & opコ, en.スケジュール_算定単位.月1回限度))
            Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, list公費, True, 1, False, en.送迎加算_タイプ.なし, "")
        End If
        If ("2" = Mid(Me.有無_生活機能向上連携加算, 1, 1)) Then
            opコ = c月間スケジュール11_訪問介護.Code生活機能向上連携加算
            オプション行リスト.Add(New c請求_基本(Me, opコ, Me.事業所番号 & sj & Me.サービス種類 & "." & opコ, en.スケジュール_算定単位.一月につき))
            Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, list公費, True, 1, False, en.送迎加算_タイプ.なし, "")
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Out-of-range indexes, negative ones included, return Nothing instead of throwing. A caller
    ''' can therefore step up from 0 until Nothing comes back.
    ''' </summary>
    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        If (0 <= i行番号) AndAlso (i行番号 < Me.オプション行リスト.Count) Then
            Return Me.オプション行リスト(i行番号)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The target month is taken from the start date as an integer year-month. Unlike the monthly
    ''' record below, the emergency-visit flag is not copied.
    ''' </summary>
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim Ret As New c週間DB_データ
        Ret._対象年月 = fc.d日付関係.西暦YM_Int(Me.サービス開始_日時)
        Ret.対象_サービス種類 = サービス種類
        With Ret

            .対象_11_介護内容区分 = Me.サービス区分
            .対象_11_初回加算 = Me.有無_初回加算
            .対象_11_実サービス時間数 = Me.訪問介護_実サービス時間数
            .対象_XX_中山間地域事業所加算 = Me.対象_XX_中山間地域事業所
            .対象_XX_中山間地域利用者加算 = Me.対象_XX_中山間地域利用者
            .対象_11_生活機能向上連携加算 = Me.有無_生活機能向上連携加算

        End With
        Return Ret
    End Function

    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim Ret As New c月間DB_データ
        Ret.対象_サービス種類 = サービス種類

        With Ret
            ' Start and end are rebuilt on day i日付 of the start date's year and month, keeping
            ' each time of day. For example, a visit 10:00 to 10:45 with i日付 12 gives the 12th at
            ' 10:00 and 10:45. A day past the month's end rolls over into the next month through
            ' DateSerial.
            Ret.サービス開始日時 = CDate(CStr(DateSerial(fc.d日付関係.西暦Y_Int(Me.サービス開始_日時), fc.d日付関係.西暦M_Int(Me.サービス開始_日時), i日付)) & " " & fc.d日付関係.時間HM(Me.サービス開始_日時, False))
            Ret.サービス終了日時 = CDate(CStr(DateSerial(fc.d日付関係.西暦Y_Int(Me.サービス開始_日時), fc.d日付関係.西暦M_Int(Me.サービス開始_日時), i日付)) & " " & fc.d日付関係.時間HM(Me.サービス終了_日時, False))
            .対象_11_介護内容区分 = Me.サービス区分
            .対象_11_緊急時訪問加算 = Me.有無_緊急時訪問加算
            .対象_11_初回加算 = Me.有無_初回加算
            .対象_11_実サービス時間数 = Me.訪問介護_実サービス時間数
            .対象_XX_中山間地域事業所加算 = Me.対象_XX_中山間地域事業所
            .対象_XX_中山間地域利用者加算 = Me.対象_XX_中山間地域利用者
            .対象_11_生活機能向上連携加算 = Me.有無_生活機能向上連携加算

        End With
        Return Ret
    End Function

End Class
