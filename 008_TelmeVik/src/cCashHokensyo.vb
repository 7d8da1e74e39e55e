Imports TelmeVik.fc.s文字関係

''' <summary>
''' Cached insurance certificate of one client: validity periods, care level, dementia grade,
''' support offices, benefit limits and benefit restrictions.
''' </summary>
Public Class cCashHokensyo
    Public 更新キー As String
    Public PK_Hokensyo As String = ""
    Private m内部_KaisiBi As Date = Nothing
    Private m内部_syuryoBi As Date = Nothing
    Public hyojiKaisiBi As Date = Nothing
    Public hyojiSyuryoBi As Date = Nothing
    Public 保険者番号が異なるときの_認定の有効期間_開始日 As Date
    Public 保険者番号が異なるときの_認定の有効期間_終了日 As Date


    ''' <summary>
    ''' When the flag is set and the internal date is filled, the internal date is used. Otherwise
    ''' the date for a different insurer number is used, then the display date, and finally the
    ''' internal date, which may be empty.
    ''' </summary>
    Public Property kaisiBi(Optional ByVal is内部の請求用期間を使用する As Boolean = False) As Date
        Get
            If is内部の請求用期間を使用する Then
                If Not mAdo.isNullDate(m内部_KaisiBi) Then Return m内部_KaisiBi
            End If
            If Not mAdo.isNullDate(保険者番号が異なるときの_認定の有効期間_開始日) Then
                Return 保険者番号が異なるときの_認定の有効期間_開始日
            Else
                If Not mAdo.isNullDate(hyojiKaisiBi) Then
                    Return hyojiKaisiBi
                Else
                    Return m内部_KaisiBi
                End If
            End If
        End Get
        Set(ByVal value As Date)
            ' Only the internal date is written. A read without the flag can return a different
            ' date from the one just set whenever the display or different-insurer date is filled.
            m内部_KaisiBi = value
        End Set
    End Property
    Public Property syuryoBi(Optional ByVal is内部の請求用期間を使用する As Boolean = False) As Date
        Get
            If is内部の請求用期間を使用する Then
                If Not mAdo.isNullDate(m内部_syuryoBi) Then Return m内部_syuryoBi
            End If
            If Not mAdo.isNullDate(保険者番号が異なるときの_認定の有効期間_終了日) Then
                Return 保険者番号が異なるときの_認定の有効期間_終了日
            Else
                If Not mAdo.isNullDate(hyojiSyuryoBi) Then
                    Return hyojiSyuryoBi
                Else
                    Return m内部_syuryoBi
                End If
            End If
        End Get
        Set(ByVal value As Date)
            ' As with kaisiBi, only the internal date changes, so a read without the flag may
            ' return another date.
            m内部_syuryoBi = value
        End Set
    End Property
    Public ReadOnly Property Is認知症() As Boolean
        Get
            ' "", "不明", "自立", "Ⅰ" and anything starting with "Ⅱ" give False. Any other value, such
            ' as one starting with "Ⅲ", gives True.
            Select Case Me.認知症
                Case "", "不明", "自立"
                Case "Ⅰ"
                Case Else
                    If Mid(Me.認知症, 1, 1) = "Ⅱ" Then
                    Else
                        Return True
                    End If
            End Select
            Return False
        End Get
    End Property
    Public ReadOnly Property aDebug As String
        Get
            Dim rVal As String = ""
            Dim aLink As String = ""
            ' The link part is the text before the first "_", taken only when "_" is at position 2
            ' or later. "12_3" gives "12". A leading "_" or no "_" gives an empty link.
            If InStr(PK_Hokensyo, "_") > 1 Then
                aLink = Mid(PK_Hokensyo, 1, InStr(PK_Hokensyo, "_") - 1)
            Else
                aLink = ""
            End If
            rVal = aLink & " " & HokensyaNo & ":" & HihoNo
            ' This reads without the flag, so it shows the dates by the display priority, not the
            ' internal billing period.
            rVal &= " 有効期間：" & fc.d日付関係.__和暦YMD_MyDate内部用(kaisiBi, "") & "～" & fc.d日付関係.__和暦YMD_MyDate内部用(syuryoBi, "")
            rVal &= " 区分:" & Me.Yokaigodo
            rVal &= " 支援事:" & SiteiJigyosyoNo43_Jno & " " & fc.d日付関係.__和暦YMD_MyDate内部用(SiteiJigyosyoNo43_KaisiBi, "")
            Return rVal
        End Get
    End Property
    Public IsTajigyosyo As Boolean = False
    Public TajigyosyoColor As Color = Color.White
    Public IsYobo As Boolean = False
    Public HokatuJigyosyoNo As String = ""
    Public HokatuSemonninNo As String = ""
    Public HokensyaNo As String = ""
    Public HihoNo As String = ""
    Public Yokaigodo As String = ""
    Public SinseiKubun As String = ""
    ''' <summary>
    ''' Date fields set to Nothing hold the default Date value until filled.
    ''' </summary>
    Public NinteiBi As Date = Nothing
    Public Sinsakai As String = ""
    Public JigyosyoNo43_Jno_1 As String = ""
    Public JigyosyoNo43_Tanto_1 As String = ""
    Public JigyosyoNo43_KaisiBi_1 As Date = Nothing
    Public JigyosyoNo43_Jno_2 As String = ""
    Public JigyosyoNo43_Tanto_2 As String = ""
    Public JigyosyoNo43_KaisiBi_2 As Date = Nothing
    Public JigyosyoNo43_Jno_3 As String = ""
    Public JigyosyoNo43_Tanto_3 As String = ""
    Public JigyosyoNo43_KaisiBi_3 As Date = Nothing
    Public SiteiJigyosyoNo43_Jno As String = ""
    Public SiteiJigyosyoNo43_Tanto As String = ""
    Public SiteiJigyosyoNo43_KaisiBi As Date = Nothing
    Public Syuruibetu_ServiceSyurui_1 As String = ""
    Public Syuruibetu_GendoGaku_1 As Integer = 0
    Public Syuruibetu_ServiceSyurui_2 As String = ""
    Public Syuruibetu_GendoGaku_2 As Integer = 0
    Public Syuruibetu_ServiceSyurui_3 As String = ""
    Public Syuruibetu_GendoGaku_3 As Integer = 0
    Public KyufuSeigen_Kubun_1 As String = ""
    Public KyufuSeigen_KaisiBi_1 As Date = Nothing
    Public KyufuSeigen_SyuryoBi_1 As Date = Nothing
    Public kyufuSeigen_KyufuRitu_1 As Integer = 0
    Public KyufuSeigen_Kubun_2 As String = ""
    Public KyufuSeigen_KaisiBi_2 As Date = Nothing
    Public KyufuSeigen_SyuryoBi_2 As Date = Nothing
    Public kyufuSeigen_KyufuRitu_2 As Integer = 0
    Public KyufuSeigen_Kubun_3 As String = ""
    Public KyufuSeigen_KaisiBi_3 As Date = Nothing
    Public KyufuSeigen_SyuryoBi_3 As Date = Nothing
    Public kyufuSeigen_KyufuRitu_3 As Integer = 0
    Public SiteiKyufuSeigen_Kubun As String = ""
    Public SiteiKyufuSeigen_KaisiBi As Date = Nothing
    Public SiteiKyufuSeigen_SyuryoBi As Date = Nothing
    Public SiteikyufuSeigen_KyufuRitu As Integer = 0
    Public 認知症 As String = ""
End Class
