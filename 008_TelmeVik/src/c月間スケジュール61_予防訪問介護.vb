''' <summary>
''' Builds one month-schedule billing row for a home-care service that accepts only the care levels
''' 要支援１ and 要支援２. The constructor first passes office data to the base class. It then validates the
''' office, the times, the care level and the fee category, looks up the service code and unit
''' count, and adds date-list detail rows. Validation has two modes: with isErrAssertなし True the
''' first failure sets ErrMsg and returns early; otherwise every failure is recorded as an error
''' code and construction goes on. Add-on rows are kept in オプション行リスト and read back by index, and the
''' two DB functions copy the stored flags into weekly and daily record objects.
''' </summary>
Public Class c月間スケジュール61_予防訪問介護
  Inherits c請求_基本
  '======================================================================
  ' 予防訪問介護のスケジュール
  '======================================================================
  Public Shared Code特別地域加算 As String
  Public Shared Code特別地域加算_日割 As String
  Public Shared Code中山間地域事業所加算 As String
  Public Shared Code中山間地域事業所加算_日割 As String
  Public Shared Code中山間地域利用者加算 As String
  Public Shared Code中山間地域利用者加算_日割 As String
  ''' <summary>
  ''' Code初回加算 and Code生活機能向上加算 are read by the constructor when it adds add-on rows; as Shared
  ''' fields they are common to every instance and nothing in this class assigns them, so they must
  ''' be filled before an instance is built.
  ''' </summary>
  Public Shared Code初回加算 As String
  Public Shared Code生活機能向上加算 As String
  Public Shared Code処遇改善加算Ⅰ As String
  Public Shared Code処遇改善加算Ⅱ As String
  Public Shared Code処遇改善加算Ⅲ As String

  ''' <summary>
  ''' A fee category starting with "3" is rejected for 要支援１ by the check below; an empty value is
  ''' always an error.
  ''' </summary>
  Public 訪問介護費区分 As String = ""
  Public 有無_3級ヘルパー As String = ""
  ''' <summary>
  ''' These flags are strings whose first character "2" means the add-on applies; any other value,
  ''' including "", means it does not.
  ''' </summary>
  Public 有無_初回加算 As String = ""
  Public 有無_生活機能向上連携加算 As String = ""
  Public 有無_サービス提供責任者減算 As String = ""
  Public 週間データ用_曜日 As String = ""
  ''' <summary>
  ''' Filled only in the constructor, in the order 初回加算 then 生活機能向上連携加算, and read by index through
  ''' Getオプション行リスト.
  ''' </summary>
  Public オプション行リスト As New List(Of c請求_基本)

