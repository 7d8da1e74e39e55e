''' <summary>
''' Turns one non-insurance schedule entry into a billing row: the constructor passes the office
''' data to the base class, stores the codes, checks the input, adds the date rows, builds the
''' aggregation and sort keys and, when no error code is set, sets the unit price from the
''' registered service data. When isErrAssertなし is True, the first failed check only sets ErrMsg and
''' ends the constructor early; otherwise only error codes are recorded and construction goes on.
''' The two override functions copy the stored fields into weekly or monthly DB records.
''' </summary>
Public Class c月間スケジュール99_保険外
    Inherits c請求_基本

    Public 有無_時間重複チェック As String
    Public 有無_時間指定 As String
    Public サービス単位 As String = ""
    Public 単価 As String
    Public 週間データ用_曜日 As String = ""


    Public Sub New(ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, _
             ByVal i更新キー As String, _
             ByVal iCash事業所情報 As cCashJigyosyo, _
             ByVal i公費リスト As List(Of c請求_公費情報), _
             ByVal iサービス開始_日時 As Date, ByVal iサービス終了_日時 As Date, _
             ByVal i保険外コード As String, _
             ByVal iサービス単位 As String, ByVal i有無_時間指定 As String, ByVal i有無_時間重複チェック As String, _
             ByVal i単価 As String,
             ByVal i保険外事業所名 As String)
        MyBase.New(i更新キー, iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分, _
               iCash事業所情報.GetMeisyoByService(), iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称, _
               iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, _
                iCash事業所情報.TEL, _
               iCash事業所情報.FAX, iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), "", iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), _
               False, False, "", False, "", False, False, "", CStr(iサービス種類_番号))

        Dim iサービス種類名称 As String = Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)

        With Me
            .サービス開始_日時 = iサービス開始_日時
            .サービス終了_日時 = iサービス終了_日時

            Dim i開始時分 As String = "", i終了時分 As String = "", i記号コード As String = ""
            Dim i保険外時間 As Integer = 0
            Dim i保険外内容 As String = ""

            .サービスコード = i保険外コード
            .保険外コード = i保険外コード
            .サービス単位 = iサービス単位
            .有無_時間指定 = i有無_時間指定
            .有無_時間重複チェック = i有無_時間重複チェック
            .単価 = i単価
            .保険外事業所名 = i保険外事業所名

            ErrMsg = ""
            Dim isサービスコードなし As Boolean = (iCash事業所情報.PK_サービス事業者 = "")
            ' True when the first character of 有無_時間指定 is neither "1" nor "2", including when the
            ' value is empty.
            Dim is時間指定区分_1_2 As Boolean = Not (Mid(.有無_時間指定, 1, 1) = "1" Or Mid(.有無_時間指定, 1, 1) = "2")
            Dim is時間区分2_開始日時なし As Boolean = (Mid(.有無_時間指定, 1, 1) = "2" And mAdo.isNullDate(iサービス開始_日時))
            ' The end counts as missing also when it is not after the start, so a start and end
            ' both at 10:00 is flagged.
            Dim is時間区分2_終了日時なし As Boolean = (Mid(.有無_時間指定, 1, 1) = "2" And (mAdo.isNullDate(iサービス終了_日時) OrElse iサービス開始_日時 >= iサービス終了_日時))
            Dim is金額区分3_単価null As Boolean = (Mid(iサービス単位, 1, 1) = "3" AndAlso i単価 = "")
            Dim is保険外サービス情報null As Boolean = False '未入力時はサービスコード
            Dim is保険外事業所なし As Boolean = False
            Dim i課金名称 As String = ""
            If i保険外コード <> "" Then
                Dim 保険外サービス情報 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(i保険外コード)
                ' An empty 課金コード on the looked-up record marks the code as unregistered; otherwise
                ' its name is kept for the unit price message.
                If 保険外サービス情報.課金コード = "" Then is保険外サービス情報null = True Else i課金名称 = 保険外サービス情報.課金名称
                If 保険外サービス情報.FK_サービス事業者 = "000000000000_0" AndAlso i保険外事業所名 = "" Then
                    is保険外事業所なし = True
                End If
            End If
            ' The checks run in this order and only the first failure is reported; returning here
            ' skips the date rows, keys and price.
            If isErrAssertなし = True Then
                'DBへ登録するエラーの場合))
                If isサービスコードなし = True Then
                    ErrMsg = "保険外サービスを指定してください"
                    Exit Sub
                ElseIf is時間指定区分_1_2 = True Then
                    ErrMsg = "提供時間のあり・なしを指定してください"
                    Exit Sub
                ElseIf is時間区分2_開始日時なし = True Then
                    ErrMsg = "開始時間を指定してください"
                    Exit Sub
                ElseIf is時間区分2_終了日時なし = True Then
                    ErrMsg = "終了時間を指定してください"
                    Exit Sub
                ElseIf is保険外サービス情報null = True Then
                    ErrMsg = "保険外サービスが登録されていません (" & i保険外コード & ")"
                    Exit Sub
                ElseIf is金額区分3_単価null = True Then
                    ErrMsg = "単価を入力してください (" & i保険外コード & ":" & i課金名称 & ")"
                    Exit Sub
                ElseIf is保険外事業所なし = True Then
                    ErrMsg = "事業所名を入力してください"
                    Exit Sub
                End If
            Else
                ' Only three of the checks record error codes on this path, and processing
                ' continues with them set.
                If isサービスコードなし = True Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_保険外サービス事業所)
                If is時間区分2_開始日時なし = True Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
                If is時間区分2_終了日時なし = True Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
            End If
            c請求_基本.Add明細行_日付リスト(Me, _
                            .サービス開始_日時, .サービス終了_日時, Integer.MinValue, Nothing, True, 1, False, en.送迎加算_タイプ.なし, "")

            ' When the time flag is not "2", the fixed text "30:00" takes the place of the start
            ' time in the key.
            .利用提供票用集計キー = .事業所番号 & ".1.1." & .サービス種類 & "." & .サービスコード & "." & _
                            CStr(IIf(Mid(.有無_時間指定, 1, 1) = "2", fc.d日付関係.時間HM(サービス開始_日時, False), "30:00")) & "." & fc.d日付関係.時間HM(サービス終了_日時, False)

            .画面表示用ソートキー = "1." & _
                                    CStr(IIf(Mid(.有無_時間指定, 1, 1) = "2", fc.d日付関係.時間HM(サービス開始_日時, False), "30:00")) & "." & fc.d日付関係.時間HM(サービス終了_日時, False) & "." & _
                                    iサービス種類_番号 & "." & .FK_事業所 & "." & _
                                    .保険外コード & CStr(Format(ToInt(単価, False), "0000000")) & "." & .保険外事業所名
            ' The price is set only for rows with no error code, so a row with a recorded error
            ' code keeps whatever 保険外_単価 it already had.
            If (エラーコード = en.請求_基本_エラーコード.エラー_なし) Then
                Dim i金額 As Integer = 0, 時間_分 As Integer = 0
                With mCashManager.Get保険外サービス情報(保険外コード)
                    c吹き出し_月間_99_保険外.Calc金額(サービス開始_日時, サービス終了_日時, _
                                                    .金額, .料金計算単位, .刻み単位, i金額, 時間_分)
                    ' The first character of the pricing unit picks the source: "1" takes the
                    ' amount from Calc金額, "2" takes the registered amount, "3" takes the entered
                    ' 単価. Any other value leaves 保険外_単価 unchanged.
                    If Mid(.料金計算単位, 1, 1) = "1" Then
                        If Not isNullInt(i金額) Then 保険外_単価 = i金額
                    ElseIf Mid(.料金計算単位, 1, 1) = "2" Then
                        If Not isNullInt(.金額) Then 保険外_単価 = .金額
                    ElseIf Mid(.料金計算単位, 1, 1) = "3" Then
                        保険外_単価 = ToInt(単価, True)
                    End If
                    Me.サービス名称 = .課金名称
                    ' True only when 有無_時間指定 converts to the number 1.
                    Me.Is保険外_一回単位_スケジュール = (1 = ToInt(Me.有無_時間指定, False))
                End With
            End If
        End With
    End Sub

    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        ' Non-insurance entries have no option rows, so callers get Nothing for every row number.
        Return Nothing  '保険外には無し
    End Function

    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim o週間DB_データ As New c週間DB_データ()

        o週間DB_データ.対象_サービス種類 = サービス種類
        With o週間DB_データ
            .対象_99_保険外コード = 保険外コード
            .対象_99_サービス単位 = サービス単位
            .対象_99_時間指定区分 = 有無_時間指定
            .対象_99_時間重複チェック = 有無_時間重複チェック
            .対象_99_単価 = 単価
            .対象_99_保険外事業所名 = 保険外事業所名
        End With
        Return o週間DB_データ
    End Function
    ''' <summary>
    ''' Rebuilds the start and end on day i日付 of the start's year and month, keeping only their
    ''' times. For i日付 = 15, both fall on the 15th. An end on a later day is moved onto that same
    ''' day. A day past the month's end rolls into the next month, as DateSerial does.
    ''' </summary>
    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim o月間DB_データ As New c月間DB_データ()
        o月間DB_データ.対象_サービス種類 = サービス種類
        With o月間DB_データ
            Dim iY As Integer = fc.d日付関係.西暦Y_Int(サービス開始_日時)
            Dim iM As Integer = fc.d日付関係.西暦M_Int(サービス開始_日時)
            Dim i時刻hm As String = ""
            i時刻hm = fc.d日付関係.時間HM(サービス開始_日時, False)
            .サービス開始日時 = CDate(CStr(DateSerial(iY, iM, i日付)) & " " & i時刻hm)
            i時刻hm = fc.d日付関係.時間HM(サービス終了_日時, False)
            .サービス終了日時 = CDate(CStr(DateSerial(iY, iM, i日付)) & " " & i時刻hm)
            .対象_99_保険外コード = 保険外コード
            .対象_99_サービス単位 = サービス単位
            .対象_99_時間指定区分 = 有無_時間指定
            .対象_99_時間重複チェック = 有無_時間重複チェック
            .対象_99_単価 = 単価
            .対象_99_保険外事業所名 = 保険外事業所名
        End With
        Return o月間DB_データ
    End Function

End Class
