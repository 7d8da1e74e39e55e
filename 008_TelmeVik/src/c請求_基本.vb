' Holds the billing data for one schedule or claim row and derives flags and display strings from
' it. Public fields and nine-slot arrays carry the unit counts, amounts and rates computed during
' billing. Is限度基準対象外_データ combines several row tests to decide whether a row is outside the benefit
' limit, using Is特地加算行か介護職員処遇改善加算行, the mountain-area flags, service types 31 and 34, and
' Is明細行の限度基準対象外サービス. The display properties turn 日付リスト.サービス日 into 31-day strings, where the first
' index picks which bucket is read. エラーコード keeps only the first error reported to it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Text
Imports System.Collections.Generic

Partial Public Class c請求_基本
#Region " フィールド定数 "

    '   クラスを作ったら、新規の場合、まず[変更]する。

    Public Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 As Boolean
    Public Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 As Boolean
    Public Is小規模多機能_提供票ビュー用_サービス種別_通い As Boolean
    Public Is小規模多機能_提供票ビュー用_サービス種別_宿泊 As Boolean

#Region " サブルーチン:infoファイルの内容を読み込む "
    '========================================================================================
    '   サブルーチン:infoファイルの内容を読み込む
    '========================================================================================

    '----------------------------------------------------------------------------------------
    '   infoデータ:INTERNAL
    '----------------------------------------------------------------------------------------

    '   国保連請求用

    '   "提供票用"は最後が「提供票の費目にするため、「保険者用」で使う

    '   複数種類の事業所では「xx」が設定され、「請求・支払い」の「支払いサービス種類別」タブで使う

    Public 事業所_割引率 As Double = 0.0#

    '   infoサービスデータ:

    '   infoフラグデータ:
    Public 対象_XX_通所_選択的サービス複数実施加算 As String
    '   中山間地域データ:
    Public 中山間利用者加算専用_特地加算などに適用する単位数() As Integer = _
    {0, 0, 0, 0, 0, 0, 0, 0, 0}
    Public 中山間利用者加算専用_特地加算などに適用する自費分の単位数 As Integer
    Public サービス実日数 As Integer
#End Region

#Region " サブルーチン:日割情報 "
    '========================================================================================
    '   サブルーチン:日割情報
    '========================================================================================
#End Region

    '   infoデータ:EXTERNAL  ･･･ 計算して求める値

    '   注：種類支給限度基準を超える単位数は、サービス種類単位
    '       区分支給限度対象外_単位数は、サービス単位に含まれる

    Public 公費含む回数() As Integer = _
    {0, 0, 0, 0, 0, 0, 0, 0, 0}
    ''' <summary>
    ''' Each of these nine-slot arrays is indexed by bucket. ToString prints index 0 as the main
    ''' figure and labels index 1 as the first public-expense share.
    ''' </summary>
    Public 公費含むサービス単位数_金額() As Integer = _
    {0, 0, 0, 0, 0, 0, 0, 0, 0}

    Public 公費含む種類支給限度基準内単位数() As Integer = _
    {0, 0, 0, 0, 0, 0, 0, 0, 0}
    Public 公費含む区分支給限度基準内単位数() As Integer = _
    {0, 0, 0, 0, 0, 0, 0, 0, 0}

    Public 保険給付率 As Double = 0.0#
    Public 償還払い等での給付率0パーセントによる全額利用者負担金額 As Integer

    Public 公費含む区分支給限度対象外_単位数() As Integer = _
    {0, 0, 0, 0, 0, 0, 0, 0, 0}
    Public 公費含む公費別請求額() As Integer = _
    {0, 0, 0, 0, 0, 0, 0, 0, 0}
    Public 公費含む利用者負担額() As Integer = _
    {0, 0, 0, 0, 0, 0, 0, 0, 0}
