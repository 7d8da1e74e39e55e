' Builds one billing schedule line per home medical-guidance visit, using start and end times,
' plus a preventive variant that reuses it unchanged. The constructor stores the qualification and
' fee options and validates the office and times. It looks up the service code with Get_31 for
' type 31 and Get_34 otherwise, then reads the name and units from the master and adds detail
' rows. The monthly cap in 算定単位 depends on the qualification class and, for class 3, on the
' pharmacist and cancer-patient options. No add-on lines are built.
Option Strict Off
Option Explicit On
Imports System.Collections.Generic
#Region "医療系"

#Region "医療  療養指導"

#Region "療養指導"

Public Class c月間スケジュール31_療養指導 : Inherits c請求_基本
#Region "定数"
    ''' <summary>
    ''' Raw option values from the caller. For 薬学的管理指導, がん患者 and 准看護師, a leading "2" is passed to
    ''' the lookup as True.
    ''' </summary>
    Public 資格者区分 As String = ""
    Public 指導費区分 As String = ""
    Public 医療機関または薬局の薬剤師 As String = ""
    Public 薬学的管理指導 As String = ""
    Public 情報未提供減算 As String = ""
    Public がん患者 As String = ""
    Public 准看護師 As String = ""

    '24.3改正
    Public 週間データ用_曜日 As String = ""