#Region "コンストラクタ"
  Public Sub New(ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), _
    ByVal i要介護度 As String, ByVal iサービス開始_日時 As Date, ByVal iサービス終了_日時 As Date, _
    ByVal i訪問介護費区分 As String, _
    ByVal i有無_初回加算 As String, ByVal i有無_給付単位_日割り As Boolean, ByVal i日割_開始日 As Integer, ByVal i日割_終了日 As Integer, ByRef i日割_月間リスト() As String, _
    ByVal iIs中山間地域事業所 As Boolean, ByVal iIs中山間地域利用者 As Boolean, ByVal iサービス提供責任者減算 As String, ByVal i生活機能向上連携加算 As String, ByVal i処遇改善加算 As String, _
    ByVal iIs同一建物居住減算 As Boolean)
    ' 予防訪問介護 
    MyBase.New(i更新キー, iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, _
               iCash事業所情報.地域区分, iCash事業所情報.事業区分, _
               iCash事業所情報.GetMeisyoByService, iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称, _
               iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 + iCash事業所情報.住所_市区町村 + iCash事業所情報.住所_その他 + iCash事業所情報.住所_その他2, _
               iCash事業所情報.TEL, iCash事業所情報.FAX, iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), "", iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), _
               iIs中山間地域事業所, iIs中山間地域利用者, "", False, i処遇改善加算, _
               iIs同一建物居住減算, False, "", iサービス種類_番号)
    Dim wサービス種類名称 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号)
    Dim wIsエラー事業所未指定 As Boolean
    Dim wIsエラーサービス開始_日時 As Boolean
    Dim wIsエラーサービス終了_日時 As Boolean
    Dim wIsエラー予防訪問介護間保険_要介護度_限度額 As Boolean
    Dim wIsエラー要介護状態区分と日割りの関係 As Boolean
    Dim wサービス名称 As String
    Dim wサービス単位数 As Integer
    Dim w公費リスト As List(Of c請求_公費情報)
    Dim wService名称 As String, wServiceコード As String, wサービス単位数_文字 As String
    Dim w単位数 As Integer
    Dim wErrMessage As String
    With Me
      .算定単位 = en.スケジュール_算定単位.月1回限度
      .サービス開始_日時 = iサービス開始_日時
      .サービス終了_日時 = iサービス終了_日時
      wService名称 = ""
      wServiceコード = ""
      wサービス単位数_文字 = ""
      w単位数 = 0
      wErrMessage = ""
      .訪問介護費区分 = i訪問介護費区分
      ' When a name is missing but a code is present, the name is looked up in the master by start
      ' date and by the service type number followed by the code; both values are replaced later
      ' by the result of Get_61_ServiceCode.
      If .サービス名称 = "" And .サービスコード <> "" Then
        wサービス名称 = ""
        wサービス単位数 = 0
        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(.サービス開始_日時, "" & fc.ToInt(.サービス種類, False) & .サービスコード, wサービス名称, wサービス単位数)
        .サービス名称 = wサービス名称
      End If
      If .サービス名称 <> "" Then
        .サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(.サービス開始_日時, fc.ToInt(.サービス種類, False), Replace(.サービス名称, "・３級", ""))
      End If
      .有無_初回加算 = i有無_初回加算
      .有無_生活機能向上連携加算 = i生活機能向上連携加算
      .有無_サービス提供責任者減算 = iサービス提供責任者減算
      '
      .Is日割タイプ = i有無_給付単位_日割り
      If .Is日割タイプ Then
        ' Inclusive day count, e.g. days 10 to 31 give 31 - 10 + 1 = 22; a start day of 0 means no
        ' prorated range, so the count is forced to 0.
        .日割_日数 = i日割_終了日 - i日割_開始日 + 1
        If i日割_開始日 = 0 Then
          .日割_日数 = 0
        End If
        .日割_サービス開始日付 = i日割_開始日
        .日割_サービス終了日付 = i日割_終了日
      End If
      ' The month list is stored even when the row is not prorated.
      .日割_月間リスト = i日割_月間リスト

      ErrMsg = ""
      ' Any care level other than 要支援１ or 要支援２ is an error for this service.
      wIsエラー予防訪問介護間保険_要介護度_限度額 = (i要介護度 <> "要支援１" And i要介護度 <> "要支援２")
      wIsエラー事業所未指定 = (iCash事業所情報.PK_サービス事業者 = "")
      wIsエラーサービス開始_日時 = (mAdo.IsNullDate(iサービス開始_日時))
      ' The end is an error when it is null or not strictly after the start, so equal start and
      ' end times fail.
      wIsエラーサービス終了_日時 = Not (mAdo.IsNullDate(iサービス終了_日時) = False AndAlso iサービス開始_日時 < iサービス終了_日時)
      ' Passes only with a non-empty category that is not a "3…" category under 要支援１; e.g. "3…"
      ' with 要支援２ passes, "3…" with 要支援１ fails, and "" fails.
      wIsエラー要介護状態区分と日割りの関係 = Not (i訪問介護費区分 <> "" AndAlso (i要介護度 <> "要支援１" OrElse Mid(i訪問介護費区分, 1, 1) <> "3"))

      ' Assert mode stops at the first failure in this fixed order; the other mode records every
      ' failing check and falls through to the code lookup.
      If isErrAssertなし Then
        If wIsエラー事業所未指定 Then
          ErrMsg = "事業所を指定してください"
          Exit Sub
        End If
        If wIsエラーサービス開始_日時 Then
          ErrMsg = "開始時間を指定してください"
          Exit Sub
        End If
        If wIsエラーサービス終了_日時 Then
          ErrMsg = "終了時間を指定してください"
          Exit Sub
        End If
        If wIsエラー予防訪問介護間保険_要介護度_限度額 Then
          ErrMsg = "指定の日付は、要介護度が異なるため「" & c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号なし) & "」をスケジュールできません"
          Exit Sub
        End If
        If wIsエラー要介護状態区分と日割りの関係 Then
          If i訪問介護費区分 = "" Then
            ErrMsg = "訪問介護費区分を選択してください"
          Else
            ErrMsg = "訪問介護費区分と要介護度の関係が不正です"
          End If
          Exit Sub
        End If
      Else
        If wIsエラー事業所未指定 Then
          Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
        End If
        If wIsエラーサービス開始_日時 Then
          Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
        End If
        If wIsエラーサービス終了_日時 Then
          Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
        End If
        If wIsエラー予防訪問介護間保険_要介護度_限度額 Then
          Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
        End If
        If wIsエラー要介護状態区分と日割りの関係 Then
          Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_予防訪問_訪問介護費区分と要介護度の関連)
        End If
      End If


      ' The service code depends on the fee category, the prorated day count, the reduction flag,
      ' the same-building flag and the times; its error message ends construction only in assert
      ' mode.
      Ver4対応_サービスコード.Get_61_ServiceCode(.訪問介護費区分, .日割_日数, .有無_サービス提供責任者減算, iIs同一建物居住減算, .サービス開始_日時, .サービス終了_日時, wService名称, wServiceコード, wErrMessage)
      If isErrAssertなし = True And wErrMessage <> "" Then
        ErrMsg = wErrMessage
        Exit Sub
      End If

      ' A missing code, name or unit count is only recorded as an error code, so the row is still
      ' built with whatever values were found.
      If wServiceコード = "" Then
        Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
      End If
      .サービス名称 = wService名称
      .サービスコード = wServiceコード
      Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(.サービス開始_日時, .サービス種類 & wServiceコード, wService名称, w単位数)
      If wService名称 = "" Then
        Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
      End If

      If w単位数 = 0 Then
        Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
      End If

      .サービス単位数 = w単位数

      ' A non-zero office discount is shown as a percentage note, e.g. 10 becomes "10%".
      If iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) <> 0 Then
        .摘要 = iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) & "%"
      End If

      w公費リスト = Adj公費リスト(iサービス種類_番号, i公費リスト)

      Dim w年 As Integer, w月 As Integer
      w年 = fc.d日付関係.西暦Y_Int(.サービス開始_日時)
      w月 = fc.d日付関係.西暦M_Int(.サービス開始_日時)

      Dim s As Date
      Dim e As Date
      s = .サービス開始_日時
      e = .サービス終了_日時
      ' For prorated rows the detail range is rebuilt from the day numbers in the start month,
      ' e.g. day 5 becomes DateSerial(year, month, 5); a day of 0 leaves that end as Nothing.
      If .Is日割タイプ Then
        If mAdo.Null2Int(i日割_開始日) = 0 Then
          s = Nothing
        Else
          s = DateSerial(w年, w月, i日割_開始日)
        End If
        If mAdo.Null2Int(i日割_終了日) = 0 Then
          e = Nothing
        Else
          e = DateSerial(w年, w月, i日割_終了日)
        End If
      End If

      '明細追加
      c月間スケジュール61_予防訪問介護.Add明細行_日付リスト(Me, s, e, Integer.MinValue, w公費リスト, False, 1, False, en.送迎加算_タイプ.なし, "")

      ' The key is office number, ".1.1.", service type, code, start HH:mm and end HH:mm; add-on
      ' rows use ".1.2." so they total separately from the main row.
      .利用提供票用集計キー = .事業所番号 & ".1.1." & .サービス種類 & "." & .サービスコード & "." & fc.d日付関係.時間HM(サービス開始_日時) & "." & fc.d日付関係.時間HM(サービス終了_日時)

      ' The prorate start day is padded to two digits, e.g. 5 becomes "05", so keys with the same
      ' times sort by that day before the office key.
      .画面表示用ソートキー = "1." & fc.d日付関係.時間HM(サービス開始_日時) & "." & fc.d日付関係.時間HM(サービス終了_日時) _
                                    & "." & iサービス種類_番号 _
                                    & "." & Format(mAdo.Null2Int(i日割_開始日), "00") _
                                    & "." & .FK_事業所

      ' 「初回加算」「生活機能向上連携加算」 のオプション扱いの行追加
      Dim wPC4_Service As String = ".1.2."

      wServiceコード = ""
      ' Each add-on row copies this row, gets its own code and key, and then the last row in the
      ' list gets detail rows for the full start-to-end range, not the prorated s and e.
      If Mid(i有無_初回加算, 1, 1) = "2" Then
        wServiceコード = c月間スケジュール61_予防訪問介護.Code初回加算
        Me.オプション行リスト.Add(New c請求_基本(Me, wServiceコード, .事業所番号 & wPC4_Service & .サービス種類 & "." & wServiceコード, en.スケジュール_算定単位.月1回限度))
        c請求_基本.Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, w公費リスト, True)
      End If
      If Mid(i生活機能向上連携加算, 1, 1) = "2" Then
        wServiceコード = c月間スケジュール61_予防訪問介護.Code生活機能向上加算
        ' Unlike 初回加算, which is counted as 月1回限度, this add-on is counted 一月につき.
        Me.オプション行リスト.Add(New c請求_基本(Me, wServiceコード, .事業所番号 & wPC4_Service & .サービス種類 & "." & wServiceコード, en.スケジュール_算定単位.一月につき))
        c請求_基本.Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, w公費リスト, True)
      End If

    End With

  End Sub
