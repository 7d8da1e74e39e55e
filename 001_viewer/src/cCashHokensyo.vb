''' <summary>
''' Carries one record of insurance-related data as public fields that callers read and set
''' directly, with no methods or checks. Several blocks come as three numbered copies (_1 to _3) of
''' the same fields, for example Jno, Tanto and KaisiBi, plus a matching Sitei copy without a
''' number, so code handling one copy usually has to handle the others alike. Date fields set to
''' Nothing start as the default Date, 1 January of year 1 at midnight; Boolean fields set to
''' Nothing start as False, amounts start at 0, strings start empty rather than null, and
''' TajigyosyoColor starts as White. cCashComparer recognizes instances by type and reads fields
''' from them by name through reflection.
''' </summary>
Public Class cCashHokensyo
    Public PK_Hokensyo As String = ""
    Public kaisiBi As Date = Nothing
    Public syuryoBi As Date = Nothing
    Public hyojiKaisiBi As Date = Nothing
    Public hyojiSyuryoBi As Date = Nothing
    Public IsTajigyosyo As Boolean = Nothing
    Public TajigyosyoColor As System.Drawing.Color = System.Drawing.Color.White
    Public IsYobo As Boolean = Nothing
    '1 予防 True
    '0 それ以外のケース
    Public HokatuJigyosyoNo As String = ""
    Public HokatuSemonninNo As String = ""
    Public HokensyaNo As String = ""
    Public HihoNo As String = ""
    Public Yokaigodo As String = ""
    Public SinseiKubun As String = ""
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

End Class