#End Region

    Public Sub New(ByVal iサービス種類_番号 As Integer,
    ByVal isErrAssertなし As Boolean,
    ByVal i更新キー As String,
        ByVal iCash事業所情報 As cCashJigyosyo,
        ByVal i公費リスト As List(Of c請求_公費情報),
        ByVal iサービス開始_日時 As DateTime,
        ByVal iサービス終了_日時 As DateTime,
        ByVal i資格者区分 As String,
        ByVal i指導費区分 As String,
        ByVal i薬学的管理指導 As String,
        ByVal iがん患者 As String,
        ByVal i医療機関または薬局の薬剤師 As String,
        ByVal i准看護師 As String,
       ByVal iIs同一建物居住減算 As Boolean)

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
                  "",
                  iCash事業所情報.GetKobetuTokutiKasan(iサービス種類_番号),
                  False,
        False,
             "",
        False,
             "",
        iIs同一建物居住減算,
        False,
                    "",
                    CStr(iサービス種類_番号))

        Dim W_サービス名称 As String = c請求_基本.Getサービス種類名称(iサービス種類_番号, en.Getサービス種類名称_オプション.番号つき)
        ' True for any type other than 31, which selects the Get_34 lookup below.
        Dim IsErrTest As Boolean = (31 <> iサービス種類_番号)

        With Me
            ' First setting of the cap, taken from the first character of the class. The block
            ' after the code lookup starts again from 一回につき and applies the same rules to the
            ' integer value, so that later value is the one that remains.
            If "1" = Mid(i資格者区分, 1, 1) Then
                .算定単位 = en.スケジュール_算定単位.月2回限度
            ElseIf "2" = Mid(i資格者区分, 1, 1) Then
                .算定単位 = en.スケジュール_算定単位.月2回限度
            ElseIf "3" = Mid(i資格者区分, 1, 1) Then

                ' For class 3, a pharmacist value of 2 gives 月4回限度, raised to 月8回限度 when the
                ' cancer-patient value is also 2. Any other pharmacist value gives 月2回限度, whatever
                ' the cancer-patient value is.
                If 2 = fc.ToInt(i医療機関または薬局の薬剤師, False) Then
                    .算定単位 = en.スケジュール_算定単位.月4回限度
                    If 2 = fc.ToInt(iがん患者, False) Then
                        .算定単位 = en.スケジュール_算定単位.月8回限度
                    End If
                Else
                    .算定単位 = en.スケジュール_算定単位.月2回限度
                End If

            ElseIf "4" = Mid(i資格者区分, 1, 1) Then
                .算定単位 = en.スケジュール_算定単位.月2回限度
            ElseIf "5" = Mid(i資格者区分, 1, 1) Then
                .算定単位 = en.スケジュール_算定単位.月4回限度
            End If

            .サービス開始_日時 = iサービス開始_日時
            .サービス終了_日時 = iサービス終了_日時

        End With

        Dim W_SVD As String = ""
        Dim W_SVC As String = ""
        Dim W_SVN As String = ""
        Dim W_単位数 As Integer = 0
        Dim W_wari As String = ""

        With Me
            .資格者区分 = i資格者区分
            .指導費区分 = i指導費区分
            .薬学的管理指導 = i薬学的管理指導
            .がん患者 = iがん患者
            .医療機関または薬局の薬剤師 = i医療機関または薬局の薬剤師
            .准看護師 = i准看護師
        End With
        ErrMsg = ""
        Dim IsErr_事業所 As Boolean = ("" = iCash事業所情報.PK_サービス事業者)
        Dim IsErr_開始日 As Boolean = mAdo.isNullDate(iサービス開始_日時)
        ' The end must be strictly after the start, so equal times count as an error.
        Dim IsErr_終了日 As Boolean = mAdo.isNullDate(iサービス終了_日時) OrElse (iサービス開始_日時 >= iサービス終了_日時)

        ' In message mode, the first failure returns before the code lookup. In the other mode,
        ' each failure, including a missing office, adds an error code.
        If isErrAssertなし Then
            If IsErr_事業所 Then
                ErrMsg = "事業所を指定してください"
                Exit Sub
            ElseIf IsErr_開始日 Then
                ErrMsg = "開始時間を指定してください"
                Exit Sub
            ElseIf IsErr_終了日 Then
                ErrMsg = "終了時間を指定してください"
                Exit Sub
            End If
        Else
            If IsErr_事業所 Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
            End If
            If IsErr_開始日 Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
            End If
            If IsErr_終了日 Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
            End If
        End If

        If Not IsErrTest Then
            Ver4対応_サービスコード.Get_31_ServiceCode(Me.資格者区分, Me.指導費区分, "2" = Mid(Me.薬学的管理指導, 1, 1), "2" = Mid(Me.がん患者, 1, 1), Me.医療機関または薬局の薬剤師, "2" = Mid(Me.准看護師, 1, 1), Me.Is同一建物居住減算, Me.サービス開始_日時, Me.サービス終了_日時, _
                                             W_SVD, W_SVC, W_SVN) '2012 4 add
        Else
            Ver4対応_サービスコード.Get_34_ServiceCode(Me.資格者区分, Me.指導費区分, "2" = Mid(Me.薬学的管理指導, 1, 1), "2" = Mid(Me.がん患者, 1, 1), Me.医療機関または薬局の薬剤師, "2" = Mid(Me.准看護師, 1, 1), Me.Is同一建物居住減算, Me.サービス開始_日時, Me.サービス終了_日時, _
            W_SVD, W_SVC, W_SVN) '2012 4 add
        End If
        ' A lookup message aborts only in message mode. Otherwise an empty code is recorded as an
        ' error and construction continues.
        If isErrAssertなし And W_SVN <> "" Then
            ErrMsg = W_SVN
            Exit Sub
        End If
        If ("" = W_SVC) Then
            Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
        End If
        With Me
            .サービス名称 = W_SVD
            .サービスコード = W_SVC
            .摘要 = ""
            ' The master name replaces only the local W_SVD for the check. サービス名称 keeps the name
            ' from the lookup.
            Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(.サービス開始_日時, .サービス種類 & W_SVC, W_SVD, W_単位数)
            If "" = W_SVD Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
            End If
            If 0 = W_単位数 Then
                Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)
            End If
            .サービス単位数 = W_単位数

            ' Resets the cap to per-visit before the class rules run, so a class outside 1–5 ends
            ' as 一回につき.
            .算定単位 = en.スケジュール_算定単位.一回につき
            If 1 = fc.ToInt(.資格者区分, False) Then
                .算定単位 = en.スケジュール_算定単位.月2回限度
            End If
            If 2 = fc.ToInt(.資格者区分, False) Then
                .算定単位 = en.スケジュール_算定単位.月2回限度
            End If
            If 3 = fc.ToInt(.資格者区分, False) Then
                If 2 = fc.ToInt(i医療機関または薬局の薬剤師, False) Then
                    .算定単位 = en.スケジュール_算定単位.月4回限度
                    If 2 = fc.ToInt(iがん患者, False) Then
                        .算定単位 = en.スケジュール_算定単位.月8回限度
                    End If
                Else
                    .算定単位 = en.スケジュール_算定単位.月2回限度
                End If
            End If
            If 4 = fc.ToInt(.資格者区分, False) Then
                .算定単位 = en.スケジュール_算定単位.月2回限度
            End If
            If 5 = fc.ToInt(.資格者区分, False) Then
                .算定単位 = en.スケジュール_算定単位.月4回限度
            End If

            Dim W_cash_rec As List(Of c請求_公費情報)
            W_cash_rec = Adj公費リスト(iサービス種類_番号, i公費リスト)

            ' Registers the visit's detail rows across its date range, using the adjusted
            ' public-expense list.
            Add明細行_日付リスト(Me, .サービス開始_日時, .サービス終了_日時, Integer.MinValue, W_cash_rec, True, 1, False, en.送迎加算_タイプ.なし, "")

            ' Both keys include the start and end times from 時間HM, so visits with the same code at
            ' different times aggregate and sort as separate entries.
            .利用提供票用集計キー = .事業所番号 & ".1.1." & .サービス種類 & "." & .サービスコード & "." & fc.d日付関係.時間HM(サービス開始_日時, False) & "." & fc.d日付関係.時間HM(サービス終了_日時, False)
            .画面表示用ソートキー = "1." & fc.d日付関係.時間HM(サービス開始_日時, False) & "." & fc.d日付関係.時間HM(サービス終了_日時, False) & "." & iサービス種類_番号 & "." & .FK_事業所 & ".." & .サービスコード
        End With
    End Sub

