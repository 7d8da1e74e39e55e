' Builds one billing schedule line for a specified-facility short stay covering the whole date
' range of the stay. The constructor sends office data to the billing base and validates the care
' level and dates. When isErrAssertなし is True it stops at the first problem with a message in
' ErrMsg; otherwise it records error codes and keeps going. It then looks up the service code (the
' 27 lookup for type 27, the 28 lookup otherwise), reads the name and units from the master, and
' adds per-date detail rows and sort and aggregation keys. When night nursing starts with "2", an
' extra line goes into オプション行リスト, which Getオプション行リスト exposes by index.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports System.Linq

#Region "通所系"
#Region "特定施設"

#Region "マスタ参照"

Public Class c月間スケジュール27_特定施設短期 : Inherits c請求_基本
    ''' <summary>
    ''' Shared option codes, the same for every instance. The night-nursing codes are read during
    ''' construction, so they must be set before any instance is built.
    ''' </summary>
    Public Shared Code夜間看護体制加算 As String
    Public Shared Code処遇改善加算Ⅰ As String
    Public Shared Code処遇改善加算Ⅱ As String
    Public Shared Code処遇改善加算Ⅲ As String
    Public Shared Code地域特定施設_夜間看護体制加算 As String


#Region "定数"

    Public 要介護度 As String

    Public 有無_30日超過 As String = ""
    Public 夜間看護体制加算 As String = ""

    ''' <summary>
    ''' Add-on lines built next to the main line, each with its own detail rows. They are read back
    ''' by index through Getオプション行リスト.
    ''' </summary>
    Public オプション行リスト As New List(Of c請求_基本)

