''' <summary>
''' Builds one month-schedule billing row for a bathing visit service. The constructor validates the
''' office and times, then picks the service code from the partial-bath, two-staff and same-building
''' flags, reads the unit count, and adds date-list detail rows over the full start-to-end range,
''' with no proration. Validation has two modes: with isErrAssertなし True the first failure sets
''' ErrMsg and returns, otherwise each failure is recorded as an error code and construction
''' continues. An optional service-strengthening add-on row is kept in オプション行リスト and read back by
''' index, and the DB functions copy the add-on flags into weekly and daily record objects.
''' </summary>
Public Class c月間スケジュール62_予防訪問入浴
  Inherits c請求_基本
  '======================================================================
  ' 月間スケジュール 62 予防訪問入浴 
  '======================================================================
  Public Shared Codeサービス提供体制強化加算 As String
  ''' <summary>
  ''' Shared across all instances; of these codes only Codeサービス提供体制強化加算, declared just above, is
  ''' read in this class, when the add-on row is built.
  ''' </summary>
  Public Shared Code特別地域加算 As String
  Public Shared Code中山間地域事業所加算 As String
  Public Shared Code中山間地域利用者加算 As String
  Public Shared Code処遇改善加算Ⅰ As String
  Public Shared Code処遇改善加算Ⅱ As String
  Public Shared Code処遇改善加算Ⅲ As String

  ''' <summary>
  ''' Flags are strings whose first character "2" means yes; only those flags are tested, so other
  ''' text counts as no.
  ''' </summary>
  Public 有無_清拭_部分浴 As String = ""
  Public 有無_2人職員 As String = ""
  Public 有無_サービス提供体制強化 As String = ""
  Public 週間データ用_曜日 As String = ""
  Public オプション行リスト As New List(Of c請求_基本)

#Region "コンストラクタ"
  Public Sub New(ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), _
    ByVal iサービス開始_日時 As Date, ByVal iサービス終了_日時 As Date, _
   ByVal i清拭_部分浴 As String, ByVal i2人職員 As String, ByVal iサービス提供体制強化加算 As String, _
   ByVal iIs中山間地域事業所 As Boolean, ByVal iIs中山間地域利用者 As Boolean, ByVal i処遇改善加算 As String, _
    ByVal iIs同一建物居住減算 As Boolean)


    ' Unlike the 61 schedule, the strengthening flag is also passed to the base class, which
    ' exposes it as 対象_XX_サービス提供体制強化 for the DB functions.
    MyBase.New(i更新キー, iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, _
                          iCash事業所情報.地域区分, iCash事業所情報.事業区分, _
                          iCash事業所情報.GetMeisyoByService, iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称, _
                          iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 + iCash事業所情報.住所_市区町村 + iCash事業所情報.住所_その他 + iCash事業所情報.住所_その他2, _
                          iCash事業所情報.TEL, iCash事業所情報.FAX, iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), "", iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), _
                          iIs中山間地域事業所, iIs中山間地域利用者, iサービス提供体制強化加算, False, i処遇改善加算, _
                          iIs同一建物居住減算, False, "", iサービス種類_番号)
    Dim wサービス種類名称 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号)
    Dim wIsエラー事業所未指定 As Boolean
    Dim wIsエラーサービス開始_日時 As Boolean
    Dim wIsエラーサービス終了_日時 As Boolean
    Dim wService名称 As String, wServiceコード As String, wServiceコードIn62 As String, wサービス単位数_文字 As String
    With Me
      Dim w公費リスト As List(Of c請求_公費情報)
      Dim w単位数 As Integer
      Dim wErrMessage As String

      .サービス開始_日時 = iサービス開始_日時
      .サービス終了_日時 = iサービス終了_日時
      wService名称 = ""
      wServiceコード = ""
      wServiceコードIn62 = ""
      wサービス単位数_文字 = ""
      w単位数 = 0
      wErrMessage = ""
      .有無_清拭_部分浴 = i清拭_部分浴
      .有無_2人職員 = i2人職員
      .有無_サービス提供体制強化 = iサービス提供体制強化加算
      ErrMsg = ""
      wIsエラー事業所未指定 = (iCash事業所情報.PK_サービス事業者 = "")
      wIsエラーサービス開始_日時 = mAdo.IsNullDate(iサービス開始_日時)
      ' The end is an error when null or not strictly after the start, so a zero-length visit
      ' fails.
      wIsエラーサービス終了_日時 = Not (mAdo.IsNullDate(iサービス終了_日時) = False AndAlso iサービス開始_日時 < iサービス終了_日時)
      ' Checks run office, start, end; assert mode returns on the first failure, the other mode
      ' records them all and still looks up the code.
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

      End If


      ' The two string flags become booleans by their first character, e.g. "2…" for partial bath
      ' gives True.
      Ver4対応_サービスコード.Get_62_ServiceCode((Mid(.有無_清拭_部分浴, 1, 1) = "2"), _
                             (Mid(.有無_2人職員, 1, 1) = "2"), _
                             iIs同一建物居住減算, .サービス開始_日時, .サービス終了_日時, _
                             wService名称, wServiceコードIn62, wErrMessage)
      ' The lookup's message ends construction only in assert mode; otherwise an empty code is
      ' recorded below and building continues.
      If isErrAssertなし = True And wErrMessage <> "" Then
        ErrMsg = wErrMessage
        Exit Sub
      End If

      If wServiceコードIn62 = "" Then
        Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
      End If
      .サービス名称 = wService名称
      .サービスコード = wServiceコードIn62
      ' The unit count is read from the master by start date and by service type followed by the
      ' code; a missing name or zero units is recorded but kept.
      Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(.サービス開始_日時, .サービス種類 & wServiceコードIn62, wService名称, w単位数)
      If wService名称 = "" Then
        Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
      End If

      If w単位数 = 0 Then
        Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
      End If

      .サービス単位数 = w単位数

      ' A non-zero office discount becomes a note such as "10%".
      If iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) <> 0 Then
        .摘要 = iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) & "%"
      End If

      ' Detail rows are added after the public-expense list has been adjusted for this service
      ' type, and they use the full start and end.
      w公費リスト = Adj公費リスト(iサービス種類_番号, i公費リスト)
      '明細追加
      c月間スケジュール62_予防訪問入浴.Add明細行_日付リスト(Me, .サービス開始_日時, .サービス終了_日時, Integer.MinValue, w公費リスト, True)

      ' The key uses ".1.1." for the main row, while the add-on row uses ".1.2." so each totals
      ' separately.
      .利用提供票用集計キー = .事業所番号 & ".1.1." & .サービス種類 & "." & .サービスコード & "." & fc.d日付関係.時間HM(サービス開始_日時) & "." & fc.d日付関係.時間HM(サービス終了_日時)

      ' Unlike the 61 schedule, the sort key ends with the service code instead of a prorate day.
      .画面表示用ソートキー = "1." & fc.d日付関係.時間HM(サービス開始_日時) & "." & fc.d日付関係.時間HM(サービス終了_日時) _
                                    & "." & iサービス種類_番号 _
                                    & "." & .FK_事業所 _
                                    & "." & .サービスコード
      '
      ' オプション行追加
      '
      Dim wPC4_Service As String = ".1.2."
      wServiceコード = ""
      ' The add-on is counted 一回につき and gets detail rows over the same range as the main row.
      If Mid(iサービス提供体制強化加算, 1, 1) = "2" Then
        wServiceコード = c月間スケジュール62_予防訪問入浴.Codeサービス提供体制強化加算
        Me.オプション行リスト.Add(New c請求_基本(Me, wServiceコード, .事業所番号 & wPC4_Service & .サービス種類 & "." & wServiceコード, en.スケジュール_算定単位.一回につき))
        c請求_基本.Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, w公費リスト, True)
      End If
      '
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
  ''' Only the service type and the three add-on flags are set; no target year-month is filled here.
  ''' </summary>
  Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
    Dim wc週間DB As New c週間DB_データ
    wc週間DB.対象_サービス種類 = Me.サービス種類
    With wc週間DB
      .対象_XX_サービス提供体制強化加算 = (Me.対象_XX_サービス提供体制強化)
      .対象_XX_中山間地域事業所加算 = (Me.対象_XX_中山間地域事業所)
      .対象_XX_中山間地域利用者加算 = (Me.対象_XX_中山間地域利用者)
    End With
    Return wc週間DB
  End Function
  ''' <summary>
  ''' Each daily record is placed on i日付 in the start date's month with the row's start and end
  ''' HH:mm, e.g. day 3 gives the 3rd at those times.
  ''' </summary>
  Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
    Dim wc月間DB As New c月間DB_データ
    wc月間DB.対象_サービス種類 = Me.サービス種類
    With wc月間DB
      Dim w年 As Integer, w月 As Integer
      w年 = fc.d日付関係.西暦Y_Int(サービス開始_日時)
      w月 = fc.d日付関係.西暦M_Int(サービス開始_日時)
      Dim w As String
      w = ""
      w = fc.d日付関係.時間HM(Me.サービス開始_日時)
      .サービス開始日時 = DateSerial(w年, w月, i日付) & " " & w
      w = fc.d日付関係.時間HM(Me.サービス終了_日時)
      .サービス終了日時 = DateSerial(w年, w月, i日付) & " " & w

      .対象_XX_サービス提供体制強化加算 = (Me.対象_XX_サービス提供体制強化)
      .対象_XX_中山間地域事業所加算 = (Me.対象_XX_中山間地域事業所)
      .対象_XX_中山間地域利用者加算 = (Me.対象_XX_中山間地域利用者)
    End With
    Return wc月間DB
  End Function
End Class
