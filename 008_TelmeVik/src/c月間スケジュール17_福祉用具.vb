''' <summary>
''' Turns one scheduled welfare-equipment rental item into a monthly billing line, built on c請求_基本.
''' The constructor passes office data to the base class and copies the item's fields into both its
''' own fields and the base class's 福祉用具用_ fields. It then checks the input, works out the service
''' units from the rental price, adds the per-date detail rows, and builds the aggregation and
''' display sort keys. The two override methods later turn the finished line into weekly and monthly
''' DB records, and only the monthly one carries the rental fields.
''' </summary>
Public Class c月間スケジュール17_福祉用具
    Inherits c請求_基本     ''継承

#Region "スケジュールからDBデータ設定する項目【月間】"   'これより下はスケジュールからDBデータ設定する項目
    Public 貸与品の種類 As String = ""
    Public 貸与品の価格 As Integer = 0
    Public 運搬費 As Integer = 0
    Public 商品コード As String = ""
    Public 連番 As Integer = 0
    Public 登録コード As String = ""
    Public 商品名 As String = ""
#End Region

    Public オプション行リスト As New List(Of c請求_基本)

    ''' <summary>
    ''' An index outside 0 to Count-1 returns Nothing instead of throwing.
    ''' </summary>
    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        If 0 <= i行番号 AndAlso i行番号 < オプション行リスト.Count Then
            Return オプション行リスト.Item(i行番号)
        Else
            Return Nothing
        End If
    End Function

    Sub New(ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, _
            ByVal i更新キー As String, ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), _
            ByVal iサービス開始_日時 As Date, ByVal iサービス終了_日時 As Date, ByVal i開始日_要介護度 As String, _
            ByVal iサービスコード As String, ByVal i貸与品の種類 As String, ByVal i貸与品の価格 As Integer, _
            ByVal i運搬費 As Integer, ByVal i商品コード As String, ByVal i連番 As Integer, _
            ByVal iIs中山間地域事業所 As Boolean, ByVal iIs中山間地域利用者 As Boolean, ByVal i用具貸与_登録コード As String)


        MyBase.New(i更新キー, iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分, _
                   iCash事業所情報.GetMeisyoByService, iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), iCash事業所情報.名称, iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, iCash事業所情報.TEL, iCash事業所情報.FAX, iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), _
                   "", _
                   iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), iIs中山間地域事業所, iIs中山間地域利用者, _
                   "", False, "", _
                   False, False, "", CStr(iサービス種類_番号))

        Dim 表示名 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)
        ' For service type 17 this flag is False, and the grade check below then tests the 要介護
        ' grades instead of the 要支援 grades.
        Dim b居宅療養管理指導出ない As Boolean = (17 <> iサービス種類_番号)

        Me.算定単位 = en.スケジュール_算定単位.一月につき
        Me.サービス開始_日時 = iサービス開始_日時
        Me.サービス終了_日時 = iサービス終了_日時
        Me.サービスコード = iサービスコード
        Me.貸与品の種類 = i貸与品の種類
        Me.貸与品の価格 = i貸与品の価格
        Me.運搬費 = i運搬費

        Me.福祉用具用_特地加算のための運搬費 = Me.運搬費
        Me.福祉用具用_単価 = i貸与品の価格

        ' A zero sequence number is replaced by today's internal timestamp string from its seventh
        ' character onward, read as an integer, so the sort key still ends in a non-zero value.
        If 0 = i連番 Then
            i連番 = fc.ToInt(Mid(fc.d日付関係.__西暦YYYYMMDDHHMMSS_内部用(fc.d日付関係.当日), 7), False)
        End If
        Me.福祉用具用_連番 = i連番

        Me.連番 = i連番
        Me.福祉用具用_商品コード = i商品コード
        Me.商品コード = i商品コード
        Me.摘要 = Me.商品コード

        Me.登録コード = i用具貸与_登録コード
        Me.福祉用具用_登録コード = Me.登録コード
        ' The product name comes from the registration-code lookup, not from the caller, and is
        ' stored in both name fields.
        With Get用具貸与情報(Me.登録コード)
            Me.商品名 = .商品名
            Me.福祉用具用_商品名 = Me.商品名
        End With


        ErrMsg = ""
        ' Not binds only to the parenthesised test, so the flag is True when a start date exists
        ' and the grade is neither 要支援１ nor 要支援２. A missing start date leaves it False, and the
        ' start-date check reports that case instead.
        Dim b要支援以下 As Boolean = Not (isNullDate(iサービス開始_日時) OrElse i開始日_要介護度 = "要支援１") And (i開始日_要介護度 <> "要支援２")
        If Not b居宅療養管理指導出ない Then
            ' For type 17 the flag is rebuilt: for example, 要支援１ sets it, and 要介護３ clears it.
            b要支援以下 = Not (isNullDate(iサービス開始_日時) OrElse i開始日_要介護度 = "要介護１") And (i開始日_要介護度 <> "要介護２") And (i開始日_要介護度 <> "要介護３") And (i開始日_要介護度 <> "要介護４") And (i開始日_要介護度 <> "要介護５")
        End If
        Dim e事業所指定なし As Boolean = ("" = iCash事業所情報.PK_サービス事業者)
        Dim f開始日指定なし As Boolean = isNullDate(iサービス開始_日時)
        Dim g終了日指定なし As Boolean = (isNullDate(iサービス終了_日時) OrElse iサービス開始_日時 >= iサービス終了_日時)
        Dim h貸与品の種類指定なし As Boolean = ("" = i貸与品の種類)
        Dim i価格指定なし As Boolean = (i貸与品の価格 <= 0)
        Dim j連番指定なし As Boolean = False

        ' In this mode the first failing check sets ErrMsg and leaves the constructor, so no
        ' units, detail rows or keys are built. In the other mode every failure only records an
        ' error code and construction goes on.
        If isErrAssertなし = True Then
            If b要支援以下 Then
                Dim s要介護度不一致 As String = "要介護度が異なる"
                If "" = i開始日_要介護度 Then s要介護度不一致 = "被保険者証が存在しない"
                ErrMsg = "開始日付は、" & s要介護度不一致 & "ため「" & c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号なし) & "」をスケジュールできません"
                Exit Sub
            End If
            If e事業所指定なし Then
                ErrMsg = "事業所を指定してください"
                Exit Sub
            End If
            If f開始日指定なし Then
                ErrMsg = "開始日を指定してください"
                Exit Sub
            End If
            If g終了日指定なし Then
                ErrMsg = "終了日を指定してください"
                Exit Sub
            End If
            If h貸与品の種類指定なし Then
                ErrMsg = "貸与品の種類を選択してください"
                Exit Sub
            End If
            If i価格指定なし Then
                ErrMsg = "価格を指定してください"
                Exit Sub
            End If
        Else
            If e事業所指定なし Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
            If f開始日指定なし Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            If g終了日指定なし Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
            If h貸与品の種類指定なし Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_福祉用具_貸与品の種類)
            If i価格指定なし Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_福祉用具_貸与品の価格)
            If j連番指定なし Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_福祉用具_連番)
        End If

        Dim wReihonster As String = ""
        Dim wTanniSu As Integer = 0
        Dim w単位数ビン As String = ""
        ' The master name is looked up by start date and by the service type joined to the code.
        ' An empty result is flagged, but it is still stored below.
        Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(Me.サービス開始_日時, Me.サービス種類 & Me.サービスコード, wReihonster, wTanniSu)
        If "" = wReihonster Then
            Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
        End If
        Me.サービス名称 = wReihonster
        ' Units equal the price divided by the unit price over 100, rounded half up by adding 0.5
        ' and truncating. For example, a price of 1000 with a unit price of 1050 gives 95.24, then
        ' 95.74, then 95.
        Me.サービス単位数 = CInt(Fix(0.5 + i貸与品の価格 / (単位数単価 / 100)))
        ' The item is billed once for the month, so the count is 1.
        Me.公費含む回数(0) = 1
        Dim w公費リスト_adj As List(Of c請求_公費情報) = c請求_基本.Adj公費リスト(iサービス種類_番号, i公費リスト)
        ' Detail rows span the full start-to-end range, using the public-expense list as adjusted
        ' for this service type.
        c請求_基本.Add明細行_日付リスト(Me, Me.サービス開始_日時, Me.サービス終了_日時, Int32.MinValue, w公費リスト_adj, True, 1, False, en.送迎加算_タイプ.なし, "")
        ' Padding the price to seven digits, for example 1000 to 0001000, keeps items with
        ' different prices in separate summary rows.
        Me.利用提供票用集計キー = Me.事業所番号 & ".7.1." & Me.サービス種類 & "." & Me.サービスコード & "." & Format(i貸与品の価格, "0000000")
        ' The key orders lines by type, start day, end day, office, code and price. The sequence
        ' number at the end keeps otherwise identical items apart.
        Me.画面表示用ソートキー = "3." & Format(fc.ToInt(Me.サービス種類, False), "00") & "." & Format(fc.d日付関係.日付D_Int(Me.サービス開始_日時), "00") & "." & Format(fc.d日付関係.日付D_Int(Me.サービス終了_日時), "00") & "." & Me.事業所番号 & "." & Me.サービスコード & "." & Format(Me.福祉用具用_単価, "0000000") & "." & Me.福祉用具用_連番
    End Sub

    ''' <summary>
    ''' Only the service type is filled in here; the rental fields go into the monthly record.
    ''' </summary>
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim m As New c週間DB_データ()
        m.対象_サービス種類 = Me.サービス種類


        With m
            ''課金額はD欄ではなくM欄なので、品目ごと、日ごとに判っている項目のみセット。
        End With

        Return m
    End Function

    ''' <summary>
    ''' The same rental values are copied whatever day number is passed.
    ''' </summary>
    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim m As New c月間DB_データ()
        m.対象_サービス種類 = Me.サービス種類

        With m
            .対象_17_貸与品の種類 = Me.貸与品の種類
            .対象_17_貸与品の価格 = Me.貸与品の価格
            .対象_17_商品コード = Me.商品コード
            .課金_17_運搬費 = Me.運搬費
            .対象_17_連番 = Me.連番
            .対象_XX_中山間地域事業所加算 = Me.対象_XX_中山間地域事業所
            .対象_XX_中山間地域利用者加算 = Me.対象_XX_中山間地域利用者
'Add      2009/06/26(Fri) ↓--------------------------------------------------------------------------
            .対象_17_登録コード = Me.登録コード
            .対象_17_商品名 = Me.商品名
'Add      2009/06/26(Fri) ↑--------------------------------------------------------------------------
            ''課金額はD欄ではなくM欄なので、品目ごと、日ごとに判っている項目のみセット。
        End With

        Return m
    End Function

End Class