#End Region

    Public Sub New(ByVal iサービス種類_番号 As Integer,
    ByVal isErrAssertなし As Boolean,
        ByVal i更新キー As String,
               ByVal iCash事業所情報 As cCashJigyosyo,
            ByRef i公費リスト As List(Of c請求_公費情報),
            ByVal iサービス開始_日時 As DateTime,
            ByVal iサービス終了_日時 As DateTime,
        ByVal i対象日_要介護度 As String,
        ByVal i夜間看護体制加算 As String,
        ByVal i30日超過 As String,
        ByVal i減算指定 As String,
        ByVal i処遇改善加算 As String)

        MyBase.New(i更新キー,
                   iCash事業所情報.PK_サービス事業者,
                   iCash事業所情報.事業所番号,
                   iCash事業所情報.地域区分,
                   iCash事業所情報.事業区分,
                   iCash事業所情報.GetMeisyoByService(),
                   iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号),
                   iCash事業所情報.名称,
                   iCash事業所情報.住所_郵便番号,
                   iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2,
                   iCash事業所情報.TEL,
                   iCash事業所情報.FAX,
                  iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号),
                  i減算指定,
                  iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号),
                  False,
        False,
             "",
        False,
             i処遇改善加算,
        False,
        False,
                    "",
                    CStr(iサービス種類_番号))

        Dim W_サービス種類名称 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)
        Dim IsErrTest As Boolean = (38 <> iサービス種類_番号)

        With Me
            .要介護度 = i対象日_要介護度

            .サービス開始_日時 = iサービス開始_日時
            .サービス終了_日時 = iサービス終了_日時
            .夜間看護体制加算 = i夜間看護体制加算
            .有無_30日超過 = i30日超過
            ' Set from the first character only. For example, a value starting with "2" gives
            ' True, while "1" or an empty value gives False.
            .Is30日超スケジュール = ("2" = Mid(.有無_30日超過, 1, 1))
        End With

        ErrMsg = ""

        ' And and AndAlso share one precedence and evaluate left to right, so this is True only
        ' when a start date is set and the care level is none of 要介護１–５. For example, 要支援２ with a
        ' valid date gives True and blocks scheduling.
        Dim Is同一の要介護で複数種別利用 As Boolean = (Not mAdo.isNullDate(iサービス開始_日時) AndAlso i対象日_要介護度 <> "要介護１") And
               (i対象日_要介護度 <> "要介護２") And
               (i対象日_要介護度 <> "要介護３") And
               (i対象日_要介護度 <> "要介護４") And
               (i対象日_要介護度 <> "要介護５")
        Dim IsErr_事業所 As Boolean = ("" = iCash事業所情報.PK_サービス事業者)
        Dim IsErr_開始日 As Boolean = mAdo.isNullDate(iサービス開始_日時)
        Dim IsErr_終了日 As Boolean = mAdo.isNullDate(iサービス終了_日時) OrElse (iサービス開始_日時 >= iサービス終了_日時)
        ' True unless night nursing starts with "1" or "2", so an empty value is flagged as well.
        Dim IsErr_単独減算指定 As Boolean = ("1" <> Mid(i夜間看護体制加算, 1, 1)) And ("2" <> Mid(i夜間看護体制加算, 1, 1))
        ' In message mode, the first failing check returns before any code lookup or row is built.
        ' In the other mode, each check only adds an error code.
        If isErrAssertなし Then
            If Is同一の要介護で複数種別利用 Then
                ErrMsg = "指定の日付は、要介護度が異なるため「" & c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号なし) & "」をスケジュールできません"
                Exit Sub
            ElseIf IsErr_事業所 Then
                ErrMsg = "事業所を指定してください"
                Exit Sub
            ElseIf IsErr_開始日 Then
                ErrMsg = "開始日を指定してください"
                Exit Sub
            ElseIf IsErr_終了日 Then
                ErrMsg = "終了日を指定してください"
                Exit Sub
            End If
        Else
            If Is同一の要介護で複数種別利用 Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
            End If
            If IsErr_開始日 Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            End If
            If IsErr_終了日 Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
            End If
            ' Flags a reduction text that is non-empty and contains none of なし, 超 or 欠. For
            ' example, "" and "定員超過" both pass.
            If (i減算指定 <> "") And 0 = InStr(i減算指定, "なし") And 0 = InStr(i減算指定, "超") And 0 = InStr(i減算指定, "欠") Then '1
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_職員欠員または定員超過)
            End If
            If IsErr_単独減算指定 Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_夜勤勤務条件基準外)
            End If
            ' Accepts only "1", "2" or an empty first character. Mid on an empty string yields
            ' empty, so having no selection passes.
            If (("2" <> Mid(i30日超過, 1, 1)) And ("1" <> Mid(i30日超過, 1, 1)) And ("" <> Mid(i30日超過, 1, 1))) Then '1
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_30日超過)
            End If
        End If

        Dim W_サービスコード As String = ""
        Dim W_サービス名称 As String = ""
        Dim W_結果名称 As String = ""
        Dim W_サービス単位数 As Integer = 0
        Dim W_wari As String = ""

        ' intサービス種類 decides the lookup: 27 uses the 27 lookup, and any other value uses the 28
        ' lookup.
        If 27 = Me.intサービス種類 Then
            Ver4対応_サービスコード.Get_27_ServiceCode(Me.サービス開始_日時, Me.対象_XX_減算指定, Me.要介護度, W_サービス名称, W_サービスコード, W_結果名称) '2012 4 add
        Else
            Ver4対応_サービスコード.Get_28_ServiceCode(Me.サービス開始_日時, Me.対象_XX_減算指定, Me.要介護度, W_サービス名称, W_サービスコード, W_結果名称) '2012 4 add
        End If
        ' A non-empty result name is a message from the lookup. In message mode it ends
        ' construction here.
        If isErrAssertなし And W_結果名称 <> "" Then
            ErrMsg = W_結果名称
            Exit Sub
        End If
        If W_サービスコード = "" Then
            Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
        End If
        With Me
            .サービスコード = W_サービスコード
            .サービス名称 = Convertサービス名称(W_サービス名称)
            ' This overwrites only the local name, which serves solely for the check below. サービス名称
            ' keeps the value converted from the code lookup.
            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(.サービス開始_日時, .サービス種類 & .サービスコード, W_サービス名称, W_サービス単位数)
            If "" = W_サービス名称 Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
            End If
            If 0 = W_サービス単位数 Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
            End If
            .サービス単位数 = W_サービス単位数

            Dim W_cash_rec As List(Of c請求_公費情報)
            W_cash_rec = Adj公費リスト(iサービス種類_番号, i公費リスト)

            Add明細行_日付リスト(Me, .サービス開始_日時, .サービス終了_日時, Integer.MinValue, W_cash_rec, True, 1, False, en.送迎加算_タイプ.なし, "")
            ' A normal stay uses segment "2" and a stay over 30 days uses "8". For example, office
            ' N, type 27 and code C give the 集計キー "N.2.1.27.C".
            Dim W_art As String = "2"
            If .Is30日超スケジュール Then W_art = "8"
            .利用提供票用集計キー = .事業所番号 & "." & W_art & ".1." & .サービス種類 & "." & .サービスコード
            .画面表示用ソートキー = W_art & ".23:59." & iサービス種類_番号 & "." & .FK_事業所 & "." & .サービスコード
            ' Add-on keys use "5" where the main line has "1", so they aggregate apart from it
            ' while sharing the same 30-day segment.
            Dim W_加算キー As String = "." & W_art & ".5."
            Dim W_オプション As String = ""
            If ("2" = Mid(.夜間看護体制加算, 1, 1)) Then
                If 27 = Me.intサービス種類 Then
                    W_オプション = Code夜間看護体制加算
                Else
                    W_オプション = Code地域特定施設_夜間看護体制加算
                End If
                オプション行リスト.Add(New c請求_基本(Me, W_オプション, .事業所番号 & W_加算キー & .サービス種類 & "." & W_オプション, .Is30日超スケジュール))
                ' The add-on line just added gets the same date range and public-expense list as
                ' the main line.
                Add明細行_日付リスト(.オプション行リスト(オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, Integer.MinValue, W_cash_rec, True, 1, False, en.送迎加算_タイプ.なし, "")
            End If
        End With

    End Sub

#Region "オーバーライド"
    ''' <summary>
    ''' Returns the add-on line at a zero-based index, or Nothing outside 0 to Count−1.
    ''' </summary>
    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        If 0 <= i行番号 AndAlso i行番号 < オプション行リスト.Count Then
            Return オプション行リスト.Item(i行番号)
        End If
        Return Nothing
    End Function
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim W_週間DBデータ As New c週間DB_データ
        W_週間DBデータ.対象_サービス種類 = サービス種類
        With W_週間DBデータ
        End With
        Return W_週間DBデータ
    End Function
    ''' <summary>
    ''' Copies the service type and the night-nursing value into the monthly record.
    ''' </summary>
    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim W_月間DBデータ As New c月間DB_データ
        Dim W_i As Integer
        W_月間DBデータ.対象_サービス種類 = サービス種類
        With W_月間DBデータ
            W_i = fc.ToInt(サービス種類, False)
            .対象_27_夜間看護体制加算 = 夜間看護体制加算
        End With
        Return W_月間DBデータ
    End Function
#End Region

End Class

#End Region

#End Region

#End Region


#Region "検索"

#End Region
