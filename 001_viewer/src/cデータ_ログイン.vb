' Loads one staff member's login record from the staff master table into public fields, and looks
' up the office's server administrator. LoadData builds the query for a staff code and hands the
' open recordset to LoadData_Ado. LoadData_Ado copies the columns into the fields, fills the two
' per-service arrays by service-type number, and copies each permission flag into its Old
' counterpart. LoadData then always calls GetAdminInf, whether or not a row was found. A caller
' that already holds a positioned cAdo_FcV2 recordset can call LoadData_Ado directly, and
' GetTantoService and GetKengenService read the private arrays by the same numeric index after
' loading.
Option Strict Off
Option Explicit On

''' <summary>
''' ログイン確認
''' </summary>
''' <remarks></remarks>
Public Class cデータ_ログイン
    Private Const SERVICE_KENGEN = "/11/12/13/14/15/16/17/21/31/32/33/71/72/73"
    ''' <summary>
    ''' Holds the staff code of the last loaded record. LoadData_Ado sets it from the row, and
    ''' LoadData then sets it to the key it was given when a row is found.
    ''' </summary>
    Private mKey As String

    Public IsYuko As Boolean
    Public MukoRiyu As String
    Public SyokuinCode As String                        '存在している事業所の職員コード
    Public SeiFurigana As String                        '姓・ふりがな
    Public MeiFurigana As String                        '名・ふりがな
    Public Sei As String                                '職員名称_姓
    Public Mei As String                                '職員名称_名
    Public Sex As String                                '性別
    Public birth As Date                                '生年月日
    Public yubinNo As String                            '郵便番号
    Public ken As String
    Public siku As String
    Public JusyoSonota As String
    Public JusyoSonota2 As String
    Public TEL As String                                '電話番号
    Public FAX As String                                'FAX番号
    Public KeitaiTel As String                          '携帯TEL
    Public KeitaiEmail As String                        ' 携帯メール
    Public Email As String                              ' eメール
    Public SyokuinKubun As String                       '職員区分
    Public SyokuinKubunSonota As String                 'その他の職員区分
    Public SaiyoNengetu As Date                         '採用年月日
    Public SenmonCode As String                         '専門員コード
    ''' <summary>
    ''' Indexed by the service-type number that appears in each column name read in LoadData_Ado;
    ''' for example, 種類15_通所介護 goes to index 15. Indexes that LoadData_Ado never assigns stay
    ''' Nothing.
    ''' </summary>
    Private TantoService(99) As String


    Public IsKengen43 As Boolean                        ' 居宅支援版権限
    ''' <summary>
    ''' Each Old field below receives a copy of its public flag in LoadData_Ado, so right after a
    ''' load both hold the same value until a caller changes the public one.
    ''' </summary>
    Private OldIsKengen43 As Boolean

    Public IsKengenNot43 As Boolean                        ' 居宅サービス提供版権限
    Private OldIsKengenNot43 As Boolean

    Public IsKengenToroku As Boolean                    ' 各種登録権限
    Private OldIsKengenToroku As Boolean

    Public IsKengenSeikyu As Boolean                    ' 請求側権限
    Private OldIsKengenSeikyu As Boolean

    Public Password As String                           'パスワード
    Private OldPassword As String
    Public IsKengenAdmin As Boolean                     'パスワード変更権限
    Private OldIsKengenAdmin As Boolean
    Public IsKengenAdminHelper As Boolean               'Helper変更権限
    Private OldIsKengenAdminHelper As Boolean
    Public IsKengenRiyosya As Boolean                   '利用者権限
    Private OldIsKengenRiyosya As Boolean
    Public IsKengenKoza As Boolean                      '口座引落し権限
    Private OldIsKengenKoza As Boolean

    ''' <summary>
    ''' Read from パスワード変更日; unlike the permission flags and the password, it gets no Old copy.
    ''' </summary>
    Public PassHenkoBi As Date                          '前回パスワード変更日

    Private IsKengenService(99) As Boolean              'サービス権限(RiyosyaList_KaigoServiceByServiceCodeとログイン画面のサービス種類変換といっしょになっているコードから推量して使用されているのはIndexが１１～７３)
    Private OldIsKengenService(99) As Boolean           'サービス権限

    Public AdminCode As String                          '事業所のサーバー管理者コード


    Public Sub New()

    End Sub
    Public Sub Initialize()

    End Sub

    ''' <summary>
    ''' 担当できるサービス
    ''' </summary>
    ''' <param name="Index">1が入所... 数字の末</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetTantoService(ByVal Index As Integer) As String
        ' Index must lie within 0 to 99 or the array access throws IndexOutOfRangeException; slots
        ' with no matching column return Nothing.
        Return TantoService(Index)
    End Function

    ''' <summary>
    ''' 操作できるサービス
    ''' </summary>
    ''' <param name="Index">1が入所...</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetKengenService(ByVal Index As Integer) As Boolean
        ' Same 0 to 99 range; index 0 and any index beyond the stored list return False.
        Return IsKengenService(Index)
    End Function

    Public Sub GetAdminInf()
        ' Takes the first staff row whose 権限_Admin is '1'. The WHERE prefix comes from
        ' mAdo.AdoMakeSqlWhere, and the flag test is appended after it.
        Dim xas As cAdo = _請求viewer.AdoObj_Seq

        ' 事業所のサーバー管理者を求める
        Dim xStr As String = String.Format("Select * From [{0}]{1} [権限_Admin] = '1'", "M_登録情報_職員", mAdo.AdoMakeSqlWhere("", False))
        xas.GetRs(xStr)
        ' Cleared before the check, so when no administrator row exists AdminCode ends as an empty
        ' string rather than keeping an earlier value.
        AdminCode = ""
        If xas.EOF = False Then
            AdminCode = xas.GetString("■職員コード")
        End If
    End Sub

    ''' <summary>
    ''' 基本項目のデータを読み込む
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadData(ByVal key As String)
        Dim xadoObj As cAdo_FcV2 = _請求viewer.AdoObj_FCV2_Seq
        Dim xsql As String
        ' Apostrophes in the key are doubled so they stay inside the quoted SQL literal.
        xsql = String.Format("select * from [{0}] {1} [■職員コード] = '{2}'", "M_登録情報_職員", mAdo.AdoMakeSqlWhere("", False), Replace(key, "'", "''"))

        xadoObj.GetRs(xsql)
        ' When no row matches, every field and mKey keep whatever they held before, but the
        ' administrator lookup below still runs.
        If xadoObj.EOF = False Then
            LoadData_Ado(xadoObj)
            ' Overwrites the code that LoadData_Ado just stored with the key exactly as passed in.
            mKey = key
        End If
        ' 管理者を得る
        GetAdminInf()
    End Sub

    '事前にAdoによる読み込みをしている(遅いため)
    ''' <summary>
    ''' 事前に ado.getrsしている
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <remarks></remarks>
    Public Sub LoadData_Ado(ByVal adoObj As cAdo_FcV2)
        ' Nothing here checks EOF; adoObj must already stand on a staff row, which LoadData checks
        ' before calling.
        With adoObj
            SyokuinCode = .GetString("■職員コード")
            mKey = SyokuinCode

            IsYuko = .GetBoolean("有効フラグ")
            MukoRiyu = .GetString("無効理由")
            SeiFurigana = .GetString("■職員名称_姓F")
            MeiFurigana = .GetString("■職員名称_名F")
            Sei = .GetString("■職員名称_姓")
            Mei = .GetString("■職員名称_名")
            Sex = .GetString("性別")
            birth = .GetDate("生年月日")


            yubinNo = mComSub.GetYubinNo(.GetString("郵便番号"))
            ken = .GetString("都道府県")
            siku = .GetString("市区町村")
            JusyoSonota = .GetString("住所")
            JusyoSonota2 = .GetString("住所その他2")
            TEL = .GetString("自宅電話番号")
            FAX = .GetString("ＦＡＸ番号")
            KeitaiTel = .GetString("携帯電話番号")
            KeitaiEmail = .GetString("携帯メール")
            Email = .GetString("eメール")

            SyokuinKubun = .GetString("職員区分")
            SyokuinKubunSonota = .GetString("その他職員区分")
            SaiyoNengetu = .GetDate("採用年月日")
            SenmonCode = .GetString("介護支援専門員番号")
            ' Each slot's index is the number in its column name, so the order of these
            ' assignments does not matter. Numbers that are not read, such as 18 or 41, stay
            ' Nothing.
            TantoService(11) = .GetString("種類11_訪問介護")
            TantoService(12) = .GetString("種類12_訪問入浴")
            TantoService(13) = .GetString("種類13_訪問看護")

            TantoService(14) = .GetString("種類14_訪問リハ")
            TantoService(15) = .GetString("種類15_通所介護")
            TantoService(16) = .GetString("種類16_通所リハ")
            TantoService(17) = .GetString("種類17_用具貸与")

            TantoService(21) = .GetString("種類21_短期生活")
            TantoService(22) = .GetString("種類22_短期老健")
            TantoService(23) = .GetString("種類23_短期医療")

            TantoService(31) = .GetString("種類31_療養指導")
            TantoService(32) = .GetString("種類32_痴呆共同")
            TantoService(33) = .GetString("種類33_特定施設")
            TantoService(43) = .GetString("種類43_サービス計画")
            TantoService(51) = .GetString("種類51_老人福祉施設")
            TantoService(52) = .GetString("種類52_老人保健施設")
            TantoService(53) = .GetString("種類53_療養医療施設")

            TantoService(61) = .GetString("種類61_介護予防訪問介護")
            TantoService(62) = .GetString("種類62_介護予防訪問入浴")
            TantoService(63) = .GetString("種類63_介護予防訪問看護")

            TantoService(64) = .GetString("種類64_介護予防訪問リハ")
            TantoService(65) = .GetString("種類65_介護予防通所介護")
            TantoService(66) = .GetString("種類66_介護予防通所リハ")
            TantoService(67) = .GetString("種類67_介護予防用具貸与")

            TantoService(46) = .GetString("種類46_介護予防支援")

            TantoService(24) = .GetString("種類24_介護予防短期生活")
            TantoService(25) = .GetString("種類25_介護予防短期老健")
            TantoService(26) = .GetString("種類26_介護予防短期医療")

            TantoService(34) = .GetString("種類34_介護予防療養指導")
            TantoService(72) = .GetString("種類72_地域密着通所介護")

            IsKengenAdmin = .GetBoolean("権限_Admin")
            OldIsKengenAdmin = IsKengenAdmin
            IsKengenAdminHelper = .GetBoolean("権限_Helper_Admin")
            OldIsKengenAdminHelper = IsKengenAdminHelper


            IsKengen43 = .GetBoolean("権限_居宅介護支援版")
            OldIsKengen43 = IsKengen43
            IsKengenNot43 = .GetBoolean("権限_居宅サービス提供版")
            OldIsKengenNot43 = IsKengenNot43

            IsKengenRiyosya = .GetBoolean("権限_利用者情報機能")
            OldIsKengenRiyosya = IsKengenRiyosya

            IsKengenKoza = .GetBoolean("権限_口座引落")
            OldIsKengenKoza = IsKengenKoza

            IsKengenToroku = .GetBoolean("権限_各種登録機能")
            OldIsKengenToroku = IsKengenToroku

            IsKengenSeikyu = .GetBoolean("権限_請求機能")
            OldIsKengenSeikyu = IsKengenSeikyu


            Password = .GetString("パスワード")
            OldPassword = Password

            PassHenkoBi = .GetDate("パスワード変更日")

            'サービス種類
            Dim xsvc() As String
            ' The RepeatString(11, ",") prefix is split together with the stored 権限_サービス種類リスト.
            ' This moves the list's comma-separated entries to higher positions in xsvc, and each
            ' position is then used as a service index.
            xsvc = Split(_請求viewer.s文字関係.RepeatString(11, ",") & .GetString("権限_サービス種類リスト"), ",")
            ' Resizing to the upper bound of IsKengenService, which is 99, truncates a longer list
            ' and pads a shorter one with Nothing, so the loop below stays within the array's
            ' range.
            ReDim Preserve xsvc(UBound(IsKengenService))
            Dim ix As Integer
            ' Starts at 1, so index 0 of both arrays is never set and stays False.
            For ix = 1 To UBound(xsvc)
                ' Any non-empty entry grants the service, and padded Nothing entries compare equal
                ' to "" in Visual Basic, so they give False. For example, if xsvc(11) to xsvc(13)
                ' hold "", "x", "", then indexes 11 to 13 become False, True, False.
                If xsvc(ix) <> "" Then
                    IsKengenService(ix) = True
                Else
                    IsKengenService(ix) = False
                End If
                ' After the loop the Old array mirrors indexes 1 to 99 of the current permissions.
                OldIsKengenService(ix) = IsKengenService(ix)
            Next ix

        End With
    End Sub
End Class

''' <summary>
''' 事業者の基本情報
''' </summary>
''' <remarks></remarks>
Public Class cデータ_事業者_特養

#Region " ★★★★フィールド変数リスト ★★★★ "

    '********************************************************************
    ' **** 事以下が事業者のデータ *** for Client Only

    '********************************************************************

#End Region
End Class