#Region "オーバーライド"
    ''' <summary>
    ''' No add-on lines exist, so every index returns Nothing.
    ''' </summary>
    Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
        Return Nothing
    End Function
    ''' <summary>
    ''' Only the service type is copied into the weekly record.
    ''' </summary>
    Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
        Dim W_週間DBデータ As New c週間DB_データ
        W_週間DBデータ.対象_サービス種類 = サービス種類
        With W_週間DBデータ
        End With
        Return W_週間DBデータ
    End Function

    ''' <summary>
    ''' Only the service type is copied into the monthly record.
    ''' </summary>
    Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
        Dim W_月間DBデータ As New c月間DB_データ
        W_月間DBデータ.対象_サービス種類 = サービス種類
        With W_月間DBデータ
        End With
        Return W_月間DBデータ
    End Function
#End Region


End Class

#End Region

#End Region


#Region "検索"

#End Region


#Region "検索"

#End Region

#End Region


#Region "介護予防 療養指導"


#End Region


''' <summary>
''' Preventive variant that forwards all arguments unchanged. The type number it is given decides
''' between Get_34 and Get_31 in the parent.
''' </summary>
Public Class c月間スケジュール34_予防療養指導 : Inherits c月間スケジュール31_療養指導

    Public Sub New(ByVal iサービス種類_番号 As Integer,
      ByVal isErrAssertなし As Boolean,
      ByVal i更新キー As String,
       ByVal iCash事業所情報 As cCashJigyosyo,
       ByVal i公費リスト As List(Of c請求_公費情報),
       ByVal iサービス開始_日時 As DateTime,
       ByVal iサービス終了_日時 As DateTime,
       ByVal i資格者区分 As String,
       ByVal i指導費区分 As String,
       ByVal i薬学的管理指導 As String,
       ByVal iがん患者 As String,
       ByVal i医療機関または薬局の薬剤師 As String,
       ByVal i准看護師 As String,
      ByVal iIs同一建物居住減算 As Boolean)

        MyBase.New(iサービス種類_番号, isErrAssertなし, i更新キー, iCash事業所情報, i公費リスト, iサービス開始_日時, iサービス終了_日時, i資格者区分, i指導費区分, i薬学的管理指導, iがん患者, i医療機関または薬局の薬剤師, i准看護師, iIs同一建物居住減算)

    End Sub

End Class
