''' <summary>
''' Holds one staff record from M_登録情報_職員: personal details, job flags, per-service strings and many
''' permission booleans. LoadData finds a row by 職員コード and copies it through LoadData_Ado, then
''' always runs GetAdminInf to record the code of a row flagged as admin. LoadData_Ado also derives
''' values: it may force 担当業務43_介護支援専門員 and Is権限_サービス提供 on, and it turns a comma list into
''' IsKengenService. The Old* fields keep the values as loaded beside the public ones. Read-only
''' properties combine these flags, some with PropRes and m認証 state, to decide screen and service
''' access.
''' </summary>
Public Class cデータ_ログイン
    Const SERVICE_KENGEN As String = "/11/12/13/14/15/16/17/21/31/32/33/71/72/73"

    ''' <summary>
    ''' Record key. LoadData_Ado sets it to the loaded 職員コード, and LoadData then overwrites it with
    ''' the key the caller passed.
    ''' </summary>
    Dim mKey As String
    Public IsYuko As Boolean
    Public MukoRiyu As String
    Public SyokuinCode As String
    Public 更新キー As String
    Public SeiFurigana As String
    Public MeiFurigana As String
    Public Sei As String
    Public Mei As String
    Public Sex As String
    Public YomiIndex As Integer     'エディタの仮生年月日におけるよみ取りインデックス
    Public birth As Date
    Public yubinNo As String
    Public ken As String
    Public siku As String
    Public JusyoSonota As String
    Public JusyoSonota2 As String
    Public TEL As String
    Public FAX As String
    Public KeitaiTel As String
    Public KeitaiEmail As String
    Public Email As String
    Public 写真データKey As String
    Public 日誌の閲覧 As String

    Public 職種_施設長 As Boolean
    Public 職種_医師 As Boolean
    Public 職種_介護支援専門員 As Boolean
    Public 職種_看護師 As Boolean
    Public 職種_療法士 As Boolean
    Public 職種_介護員 As Boolean
    Public 職種_支援相談員 As Boolean
    Public 職種_管理栄養士 As Boolean
    Public 職種_その他 As Boolean

    Public 職員区分43 As String
    Public 職員区分11 As String
    Public 職員区分12 As String
    Public 職員区分13 As String
    Public 職員区分14 As String
    Public 職員区分15 As String
    Public 職員区分16 As String
    Public 職員区分17 As String
    Public 職員区分72 As String
    Public 職員区分71 As String
    Public 職員区分73 As String
    Public 職員区分31 As String
    Public 職員区分76 As String    'JS実装時に作成(2010/06/08)
    Public 職員区分77 As String    'JS実装時に作成(2010/06/07)

    Public 職員区分21 As String
    Public 職員区分22 As String
    Public 職員区分51 As String
    Public 職員区分52 As String

    Public SyokuinKubunSonota As String

    Public 常勤換算時間str As String
    Public 常勤換算時間 As Double
    Public 常勤換算_対象年月 As Date

    Public 担当業務43_介護支援専門員 As Boolean
    Public 担当業務43_主任介護支援専門員 As Boolean
    Public 委託先_介護支援専門員 As Boolean

    Public 担当業務13_管理者 As Boolean
    Public SaiyoNengetu As Date
    Public SenmonCode As String
    ''' <summary>
    ''' Slot n holds the column for service kind code n (0 to 99). LoadData_Ado fills only the codes
    ''' it reads, so other slots such as 41 or 74 stay Nothing.
    ''' </summary>
    Private TantoService(99) As String
    Public 担当業務_介護職員 As Boolean
    Public 担当業務_看護職員 As Boolean
    Public 担当業務_理学療法士 As Boolean
    Public 担当業務_作業療法士 As Boolean
    Public 担当業務_言語聴覚士 As Boolean
    Public 担当業務_医師 As Boolean

    Public Is権限_居宅介護支援 As Boolean
    ''' <summary>
    ''' The Old* fields copy the values as LoadData_Ado loaded them, while the public fields beside
    ''' them may be changed afterwards.
    ''' </summary>
    Private OldIsKengen43 As Boolean
    Public Is権限_サービス提供 As Boolean
    Private OldIsKengenNot43 As Boolean
    Public Is権限_居住 As Boolean
    Public OldIs権限_居住 As Boolean
    Public Is権限_登録情報 As Boolean
    Private OldIsKengenToroku As Boolean
    Public Is権限_請求 As Boolean
    Private OldIsKengenSeikyu As Boolean
    Public Is権限_請求機能_支援のみ As Boolean
    Public Is権限_請求機能_提供のみ As Boolean
    Public Password As String
    Private OldPassword As String
    Public Is権限_Admin As Boolean
    Private OldIs権限_Admin As Boolean
    Public Is権限_ヘルパーアサイン_Admin As Boolean
    Private OldIs権限_AdminHelper As Boolean
    Public Is権限_利用者情報 As Boolean
    Private OldIsKengenRiyosya As Boolean
    Public Is権限_口座振替 As Boolean
    Private OldIsKengenKoza As Boolean
    Public Is権限_職員情報 As Boolean
    Public Is権限_統計情報_利用者情報 As Boolean
    Public Is権限_統計情報_アセスメント As Boolean
    Public Is権限_統計情報_スケジュール実績 As Boolean
    Public Is権限_統計情報_登録情報 As Boolean
    Public Is権限_設定現況_サービス計画 As Boolean
    Public Is権限_設定現況_月間スケジュール As Boolean
    Public Is権限_設定現況_スケジュール実績 As Boolean
    Public Is権限_推移グラフ_利用者別 As Boolean
    Public Is権限_推移グラフ_事業者別 As Boolean
    Public Is権限_推移グラフ_自社実績推移 As Boolean
    Public Is権限_加減算設定 As Boolean
    Public PassHenkoBi As Date
    ''' <summary>
    ''' Indexed 0 to 99. LoadData_Ado sets slots 1 to 99 from the 権限_サービス種類リスト column; slot 0 is
    ''' never set and stays False.
    ''' </summary>
    Private IsKengenService(99) As Boolean
    Private OldIsKengenService(99) As Boolean
    Public 業務日誌_最新作成日 As Date

    Public Isログイン権限_訪問介護 As Boolean
    Public Isログイン権限_訪問入浴 As Boolean
    Public Isログイン権限_訪問看護 As Boolean
    Public Isログイン権限_訪問リハ As Boolean
    Public Isログイン権限_通所介護 As Boolean
    Public Isログイン権限_通所リハ As Boolean
    Public Isログイン権限_福祉用具 As Boolean
    Public Isログイン権限_療養指導 As Boolean
    Public Isログイン権限_夜間訪問 As Boolean
    Public Isログイン権限_認知通所 As Boolean
    Public Isログイン権限_小規模多 As Boolean
    Public Isログイン権限_定期巡回随時訪問介護看護 As Boolean
    Public Isログイン権限_複合型サービス As Boolean


    Public Is権限_高齢者専用住宅版 As Boolean
    Public Is権限_居住者情報 As Boolean
    Public Is権限_入居状況管理 As Boolean
    Public Is権限_健康管理 As Boolean
    Public Is権限_利用管理 As Boolean

    Public Is権限_事業所予定表更新機能 As Boolean
    Public Is権限_マスタ管理 As Boolean

    Public AdminCode As String
    Public 居宅_担当人数 As Integer       'ケアマネアセスの件数だけ制限をかける。20100102
    Public 予防_担当人数 As Integer '20120820　　サービスコード54　内容　チェック欠番

    Public ReadOnly Property Is権限_請求管理_画面_提供費() As Boolean
        Get
            ' True for the admin user. It is also True with billing rights when 提供のみ is set or
            ' when neither restriction is set. Example: 請求 True with only 支援のみ True gives False;
            ' with both restrictions True, the last clause still gives True.
            Return PropRes.IsUserAdmin OrElse (Is権限_請求 AndAlso Not Is権限_請求機能_提供のみ AndAlso Not Is権限_請求機能_支援のみ) OrElse (Is権限_請求 AndAlso Is権限_請求機能_提供のみ)
        End Get
    End Property
    Public ReadOnly Property Is権限_請求管理_画面_支援費_給付管理() As Boolean
        Get
            ' Mirror of the property above with 支援のみ in place of 提供のみ, so 請求 with only 提供のみ set
            ' gives False.
            Return PropRes.IsUserAdmin OrElse (Is権限_請求 AndAlso Not Is権限_請求機能_提供のみ AndAlso Not Is権限_請求機能_支援のみ) OrElse (Is権限_請求 AndAlso Is権限_請求機能_支援のみ)
        End Get
    End Property
    Public ReadOnly Property aDebug() As String
        Get
            aDebug = ""
            ' Builds a one-line summary of the code, the name and four main permission flags; the
            ' Booleans concatenate as True or False.
            aDebug = SyokuinCode & " " & Sei & " " & Mei & " IsAdmin=" & Is権限_Admin _
            & " Isケアマネ=" & Is権限_居宅介護支援 & " Isサービス提供=" & Is権限_サービス提供 & " Is高齢者専用住宅=" & Is権限_居住
        End Get
    End Property

    Public ReadOnly Property 氏名() As String
        Get
            氏名 = Me.Sei & " " & Me.Mei
        End Get
    End Property


    Public ReadOnly Property 氏名_フリガナ() As String
        Get
            氏名_フリガナ = Me.SeiFurigana & " " & Me.MeiFurigana
        End Get
    End Property
    ''' <summary>
    ''' Checks the nine job flags in a fixed order. With the argument set, it returns the first flag
    ''' that is set; otherwise it joins all set ones with commas. Example: with 医師 and 看護師 set it
    ''' gives "医師,看護師", or "医師" when only one is asked for; with none set it gives "".
    ''' </summary>
    Public Function 職種(Optional ByVal is職種は一個のみ返却 As Boolean = False) As String
        職種 = ""

        If 職種_施設長 = True Then
            If is職種は一個のみ返却 Then
                Return "施設長"
            End If
            ' The comma is added only before the second and later names, so the result never
            ' starts with a comma.
            If "" <> 職種 Then 職種 = 職種 & ","
            職種 = 職種 & "施設長"
        End If
        If 職種_医師 = True Then
            If is職種は一個のみ返却 Then
                Return "医師"
            End If
            If "" <> 職種 Then 職種 = 職種 & ","
            職種 = 職種 & "医師"
        End If
        If 職種_介護支援専門員 = True Then
            If is職種は一個のみ返却 Then
                Return "介護支援専門員"
            End If
            If "" <> 職種 Then 職種 = 職種 & ","
            職種 = 職種 & "介護支援専門員"
        End If
        If 職種_看護師 = True Then
            If is職種は一個のみ返却 Then
                Return "看護師"
            End If
            If "" <> 職種 Then 職種 = 職種 & ","
            職種 = 職種 & "看護師"
        End If
        If 職種_療法士 = True Then
            If is職種は一個のみ返却 Then
                Return "療法士"
            End If
            If "" <> 職種 Then 職種 = 職種 & ","
            職種 = 職種 & "療法士"
        End If
        If 職種_介護員 = True Then
            If is職種は一個のみ返却 Then
                Return "介護員"
            End If
            If "" <> 職種 Then 職種 = 職種 & ","
            職種 = 職種 & "介護員"
        End If
        If 職種_支援相談員 = True Then
            If is職種は一個のみ返却 Then
                Return "支援相談員"
            End If
            If "" <> 職種 Then 職種 = 職種 & ","
            職種 = 職種 & "支援相談員"
        End If
        If 職種_管理栄養士 = True Then
            If is職種は一個のみ返却 Then
                Return "管理栄養士"
            End If
            If "" <> 職種 Then 職種 = 職種 & ","
            職種 = 職種 & "管理栄養士"
        End If
        If 職種_その他 = True Then
            If is職種は一個のみ返却 Then
                Return "その他"
            End If
            If "" <> 職種 Then 職種 = 職種 & ","
            職種 = 職種 & "その他"
        End If
    End Function
    Public Shared Function Get職種リスト() As String()
        ' Same nine names in the same order that 職種 checks them; a new array is built on each
        ' call.
        Get職種リスト = {"施設長", "医師", "介護支援専門員", "看護師", "療法士", "介護員", "支援相談員", "管理栄養士", "その他"}
    End Function

    Public Sub Initialize()
    End Sub

    ''' <summary>
    ''' Returns the raw column text for the given service kind code. An index outside 0 to 99 throws
    ''' IndexOutOfRangeException, and codes that were never loaded return Nothing.
    ''' </summary>
    Public Function GetTantoService(ByVal Index As Integer) As String
        GetTantoService = TantoService(Index)
    End Function
    Public Function Getサービス種類別権限(ByVal Index As Integer) As Boolean
        ' In VB, Nothing compares equal to "", so codes that were never loaded count as not
        ' assigned, just like empty columns.
        Return TantoService(Index) <> ""
    End Function


    ''' <summary>
    ''' Reads the flag parsed from 権限_サービス種類リスト. Index 0 is always False, and indexes outside 0 to
    ''' 99 throw.
    ''' </summary>
    Public Function GetKengenService(ByVal Index As Integer) As Boolean
        GetKengenService = IsKengenService(Index)
    End Function

    ''' <summary>
    ''' Selects staff rows with 権限_Admin = '1' and keeps the 職員コード of the first row returned.
    ''' AdminCode is "" when no such row exists. LoadData calls this after every load.
    ''' </summary>
    Public Sub GetAdminInf()
        Dim ado As cAdo = fc.AdoObj_Seq
        ado.GetRs_SelectAll("M_登録情報_職員", "[権限_Admin] = '1'", "")
        AdminCode = ""
        If ado.EOF = False Then     '組織化前のDB用 20060714
            AdminCode = ado.GetString("職員コード")
        End If

    End Sub
    ''' <summary>
    ''' Looks up the staff row by code and loads it. When nothing matches, the public fields keep
    ''' their earlier values and mKey is unchanged, but GetAdminInf still runs.
    ''' </summary>
    Public Sub LoadData(ByVal key As String)
        Dim adoObj As cAdo
        adoObj = fc.AdoObj_Seq
        ' Doubling each single quote keeps the key inside the SQL literal; for example, a'b
        ' becomes a''b.
        adoObj.GetRs_SelectAll("M_登録情報_職員", String.Format("[職員コード] = '{0}'", Replace(key, "'", "''")), "")
        If adoObj.EOF = False Then
            LoadData_Ado(adoObj)
            Me.mKey = key
        End If
        GetAdminInf()
    End Sub
    ''' <summary>
    ''' Copies the current row of the given recordset, so the caller must position it first. The
    ''' 職種_* flags and 職員区分21, 22, 51 and 52 are not read here and keep their prior values.
    ''' </summary>
    Public Sub LoadData_Ado(ByVal adoObj As cAdo)
        With adoObj
            Dim syu(0) As String           '権限_サービス種類リスト
            Dim LNG As Integer

            SyokuinCode = .GetString("職員コード")
            更新キー = .GetString("更新キー")
            mKey = SyokuinCode
            IsYuko = .GetBoolean("有効フラグ")
            MukoRiyu = .GetString("無効理由")
            SeiFurigana = .GetString("職員名称_姓F")
            MeiFurigana = .GetString("職員名称_名F")
            Sei = .GetString("職員名称_姓")
            Mei = .GetString("職員名称_名")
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

            日誌の閲覧 = .GetString("日誌の閲覧")

            職員区分43 = .GetString("職員区分43")
            職員区分11 = .GetString("職員区分11")
            職員区分12 = .GetString("職員区分12")
            職員区分13 = .GetString("職員区分13")
            職員区分14 = .GetString("職員区分14")
            職員区分15 = .GetString("職員区分15")
            職員区分16 = .GetString("職員区分16")
            職員区分17 = .GetString("職員区分17")
            職員区分72 = .GetString("職員区分72")
            職員区分71 = .GetString("職員区分71")
            職員区分73 = .GetString("職員区分73")
            職員区分31 = .GetString("職員区分31")
            職員区分76 = .GetString("職員区分76")
            職員区分77 = .GetString("職員区分77")

            SyokuinKubunSonota = .GetString("その他職員区分")
            常勤換算時間str = .GetString("常勤換算時間")
            常勤換算時間 = Val(常勤換算時間str)
            常勤換算_対象年月 = .GetDate("対象年月")
            担当業務43_主任介護支援専門員 = .GetBoolean("担当業務43_主任介護支援専門員")
            担当業務43_介護支援専門員 = .GetBoolean("担当業務43_介護支援専門員")
            担当業務13_管理者 = .GetBoolean("担当業務13_管理者")

            SaiyoNengetu = .GetDate("採用年月日")
            写真データKey = .GetString("写真データKey")
            SenmonCode = .GetString("介護支援専門員番号")
            ' A filled 介護支援専門員番号 turns the flag on even when its column is False, unless 職員区分43 is
            ' "なし"; it never turns the flag off. This must run after both values are read.
            If "" <> SenmonCode AndAlso "なし" <> 職員区分43 Then 担当業務43_介護支援専門員 = True

            委託先_介護支援専門員 = .GetBoolean("委託先_介護支援専門員")

            ' The array index is the two-digit service kind code in each column name; for example,
            ' 種類15_通所介護 goes to slot 15.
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


            TantoService(71) = .GetString("種類71_夜間対応型訪問介護")
            TantoService(72) = .GetString("種類72_地域密着通所介護")
            TantoService(73) = .GetString("種類73_小規模多機能")
            TantoService(76) = .GetString("種類76_定期巡回随時訪問介護看護")
            TantoService(77) = .GetString("種類77_複合型サービス")

            Is権限_Admin = .GetBoolean("権限_Admin")
            OldIs権限_Admin = Is権限_Admin
            Is権限_ヘルパーアサイン_Admin = .GetBoolean("権限_Helper_Admin")
            OldIs権限_AdminHelper = Is権限_ヘルパーアサイン_Admin

            Is権限_居宅介護支援 = .GetBoolean("権限_居宅介護支援版")
            OldIsKengen43 = Is権限_居宅介護支援

            ' Read from its own column first, then forced True below when any of the thirteen
            ' per-service login flags is set; it is never forced False.
            Is権限_サービス提供 = .GetBoolean("権限_居宅サービス提供版")

            Isログイン権限_訪問介護 = .GetBoolean("権限_訪問介護")
            Isログイン権限_訪問入浴 = .GetBoolean("権限_訪問入浴")
            Isログイン権限_訪問看護 = .GetBoolean("権限_訪問看護")
            Isログイン権限_訪問リハ = .GetBoolean("権限_訪問リハ")
            Isログイン権限_通所介護 = .GetBoolean("権限_通所介護")
            Isログイン権限_通所リハ = .GetBoolean("権限_通所リハ")
            Isログイン権限_福祉用具 = .GetBoolean("権限_福祉用具")
            Isログイン権限_療養指導 = .GetBoolean("権限_療養指導")
            Isログイン権限_夜間訪問 = .GetBoolean("権限_夜間訪問")
            Isログイン権限_認知通所 = .GetBoolean("権限_認知通所")
            Isログイン権限_小規模多 = .GetBoolean("権限_小規模多")
            Isログイン権限_定期巡回随時訪問介護看護 = .GetBoolean("権限_定期巡回随時訪問介護看護")
            Isログイン権限_複合型サービス = .GetBoolean("権限_複合型サービス")

            If (Isログイン権限_訪問介護 OrElse Isログイン権限_訪問入浴 OrElse Isログイン権限_訪問看護 OrElse _
            Isログイン権限_訪問リハ OrElse Isログイン権限_通所介護 OrElse Isログイン権限_通所リハ OrElse _
            Isログイン権限_福祉用具 OrElse Isログイン権限_療養指導 OrElse Isログイン権限_夜間訪問 OrElse _
            Isログイン権限_認知通所 OrElse Isログイン権限_小規模多 OrElse Isログイン権限_定期巡回随時訪問介護看護 OrElse _
            Isログイン権限_複合型サービス) Then
                Is権限_サービス提供 = True
            End If

            ' Captured after the override above, so the Old value holds the derived flag rather
            ' than the raw column.
            OldIsKengenNot43 = Is権限_サービス提供
            ' The same column also feeds Is権限_高齢者専用住宅版 further down.
            Is権限_居住 = .GetBoolean("権限_高齢者専用住宅版")
            OldIs権限_居住 = Is権限_居住

            Is権限_利用者情報 = .GetBoolean("権限_利用者情報機能")
            OldIsKengenRiyosya = Is権限_利用者情報
            Is権限_口座振替 = .GetBoolean("権限_口座引落")
            OldIsKengenKoza = Is権限_口座振替

            Is権限_登録情報 = .GetBoolean("権限_各種登録機能")

            OldIsKengenToroku = Is権限_登録情報
            Is権限_請求 = .GetBoolean("権限_請求機能")
            OldIsKengenSeikyu = Is権限_請求
            Is権限_請求機能_支援のみ = .GetBoolean("権限_請求機能_支援のみ")
            Is権限_請求機能_提供のみ = .GetBoolean("権限_請求機能_提供のみ")
            Is権限_職員情報 = .GetBoolean("権限_職員情報機能")
            Is権限_統計情報_利用者情報 = .GetBoolean("権限_統計情報_利用者情報")
            Is権限_統計情報_アセスメント = .GetBoolean("権限_統計情報_アセスメント")
            Is権限_統計情報_スケジュール実績 = .GetBoolean("権限_統計情報_スケジュール実績")
            Is権限_統計情報_登録情報 = .GetBoolean("権限_統計情報_各種登録情報")
            Is権限_設定現況_サービス計画 = .GetBoolean("権限_設定現況_サービス計画")
            Is権限_設定現況_月間スケジュール = .GetBoolean("権限_設定現況_月間スケジュール")
            Is権限_設定現況_スケジュール実績 = .GetBoolean("権限_設定現況_スケジュール実績")
            Is権限_推移グラフ_利用者別 = .GetBoolean("権限_推移グラフ_利用者別")
            Is権限_推移グラフ_事業者別 = .GetBoolean("権限_推移グラフ_事業者別")
            Is権限_推移グラフ_自社実績推移 = .GetBoolean("権限_推移グラフ_自社実績推移")
            Is権限_加減算設定 = .GetBoolean("権限_加減算設定")
            Password = .GetString("パスワード")
            OldPassword = Password
            PassHenkoBi = .GetDate("パスワード変更日")
            ' The stored list is split after a prefix from s文字関係.RepeatString(11, ","), so the
            ' first slots of syu come from that prefix rather than from the column.
            syu = Split(s文字関係.RepeatString(11, ",") & .GetString("権限_サービス種類リスト"), ",")
            ' Sizes syu to 0 to 99, like IsKengenService. Extra entries are dropped, and missing
            ' ones become Nothing, which the loop treats as empty.
            ReDim Preserve syu(UBound(IsKengenService))

            ' Slots 1 to 99 become True for a non-empty entry and False otherwise; each Old slot
            ' gets the same value.
            For LNG = 1 To UBound(syu)
                If syu(LNG) <> "" Then
                    IsKengenService(LNG) = True
                Else
                    IsKengenService(LNG) = False
                End If
                OldIsKengenService(LNG) = IsKengenService(LNG)
            Next
            業務日誌_最新作成日 = .GetDate("業務日誌_最新作成日")

            Is権限_高齢者専用住宅版 = .GetBoolean("権限_高齢者専用住宅版")
            Is権限_居住者情報 = .GetBoolean("権限_居住者情報")
            Is権限_入居状況管理 = .GetBoolean("権限_入居状況管理")
            Is権限_健康管理 = .GetBoolean("権限_健康管理")
            Is権限_利用管理 = .GetBoolean("権限_利用管理")
            Is権限_事業所予定表更新機能 = .GetBoolean("権限_事業所予定表更新機能")
            Is権限_マスタ管理 = .GetBoolean("権限_マスタ管理")

            担当業務_医師 = .GetBoolean("担当業務_医師")
            担当業務_介護職員 = .GetBoolean("担当業務_介護職員")
            担当業務_看護職員 = .GetBoolean("担当業務_看護職員")
            担当業務_理学療法士 = .GetBoolean("担当業務_理学療法士")
            担当業務_作業療法士 = .GetBoolean("担当業務_作業療法士")
            担当業務_言語聴覚士 = .GetBoolean("担当業務_言語聴覚士")


        End With
    End Sub

    ''' <summary>
    ''' Per-instance cache of this type's public fields. It starts as an empty array so that the
    ''' first read of MyPublicFields fills it.
    ''' </summary>
    Dim mPublicFields As System.Reflection.FieldInfo() = {}

    Public ReadOnly Property MyPublicFields() As System.Reflection.FieldInfo()
        Get
            ' UBound of an empty array is -1, so reflection runs only while the cache is empty.
            ' GetFields with no arguments returns only public fields.
            If 0 > UBound(mPublicFields) Then
                mPublicFields = New cデータ_ログイン().GetType.GetFields
            End If
            Return mPublicFields
        End Get
    End Property


    Public ReadOnly Property Isユーザログイン設定済み() As Boolean
        Get
            ' True as soon as any public field whose name starts with "Is権限_" is True. Mid takes
            ' the first five characters, so Isログイン権限_* and OldIs権限_居住 are skipped, as are
            ' properties such as Is権限_請求管理_画面_提供費.
            For Each myRef As System.Reflection.FieldInfo In MyPublicFields
                If "Is権限_" <> Mid(myRef.Name, 1, 5) Then Continue For
                If CBool(myRef.GetValue(Me)) Then
                    Return True
                End If
            Next
            Return False
        End Get
    End Property

    Public ReadOnly Property Is通所系サービスを含むログインユーザ( _
     Optional ByVal is通所系サービスとその他のサービスも含む As Boolean = True _
    ) As Boolean
        Get
            ' Nothing counts when m認証 reports no 通所系 service at all.
            If m認証.Is認証_通所系サービスあり = False Then Return False

            Dim 通所系サービスとその他のサービス別 = False
            Dim 自社の通所系サービスあり = False
            ' The admin user counts as having 通所系 services, but only the three login flags keep
            ' the 別 flag False.
            If PropRes.IsUserAdmin Then 自社の通所系サービスあり = True
            If Me.Isログイン権限_通所介護 OrElse Me.Isログイン権限_通所リハ OrElse Me.Isログイン権限_認知通所 Then
                自社の通所系サービスあり = True
            Else
                通所系サービスとその他のサービス別 = True
            End If
            ' Default mode: any 通所系 right is enough.
            If is通所系サービスとその他のサービスも含む Then Return 自社の通所系サービスあり

            ' Strict mode: True only when at least one of the three login flags is set. For
            ' example, the admin user with none of them gets True in default mode but False here.
            Return 自社の通所系サービスあり AndAlso Not 通所系サービスとその他のサービス別
        End Get
    End Property
    Public ReadOnly Property Is通所系サービスの権限あり(ByVal iサービス種類 As Integer) As Boolean
        Get
            ' Code 99 passes before the company office list is checked.
            If iサービス種類 = 99 Then
                Return True
            End If
            ' An empty value from 認証適用後のサービス種類別自社FK_事業所List for this code denies access.
            If "" = 認証適用後のサービス種類別自社FK_事業所List(iサービス種類) Then Return False

            ' Each line pairs a login flag with its two service codes: 通所介護 with 15 and 65, 認知通所
            ' with 72 and 74, and 通所リハ with 16 and 66. Any other code returns False.
            If Me.Isログイン権限_通所介護 Then If iサービス種類 = 15 OrElse iサービス種類 = 65 Then Return True
            If Me.Isログイン権限_認知通所 Then If iサービス種類 = 72 OrElse iサービス種類 = 74 Then Return True
            If Me.Isログイン権限_通所リハ Then If iサービス種類 = 16 OrElse iサービス種類 = 66 Then Return True
            Return False
        End Get
    End Property
End Class