#Region " サブルーチン:福祉用具貸与用データ "

    ''' <summary>ターミナルケア加算を別行にするためのスイッチ</summary>
    Public Isターミナルケア加算のみ算定 As Boolean

#End Region

#Region "保険外"
    Public 保険外_単価 As Integer

#End Region
    Public 訪問介護_実サービス時間数 As Integer '算定対象のデータ・・請求計算をしながら算定。

#Region " サブクラス宣言 "
    '========================================================================================
    '   サブクラス宣言
    '========================================================================================

#Region " サブルーチン:日付リスト "

    ''' <summary>
    ''' Created together with the instance, so it is never Nothing here. The display properties read
    ''' its サービス日(row, day) with rows 0, 1 and 8 and days 1 to 31.
    ''' </summary>
    Public 日付リスト As New c請求_基本.c請求_日付

#End Region

#Region " サブルーチン:公費計算"

    Public 公費計算用_データ As New c請求_基本.c公費計算用_データ

#End Region

#End Region

#End Region

    ''' <summary>
    ''' The constructor is Protected, so outside code cannot create the class with New. Instances
    ''' come from derived types or from members of this class.
    ''' </summary>
    Protected Sub New()
    End Sub

#Region " 介護日中活動系__小規模多機能専用の集計用"

    ''' <summary>医療__未使用のため「FALSE」</summary>
    Public Property _Is医療_重症者管理加算_計上行() As Boolean

    ''' <summary> d請求書印刷_FC.vb MC請求明細行をヨコ並びにして印刷で使用 1 or 2　</summary>
    Public Property _Int医療_重症者管理加算_区分() As Integer

    ''' <summary>医療_金額</summary>
    ''' <remarks> 未使用のため「0」</remarks>
    Public Property _医療_金額() As Integer


#End Region

#Region " 計算中のフラグ _p利用票別表印刷のための計算中 "
    '   別表印刷用のデータを作成するとき
    '   「日割情報」を「回数」に移したり、「解除」するのはバグの元である。
    Public Shared Property _p利用票別表印刷のための計算中() As Boolean

#End Region

#Region " 変数定数 "
    '========================================================================================
    '   変数定数
    '========================================================================================

    '   クラスの複製を行わないので、フィールド定数はすべてPERBLIC
    '----------------------------------------------------------------------------------------
    '   変数定数
    '----------------------------------------------------------------------------------------

    Public エラーコード As en.請求_基本_エラーコード

    ''' <summary>
    ''' It starts as an empty array rather than Nothing. Enumerating it before it is filled yields
    ''' no items instead of throwing.
    ''' </summary>
    Private Shared mPublicFieldList As System.Reflection.FieldInfo() = New System.Reflection.FieldInfo() {}

#End Region

#Region " サブルーチン取得:エラーコード "
    '========================================================================================
    '   サブルーチン取得:エラーコード
    '========================================================================================
    Public Sub Set請求_基本_エラーコード(ByVal errCode As en.請求_基本_エラーコード)
        ' The first error wins. errCode is stored only while no error is recorded, so later calls
        ' cannot overwrite it. Passing エラー_なし leaves the state unchanged.
        If エラーコード = en.請求_基本_エラーコード.エラー_なし Then エラーコード = errCode

    End Sub
#End Region

#Region " サブルーチン:エラーメッセージを編集する "
    '========================================================================================
    '   サブルーチン:エラーメッセージを編集する
    '========================================================================================
    Public Function Edit_エラーメッセージ() As String

        ' Builds a message of three parts separated by vbCr: the service type name, the service
        ' period, and the office number with its per-type name.
        Dim s As String = ""
        Dim o事業所情報 As cCashJigyosyo

        With Me
            s = Getサービス種類名称(fc.ToInt(.サービス種類, False), en.Getサービス種類名称_オプション.番号つき)
            ' When the name lookup returns an empty string, the message falls back to the raw
            ' サービス種類 value so the line is never blank.
            If "" = s Then s = "サービス種類不明：" + .サービス種類

            ' A row with a schedule period shows the start as a wareki date and the end only as a
            ' day of month followed by 日. Any other row shows the start as a date and time and the
            ' end as hours and minutes.
            If .Is期間あり_スケジュール Then
                s = s + vbCr
                s = s + fc.d日付関係.和暦YMD(.サービス開始_日時, False)
                s = s + " ～ "
                s = s + CStr(fc.d日付関係.日付D_Int(.サービス終了_日時))
                s = s + "日"
            Else
                s = s + vbCr
                s = s + fc.d日付関係.和暦YMDHM(.サービス開始_日時)
                s = s + " ～ "
                s = s + fc.d日付関係.H時M分(.サービス終了_日時, False)
            End If

            ' The office record is looked up by FK_事業所. It supplies both the office number and the
            ' name used for this service type.
            o事業所情報 = mCashManager.Get_サービス事業所情報_PK_Key(.FK_事業所)
            s = s + vbCr
            s = s + o事業所情報.事業所番号
            s = s + " "
            s = s + o事業所情報.GetKobetuMeisyo(fc.ToInt(.サービス種類, False))
        End With

        Return s

    End Function

#End Region

#Region " FUNC確認 "
    '========================================================================================
    '   FUNC:確認
    '========================================================================================

#Region " IS限度外_データ_限度計算対象外 "
    Public ReadOnly Property Is限度基準対象外_データ() As Boolean
        Get
            ' The checks run in order and the first match returns True. A row is inside the limit
            ' only when every test fails.
            With Me
                If Is特地加算行か介護職員処遇改善加算行 Then Return True

                If .Is中山間地域_事業所加算行 OrElse .Is中山間地域_利用者加算行 Then Return True


                ' These are the same codes Is居宅療養管理指導行 tests. The whole service type is excluded,
                ' whatever the service code.
                If 31 = fc.ToInt(.サービス種類, False) OrElse 34 = fc.ToInt(.サービス種類, False) Then
                    Return True
                End If

                If Is明細行の限度基準対象外サービス() Then Return True

                Return False
            End With

        End Get
    End Property

    Public ReadOnly Property Is明細行の限度基準対象外サービス() As Boolean
        Get
            ' Only specific add-on codes are excluded, grouped by service type pair. Types 13 and
            ' 63 compare against the visit-nursing constants, 73 and 75 against the start-support
            ' constant only, and 76 and 77 against the composite-service constants. Every other
            ' type returns False.
            If 13 = intサービス種類 OrElse 63 = intサービス種類 Then
                If c月間スケジュール13_訪問看護.Code緊急時訪問看護加算１ = サービスコード OrElse _
                   c月間スケジュール13_訪問看護.Code緊急時訪問看護加算２ = サービスコード OrElse _
                   c月間スケジュール13_訪問看護.Code特別管理加算Ⅰ = サービスコード OrElse _
                   c月間スケジュール13_訪問看護.Code特別管理加算Ⅱ = サービスコード OrElse _
                   c月間スケジュール13_訪問看護.Codeターミナルケア加算 = サービスコード Then
                    Return True
                End If
            ElseIf 73 = intサービス種類 OrElse 75 = intサービス種類 Then
                If c月間スケジュール73_小規模多機能.Code事業開始時支援加算 = サービスコード Then Return True
            ElseIf 77 = intサービス種類 OrElse 76 = intサービス種類 Then
                If c月間スケジュール77_複合型サービス.Code緊急時訪問看護加算 = サービスコード OrElse _
                   c月間スケジュール77_複合型サービス.Code特別管理加算Ⅰ = サービスコード OrElse _
                   c月間スケジュール77_複合型サービス.Code特別管理加算Ⅱ = サービスコード OrElse _
                   c月間スケジュール77_複合型サービス.Codeターミナルケア加算 = サービスコード OrElse _
                   c月間スケジュール77_複合型サービス.Code事業開始時支援加算 = サービスコード Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property
#End Region

#End Region

#Region " FUNCでGET値 "
    '========================================================================================
    '   FUNCでGET値
    '========================================================================================
#Region " DCS可変Selectコマンド用"

#Region " GET加減算:情報_可変DCS用 "
    ''' <summary>
    ''' Option rows and total rows get a single placeholder entry. Only a top-level row, where 親データ
    ''' is Nothing, lists its option rows. Every other row returns an empty list.
    ''' </summary>
    Public ReadOnly Property _加減算情報() As List(Of String)
        Get
            Dim li As New List(Of String)
            If Isオプション行 Then
                li.Add("<オプション行のため無し>")
            Else
                If Is合計行 Then
                    li.Add("<合計行のため無し>")
                Else
                    If 親データ Is Nothing Then
                        Dim fi As Reflection.MemberInfo
                        For Each fi In Me.GetType.GetMembers
                            ' The option rows are found by reflection under the member name
                            ' オプション行リスト. That member must be a field holding a List(Of c請求_基本),
                            ' because it is cast to FieldInfo and the value to that list type.
                            If "オプション行リスト" = fi.Name Then
                                With CType(fi, Reflection.FieldInfo)
                                    Dim li2 As Object = .GetValue(Me)
                                    Dim lic As List(Of c請求_基本) = CType(li2, List(Of c請求_基本))
                                    If lic Is Nothing = False Then
                                        Dim 集計サービス全データ As c請求_基本
                                        Dim s As String
                                        Dim intCount As Integer
                                        For Each 集計サービス全データ In lic
                                            With 集計サービス全データ
                                                s = ""
                                                intCount = 0
                                                Dim lp As Integer
                                                ' Each of the 31 days becomes a circled number when
                                                ' row 0 has a positive count and "・" when it does
                                                ' not, so the day strip is always 31 characters
                                                ' long.
                                                For lp = 1 To 31
                                                    If 0 < .日付リスト.サービス日(0, lp) Then
                                                        s = s + VB.Mid("①②③④⑤⑥⑦⑧⑨⑩⑪⑫⑬⑭⑮⑯⑰⑱⑲⑳㉑㉒㉓㉔㉕㉖㉗㉘㉙㉚㉛", lp, 1)
                                                        intCount += 1
                                                    Else
                                                        s = s + "・"
                                                    End If
                                                Next
                                                ' The name is padded with full-width underscores and
                                                ' then cut to 16 characters so the columns line up.
                                                ' For example, a 5-character name gets 11
                                                ' underscores added.
                                                s = .サービスコード + ":" + VB.Mid(.サービス名称 + "＿＿＿＿＿＿＿＿＿＿＿", 1, 16) + " " + s
                                                '月単位の場合
                                                If .算定単位 = en.スケジュール_算定単位.一月につき Then
                                                    li.Add(s + "：★1月")
                                                Else
                                                    li.Add(s + "：" + CStr(intCount) + "日")
                                                End If

                                            End With
                                        Next
                                    End If
                                End With
                            End If
                        Next
                    End If
                End If
            End If
            Return li
        End Get
    End Property
#End Region

#Region " GET_サービス全データの日付情報_実回数 "
    ''' <summary>
    ''' Reads bucket row 8. The result is 31 day marks followed by "：" and the count with 回. Service
    ''' on days 2 and 5 gives "・②・・⑤", then 26 dots, then "：2回".
    ''' </summary>
    Public ReadOnly Property _a日付リスト情報_実回数() As String
        Get
            Dim strInfo As String = ""
            Dim 日数 As Integer = 0

            Const intSI As Integer = 8
            For lp As Integer = 1 To 31
                If 0 < 日付リスト.サービス日(intSI, lp) Then
                    strInfo += VB.Mid("①②③④⑤⑥⑦⑧⑨⑩⑪⑫⑬⑭⑮⑯⑰⑱⑲⑳㉑㉒㉓㉔㉕㉖㉗㉘㉙㉚㉛", lp, 1)
                    日数 += 1
                Else
                    strInfo += "・"
                End If
            Next
            Return strInfo + "：" + CStr(日数) + "回"
        End Get
    End Property
#End Region

#Region " GET_サービス全データの日付情報_保険分"
    ''' <summary>
    ''' Same format as _a日付リスト情報_実回数, but it reads bucket row 0.
    ''' </summary>
    Public ReadOnly Property _a日付リスト情報_保険分() As String
        Get
            Dim strInfo As String = ""
            Dim 日数 As Integer = 0

            Const intSI As Integer = 0
            For lp As Integer = 1 To 31
                If 0 < 日付リスト.サービス日(intSI, lp) Then
                    strInfo += VB.Mid("①②③④⑤⑥⑦⑧⑨⑩⑪⑫⑬⑭⑮⑯⑰⑱⑲⑳㉑㉒㉓㉔㉕㉖㉗㉘㉙㉚㉛", lp, 1)
                    日数 += 1
                Else
                    strInfo += "・"
                End If
            Next
            Return strInfo + "：" + CStr(日数) + "回"
        End Get
    End Property
