' Builds one billing schedule entry for a short-term group stay, for service type 38 or, through
' the subclass, the preventive variant. The constructor checks the care level, provider, dates and
' flag strings. It looks up the service code, name and unit count, then adds per-day detail rows
' over the stay. It also builds the aggregation and sort keys, and adds one option row per
' selected add-on, each with its own per-day rows. The two overrides copy the stored flag strings
' into weekly or monthly DB records, and Getオプション行リスト reads back the option rows made here.
Option Strict Off
Option Explicit On

Public Class c月間スケジュール38_GH短期
    Inherits c請求_基本

#Region "ストア・プロシジャー"

    Sub New(ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal iCash事業所情報 As cCashJigyosyo, ByRef i公費リスト As List(Of c請求_公費情報), _
            ByVal iサービス開始_日時 As DateTime, ByVal iサービス終了_日時 As DateTime, ByVal i対象日_要介護度 As String, ByVal i医療連携体制加算 As String, ByVal i夜間ケア As String, ByVal i認知症行動心理症状緊急対応 As String, _
            ByVal i30日超過 As String, _
            ByVal i減算指定 As String, _
            ByVal i夜勤勤務条件基準外 As String, ByVal iサービス提供体制強化加算 As String, ByVal iIs若年性認知症受入加算 As Boolean, _
            ByVal i処遇改善加算 As String _
       )
        MyBase.New(i更新キー, iCash事業所情報.PK_サービス事業者, iCash事業所情報.事業所番号, iCash事業所情報.地域区分, iCash事業所情報.事業区分, iCash事業所情報.GetMeisyoByService, iCash事業所情報.GetKobetuMeisyo(iサービス種類_番号), _
                   iCash事業所情報.名称, iCash事業所情報.住所_郵便番号, iCash事業所情報.住所_都道府県 & iCash事業所情報.住所_市区町村 & iCash事業所情報.住所_その他 & iCash事業所情報.住所_その他2, iCash事業所情報.TEL, iCash事業所情報.FAX, iCash事業所情報.GetKobetuWaribiki(iサービス種類_番号), i減算指定, iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号), False, False, iサービス提供体制強化加算, iIs若年性認知症受入加算, i処遇改善加算, False, False, "", CStr(iサービス種類_番号))

        Dim Is介護予防される As Boolean
        Dim 名称 As String = Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)

        ' Any number other than 38 counts as preventive. For example, 39 gives True: the
        ' care-level check then accepts only 要支援１/２, and the medical-coordination check and add-on
        ' are skipped.
        Is介護予防される = (38 <> iサービス種類_番号)

        With Me
            .要介護度 = i対象日_要介護度

            .サービス開始_日時 = iサービス開始_日時
            .サービス終了_日時 = iサービス終了_日時

            .医療連携体制加算 = i医療連携体制加算
            .夜間ケア加算 = i夜間ケア
            .認知症行動心理症状緊急対応 = i認知症行動心理症状緊急対応

            .有無_30日超過 = i30日超過
            ' The flag strings share one convention, in which their first character encodes the
            ' choice. Here "2" marks a stay past 30 days, which later switches the key segment
            ' from "2" to "8".
            .Is30日超スケジュール = ("2" = Mid(.有無_30日超過, 1, 1))
            .夜勤勤務条件基準外 = i夜勤勤務条件基準外

            ErrMsg = ""

            '-------------------
            'エラーチェック
            Dim Is要件未該当 As Boolean
            Dim Issetなし As Boolean
            Dim Is医療連携 As Boolean
            Dim Is夜勤 As Boolean

            'エラーチェック
            Is要件未該当 = (Not mAdo.isNullDate(iサービス開始_日時) AndAlso i対象日_要介護度 <> "要支援１" And i対象日_要介護度 <> "要支援２")
            If Not Is介護予防される Then
                Is要件未該当 = (Not mAdo.isNullDate(iサービス開始_日時) AndAlso i対象日_要介護度 <> "要介護１" And i対象日_要介護度 <> "要介護２" And i対象日_要介護度 <> "要介護３" And i対象日_要介護度 <> "要介護４" And i対象日_要介護度 <> "要介護５")
            End If

            Issetなし = ("" = iCash事業所情報.PK_サービス事業者)
            Dim 開始日 As Boolean = (mAdo.isNullDate(iサービス開始_日時))
            ' An end date that is not after the start is treated the same as a missing one; for
            ' example, a start and end at the same moment both set this.
            Dim 終了日 As Boolean = (mAdo.isNullDate(iサービス終了_日時) OrElse iサービス開始_日時 >= iサービス終了_日時)
            ' Any value not starting with "1" or "2", including an empty string, counts as unset.
            Is医療連携 = ("1" <> Mid(i医療連携体制加算, 1, 1) And "2" <> Mid(i医療連携体制加算, 1, 1))
            Is夜勤 = ("1" <> Mid(i夜勤勤務条件基準外, 1, 1) And "2" <> Mid(i夜勤勤務条件基準外, 1, 1))
            ' In confirmation mode the first failing check sets ErrMsg and returns, leaving the
            ' entry only partly filled. The order of the checks therefore decides which message
            ' the user sees.
            If isErrAssertなし Then
                '---------------------------------------------------
                '確認のエラーチェック
                Dim emsg As String = ""
                If Is要件未該当 = True Then
                    emsg = "指定の日付は、要介護度が異なるため「" & Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号なし) & "」をスケジュールできません"
                    Me.ErrMsg = emsg
                    Exit Sub
                End If
                If Issetなし = True Then
                    emsg = "事業所を指定してください"
                    Me.ErrMsg = emsg
                    Exit Sub
                End If
                If 開始日 = True Then
                    emsg = "開始日を指定してください"
                    Me.ErrMsg = emsg
                    Exit Sub
                End If

                If 終了日 = True Then
                    emsg = "終了日を指定してください"
                    Me.ErrMsg = emsg
                    Exit Sub
                End If
                If Is介護予防される = False Then
                    If Is医療連携 = True Then
                        emsg = "医療連携体制加算を指定してください"
                        Me.ErrMsg = emsg
                        Exit Sub
                    End If
                End If

                '----------------------------------
                '請求エラーチェック
                '----------------------------------
            End If
            ' In the other mode no check stops construction: every failure is recorded as an error
            ' code and the service-code lookup still runs.
            If isErrAssertなし Then
                '---------------------------------------------------
                '確認のエラーチェック
            Else
                If Is要件未該当 = True Then
                    Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)
                End If
                If 開始日 = True Then
                    Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
                End If

                If 終了日 = True Then
                    Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
                End If

                ' A reduction value is accepted when it is empty or contains なし, 超 or 欠; any other
                ' text flags a staffing/capacity error.
                If i減算指定 <> "" And (0 = InStr(i減算指定, "なし") And 0 = InStr(i減算指定, "超") And 0 = InStr(i減算指定, "欠")) Then
                    Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_職員欠員または定員超過)
                End If
                If Is夜勤 = True Then
                    Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_夜勤勤務条件基準外)
                End If
                If Is介護予防される = False Then
                    If Is医療連携 = True Then
                        Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_医療連携体制加算)
                    End If
                End If
                ' Mid of an empty string is "", so a blank 30-day value passes; only a value
                ' starting with something other than "1" or "2" is flagged.
                If "2" <> Mid(i30日超過, 1, 1) And "1" <> Mid(i30日超過, 1, 1) And "" <> Mid(i30日超過, 1, 1) Then
                    Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_短期系_30日超過)
                End If
                '----------------------------------
                '請求エラーチェック
                '----------------------------------
            End If

            Dim サービス名称 As String = ""
            Dim サービスコード As String = ""
            Dim Serviceコード As String = ""
            Dim 単位数 As Integer = 0
            Dim 予備 As String = ""
            ' The lookup fills サービス名称, サービスコード and Serviceコード through its output arguments. The
            ' preventive branch uses the preventive facility class.
            If Is介護予防される = False Then
                Ver4対応_サービスコード.Get_38_ServiceCode(.サービス開始_日時, .対象_XX_減算指定, .要介護度, .夜勤勤務条件基準外, _
                サービス名称, サービスコード, Serviceコード, iCash事業所情報.詳細_短期痴呆共同_施設区分)
            Else
                Ver4対応_サービスコード.Get_39_ServiceCode(.サービス開始_日時, .対象_XX_減算指定, .要介護度, .夜勤勤務条件基準外, _
                サービス名称, サービスコード, Serviceコード, iCash事業所情報.詳細_介護予防短期痴呆共同_施設区分)
            End If

            ' In confirmation mode a non-empty Serviceコード is shown as the error text itself.
            If isErrAssertなし And Serviceコード <> "" Then
                Me.ErrMsg = Serviceコード
                Exit Sub
            End If

            If "" = サービスコード Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
            End If
            .サービスコード = サービスコード
            ' The converted name is stored before the master lookup below reuses the local
            ' variable, so that lookup only feeds the empty-name check.
            .サービス名称 = .Convertサービス名称(サービス名称)

            ' The master key is service type followed by code, for example "38" & "1111" gives
            ' "381111". A blank result or zero units records an error, but construction goes on.
            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(.サービス開始_日時, .サービス種類 & .サービスコード, サービス名称, 単位数)

            If サービス名称 = "" Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
            End If
            If 単位数 = 0 Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
            End If

            .サービス単位数 = 単位数

            Dim l公費リスト As List(Of c請求_公費情報) = Adj公費リスト(iサービス種類_番号, i公費リスト)

            ' The main row gets one detail entry per date in the start-to-end range, with the
            ' adjusted public-funding list.
            Call Add明細行_日付リスト(Me, .サービス開始_日時, .サービス終了_日時, , l公費リスト, True)

            Dim 短期単位数 As String = "2"
            If .Is30日超スケジュール Then
                短期単位数 = "8"
            End If
            ' For example, provider "0000000001", not past 30 days, type "38" and code "1111" give
            ' "0000000001.2.1.38.1111".
            .利用提供票用集計キー = .事業所番号 & "." & 短期単位数 & ".1." & .サービス種類 & "." & .サービスコード
            ' Leading with 短期単位数 and a fixed ".23:59." keeps stays past 30 days sorted after the
            ' normal ones.
            .画面表示用ソートキー = 短期単位数 & ".23:59." & CStr(iサービス種類_番号) & "." & .FK_事業所 & "." & .サービスコード

            ' Option rows use segment 5 where the main row uses 1, so add-ons aggregate separately
            ' from the base service.
            Dim SS As String = "." & 短期単位数 & ".5."

            Dim code1 As String
            code1 = ""

            ' Night care picks variant Ⅰ only when the provider's facility class for this service
            ' number converts to 1; any other value gives Ⅱ.
            If "2" = Mid(.夜間ケア加算, 1, 1) Then
                If 1 = ToInt(iCash事業所情報.f_Get事象優先_事業所体制_施設区分(iサービス種類_番号, 0), False) Then
                    code1 = Code夜間ケア加算Ⅰ
                Else
                    code1 = Code夜間ケア加算Ⅱ
                End If
                ' The row must be added before the next line, because that line fetches the last
                ' element (Count - 1) to attach its dates.
                Me.オプション行リスト.Add(New c請求_基本(Me, code1, .事業所番号 & SS & .サービス種類 & "." & code1, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき))
                Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, , l公費リスト, True)
            End If

            If Is介護予防される = False Then
                ' This add-on uses the literal code "1600" rather than the shared Code医療連携体制加算
                ' field.
                If "2" = Mid(.医療連携体制加算, 1, 1) Then
                    code1 = "1600"
                    Me.オプション行リスト.Add(New c請求_基本(Me, code1, .事業所番号 & SS & .サービス種類 & "." & code1, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき))
                    Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, , l公費リスト, True)
                End If
            End If

            If "2" = Mid(.認知症行動心理症状緊急対応, 1, 1) Then
                code1 = Code認知症緊急対応加算
                ' Unlike the other add-ons, this row is created with the 月7回限度 calculation unit.
                Me.オプション行リスト.Add(New c請求_基本(Me, code1, .事業所番号 & SS & .サービス種類 & "." & code1, Me.Is30日超スケジュール, en.スケジュール_算定単位.月7回限度))
                Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, , l公費リスト, True)
            End If
            ' This check reads the base-class field, not the Boolean constructor argument.
            If "2" = Mid(.対象_XX_若年性認知症利用者受入加算, 1, 1) Then
                code1 = Code若年性認知症利用者受入加算
                Me.オプション行リスト.Add(New c請求_基本(Me, code1, .事業所番号 & SS & .サービス種類 & "." & code1, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき))
                Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, , l公費リスト, True)
            End If

            ' Only the first character is tested, so values 2, 3 and 4 select tiers Ⅰ, Ⅱ and Ⅲ and
            ' at most one tier is added.
            If "2" = Mid(.対象_XX_サービス提供体制強化, 1, 1) Then
                code1 = Codeサービス提供体制加算Ⅰ
                Me.オプション行リスト.Add(New c請求_基本(Me, code1, .事業所番号 & SS & .サービス種類 & "." & code1, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき))
                Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, , l公費リスト, True)
            End If
            If "3" = Mid(.対象_XX_サービス提供体制強化, 1, 1) Then
                code1 = Codeサービス提供体制加算Ⅱ
                Me.オプション行リスト.Add(New c請求_基本(Me, code1, .事業所番号 & SS & .サービス種類 & "." & code1, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき))
                Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, , l公費リスト, True)
            End If
            If "4" = Mid(.対象_XX_サービス提供体制強化, 1, 1) Then
                code1 = Codeサービス提供体制加算Ⅲ
                Me.オプション行リスト.Add(New c請求_基本(Me, code1, .事業所番号 & SS & .サービス種類 & "." & code1, Me.Is30日超スケジュール, en.スケジュール_算定単位.一回につき))
                Call Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), .サービス開始_日時, .サービス終了_日時, , l公費リスト, True)
            End If

        End With


    End Sub


    ''' <summary>
    ''' These shared codes are read by the constructor when it adds option rows. Nothing in this
    ''' class assigns them, so they need values before any schedule is built.
    ''' </summary>
    Public Shared Code夜間ケア加算Ⅰ As String
    Public Shared Code夜間ケア加算Ⅱ As String
    Public Shared Code医療連携体制加算 As String
    Public Shared Code退居時相談援助加算 As String
    Public Shared Code認知症専門ケア加算1 As String
    Public Shared Code認知症専門ケア加算2 As String
    Public Shared Code認知症緊急対応加算 As String
    Public Shared Code若年性認知症利用者受入加算 As String
    Public Shared Codeサービス提供体制加算Ⅰ As String
    Public Shared Codeサービス提供体制加算Ⅱ As String
    Public Shared Codeサービス提供体制加算Ⅲ As String
    Public Shared Code処遇改善加算Ⅰ As String
    Public Shared Code処遇改善加算Ⅱ As String
    Public Shared Code処遇改善加算Ⅲ As String



