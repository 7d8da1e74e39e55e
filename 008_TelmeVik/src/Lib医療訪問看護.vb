''' <summary>
''' Holds shared constants and helpers for medical-insurance home nursing: priority numbers,
''' category strings, print cell tag keys, a notice about copying H26 March schedules into April,
''' and conversions between 療養費 text and c医療_月間DB_データ.en療養費区分. The get and set functions convert in
''' opposite directions, and the text form is the enum's number, a dot and its name.
''' check基本療養費_割当済み_At予定スケジュール画面 scans a month's schedule list for an entry timed exactly like the
''' clicked item and returns the master name found for its service code.
''' </summary>
Public Class Lib医療訪問看護
    'V5.0
    Public Const H26年3月から4月_スケジュール複写時の注意メッセージ As String = "訪問看護（医療保険）はH26年4月制度改正がありました。 " & ControlChars.NewLine &
"訪問看護基本療養費Ⅱ、精神科訪問看護基本療養費Ⅲ、訪問看護管理療養費の算定条件が変更になったほか、新しい加算が増えています。 " & ControlChars.NewLine &
"改正前のH26年3月スケジュールを4月に複写する際、新たな算定条件への自動変換・自動設定はできません。 " & ControlChars.NewLine &
"複写後、月間個人予定や月間個人実績画面で作成されたスケジュールを確認・変更してください。 "

    Public MustInherit Class enum医療公費_優先度

        Public Const 生活保護_法別番号 As String = "12"
        ''' <summary>
        ''' Local public-expense priorities start at 20, the two V4-era public expenses take 50 and
        ''' 55, and 99 is the top.
        ''' </summary>
        Public Const 優先度_ローカル公費開始No As Integer = 20
        Public Const 優先度_V4時の公費1 As Integer = 50
        Public Const 優先度_V4時の公費2 As Integer = 55
        Public Const 優先度_MaxNo As Integer = 99


    End Class

    Public MustInherit Class enum医療公費_優先区分
        '医療 vs 公費
        Public Const 医療保険 As String = "医療保険"
        Public Const 公費 As String = "公費"
    End Class

    Public MustInherit Class enum機能強化型_区分
        Public Const 機能強化型_区分_なし As String = "1.なし"
        Public Const 機能強化型_区分_1 As String = "2.機能強化型1"
        Public Const 機能強化型_区分_2 As String = "3.機能強化型2"
    End Class

    Public MustInherit Class enum基準告示第２の１に規定する疾病等の有無_値
        Public Const なし As String = "0.なし"
        Public Const 有 As String = "1.有"
        Public Const 別表7 As String = "1.別表7"
        Public Const 別表8 As String = "2.別表8"
    End Class

    'V5.0
    Public Shared Function get療養費区分ForDBデータ(ByVal val療養費 As String) As c医療_月間DB_データ.en療養費区分
        ' Converted values of 10 and 11 are mapped by hand, and any other value is cast straight
        ' to the enum.
        If fc.ToInt(val療養費, False) = 10 Then
            Return c医療_月間DB_データ.en療養費区分.療養費Ⅱ
        ElseIf fc.ToInt(val療養費, False) = 11 Then
            Return c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ
        Else
            ' Text with the 4 prefix for 情報提供療養費 is rewritten to the 8 prefix, so it is cast as 8.
            If val療養費 = "4.情報提供療養費" Then
                val療養費 = "8.情報提供療養費"
            End If
            Return CType(fc.ToInt(val療養費, False), c医療_月間DB_データ.en療養費区分)
        End If
    End Function
    'V5.0
    Public Shared Function set療養費区分ForDBデータ(ByVal val療養費 As c医療_月間DB_データ.en療養費区分) As String
        Return CStr(CInt(val療養費)) + "." + CType(val療養費, c医療_月間DB_データ.en療養費区分).ToString
    End Function

    'V5.0 V8.2 clickObj As c予定スケジュール_基本 -> c請求_基本
    Public Shared Function check基本療養費_割当済み_At予定スケジュール画面(ByVal w医療_月間スケジュールリスト As List(Of c医療_月間DB_データ), ByVal clickObj As c請求_基本) As String
        Dim commentOut As String = ""
        Dim temp単位数 As Integer = 0
        For Each revise As c医療_月間DB_データ In w医療_月間スケジュールリスト
            ' Entries of 情報提供療養費 or ターミナルケア療養費 are skipped. Only the remaining entries whose start
            ' and end times both equal clickObj's are looked up.
            If revise._療養費区分 = c医療_月間DB_データ.en療養費区分.情報提供療養費 OrElse revise._療養費区分 = c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 Then
            Else
                '開始終了時間が等しい場合
                If clickObj.サービス開始_日時 = revise.サービス開始日時 AndAlso
                            (clickObj.サービス終了_日時 = revise.サービス終了日時) Then

                    Dim str = String.Empty
                    Ver4対応_サービスコード.Get_03_ServiceCode_医療(revise.サービス開始日時,
                revise.療養費区分, revise.資格者区分, revise._回数, "", str, String.Empty, revise._Minute提供時間)
                    ' The service code from the previous call is prefixed with "13" for the name
                    ' lookup. The loop stops at the first entry that gives a non-empty name, and
                    ' "" is returned when none does.
                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(revise.サービス開始日時, "13" & str, commentOut, temp単位数)

                    If Not String.IsNullOrEmpty(commentOut) Then
                        Exit For
                    End If
                End If
            End If
        Next
        Return commentOut
    End Function

    Public MustInherit Class 印刷CellTag_様式第一_P2
        Public Const 公費と医保の併用_生保_控除額 As String = "公費と医保の併用_生保_控除額"
        Public Const 公費と医保の併用_その他_控除額 As String = "公費と医保の併用_その他_控除額"
        Public Const 公費と公費の併用_生保_控除額 As String = "公費と公費の併用_生保_控除額"
        Public Const 公費と公費の併用_その他_控除額 As String = "公費と公費の併用_その他_控除額"
        Public Const 公費と公費の併用_2_3行目_その他_控除額 As String = "公費と公費の併用_2_3行目_その他_控除額"
        Public Const 公費単独_生保_控除額 As String = "公費単独_生保_控除額"
        Public Const 公費単独_その他_控除額 As String = "公費単独_その他_控除額"
    End Class

End Class
