''' <summary>
''' Builds one billing schedule row for a day-care service, plus the add-on and reduction rows that
''' depend on it. The constructor checks the care level, the office and the times. It then resolves
''' the base service code and unit count, fills the row's date list and appends option rows in a
''' fixed order. Every option row shares the main row's time span, adjusted public-aid list and 摘要.
''' Getオプション行リスト gives indexed access to those rows, and the two DB methods copy the flag strings
''' back into weekly or monthly record objects. The shared code fields are read only at construction
''' time, so they need their values before any instance is built.
''' </summary>
Public Class c月間スケジュール15_通所介護
    Inherits c請求_基本
    ''' <summary>
    ''' Service codes used for the option rows, shared by every instance; nothing in this class
    ''' assigns them, and the constructor copies whichever value each holds when it runs.
    ''' </summary>
    Public Shared Code入浴介助加算 As String
    Public Shared Code個別機能訓練加算Ⅰ As String
    Public Shared Code個別機能訓練加算Ⅱ As String
    Public Shared Code栄養改善加算 As String
    Public Shared Code口腔機能向上加算 As String
    Public Shared Code若年性認知症利用者受入加算 As String
    Public Shared Codeサービス提供体制加算Ⅰ As String
    Public Shared Codeサービス提供体制加算Ⅱ As String
    Public Shared Codeサービス提供体制加算Ⅲ As String
    Public Shared Code中山間地域利用者加算 As String
    Public Shared Code送迎減算 As String
    Public Shared Code処遇改善加算Ⅰ As String
    Public Shared Code処遇改善加算Ⅱ As String
    Public Shared Code処遇改善加算Ⅲ As String


    ''' <summary>
    ''' Flag strings whose first character picks add-ons in the constructor, for example "2" in
    ''' 有無_入浴介助 adds the bath row; an empty string gives an empty Mid result, so it adds nothing.
    ''' </summary>
    Public 有無_日常生活上の世話 As String = ""
    Public 有無_入浴介助 As String = ""
    Public 有無_機能訓練 As String = ""
    Public 有無_栄養マネジメント As String = ""
    Public 有無_口腔機能向上 As String = ""

    Public 週間データ用_曜日 As String = ""

    '追加項目行
    Public オプション行リスト As New List(Of c請求_基本)

    Public Sub New(ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), _
                    ByVal iサービス開始_日時 As DateTime, ByVal iサービス終了_日時 As DateTime, _
                    ByVal i対象日_要介護度 As String, ByVal i有無_日常生活上の世話 As String, ByVal i有無_入浴介助 As String, ByVal i有無_機能訓練 As String, ByVal i有無_栄養マネジメント As String, ByVal i有無_口腔機能向上 As String, _
                    ByVal i減算区分 As String, ByVal iサービス提供体制強化加算 As String, ByVal iIs中山間地域利用者 As Boolean, ByVal iIs若年性認知症受入加算 As Boolean, ByVal i送迎減算 As String, ByVal i処遇改善加算 As String)

        ' The base receives the office data, and its reduction flag is True only when i送迎減算
        ' converts to the number 2; the service type passed last is the number as text.
        MyBase.New(i更新キー, iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分, iCash事業所情報.GetMeisyoByService(), iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称, iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, iCash事業所情報.TEL, iCash事業所情報.FAX, _
            iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), i減算区分, iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), _
            False, _
            iIs中山間地域利用者, iサービス提供体制強化加算, iIs若年性認知症受入加算, i処遇改善加算, False, _
            (2 = fc.ToInt(i送迎減算, False)), _
            "", CStr(iサービス種類_番号))

        Dim wサービス種類名称 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)

        Dim isErr事業所 As Boolean
        Dim isErr開始_日時 As Boolean
        Dim isErr終了_日時 As Boolean

        Me.サービス開始_日時 = iサービス開始_日時
        Me.サービス終了_日時 = iサービス終了_日時

        Dim wServiceMasterName As String = ""
        Dim wServiceKubunCode As String = ""
        Dim wErrM As String = ""
        Dim ServiceTanni As Integer = 0
        Dim wUpdateMsg As String = ""

        Dim wCashJigyosyo As cCashJigyosyo

        Dim Add As String
        Dim addサービスコード As String

        Dim wList_公費_Adj As List(Of c請求_公費情報)

        '*******
        Me.有無_日常生活上の世話 = i有無_日常生活上の世話
        Me.有無_入浴介助 = i有無_入浴介助
        Me.有無_機能訓練 = i有無_機能訓練
        Me.有無_栄養マネジメント = i有無_栄養マネジメント
        Me.有無_口腔機能向上 = i有無_口腔機能向上

        ErrMsg = ""

        ' Any value other than the five 要介護 strings records an error code but does not stop
        ' construction.
        If i対象日_要介護度 = "要介護１" Or i対象日_要介護度 = "要介護２" Or i対象日_要介護度 = "要介護３" Or i対象日_要介護度 = "要介護４" Or i対象日_要介護度 = "要介護５" Then
        Else
            Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
        End If

        isErr事業所 = ("" = iCash事業所情報.PK_サービス事業者)
        isErr開始_日時 = mAdo.isNullDate(iサービス開始_日時)
        ' The end time counts as an error when it is null or not strictly after the start, so
        ' equal start and end times such as 10:00 and 10:00 fail.
        isErr終了_日時 = Not (Not mAdo.isNullDate(iサービス終了_日時) AndAlso iサービス開始_日時 < iサービス終了_日時)
        ' In assert-free mode the first failed check sets ErrMsg and leaves before any code
        ' lookup, so no date list or option rows are built; otherwise every failure is only
        ' recorded as an error code and processing continues.
        If isErrAssertなし Then
            If isErr事業所 Then
                ErrMsg = "事業所を指定してください"
                Exit Sub
            End If
            If isErr開始_日時 Then
                ErrMsg = "開始時間を指定してください"
                Exit Sub
            End If
            If isErr終了_日時 Then
                ErrMsg = "終了時間を指定してください"
                Exit Sub
            End If
        Else
            If isErr事業所 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
            If isErr開始_日時 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            If isErr終了_日時 Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
        End If

        ' The cached office entry supplies the facility class and large-scale flag as of the start
        ' time for the code lookup that follows. That lookup's care flag is True when 有無_日常生活上の世話
        ' is empty or starts with "2".
        wCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(iCash事業所情報.PK_サービス事業者)

        '30.可(15)
        Ver4対応_サービスコード.Get_15_ServiceCode(Me.対象_XX_減算指定, Not ("" <> Me.有無_日常生活上の世話 AndAlso "2" <> Mid(Me.有無_日常生活上の世話, 1, 1)), i対象日_要介護度, Me.サービス開始_日時, Me.サービス終了_日時, wServiceMasterName, wServiceKubunCode, wErrM, wCashJigyosyo.詳細_通所介護_施設区分(Me.サービス開始_日時), wCashJigyosyo.詳細_通所介護_大規模事業所(Me.サービス開始_日時))
        ' The lookup's message stops construction only in assert-free mode; otherwise it is
        ' ignored and a missing code is caught by the next check.
        If isErrAssertなし And (wErrM <> "") Then
            ErrMsg = wErrM
            Exit Sub
        End If

        If "" = wServiceKubunCode Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)

        Me.サービス名称 = wServiceMasterName
        Me.サービスコード = wServiceKubunCode
        ' Name and units are looked up by service type joined with the code as of the start date.
        ' サービス名称 was already set from the first lookup, so the name returned here only feeds the
        ' error check.
        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(Me.サービス開始_日時, Me.サービス種類 & wServiceKubunCode, wServiceMasterName, ServiceTanni)

        If "" = wServiceMasterName Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
        If 0 = ServiceTanni Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
        Me.サービス単位数 = ServiceTanni
        ' A nonzero discount rate is written to 摘要 with a percent sign, and each option row copies
        ' that 摘要 below.
        If 0.0 <> iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) Then Me.摘要 = iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) & "%"

        ' One adjusted public-aid list is built once and passed to the main row and every option
        ' row.
        wList_公費_Adj = Adj公費リスト(iサービス種類_番号, i公費リスト)
        Add明細行_日付リスト(Me, Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, wList_公費_Adj, True, 1, False, en.送迎加算_タイプ.なし, "")
        ' The key joins office number, ".1.1.", service type, code, and start and end times.
        ' Option rows build theirs from ".2.5." with no times, so each option code keys the same
        ' regardless of time.
        Me.利用提供票用集計キー = Me.事業所番号 & ".1.1." & Me.サービス種類 & "." & Me.サービスコード & "." & d日付関係.時間HM(Me.サービス開始_日時, False) & "." & d日付関係.時間HM(Me.サービス終了_日時, False)
        Me.画面表示用ソートキー = "1." & d日付関係.時間HM(Me.サービス開始_日時, False) & "." & d日付関係.時間HM(Me.サービス終了_日時, False) & "." & iサービス種類_番号 & "." & Me.FK_事業所 & "." & Me.サービスコード

        Add = ".2.5."
        addサービスコード = ""
        ' A first character of "3" adds training add-on Ⅰ, "4" adds Ⅱ, and "5" satisfies both
        ' conditions, giving two rows.
        If "3" = Mid(Me.有無_機能訓練, 1, 1) OrElse "5" = Mid(Me.有無_機能訓練, 1, 1) Then
            addサービスコード = Code個別機能訓練加算Ⅰ
            オプション行リスト.Add(New c請求_基本(Me, addサービスコード, Me.事業所番号 & Add & Me.サービス種類 & "." & addサービスコード, en.スケジュール_算定単位.一回につき))
            Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, wList_公費_Adj, True, 1, False, en.送迎加算_タイプ.なし, "")
            Me.オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If
        If "4" = Mid(Me.有無_機能訓練, 1, 1) OrElse "5" = Mid(Me.有無_機能訓練, 1, 1) Then
            addサービスコード = Code個別機能訓練加算Ⅱ
            オプション行リスト.Add(New c請求_基本(Me, addサービスコード, Me.事業所番号 & Add & Me.サービス種類 & "." & addサービスコード, en.スケジュール_算定単位.一回につき))
            Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, wList_公費_Adj, True, 1, False, en.送迎加算_タイプ.なし, "")
            Me.オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If
        If "2" = Mid(Me.有無_入浴介助, 1, 1) Then
            addサービスコード = Code入浴介助加算
            オプション行リスト.Add(New c請求_基本(Me, addサービスコード, Me.事業所番号 & Add & Me.サービス種類 & "." & addサービスコード, en.スケジュール_算定単位.一回につき))
            Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, wList_公費_Adj, True, 1, False, en.送迎加算_タイプ.なし, "")
            Me.オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If
        ' Nutrition and oral-function rows use the twice-a-month limit unit, while the others are
        ' counted per visit.
        If "2" = Mid(Me.有無_栄養マネジメント, 1, 1) Then
            addサービスコード = Code栄養改善加算
            オプション行リスト.Add(New c請求_基本(Me, addサービスコード, Me.事業所番号 & Add & Me.サービス種類 & "." & addサービスコード, en.スケジュール_算定単位.月2回限度))
            Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, wList_公費_Adj, True, 1, False, en.送迎加算_タイプ.なし, "")
            Me.オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If
        If "2" = Mid(Me.有無_口腔機能向上, 1, 1) Then
            addサービスコード = Code口腔機能向上加算
            オプション行リスト.Add(New c請求_基本(Me, addサービスコード, Me.事業所番号 & Add & Me.サービス種類 & "." & addサービスコード, en.スケジュール_算定単位.月2回限度))
            Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, wList_公費_Adj, True, 1, False, en.送迎加算_タイプ.なし, "")
            Me.オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If
        ' These checks read base-class fields rather than this class's flag strings.
        If "2" = Mid(Me.対象_XX_若年性認知症利用者受入加算, 1, 1) Then
            addサービスコード = Code若年性認知症利用者受入加算
            オプション行リスト.Add(New c請求_基本(Me, addサービスコード, Me.事業所番号 & Add & Me.サービス種類 & "." & addサービスコード, en.スケジュール_算定単位.一回につき))
            Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, wList_公費_Adj, True, 1, False, en.送迎加算_タイプ.なし, "")
            Me.オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If
        ' 提供体制 values starting "2", "3" and "4" pick Ⅰ, Ⅱ and Ⅲ; only one can match because a
        ' single first character is tested.
        If "2" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1) Then
            addサービスコード = Codeサービス提供体制加算Ⅰ
            オプション行リスト.Add(New c請求_基本(Me, addサービスコード, Me.事業所番号 & Add & Me.サービス種類 & "." & addサービスコード, en.スケジュール_算定単位.一回につき))
            Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, wList_公費_Adj, True, 1, False, en.送迎加算_タイプ.なし, "")
            Me.オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If
        If "3" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1) Then
            addサービスコード = Codeサービス提供体制加算Ⅱ
            オプション行リスト.Add(New c請求_基本(Me, addサービスコード, Me.事業所番号 & Add & Me.サービス種類 & "." & addサービスコード, en.スケジュール_算定単位.一回につき))
            Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, wList_公費_Adj, True, 1, False, en.送迎加算_タイプ.なし, "")
            Me.オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If
        If "4" = Mid(Me.対象_XX_サービス提供体制強化, 1, 1) Then
            addサービスコード = Codeサービス提供体制加算Ⅲ
            オプション行リスト.Add(New c請求_基本(Me, addサービスコード, Me.事業所番号 & Add & Me.サービス種類 & "." & addサービスコード, en.スケジュール_算定単位.一回につき))
            Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, wList_公費_Adj, True, 1, False, en.送迎加算_タイプ.なし, "")
            Me.オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If
        ' The reduction row is added when the base field starts with "2", in addition to the flag
        ' already handed to the base constructor.
        If "2" = Mid(Me.対象_XX_通所_送迎減算, 1, 1) Then
            addサービスコード = Code送迎減算
            オプション行リスト.Add(New c請求_基本(Me, addサービスコード, Me.事業所番号 & Add & Me.サービス種類 & "." & addサービスコード, en.スケジュール_算定単位.一回につき))
            Add明細行_日付リスト(Me.オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, wList_公費_Adj, True, 1, False, en.送迎加算_タイプ.なし, "")
            Me.オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If

    End Sub

    ''' <summary>
    ''' Indexes outside 0 to Count - 1, such as -1 or Count, return Nothing instead of throwing, so
    ''' a caller can step through rows until Nothing comes back.
    ''' </summary>
    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        If 0 <= i行番号 AndAlso i行番号 < オプション行リスト.Count Then
            Return オプション行リスト(i行番号)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Only the service type and flag strings are copied, with no dates, since a weekly record is
    ''' not tied to a day.
    ''' </summary>
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim wData As New c週間DB_データ

        wData.対象_サービス種類 = Me.サービス種類
        With wData
            .対象_通所_入浴 = Me.有無_入浴介助
            .対象_15_機能訓練 = Me.有無_機能訓練
            .対象_通所_栄養改善サービス = Me.有無_栄養マネジメント
            .対象_通所_口腔機能向上 = Me.有無_口腔機能向上
            .対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化
            .対象_XX_若年性認知症利用者受入加算 = Me.対象_XX_若年性認知症利用者受入加算
            .対象_XX_中山間地域利用者加算 = Me.対象_XX_中山間地域利用者

        End With
        Return wData

    End Function

    ''' <summary>
    ''' Start and end are rebuilt from the start's year and month with day i日付 and each time as
    ''' HH:MM text. Both therefore fall on the same date, and DateSerial rolls a day past month end
    ''' into the next month.
    ''' </summary>
    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim wData As New c月間DB_データ
        Dim w年 As Integer
        Dim w月 As Integer
        Dim w時間 As String

        wData.対象_サービス種類 = Me.サービス種類

        With wData
            w年 = d日付関係.西暦Y_Int(Me.サービス開始_日時)
            w月 = d日付関係.西暦M_Int(Me.サービス開始_日時)
            w時間 = ""
            w時間 = d日付関係.時間HM(Me.サービス開始_日時, False)
            ' Joining a Date with a string converts it to text using the current culture's date
            ' format.
            .サービス開始日時 = DateSerial(w年, w月, i日付) & " " & w時間
            w時間 = d日付関係.時間HM(Me.サービス終了_日時, False)
            .サービス終了日時 = DateSerial(w年, w月, i日付) & " " & w時間
            .対象_通所_入浴 = Me.有無_入浴介助
            .対象_15_機能訓練 = Me.有無_機能訓練
            .対象_通所_栄養改善サービス = Me.有無_栄養マネジメント
            .対象_通所_口腔機能向上 = Me.有無_口腔機能向上
            .対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化
            .対象_XX_若年性認知症利用者受入加算 = Me.対象_XX_若年性認知症利用者受入加算
            .対象_XX_中山間地域利用者加算 = Me.対象_XX_中山間地域利用者
        End With
        Return wData
    End Function


End Class