#End Region

#Region "ユーザー インターフェイス"
    ''' <summary>
    ''' Indexes outside 0 to Count-1, such as -1 or Count, return Nothing instead of throwing.
    ''' </summary>
    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        If 0 <= i行番号 AndAlso i行番号 < オプション行リスト.Count Then
            Return オプション行リスト(i行番号)
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' These hold the raw selection strings passed to the constructor; only their first character
    ''' is interpreted.
    ''' </summary>
    Public 要介護度 As String
    Public 有無_30日超過 As String = ""
    Public 医療連携体制加算 As String = ""
    Public 夜勤勤務条件基準外 As String = ""

    Public 認知症行動心理症状緊急対応 As String = ""
    Public 夜間ケア加算 As String = ""

    Public オプション行リスト As New List(Of c請求_基本)

#End Region

#Region "ユーザー インターフェイス"
    ''' <summary>
    ''' Only the service type is set on the weekly record; none of the add-on flags are carried
    ''' over.
    ''' </summary>
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim s週間DB As New c週間DB_データ
        s週間DB.対象_サービス種類 = Me.サービス種類
        With s週間DB

        End With
        Return s週間DB
    End Function

    ''' <summary>
    ''' The same stored flag strings are copied for whichever day is asked for.
    ''' </summary>
    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim s月間DB As New c月間DB_データ

        s月間DB.対象_サービス種類 = Me.サービス種類

        With s月間DB
            Dim サービス種類 As Integer = ToInt(Me.サービス種類, False)

            .対象_3X_医療連携 = Me.医療連携体制加算
            .対象_3X_夜間ケア加算 = Me.夜間ケア加算

            '短期系
            .対象_短期_認知症行動心理症状緊急対応 = Me.認知症行動心理症状緊急対応
            .対象_XX_サービス提供体制強化加算 = Me.対象_XX_サービス提供体制強化
            .対象_XX_若年性認知症利用者受入加算 = Me.対象_XX_若年性認知症利用者受入加算

        End With

        Return s月間DB
    End Function

