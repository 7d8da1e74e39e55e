''' <summary>
''' Holds the header of one day's functional-training record for one user, along with its list of
''' detail lines, and exposes it to the care-record list through Iデータ_ケア記録. Records are either
''' loaded from the database, with the header rows first and then each header's details, or created
''' blank from a training plan. Blank records get one detail per plan line, and plan changes are
''' merged into records that already exist. The merge routine adds new records to the list the
''' caller passes in, so later plans in the same run see them. The interface members turn the header
''' and its details into one text block for display.
''' </summary>
Public Class cデータ_機能訓練記録01_基本
    Inherits cデータ_基本
    Implements Iデータ_ケア記録
    Public Shared ReadOnly Property _Fld_FK_利用者 As String = "FK_利用者"
    Public Shared ReadOnly Property _Fld_対象年月日 As String = "対象年月日"

    Public PK_機能訓練記録_基本 As Integer
    Public FK_機能訓練計画書_基本 As Integer
    Public 設定画面ID As String
    Public 対象年月日 As Date
    Public サービス種類 As String
    Public FK_利用者 As String
    Public 利用者_氏名 As String
    Public 記録日時 As Date
    Public 報告者 As String
    Public 機能訓練加算を算定 As String
    Private SubTableName As String = "T_日常業務_機能訓練記録02_詳細"

    Public Overrides Function ToString() As String
        Dim s As String = ""
        ' Debug summary; the detail count reads _p詳細02データ_リスト, which starts as an empty list, so
        ' it shows 0 before any details are loaded.
        s &= " PK(" & Format(PK_機能訓練記録_基本, "000") & ")"
        s &= 利用者_氏名 & "(" & FK_利用者 & ")"
        s &= " FK計画基本(" & Me.FK_機能訓練計画書_基本 & ")"
        s &= " " & fc.d日付関係.和暦YMD(対象年月日, False)
        s &= " 加算：" & 機能訓練加算を算定
        s &= " 詳細記録件数：" & Me._p詳細02データ_リスト.Count & " 件"
        s &= " T名=" & _TBL名
        Return s
    End Function
    Public Sub New(ByVal adoObj As cAdo)
        MyBase.New(adoObj)
    End Sub
    Public Sub New()
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Shared ReadOnly Property _TBL名() As String
        Get
            Return "T_日常業務_機能訓練記録01_基本"
        End Get
    End Property


    '+++++++++++++++++++++++++++++++++++++++++++
    '_p設定画面ID
    '+++++++++++++++++++++++++++++++++++++++++++
    Public Property _p設定画面ID() As en.設定画面ID
        Get
            ' The screen ID is stored as a string field and converted to and from the enum on each
            ' access.
            Return fc.ToInt(設定画面ID, False)
        End Get
        Set(ByVal Value As en.設定画面ID)
            設定画面ID = en.enumToString(Value, True)
        End Set
    End Property

    Public Shadows Function Clone() As cデータ_機能訓練記録01_基本
        'リストのdeepcopy
        Dim l詳細02データ_リスト As Listデータ_機能訓練記録02_詳細
        ' The list reference is taken before MemberwiseClone, because the copy would otherwise
        ' share this same list object with the original.
        l詳細02データ_リスト = Me._p詳細02データ_リスト

        'オブジェクトの構造的複製(浅いコピー)
        Dim c機能訓練記録01_基本 As cデータ_機能訓練記録01_基本
        c機能訓練記録01_基本 = DirectCast(Me.MemberwiseClone(), cデータ_機能訓練記録01_基本)
        ' The copy gets a fresh list holding clones of every detail, so adding or removing details
        ' on the copy leaves the original's list unchanged.
        c機能訓練記録01_基本._p詳細02データ_リスト = New Listデータ_機能訓練記録02_詳細()

        For Each L0 As cデータ_機能訓練記録02_詳細 In l詳細02データ_リスト
            Dim L1 As cデータ_機能訓練記録02_詳細 = L0.Clone
            c機能訓練記録01_基本._p詳細02データ_リスト.Add(L1)
        Next
        Return c機能訓練記録01_基本
    End Function

    Public Property _p詳細02データ_リスト As New Listデータ_機能訓練記録02_詳細()

    Public ReadOnly Property _pIs一件以上の実施あり() As Boolean
        Get
            Dim b As Boolean = False
            ' True as soon as any detail's 実施状況 converts to the integer 2; an empty detail list
            ' gives False.
            For Each 詳細 As cデータ_機能訓練記録02_詳細 In Me._p詳細02データ_リスト.ToArray
                If 2 = fc.ToInt(詳細.実施状況, False) Then
                    b = True : Exit For
                End If
            Next
            Return b
        End Get
    End Property


    ''' <summary>
    ''' Loads headers and their details. An empty user key drops the user filter, and a null date
    ''' drops the date filter; with neither, every header row in the table is read.
    ''' </summary>
    Public Shared Function f_Make利用者_機能訓練記録_基本と詳細リスト(ByVal iFK_利用者 As String, ByVal i対象年月日 As Date) As List(Of cデータ_機能訓練記録01_基本)
        Dim l記録_基本 As New List(Of cデータ_機能訓練記録01_基本)

        Dim s前提利用者III As String = ""
        If "" <> iFK_利用者 Then
            ' Single quotes are doubled for the SQL literal. For example, a key of A'1 becomes
            ' [FK_利用者] = 'A''1'.
            s前提利用者III = String.Format("[FK_利用者] = '{0}'", iFK_利用者.Replace("'", "''"))
        End If
        Dim S対象年月日IIII As String = ""
        If mAdo.isNullDate(i対象年月日) = False Then
            ' " And " is added only when a user condition exists. With a date alone, the clause is
            ' just the leading space plus the date condition.
            S対象年月日IIII = String.Format("{0} [対象年月日] = '{1}'", CStr(IIf("" <> s前提利用者III, " And ", "")), fc.d日付関係.西暦YMD(i対象年月日))
        End If

        For Each ado As cAdo In New SelectAll(cデータ_機能訓練記録01_基本._TBL名, s前提利用者III & S対象年月日IIII, "", fc.AdoObj_Seq)
            '記録
            Dim o As New cデータ_機能訓練記録01_基本(ado)
            l記録_基本.Add(o)
        Next
        '詳細
        For Each o機能訓練記録01_基本 As cデータ_機能訓練記録01_基本 In l記録_基本
            ' Details are fetched per header with the header's user key and PK. This is one query
            ' per loaded header, and it replaces the empty default list.
            o機能訓練記録01_基本._p詳細02データ_リスト = New Listデータ_機能訓練記録02_詳細(o機能訓練記録01_基本.FK_利用者, o機能訓練記録01_基本.PK_機能訓練記録_基本, fc.AdoObj_Seq)
        Next

        Return l記録_基本
    End Function

    '************************************************************
    '機能訓練計画書から空の機能訓練記録を作成
    '************************************************************
    Public Shared Function f_Make機能訓練計画書から空の機能訓練記録を作成(
    ByVal i対象年月日 As Date,
    ByVal i対象年月日における全利用者の実績スケジュール_リスト As List(Of c月間DB_データ),
    ByVal i対象年月日における全利用者の計画書_リスト As List(Of cデータ_提供サービス計画_機能訓練計画01_基本),
    ByVal i対象年月日における全利用者の記録_リスト As List(Of cデータ_機能訓練記録01_基本)) As Boolean

        '計画書をもとに記録のひな型を作成します。
        For Each o計画書 As cデータ_提供サービス計画_機能訓練計画01_基本 In i対象年月日における全利用者の計画書_リスト
            Dim o既に作成されている記録を検索 As cデータ_機能訓練記録01_基本 = Nothing
            ' Only the first record with the same user key is taken, so each user is expected to
            ' have at most one record in the list for the day.
            For Each L0 As cデータ_機能訓練記録01_基本 In i対象年月日における全利用者の記録_リスト
                If o計画書.FK_利用者 = L0.FK_利用者 Then
                    o既に作成されている記録を検索 = L0
                    Exit For
                End If
            Next
            If Not (o既に作成されている記録を検索 Is Nothing) Then
                '------既に生成されている場合----------------
                '<処置> 作成済みのケースは記録01点の情報を更新せず。ただし新規の機能訓練メニューがあれば追加する。
                Dim l追加する記録詳細_リスト As New List(Of cデータ_機能訓練記録02_詳細)
                For Each o計画書明細 As cデータ_提供サービス計画_機能訓練計画02_詳細 In o計画書.mListデータ_詳細
                    Dim b計画書明細が新規追加だったらTrue As Boolean = False
                    For Each O記録詳細Data As cデータ_機能訓練記録02_詳細 In o既に作成されている記録を検索._p詳細02データ_リスト.ToArray
                        ' A record detail matches a plan line by the plan-detail key. The matched
                        ' line keeps its entered results, but its training item and display order
                        ' are overwritten from the plan.
                        If O記録詳細Data.FK_機能訓練計画書_詳細 = o計画書明細.PK_機能訓練計画書_詳細 Then
                            Dim O既に何らか入力されている記録詳細Data As cデータ_機能訓練記録02_詳細 = O記録詳細Data
                            O既に何らか入力されている記録詳細Data.FK_訓練内容 = o計画書明細.FK_訓練内容
                            O既に何らか入力されている記録詳細Data.表示SEQ番号 = o計画書明細.表示SEQ番号
                            ' The flag is set True when an existing detail was found, not when the
                            ' plan line is new; False leads to a new blank detail being made
                            ' below.
                            b計画書明細が新規追加だったらTrue = True : Exit For
                        End If
                    Next
                    If b計画書明細が新規追加だったらTrue = False Then
                        Dim o新規に追加する記録詳細Data As cデータ_機能訓練記録02_詳細 = f_create記録詳細データ_１レコード分(o計画書明細)
                        l追加する記録詳細_リスト.Add(o新規に追加する記録詳細Data)
                    End If
                Next
                ' New details are gathered first and appended after the scan. Record details with
                ' no matching plan line are kept, not removed.
                For Each L As cデータ_機能訓練記録02_詳細 In l追加する記録詳細_リスト
                    o既に作成されている記録を検索._p詳細02データ_リスト.Add(L)
                Next


                ' Sorting puts the appended lines into plan order. For example, a new line with
                ' SEQ 2 moves between existing lines with SEQ 1 and 3.
                o既に作成されている記録を検索._p詳細02データ_リスト.s_SortBy表示SEQ番号()
            Else
                '------初めて生成する場合----------------
                '実績スケジュールを取得。
                Dim o該当する実績スケジュールを検索 As c月間DB_データ = Nothing
                ' The first schedule entry for the user supplies the 加算 flag; if none is found,
                ' Nothing is passed on and the flag stays empty.
                For Each L1 As c月間DB_データ In i対象年月日における全利用者の実績スケジュール_リスト
                    If L1.FK_利用者 = o計画書.FK_利用者 Then
                        o該当する実績スケジュールを検索 = L1 : Exit For
                    End If
                Next
                Dim o新規作成データ基本と詳細 As cデータ_機能訓練記録01_基本 = f_Create空の機能訓練記録データ基本と詳細(i対象年月日, o計画書, o該当する実績スケジュールを検索)
                ' The new record is appended to the caller's list, so a later plan for the same
                ' user in this loop updates it instead of creating a second one.
                i対象年月日における全利用者の記録_リスト.Add(o新規作成データ基本と詳細)
            End If
        Next

    End Function

    ''' <summary>
    ''' Builds an unsaved record with zero keys and an empty reporter. With no plan, there is no
    ''' user and no detail; with no schedule, 機能訓練加算を算定 is an empty string.
    ''' </summary>
    Public Shared Function f_Create空の機能訓練記録データ基本と詳細(ByVal i対象年月日 As Date, ByVal i計画書 As cデータ_提供サービス計画_機能訓練計画01_基本, ByVal i実績スケジュール As c月間DB_データ) As cデータ_機能訓練記録01_基本
        Dim o新規作成データ基本と詳細 As New cデータ_機能訓練記録01_基本

        With o新規作成データ基本と詳細
            .PK_機能訓練記録_基本 = 0
            If Not (i計画書 Is Nothing) Then
                .FK_利用者 = i計画書.FK_利用者
                ' The user's name comes from the cache by user key, not from the plan.
                .利用者_氏名 = mCashManager.Get利用者情報(.FK_利用者).simei
                .FK_機能訓練計画書_基本 = i計画書.PK_機能訓練計画書_基本
                For Each o計画書明細 As cデータ_提供サービス計画_機能訓練計画02_詳細 In i計画書.mListデータ_詳細
                    Dim O記録詳細Data As cデータ_機能訓練記録02_詳細 = f_create記録詳細データ_１レコード分(o計画書明細)
                    o新規作成データ基本と詳細._p詳細02データ_リスト.Add(O記録詳細Data)
                Next
            End If

            ._p設定画面ID = en.設定画面ID.デイ日別設定
            .対象年月日 = i対象年月日
            .記録日時 = Nothing
            .報告者 = ""
            .機能訓練加算を算定 = ""
            If Not i実績スケジュール Is Nothing Then
                .機能訓練加算を算定 = i実績スケジュール.対象_15_機能訓練
            End If

        End With
        Return o新規作成データ基本と詳細
    End Function

    ''' <summary>
    ''' One blank detail per plan line: it carries the plan's user, plan-detail key, training item
    ''' and display order, has zero record keys, and has empty results.
    ''' </summary>
    Private Shared Function f_create記録詳細データ_１レコード分(ByVal i計画書_詳細 As cデータ_提供サービス計画_機能訓練計画02_詳細) As cデータ_機能訓練記録02_詳細
        Dim o記録_詳細 As New cデータ_機能訓練記録02_詳細
        With o記録_詳細
            .PK_機能訓練記録_詳細 = 0
            .FK_利用者 = i計画書_詳細.FK_利用者
            .FK_機能訓練記録_基本 = 0
            .FK_機能訓練計画書_詳細 = i計画書_詳細.PK_機能訓練計画書_詳細
            .FK_訓練内容 = i計画書_詳細.FK_訓練内容
            .表示SEQ番号 = i計画書_詳細.表示SEQ番号
            .結果_強度 = ""
            .結果_量 = ""
            .結果_セット = ""
            ._p設定画面ID = en.設定画面ID.デイ日別設定
        End With

        Return o記録_詳細

    End Function


#Region "Iデータ_ケア記録 Interface 実装"
    '+++++++++++++++++++++++++++++++++++++++++++
    '挿入先 ☆
    '############################################################
    '                  Iデータ_ケア記録 
    '############################################################
    '+++++++++++++++++++++++++++++++++++++++++++


    Public ReadOnly Property GetDateソート用日付() As Date Implements Iデータ_ケア記録.GetDateソート用日付
        Get
            '日付型(時刻は均一にする)
            Dim s As String = fc.d日付関係.西暦YMD_SQL形式111_Slash(対象年月日)
            ' A fixed midnight time is appended and the string is parsed back, so every record for
            ' the same 対象年月日 sorts on exactly the same instant.
            s &= " " & "00:00"
            Return CType(s, Date)
        End Get
    End Property


    Public ReadOnly Property GetString記録者() As String Implements Iデータ_ケア記録.GetString記録者
        Get
            ' Looks up the staff name by the reporter code; GetString職員情報 returns the raw code
            ' itself.
            Return mCashManager.Get職員情報(Me.報告者).氏名
        End Get
    End Property

    Public ReadOnly Property GetString職員情報() As String Implements Iデータ_ケア記録.GetString職員情報
        Get
            Return Me.報告者
        End Get
    End Property


    Public ReadOnly Property GetString記録日時() As String Implements Iデータ_ケア記録.GetString記録日時
        Get
            ' Built from 対象年月日, not 記録日時, as an era-style date followed by a one-character weekday
            ' from the date helper.
            Return fc.d日付関係.和暦YMD(対象年月日, False) & fc.d日付関係.曜日_カッコつき1文字(Me.対象年月日)
        End Get
    End Property


    Public ReadOnly Property GetString内容() As String Implements Iデータ_ケア記録.GetString内容
        Get
            Dim S As String = ""
            'この部分は固定文字列
            S &= "個別機能訓練加算の算定："

            'プレフィックスの部分の２バイト文字をカウントしないようにする
            Dim ProchTemp As String = ""
            ' For values of two or more characters, the first two are taken as a prefix and every
            ' occurrence of that pair is removed from the displayed 加算 value.
            If Me.機能訓練加算を算定.Length > 1 Then
                ProchTemp = Me.機能訓練加算を算定.Substring(0, 2)
            End If
            S &= Me.機能訓練加算を算定.Replace(ProchTemp, "")

            S &= Environment.NewLine

            ' Each detail adds its own block of text, which ends with a line break.
            For Each T As cデータ_機能訓練記録02_詳細 In Me._p詳細02データ_リスト
                S &= T.GetString詳細()
            Next

            '最後がEnvironment.NewLine なら除去する
            Dim i As Integer
            Dim EndWith As String
            ' Removes trailing line breaks one at a time until the text ends with something else.
            ' For example, "…メモ" followed by two line breaks ends as "…メモ".
            For i = 0 To S.Length - 1
                EndWith = ""
                If S.Length > 1 Then
                    EndWith = S.Substring(S.Length - 2, Environment.NewLine.Length)
                    If EndWith = Environment.NewLine Then
                        S = S.Substring(0, S.Length - Environment.NewLine.Length)
                    Else
                        Exit For
                    End If
                End If
            Next

            ' The decode step is applied once to the whole assembled text, after the trailing
            ' breaks are removed.
            Return fc.s文字関係.DecodeChar(S, True)
        End Get
    End Property


    Public ReadOnly Property GetString分類() As String Implements Iデータ_ケア記録.GetString分類
        Get
            Return "機能訓練記録"
        End Get
    End Property


    Public Sub Showデータtoケア記録行Ctl(ByVal Ctl As ケア記録行表示Ctl, ByVal m検索_職種 As String) Implements Iデータ_ケア記録.Showデータtoケア記録行Ctl
        Ctl.ShowDataToScreen(Me, m検索_職種)
    End Sub
    Public Function CreateDlgケア記録(ByVal IsNew As Boolean, ByVal 設定画面ID As String) As System.Windows.Forms.Form Implements Iデータ_ケア記録.CreateDlgケア記録
        Return Nothing
    End Function
    '+++++++++++++++++++++++++++++++++++++++++++
    'GetString職種
    '+++++++++++++++++++++++++++++++++++++++++++
    Public ReadOnly Property GetString職種(ByVal arg検索中の職種 As String) As String
        Get
            ' An empty search job type falls back to the reporter's job type from the staff cache;
            ' any other value is returned unchanged.
            Return IIf("" = arg検索中の職種, mCashManager.Get職員情報(Me.GetString職員情報()).職種(True), arg検索中の職種)
        End Get
    End Property

    Public ReadOnly Property Getサービス種類() As String Implements Iデータ_ケア記録.Getサービス種類
        Get
            ' A stored service type always wins; the rest runs only when the field is empty.
            If Me.サービス種類 <> "" Then Return Me.サービス種類

            ' Derived from which service-type office lists are non-empty. Only 15/65 gives "15",
            ' only 72/74 gives "72", and both or neither gives "15,72".
            Dim boデイ As Boolean = "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(15) _
                                        OrElse "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(65)
            Dim bo通リハ As Boolean = "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(72) _
                                        OrElse "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(74)
            If boデイ AndAlso Not bo通リハ Then
                Return CStr(15)
            ElseIf Not boデイ AndAlso bo通リハ Then
                Return CStr(72)
            ElseIf boデイ AndAlso bo通リハ Then
                'この組み合わせはないはず
                Return "15,72"
            Else
                'どちらもなし
                Return "15,72"
            End If
        End Get
    End Property

    Public ReadOnly Property GetIntソート用番号() As Integer Implements Iデータ_ケア記録.GetIntソート用番号
        Get
            Return 2
        End Get
    End Property

    Public ReadOnly Property GetString分類番号() As Integer Implements Iデータ_ケア記録.GetString分類番号
        Get
            Return 7
        End Get
    End Property


#End Region
End Class
