''' <summary>
''' Builds one visiting-bath schedule and billing row from the office cache and the chosen start and
''' end times, and can attach an add-on row. The constructor does all the work in a fixed order: it
''' validates the input, resolves the service code, then resolves the name and unit count. After
''' that it builds the detail rows and grouping keys, and finally the optional add-on row. Add-on
''' rows are kept in オプション行リスト and read back by index through Getオプション行リスト. Of the shared Code
''' fields, only Codeサービス提供体制強化加算 is read here.
''' </summary>
Public Class c月間スケジュール12_訪問入浴
    Inherits c請求_基本

    Public Shared Codeサービス提供体制強化加算 As String
    Public Shared Code特別地域加算 As String
    Public Shared Code中山間地域事業所加算 As String
    Public Shared Code中山間地域利用者加算 As String
    Public Shared Code処遇改善加算Ⅰ As String
    Public Shared Code処遇改善加算Ⅱ As String
    Public Shared Code処遇改善加算Ⅲ As String
    ''' <summary>
    ''' Only the first character of each flag counts when the service code is chosen: "2" means yes,
    ''' and any other value, including empty, means no.
    ''' </summary>
    Public 有無_清拭_部分浴 As String = ""
    Public 有無_3人職員 As String = ""

    Public 週間データ用_曜日 As String = ""
    ''' <summary>
    ''' Filled only by the constructor; each add-on row gets its own detail rows over the same dates
    ''' as the main row.
    ''' </summary>
    Public オプション行リスト As New List(Of c請求_基本)

    Public Sub New(ByVal iサービス種類_番号 As Integer _
                    , ByVal isErrAssertなし As Boolean _
                    , ByVal i更新キー As String _
                    , ByVal iCash事業所情報 As cCashJigyosyo _
                    , ByVal i公費リスト As List(Of c請求_公費情報) _
                    , ByVal iサービス開始_日時 As Date _
                    , ByVal iサービス終了_日時 As Date _
                    , ByVal i清拭_部分浴 As String _
                    , ByVal i3人職員 As String _
                    , ByVal iサービス提供体制強化加算 As String _
                    , ByVal iIs中山間地域事業所 As Boolean _
                    , ByVal iIs中山間地域利用者 As Boolean _
                    , ByVal i処遇改善加算 As String _
                    , ByVal iIs同一建物居住減算 As Boolean _
                    )
        MyBase.New( _
                i更新キー _
                , iCash事業所情報.PK_サービス事業者 _
                , iCash事業所情報.事業所番号 _
                , iCash事業所情報.地域区分 _
                , iCash事業所情報.事業区分 _
                , iCash事業所情報.GetMeisyoByService _
                , iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号) _
                , iCash事業所情報.名称 _
                , iCash事業所情報.住所_郵便番号 _
                , iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2 _
                , iCash事業所情報.TEL _
                , iCash事業所情報.FAX _
                , iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) _
                , "" _
                , iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号) _
                , iIs中山間地域事業所 _
                , iIs中山間地域利用者 _
                , iサービス提供体制強化加算 _
                , False _
                , i処遇改善加算 _
                , iIs同一建物居住減算 _
                , False _
                , "" _
                , CStr(iサービス種類_番号) _
            )

        Dim サービス名称_複数加算 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)

        With Me
            .サービス開始_日時 = iサービス開始_日時
            .サービス終了_日時 = iサービス終了_日時

            Dim サービス単位数 As Integer

            Dim サービス名称 As String = ""
            Dim サービスコード As String = ""
            Dim エラーメッセージ As String = ""

            .有無_清拭_部分浴 = i清拭_部分浴

            .有無_3人職員 = i3人職員

            Me.ErrMsg = ""


            Dim bErr事業所 As Boolean = ("" = iCash事業所情報.PK_サービス事業者)
            Dim bErr開始時間 As Boolean = mAdo.isNullDate(iサービス開始_日時)
            ' The end time is invalid when it is null or not strictly after the start, so a 10:00
            ' to 10:00 visit fails.
            Dim bErr終了時間 As Boolean = (mAdo.isNullDate(iサービス終了_日時) OrElse (iサービス開始_日時 >= iサービス終了_日時))

            ' With isErrAssertなし set, the first failing check (office, then start, then end) sets
            ' ErrMsg and stops construction, leaving code, units and rows unset; otherwise every
            ' failing check records an error code and construction continues.
            If isErrAssertなし Then
                If bErr事業所 Then
                    Me.ErrMsg = "事業所を指定してください"
                    Exit Sub
                ElseIf bErr開始時間 Then
                    Me.ErrMsg = "開始時間を指定してください"
                    Exit Sub
                ElseIf bErr終了時間 Then
                    Me.ErrMsg = "終了時間を指定してください"
                    Exit Sub
                End If
            Else

                If bErr事業所 Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
                If bErr開始時間 Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
                If bErr終了時間 Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
            End If

            ' The code lookup returns name, code and message through its last three arguments, and
            ' depends on the times being set just above.
            Ver4対応_サービスコード.Get_12_ServiceCode( _
                        ("2" = Mid(.有無_清拭_部分浴, 1, 1)) _
                        , ("2" = Mid(.有無_3人職員, 1, 1)) _
                        , .Is同一建物居住減算 _
                        , .サービス開始_日時 _
                        , .サービス終了_日時 _
                        , サービス名称 _
                        , サービスコード _
                        , エラーメッセージ)

            ' A lookup message stops construction only in assert-free mode; in the other mode a
            ' missing code is instead flagged as an error code just below.
            If isErrAssertなし And (エラーメッセージ <> "") Then
                Me.ErrMsg = エラーメッセージ
                Exit Sub
            End If

            If "" = サービスコード Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
            .サービス名称 = サービス名称
            .サービスコード = サービスコード

            ' The master is keyed by service type plus code and the start date, and this call
            ' overwrites the name returned by the code lookup.
            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu( _
                        .サービス開始_日時 _
                        , .サービス種類 & サービスコード _
                        , サービス名称 _
                        , サービス単位数)

            If "" = サービス名称 Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
            If 0 = サービス単位数 Then Me.Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
            .サービス単位数 = サービス単位数

            ' A nonzero discount rate, e.g. 10, is written to 摘要 as "10%".
            If 0.0 <> iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) Then
                .摘要 = iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号) & "%"
            End If

            ' The adjusted funding list is shared by the main row and any add-on row.
            Dim 公費リスト As List(Of c請求_公費情報) = c請求_基本.Adj公費リスト(iサービス種類_番号, i公費リスト)

            '明細行を追加
            c請求_基本.Add明細行_日付リスト(Me, .サービス開始_日時, .サービス終了_日時, _
                                        Integer.MinValue, 公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")

            ' The ".1.1." segment marks main rows, while add-on rows use ".1.2.", so the two never
            ' share a totals key; main rows with the same office, type, code and times do.
            .利用提供票用集計キー = .事業所番号 & ".1.1." & .サービス種類 _
                                        & "." & .サービスコード _
                                        & "." & fc.d日付関係.時間HM(サービス開始_日時, False) _
                                        & "." & fc.d日付関係.時間HM(サービス終了_日時, False)


            ' The leading "1." and the time fields come first, so on-screen rows sort by start and
            ' then end time before type, office and code.
            .画面表示用ソートキー = "1." & fc.d日付関係.時間HM(サービス開始_日時, False) & "." _
                                    & fc.d日付関係.時間HM(サービス終了_日時, False) _
                                    & "." & CStr(iサービス種類_番号) & "." & .FK_事業所 & "." & .サービスコード

            Dim 加算別共通キー As String

            加算別共通キー = ".1.2."

            ' The add-on applies only when the first character of iサービス提供体制強化加算 is "2"; its row
            ' key is office, ".1.2.", type and add-on code.
            Dim オプションコード_サービス提供体制強化加算 As String = ""

            '****************************************************************
            ' サービス提供体制強化加算
            ' 訪問系は iサービス提供体制強化加算の中身で判定
            If (Mid(iサービス提供体制強化加算, 1, 1) = "2") Then
                オプションコード_サービス提供体制強化加算 = Codeサービス提供体制強化加算

                オプション行リスト.Add(New c請求_基本(Me, オプションコード_サービス提供体制強化加算, .事業所番号 & 加算別共通キー & .サービス種類 & "." & オプションコード_サービス提供体制強化加算, en.スケジュール_算定単位.一回につき))
                ' The row just added is the last in the list, so Count - 1 targets it.
                c請求_基本.Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, _
                                        Integer.MinValue, 公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")

            End If

        End With
    End Sub


    ''' <summary>
    ''' Negative or too-large indexes return Nothing, and so does every index when no add-on was
    ''' added.
    ''' </summary>
    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        If 0 <= i行番号 AndAlso i行番号 < オプション行リスト.Count Then
            Return オプション行リスト(i行番号)
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Only the service type is copied into the weekly data.
    ''' </summary>
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim nwkData As New c週間DB_データ
        With nwkData
            .対象_サービス種類 = Me.サービス種類
        End With

        Return nwkData
    End Function


    ''' <summary>
    ''' Only the service type is copied; i日付 plays no part in the result.
    ''' </summary>
    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim nwkData As New c月間DB_データ
        With nwkData
            .対象_サービス種類 = Me.サービス種類

        End With

        Return nwkData
    End Function

End Class