#End Region

End Class

''' <summary>
''' This preventive variant reuses the whole base construction path.
''' </summary>
Public Class c月間スケジュール39_予防GH短期
    Inherits c月間スケジュール38_GH短期

#Region "ストア・プロシジャー"

#End Region

    Sub New(ByVal iサービス種類_番号 As Integer, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), _
            ByVal iサービス開始_日時 As DateTime, ByVal iサービス終了_日時 As DateTime, _
            ByVal i要介護度 As String, ByVal i夜間ケア As String, ByVal i認知症行動心理症状緊急対応 As String, _
            ByVal i30日超過 As String, _
            ByVal i減算指定 As String, _
            ByVal i夜間勤務条件基準外 As String, ByVal iサービス提供体制強化加算 As String, ByVal iIs若年性認知症受入加算 As Boolean, _
            ByVal i処遇改善加算 As String _
       )
        ' An empty medical-coordination value is passed. For a non-38 number the base skips both
        ' the check and the add-on, so no error is raised.
        MyBase.New(iサービス種類_番号, isErrAssertなし, i更新キー, iCash事業所情報, i公費リスト, _
              iサービス開始_日時, iサービス終了_日時, _
              i要介護度, "", i夜間ケア, i認知症行動心理症状緊急対応, i30日超過, _
              i減算指定, _
              i夜間勤務条件基準外, iサービス提供体制強化加算, iIs若年性認知症受入加算, i処遇改善加算)
    End Sub

#Region "ユーザー インターフェイス"


#End Region

End Class
