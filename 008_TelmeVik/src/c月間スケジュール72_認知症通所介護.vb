' Builds one schedule entry for a day-service type, either type 72 or any other type number passed
' in, from an office record and a set of add-on flags. The constructor fills the inherited base
' fields and validates care level, office and times. It looks up the service code and checks it
' against the master for units, then attaches dated detail rows. It also creates one extra c請求_基本
' row per active add-on in オプション行リスト, which Getオプション行リスト exposes by index. The two DB methods copy
' the stored flags back into weekly and monthly data records.
Imports FcCommon

Public Class c月間スケジュール72_認知症通所介護
    Inherits c請求_基本

    ''' <summary>
    ''' Shared by every instance; each add-on row built in the constructor takes its code from one
    ''' of these fields.
    ''' </summary>
    Public Shared Code入浴介助加算 As String

    Public Shared Code個別機能訓練加算 As String

    Public Shared Code栄養改善加算 As String
    Public Shared Code口腔機能向上加算 As String
    Public Shared Code若年性認知症利用者受入加算 As String

    Public Shared Codeサービス提供体制加算Ⅰ As String
    Public Shared Codeサービス提供体制加算Ⅱ As String
    Public Shared Code送迎減算 As String
    Public Shared Code処遇改善加算Ⅰ As String
    Public Shared Code処遇改善加算Ⅱ As String
    Public Shared Code処遇改善加算Ⅲ As String

    ''' <summary>
    ''' Add-on flags are tested on their first character only, and "2" means the add-on applies.
    ''' </summary>
    Public 有無_日常生活上の世話 As String = ""
    Public 有無_入浴介助 As String = ""
    Public 有無_個別機能訓練 As String = ""
    Public 有無_栄養マネジメント As String = ""
    Public 有無_口腔機能向上 As String = ""

    Public 週間データ用_曜日 As String = ""

    ''' <summary>
    ''' Holds the add-on rows in the order the constructor adds them, so indexes from Getオプション行リスト
    ''' follow that order.
    ''' </summary>
    Public オプション行リスト As New List(Of c請求_基本)
    ''' <summary>
    ''' Errors are either returned as text in ErrMsg with an early exit, when isErrAssertなし is set,
    ''' or recorded as error codes while construction continues.
    ''' </summary>
    Public Sub New(ByVal iサービス種類_番号 As Integer,
                   ByVal isErrAssertなし As Boolean,
                   ByVal i更新キー As String,
                   ByVal iCash事業所情報 As cCashJigyosyo,
                   ByVal i公費リスト As List(Of c請求_公費情報),
                   ByVal i対象日_要介護度 As String,
                   ByVal i有無_日常生活上の世話 As String,
                   ByVal iサービス開始_日時 As DateTime,
                   ByVal iサービス終了_日時 As DateTime,
                   ByVal i減算指定 As String,
                   ByVal i入浴介助 As String,
                   ByVal i個別機能訓練 As String,
                   ByVal i栄養改善サービス As String,
                   ByVal i口腔機能向上 As String,
                   ByVal iサービス提供体制強化加算 As String,
                   ByVal iIs若年性認知症受入加算 As Boolean,
                   ByVal i送迎減算 As String,
                   ByVal i処遇改善加算 As String)
        ' The pickup-reduction argument to the base is True only when i送迎減算 converts to the
        ' integer 2.
        MyBase.New(i更新キー,
                    iCash事業所情報.PK_サービス事業者,
                    iCash事業所情報.事業所番号,
                    iCash事業所情報.地域区分,
                    iCash事業所情報.事業区分,
                    iCash事業所情報.GetMeisyoByService,
                    iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号),
                    iCash事業所情報.名称,
                    iCash事業所情報.住所_郵便番号,
                    iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2,
                    iCash事業所情報.TEL,
                    iCash事業所情報.FAX,
                    iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号),
                    i減算指定,
                    iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), False, False,
                    iサービス提供体制強化加算,
                    iIs若年性認知症受入加算,
                    i処遇改善加算, False, fc.ToInt(i送迎減算, False) = 2, "", CStr(iサービス種類_番号))
        '=================================================================
        Dim b介護予防1 As Boolean
        Dim サービス種類名称_番号つき As String = Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)
        ' True for every type number except 72; it selects the 74 code lookup and a once-a-month
        ' limit for nutrition and oral add-ons.
        b介護予防1 = Not (72 = iサービス種類_番号)

        サービス開始_日時 = iサービス開始_日時
        サービス終了_日時 = iサービス終了_日時


        '-----
        Dim サービス名称 As String = ""
        Dim サービスコード As String = ""
        Dim 単位数 As String = ""
        Dim kanri単位数 As Integer = 0
        Dim ServiceCodeShortName As String = ""

        '=================================================================
        Const col_sikibetu_機能訓練加算 As String = ".1.2."
        '=================================================================
        有無_日常生活上の世話 = i有無_日常生活上の世話
        有無_入浴介助 = i入浴介助
        有無_個別機能訓練 = i個別機能訓練
        有無_栄養マネジメント = i栄養改善サービス
        Me.有無_口腔機能向上 = i口腔機能向上
        ErrMsg = ""

        Dim bioErrCodeサービス種類別加算不可能 As Boolean

        ' Errors when a start date is set and the care level is outside the range the service type
        ' accepts. For type 72 only 要介護１ to 要介護５ pass, and for any other number only 要支援１ and 要支援２
        ' pass. With no start date there is no care-level error.
        bioErrCodeサービス種類別加算不可能 =
                   Not mAdo.isNullDate(iサービス開始_日時) AndAlso
                   i対象日_要介護度 <> "要支援１" And
                   i対象日_要介護度 <> "要支援２"
        If b介護予防1 = False Then
            bioErrCodeサービス種類別加算不可能 =
                   Not mAdo.isNullDate(iサービス開始_日時) AndAlso
                   i対象日_要介護度 <> "要介護１" And
                   i対象日_要介護度 <> "要介護２" And
                   i対象日_要介護度 <> "要介護３" And
                   i対象日_要介護度 <> "要介護４" And
                   i対象日_要介護度 <> "要介護５"
        End If
        If bioErrCodeサービス種類別加算不可能 Then
            Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
        End If

        Dim isサービス事業所未設定 As Boolean
        Dim isサービス開始時刻未設定 As Boolean
        Dim isサービス終了時刻未設定 As Boolean
        isサービス事業所未設定 = "" = iCash事業所情報.PK_サービス事業者
        isサービス開始時刻未設定 = mAdo.isNullDate(iサービス開始_日時)
        ' An end time that is not strictly later than the start also counts as unset.
        isサービス終了時刻未設定 = mAdo.isNullDate(iサービス終了_日時) OrElse
                                  iサービス開始_日時 >= iサービス終了_日時
        ' In message mode the checks run in a fixed order and only the first failure is reported,
        ' because each one exits the constructor.
        If isErrAssertなし Then
            If bioErrCodeサービス種類別加算不可能 Then
                ErrMsg = "指定の日付は、要介護度が異なるため「" & Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号なし) & "」をスケジュールできません"
                Exit Sub
            End If
            If isサービス事業所未設定 Then
                ErrMsg = "事業所を指定してください"
                Exit Sub
            End If
            ' Checks the date part of the start on its own, before the time checks.
            If mAdo.isNullDate(fc.d日付関係.西暦YMD(iサービス開始_日時)) Then
                ErrMsg = "日付を選択してください"
                Exit Sub
            End If
            If isサービス開始時刻未設定 Then
                ErrMsg = "開始時間を指定してください"
                Exit Sub
            End If
            If isサービス終了時刻未設定 Then
                ErrMsg = "終了時間を指定してください"
                Exit Sub
            End If
        Else
            If isサービス事業所未設定 Then
                Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
            End If
            If isサービス開始時刻未設定 Then
                Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            End If
            If isサービス終了時刻未設定 Then
                Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
            End If
        End If

        Dim cashJigyosyoInfo As cCashJigyosyo
        cashJigyosyoInfo = mCashManager.Get_サービス事業所情報_PK_Key(iCash事業所情報.PK_サービス事業者)
        If Not (b介護予防1) Then

            ' The second argument is True when the daily-care flag is empty or starts with "2".
            ' The name, code and units come back through the three locals, using the facility
            ' class of the cached office record.
            Call Ver4対応_サービスコード.Get_72_ServiceCode(i減算指定, 有無_日常生活上の世話 = "" _
                                                            OrElse Microsoft.VisualBasic.Mid(有無_日常生活上の世話, 1, 1) = "2",
                                                            i対象日_要介護度, サービス開始_日時, サービス終了_日時,
                                                            サービス名称, サービスコード, 単位数,
                                                            cashJigyosyoInfo.詳細_地域密着通所介護_施設区分)
        Else

            Call Ver4対応_サービスコード.Get_74_ServiceCode(i減算指定, 有無_日常生活上の世話 = "" _
                                                           OrElse Microsoft.VisualBasic.Mid(有無_日常生活上の世話, 1, 1) = "2",
                                                           i対象日_要介護度, サービス開始_日時, サービス終了_日時,
                                                           サービス名称, サービスコード, 単位数,
                                                           cashJigyosyoInfo.詳細_介護予防地域密着通所介護_施設区分)
        End If

        ' In message mode a non-empty 単位数 from the lookup is treated as error text and ends
        ' construction.
        If isErrAssertなし And 単位数 <> "" Then
            ErrMsg = 単位数
            Exit Sub
        End If
        If ("" = サービスコード) Then
            Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
        End If
        ' Me.サービス名称 keeps the lookup's name. The master call below overwrites only the local copy,
        ' which is then used just for the check.
        Me.サービス名称 = サービス名称
        Me.サービスコード = サービスコード

        '2017/04/01
        Call Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(サービス開始_日時, Me.サービス種類 & Me.サービスコード, サービス名称, kanri単位数)

        ' The master is keyed by the start date and サービス種類 followed by サービスコード. An empty name or
        ' zero units marks an error, but the zero is still stored as the unit count.
        If サービス名称 = "" Then
            Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
        End If
        If (0 = kanri単位数) Then
            Call Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
        End If
        Me.サービス単位数 = kanri単位数
        ' A nonzero per-type discount is written as a note, so 5 becomes "5%". Every add-on row
        ' later copies this note.
        If 0.0 <> iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) Then
            Me.摘要 = iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) & "%"
        End If
        Dim oあふれた公費リスト As List(Of c請求_公費情報)
        ' Adj公費リスト returns the public-funding entries that did not fit. They are passed to every
        ' Add明細行_日付リスト call so each row gets the same funding split.
        oあふれた公費リスト = Adj公費リスト(iサービス種類_番号, i公費リスト)
        Add明細行_日付リスト(Me, Me.サービス開始_日時, Me.サービス終了_日時, , oあふれた公費リスト)

        利用提供票用集計キー = Me.事業所番号 & ".1.1." & Me.サービス種類 & "." & Me.サービスコード & "." & fc.d日付関係.時間HM(サービス開始_日時, False) & "." & fc.d日付関係.時間HM(サービス終了_日時, False)
        '2017/03/23 ================================================
        画面表示用ソートキー = "1." &
                            fc.d日付関係.時間HM(サービス開始_日時, False) & "." &
                            fc.d日付関係.時間HM(サービス終了_日時, False) & "." &
                            iサービス種類_番号 & "." &
                            Me.FK_事業所 & "." &
                            Me.サービスコード

        ' Add-on keys use ".1.2." where the main row's summary key uses ".1.1.". Add-ons therefore
        ' sort and group apart from the base service for the same office and type.
        Dim サービスコード_2 As String = ""
        Dim サービスコード_3 As String = ""

        サービスコード_2 = col_sikibetu_機能訓練加算

        '---------------------------------------------
        Dim 加算算定単位 As en.スケジュール_算定単位

        ' Each add-on block follows the same steps: append a row keyed by office, ".1.2.", type
        ' and add-on code, then give the newest row the same dated details and discount note as
        ' the main row.
        If Microsoft.VisualBasic.Mid(Me.有無_個別機能訓練, 1, 1) = "2" Then
            サービスコード_3 = Code個別機能訓練加算
            オプション行リスト.Add(New c請求_基本(Me, サービスコード_3, Me.事業所番号 & サービスコード_2 & Me.サービス種類 & "." & サービスコード_3))
            Call Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , oあふれた公費リスト)
            オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If

        加算算定単位 = en.スケジュール_算定単位.月2回限度
        ' Twice a month by default and once a month for any type other than 72. Only the nutrition
        ' and oral rows receive this limit.
        If b介護予防1 Then
            加算算定単位 = en.スケジュール_算定単位.月1回限度
        End If

        If Microsoft.VisualBasic.Mid(Me.有無_入浴介助, 1, 1) = "2" Then
            サービスコード_3 = Code入浴介助加算
            オプション行リスト.Add(New c請求_基本(Me, サービスコード_3, Me.事業所番号 & サービスコード_2 & Me.サービス種類 & "." & サービスコード_3))
            Call Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , oあふれた公費リスト)
            オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If
        If Microsoft.VisualBasic.Mid(Me.有無_栄養マネジメント, 1, 1) = "2" Then
            サービスコード_3 = Code栄養改善加算
            オプション行リスト.Add(New c請求_基本(Me, サービスコード_3, Me.事業所番号 & サービスコード_2 & Me.サービス種類 & "." & サービスコード_3, 加算算定単位))
            Call Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , oあふれた公費リスト)
            オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If

        If Microsoft.VisualBasic.Mid(Me.有無_口腔機能向上, 1, 1) = "2" Then
            サービスコード_3 = Code口腔機能向上加算
            オプション行リスト.Add(New c請求_基本(Me, サービスコード_3, Me.事業所番号 & サービスコード_2 & Me.サービス種類 & "." & サービスコード_3, 加算算定単位))
            Call Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , oあふれた公費リスト)
            オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If


        ' The young-onset and service-system flags are read from the base fields set through the
        ' constructor arguments, not from separate fields of this class.
        If Microsoft.VisualBasic.Mid(対象_XX_若年性認知症利用者受入加算, 1, 1) = "2" Then
            サービスコード_3 = Code若年性認知症利用者受入加算
            オプション行リスト.Add(New c請求_基本(Me, サービスコード_3, Me.事業所番号 & サービスコード_2 & Me.サービス種類 & "." & サービスコード_3))
            Call Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , oあふれた公費リスト)
            オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If
        ' A service-system value of "2" selects tier Ⅰ and "3" selects tier Ⅱ, so at most one of
        ' the two rows is added.
        If Microsoft.VisualBasic.Mid(Me.対象_XX_サービス提供体制強化, 1, 1) = "2" Then
            サービスコード_3 = Codeサービス提供体制加算Ⅰ
            オプション行リスト.Add(New c請求_基本(Me, サービスコード_3, Me.事業所番号 & サービスコード_2 & Me.サービス種類 & "." & サービスコード_3))
            Call Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , oあふれた公費リスト)
            オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If
        If Microsoft.VisualBasic.Mid(Me.対象_XX_サービス提供体制強化, 1, 1) = "3" Then
            サービスコード_3 = Codeサービス提供体制加算Ⅱ
            オプション行リスト.Add(New c請求_基本(Me, サービスコード_3, Me.事業所番号 & サービスコード_2 & Me.サービス種類 & "." & サービスコード_3))
            Call Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , oあふれた公費リスト)
            オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If
        ' Tests the base's pickup field by its first character, separately from the Boolean handed
        ' to the base constructor.
        If Microsoft.VisualBasic.Mid(Me.対象_XX_通所_送迎減算, 1, 1) = "2" Then
            サービスコード_3 = Code送迎減算
            オプション行リスト.Add(New c請求_基本(Me, サービスコード_3, Me.事業所番号 & サービスコード_2 & Me.サービス種類 & "." & サービスコード_3))
            Call Add明細行_日付リスト(オプション行リスト(オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, , oあふれた公費リスト)
            オプション行リスト(オプション行リスト.Count - 1).摘要 = Me.摘要
        End If

    End Sub
    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        ' Any out-of-range index, negative or past the end, gives Nothing instead of throwing.
        If i行番号 < 0 OrElse オプション行リスト.Count <= i行番号 Then
            Return Nothing
        End If
        Return オプション行リスト(i行番号)
    End Function

    ''' <summary>
    ''' Copies the stored flags unchanged into a weekly record. The start and end times are not
    ''' carried over.
    ''' </summary>
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        '============================================================
        Dim data As New c週間DB_データ
        data.対象_サービス種類 = サービス種類

        With data
            Select Case fc.ToInt(サービス種類, False)
                Case 72
                Case Else
            End Select

            .対象_15_機能訓練 = 有無_個別機能訓練

            .対象_通所_入浴 = 有無_入浴介助
            .対象_通所_栄養改善サービス = 有無_栄養マネジメント
            .対象_通所_口腔機能向上 = 有無_口腔機能向上

            .対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化
            .対象_XX_若年性認知症利用者受入加算 = Me.対象_XX_若年性認知症利用者受入加算

        End With
        Return data
        '============================================================
    End Function

    ''' <summary>
    ''' Rebuilds the entry's times for another day of the same month. i日付 is the day number and the
    ''' time of day comes from this entry.
    ''' </summary>
    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        '============================================================
        Dim data As New c月間DB_データ
        data.対象_サービス種類 = サービス種類

        Dim サービス開始_時間 As String
        Dim サービス終了_時間 As String
        Dim 西暦年 As Integer
        Dim 月 As Integer

        With data
            Select Case fc.ToInt(サービス種類, False)
            End Select

            西暦年 = fc.d日付関係.西暦Y_Int(Me.サービス開始_日時)
            月 = fc.d日付関係.西暦M_Int(Me.サービス開始_日時)
            サービス開始_時間 = ""
            サービス開始_時間 = fc.d日付関係.時間HM(サービス開始_日時, False)
            ' DateSerial rolls overflow forward, so day 31 in a 30-day month becomes the first of
            ' the next month. The date is joined to the time as text, so its format follows the
            ' current culture.
            .サービス開始日時 = DateSerial(西暦年, 月, i日付) & " " & サービス開始_時間
            サービス終了_時間 = fc.d日付関係.時間HM(Me.サービス終了_日時, False)
            .サービス終了日時 = DateSerial(西暦年, 月, i日付) & " " & サービス終了_時間

            .対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化
            .対象_XX_若年性認知症利用者受入加算 = Me.対象_XX_若年性認知症利用者受入加算

            .対象_15_機能訓練 = 有無_個別機能訓練
            .対象_通所_入浴 = 有無_入浴介助
            .対象_通所_栄養改善サービス = 有無_栄養マネジメント
            .対象_通所_口腔機能向上 = 有無_口腔機能向上

        End With
        Return data
        '============================================================
    End Function
End Class