#End Region

  ''' <summary>
  ''' Returns Nothing for any index outside the list, e.g. -1 or Count.
  ''' </summary>
  Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
    If 0 <= i行番号 AndAlso i行番号 < Me.オプション行リスト.Count Then
      Return Me.オプション行リスト(i行番号)
    End If
    Return Nothing
  End Function

  ''' <summary>
  ''' The target year-month comes from the start date; the flags are copied as the stored strings or
  ''' values, with no lookup.
  ''' </summary>
  Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
    Dim wc週間DB As New c週間DB_データ
    With wc週間DB
      ._対象年月 = fc.d日付関係.西暦YM_Int(Me.サービス開始_日時)
      .対象_サービス種類 = Me.サービス種類

      .対象_61_予防訪問介護_介護費区分 = (訪問介護費区分)    '介護費区分
      .対象_11_初回加算 = (有無_初回加算)
      .対象_XX_中山間地域事業所加算 = (Me.対象_XX_中山間地域事業所)
      .対象_XX_中山間地域利用者加算 = (Me.対象_XX_中山間地域利用者)
      .対象_11_生活機能向上連携加算 = 有無_生活機能向上連携加算
    End With
    Return wc週間DB
  End Function
  ''' <summary>
  ''' Each daily record gets the given day in the start date's month, joined to the start or end
  ''' HH:mm, e.g. i日付 15 gives the 15th at the row's times; unlike the weekly record it also carries
  ''' the proration flag and days.
  ''' </summary>
  Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
    Dim wc月間DB As New c月間DB_データ
    With wc月間DB
      .対象_サービス種類 = Me.サービス種類
      Dim w年 As Integer, w月 As Integer
      w年 = fc.d日付関係.西暦Y_Int(サービス開始_日時)
      w月 = fc.d日付関係.西暦M_Int(サービス開始_日時)
      Dim w As String
      w = ""
      w = fc.d日付関係.時間HM(Me.サービス開始_日時)
      .サービス開始日時 = DateSerial(w年, w月, i日付) & " " & w
      w = fc.d日付関係.時間HM(Me.サービス終了_日時)
      .サービス終了日時 = DateSerial(w年, w月, i日付) & " " & w
      .対象_61_予防訪問介護_介護費区分 = (訪問介護費区分)    '介護費区分
      .対象_61_月単位_訪問介護費区分 = 訪問介護費区分
      .対象_61_月単位_給付単位_日割有無 = Me.Is日割タイプ
      .対象_XX_日割開始日 = Me.日割_サービス開始日付
      .対象_XX_日割終了日 = Me.日割_サービス終了日付
      .対象_11_初回加算 = (有無_初回加算)
      .対象_XX_中山間地域事業所加算 = (Me.対象_XX_中山間地域事業所)
      .対象_XX_中山間地域利用者加算 = (Me.対象_XX_中山間地域利用者)
      .対象_11_生活機能向上連携加算 = 有無_生活機能向上連携加算
    End With
    Return wc月間DB
  End Function
End Class