#End Region

#Region " GET_サービス全データの日付情報_公費1分"
    ''' <summary>
    ''' Same format again, reading bucket row 1.
    ''' </summary>
    Public ReadOnly Property _a日付リスト情報_公費1分() As String
        Get
            Dim strInfo As String = ""
            Dim 日数 As Integer = 0

            Const intSI As Integer = 1
            For lp As Integer = 1 To 31
                If 0 < 日付リスト.サービス日(intSI, lp) Then
                    strInfo += VB.Mid("①②③④⑤⑥⑦⑧⑨⑩⑪⑫⑬⑭⑮⑯⑰⑱⑲⑳㉑㉒㉓㉔㉕㉖㉗㉘㉙㉚㉛", lp, 1)
                    日数 += 1
                Else
                    strInfo += "・"
                End If
            Next
            Return strInfo + "：" + CStr(日数) + "回"
        End Get
    End Property
#End Region


#End Region


#End Region

#Region " FUNC:種類特定確認"

    Public ReadOnly Property Is医療訪問看護スケジュール() As Boolean
        Get
            ' The decision is delegated entirely to mAdo_Welnolio based on the service code.
            Return mAdo_Welnolio.Is医療訪問看護_サービスコード(サービスコード)
        End Get
    End Property

    Public ReadOnly Property Is居宅療養管理指導行() As Boolean
        Get
            Return 31 = intサービス種類 OrElse 34 = intサービス種類
        End Get
    End Property

    Public ReadOnly Property Is居宅療養_医師() As Boolean
        Get
            ' The doctor variant is recognised by the first three characters of the code. The
            ' other variants match substrings of サービス名称.
            Return Is居宅療養管理指導行 AndAlso "111" = VB.Mid(サービスコード, 1, 3)
        End Get
    End Property

    Public ReadOnly Property Is居宅療養_歯科医師() As Boolean
        Get
            Return Is居宅療養管理指導行 AndAlso 0 < VB.InStr(サービス名称, "歯科医師")
        End Get
    End Property

    Public ReadOnly Property Is居宅療養_医療機関の薬剤師() As Boolean
        Get
            ' A name must contain both "薬" and "Ⅰ" to match. A name containing both Ⅰ and Ⅱ would
            ' satisfy this property and the Ⅱ variant.
            Return Is居宅療養管理指導行 AndAlso 0 < VB.InStr(サービス名称, "薬") AndAlso 0 < VB.InStr(サービス名称, "Ⅰ")
        End Get
    End Property

    Public ReadOnly Property Is居宅療養_薬局の薬剤師() As Boolean
        Get
            Return Is居宅療養管理指導行 AndAlso 0 < VB.InStr(サービス名称, "薬") AndAlso 0 < VB.InStr(サービス名称, "Ⅱ")
        End Get
    End Property

    Public ReadOnly Property Is居宅療養_管理栄養士() As Boolean
        Get
            Return Is居宅療養管理指導行 AndAlso 0 < VB.InStr(サービス名称, "管理栄養士")
        End Get
    End Property

    Public ReadOnly Property Is居宅療養_歯科衛生士() As Boolean
        Get
            Return Is居宅療養管理指導行 AndAlso 0 < VB.InStr(サービス名称, "歯科衛生士")
        End Get
    End Property

    Public ReadOnly Property Is居宅療養_看護職員() As Boolean
        Get
            Return Is居宅療養管理指導行 AndAlso 0 < VB.InStr(サービス名称, "看護職員")
        End Get
    End Property

    Public ReadOnly Property Is特地加算行や中山間地域行() As Boolean
        Get
            Return Is特地加算行 OrElse Is中山間地域_事業所加算行 OrElse Is中山間地域_利用者加算行
        End Get
    End Property

    Public ReadOnly Property Is特地加算行() As Boolean
        Get
            Dim i種類 As Integer = fc.ToInt(サービス種類, False)
            ' Types 11, 12, 13, 61, 62, 63 and 71 match code "8000". Type 61 also matches "8001",
            ' and type 13 also matches "8001" and "8002". For example, type 13 with "8002" is
            ' True, while type 11 with "8002" is False.
            If 11 = i種類 OrElse 12 = i種類 OrElse 13 = i種類 OrElse 61 = i種類 OrElse 62 = i種類 OrElse 63 = i種類 OrElse 71 = i種類 Then
                If "8000" = サービスコード Then Return True
                If 61 = i種類 AndAlso "8001" = サービスコード Then Return True
                If 13 = i種類 Then
                    If "8001" = サービスコード OrElse "8002" = サービスコード Then Return True
                End If
            ElseIf 17 = i種類 OrElse 67 = i種類 Then
                ' For these two types, any code starting with "80" counts.
                If "80" = VB.Mid(サービスコード, 1, 2) Then Return True
            ElseIf 76 = i種類 Then
                If c月間スケジュール76_定期巡回随時訪問介護看護.Code特別地域訪問看護加算 = サービスコード OrElse _
                   c月間スケジュール76_定期巡回随時訪問介護看護.Code特別地域訪問看護加算日割 = サービスコード Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property Is介護職員処遇改善加算行() As Boolean
        Get
            ' The decision is delegated to c介護職員処遇改善_加算率, using both the service type and the
            ' code.
            Return c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(intサービス種類, サービスコード)
        End Get
    End Property

    Public ReadOnly Property Is特地加算行か介護職員処遇改善加算行() As Boolean
        Get
            Return Is特地加算行 OrElse Is介護職員処遇改善加算行
        End Get
    End Property
#End Region

#Region " FUNC:ToString"
    ''' <summary>
    ''' This is declared Overloads, not Overrides. A call through a reference typed as Object still
    ''' runs Object.ToString, not this method.
    ''' </summary>
    Public Overloads Function ToString() As String
        Dim strInfo As String
        ' Medical visit-nursing rows show their date range, code, name and option flag. All other
        ' rows show the debug contents followed by unit figures.
        If mAdo_Welnolio.Is医療訪問看護_サービスコード(サービスコード) Then
            Dim s As New System.Text.StringBuilder
            s.AppendFormat("{0}～{1}", fc.d日付関係.__和暦YMD_MyDate内部用(サービス開始_日時, ""), fc.d日付関係.__和暦YMD_MyDate内部用(サービス終了_日時, ""))
            s.AppendFormat("：{0}：{1}：オプション行={2}", サービスコード, サービス名称, Isオプション行)
            Return s.ToString
        Else
            strInfo = aDebugデータ内容
            strInfo += " "
            strInfo += "サ単:" + CStr(サービス単位数) + " 表示用:" + CStr(公費含むサービス単位数_金額(0))
            ' The total and detail labels are each appended only when their flag is set. A row
            ' flagged as both gets both labels.
            strInfo += CStr(IIf(Is合計行, "【合計】合計：" + CStr(公費含む区分支給限度基準内単位数(0)), ""))
            strInfo += CStr(IIf(Is明細行, "【明細】単位：" + CStr(公費含む区分支給限度基準内単位数(0)), ""))
            strInfo += " ▽限度外▽：" + CStr(公費含む区分支給限度対象外_単位数(0)) + " ★超★：" + CStr(区分支給限度基準を超える単位数)
            strInfo += " 第1公費分(" + CStr(公費含むサービス単位数_金額(1)) + ")"
            strInfo += " <<" + 算定単位.ToString + ">>"
            Return strInfo
        End If
    End Function
#End Region
End Class
