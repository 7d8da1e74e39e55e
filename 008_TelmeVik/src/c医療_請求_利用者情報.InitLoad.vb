' Loads one user's medical-insurance billing data for one month and prepares it for calculation.
' InitLoad must run on a fresh instance: it fills the user fields and a per-day insurance-card
' array from the cache, then optionally reads the plan and actual rows from the database into the
' DB lists. calc請求計算_医療 later empties the schedule lists, re-derives the month-unit info, sets the
' infant and toddler flags, and builds schedule entries, first for the plan and then for the
' actual. The two instance coverage checks read the per-day array filled during InitLoad, while
' the shared check queries a cache object directly for any month.
Option Strict On
Option Explicit On

Partial Public Class c医療_請求_利用者情報

    '*** データベース情報
    Public 生年月日 As DateTime


    '*** 請求対象　開始日と終了日 

    '*******************
    '*** 保険証情報
    '*******************

    '*******************
    '*** 請求計算用、データベース情報
    '*******************

    '予定、実が混在している場合は変更不可！
    Public 予定_月間スケジュールリスト As List(Of c請求_基本)
    ''' <summary>
    ''' Both lists are replaced with new empty lists by Clearスケジュール情報 at the start of each
    ''' calc請求計算_医療, so entries never carry over from an earlier calculation.
    ''' </summary>
    Public 実績_月間スケジュールリスト As List(Of c請求_基本)


    ' Sort されていない、一ヶ月 _ 同一利用者の医療保険リスト


    Public Overrides Function ToString() As String
        Dim s As String = "{0}:{1} 請求金額:{2} 保険分:{3} 公費分:{4} 利用者負担分:{5}"

        ' The array order must match placeholders 0 to 5 in s, because String.Format fills each
        ' slot from the element at the same index.
        Dim s1() As Object = {FK_利用者, 氏名_フリガナ, _合計_請求金額, _合計_保険分, _合計_公費分, _合計_利用者負担分}
        Return String.Format(s, s1)
    End Function

    Public ReadOnly Property _aDebug() As String
        Get
            Return 氏名
        End Get
    End Property
    '*** 最初にｺｰﾙ

    '----------------------------------------------------------------------------------------------------
    ' 機能　    : 
    ' 返り値　  : なし
    ' 機能説明　: Set利用者情報までは、Cashからデータを持ってくる（保険証情報、公費情報　等）
    '             Load_請求情報　LoadDBデータを読み込み
    '
    '             * 対象可能データ
    '               利用者の情報（シーズン　等）、保険証等、公費


    ' 引き数　  : <利用者情報>
    '             iKey_利用者
    '             i対象年月日　　保険証等を取得する時に使う
    ' 　　　　　  <DB情報>
    '             iKey_プラン, iKey_実績
    '             ※ 暫定版：　未入力は、""にする
    ' 　　　　　  <初期設定情報>
    '             i初期化オプション
    '
    ' 備考　　　: 月単位データ
    '----------------------------------------------------------------------------------------------------
    Public Sub InitLoad(ByVal iKey_利用者 As String, _
                        ByVal i対象年月日 As DateTime, _
                        ByVal i初期化オプション As en.請求_初期DB読込み_オプション, _
                        ByVal iKey_プランメイン As String, _
                        ByVal iKey_実績メイン As String, _
                        Optional ByVal is保険証なしメッセージ表示 As Boolean = True)

        ' Precondition: the instance must not yet hold a user key, so calling InitLoad twice on
        ' the same object trips this assertion.
        fc._Assert(FK_利用者 = "", "医療_請求_初期化処理：データが未初期化")
        '***********************************************************'
        '*** 利用者全ての情報の取得


        Call set利用者情報_Cash(iKey_利用者, i対象年月日, is保険証なしメッセージ表示)

        ' set利用者情報_Cash returns without setting FK_利用者 when the cache has no such user, which is
        ' what this check detects.
        fc._Assert(FK_利用者 <> "", "医療_請求_初期化処理：利用者データ読込み不可 - " & iKey_利用者)
        '***********************************************************'
        '*** Load_請求情報　LoadDBデータを読み込み

        If i初期化オプション <> en.請求_初期DB読込み_オプション.何も読み込まない Then

            ' Any option other than 何も読み込まない loads data, and inside loadDB the plan and the actual
            ' are each read only when their key is non-empty.
            loadDB(iKey_プランメイン, iKey_実績メイン)

        End If

    End Sub


    Private Sub set利用者情報_Cash(ByVal iKey_利用者 As String, ByVal i対象年月日 As DateTime, ByVal is保険証なしメッセージ表示 As Boolean)

        Dim o As cCashRiyosya
        Dim d日付 As Date

        ' Every user field and insurance card below comes from the cache object, not from the
        ' database.
        o = mCashManager.Get利用者情報(iKey_利用者)

        '** 存在チェック
        fc._Assert(Not o Is Nothing AndAlso o.PK_Key <> "", "医療 請求：利用者情報の取得不可(" & iKey_利用者 & ")")


        ' The explicit guard keeps later lines from dereferencing a missing cache object, leaving
        ' all fields unset instead.
        If o Is Nothing OrElse "" = o.PK_Key Then
            Exit Sub
        Else
            FK_利用者 = o.PK_Key
        End If


        氏名 = o.simei
        氏名_フリガナ = o.simeiKana
        生年月日 = o.birth
        性別 = o.seibetu

        '*** 対象年月
        請求年月_月初 = fc.d日付関係.月初(i対象年月日)
        請求年月_月末 = fc.d日付関係.月末(請求年月_月初)

        ' Fills 保険証情報 by day of month from 1 to the last day, so a 30-day month gives 30 entries.
        ' Each day holds the card valid on that date, which captures a card change in mid-month.
        Dim el日付 As Integer
        '------------------------------------------
        '医療保険のキャッシュ

        '** そのときそのときの、情報を取得
        For el日付 = 1 To fc.d日付関係.日付D_Int(fc.d日付関係.月末(i対象年月日))
            d日付 = fc.d日付関係.西暦YMD_Date日指定(i対象年月日, el日付)
            保険証情報(el日付) = o.GetHokensyoInf_Iryo(d日付, True, "")
        Next

    End Sub

    '請求計算クラスの時は、リストの確定をしたい
    '       でも、この画面だけの場合は、計算したくない場合もある
    '       保険お満の表示とか
    '都合上、Loadの中に計算をいれちゃう。　　'' 0928 <----UIのイベントで実行する


    '------------------------------------------
    ' 概要　  : 一件のデータを取得
    ' 機能　  : 
    ' 備考　  : データの読込み　サービスデータ、月単位
    '           必要な場合は直接SQL文を発行してください
    ' 必要処理: 実行前にCash情報を取得していること
    'はじめの一件のみ
    ' 日時    : 
    '------------------------------------------
    Private Sub loadDB(ByVal iKey_プランメイン As String, ByVal iKey_実績メイン As String)

        '***************************
        '***  月単位情報のロード
        '***************************
        Dim cAdo As cAdo = fc.AdoObj_Seq
        ' sKey is a SQL WHERE fragment, and single quotes in keys are doubled so the key stays
        ' inside the string literal.
        Dim sKey As String

        '***^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^
        '*** プラン
        If "" <> iKey_プランメイン Then

            '*** 月単位データ
            sKey = String.Format("[FK_メイン] = '{0}'", iKey_プランメイン.Replace("'", "''"))

            ' Only the first matching month-unit row is used, because Exit For leaves after one
            ' record.
            For Each cAdoRecに As cAdo In New SelectAll(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.プラン), sKey, "", cAdo)
                Me.DB月単位情報_予定.LoadData_Ado(cAdoRecに)
                Exit For
            Next

            ''*** スケジュールー週間データの取得
            For Each cAdoRecに As cAdo In New SelectAll(c医療_週間DB_データ._TBL名, sKey, "", cAdo)

                ' Weekly rows are collected only for the plan; the actual side loads no weekly
                ' data.
                Dim dbItem週間 = New c医療_週間DB_データ()
                dbItem週間.LoadData_Ado(cAdoRecに)
                Me.DB週間予定_リスト.Add(dbItem週間)
            Next

            ''*** スケジュールー月間データの取得
            For Each cAdoRecに As cAdo In New SelectAll(c医療_月間DB_データ._TBL名(en.プランまたは実績.プラン), sKey, "", cAdo)

                Dim dbItem月間 = New c医療_月間DB_データ()
                dbItem月間.LoadData_Ado(cAdoRecに)

                Dim sサービスCode As String = ""
                Dim sサービス単位 As String = ""
                Dim 種類 As String = ""
                ' The service code is derived from start time, therapy category, qualification
                ' category and minutes provided, with a count of 1. Only the code is kept; the
                ' unit and type outputs are discarded.
                Ver4対応_サービスコード.Get_03_ServiceCode_医療(dbItem月間.サービス開始日時, _
                                            dbItem月間.療養費区分, _
                                             dbItem月間.資格者区分, _
                                             1, _
                                             sサービス単位, _
                                             sサービスCode, _
                                             種類, dbItem月間._Minute提供時間)
                dbItem月間.対象_サービスコード = sサービスCode

                Me.DB月間予定_リスト.Add(dbItem月間)

            Next

            '0927
            m_Set退院時共同指導加算_旧バージョン対応(Me.DB月間予定_リスト)

        End If
        '^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^




        '***^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^
        '*** 実績

        If "" <> iKey_実績メイン Then

            Dim s実績サブKey As String

            '病院診療所の場合、実績がない　Keyプランと同じにする
            If Run.MajorNo <> en.タブボタン_番号.請求 AndAlso _
            "" <> iKey_プランメイン Then

                ' Outside the billing tab, the actual is read with the plan key whenever a plan
                ' key exists.
                iKey_実績メイン = iKey_プランメイン
            End If


            '-' 実績
            '-' iKey_実績メインがあるときのみ
            s実績サブKey = iKey_実績メイン.Substring(0, iKey_実績メイン.Length - 2)

            '*** サブKeyが同じもの、
            '-' 取得データ　"12345678XX" 
            '-' "123456780X" と比較
            sKey = String.Format(" SUBSTRING([FK_メイン],1,LEN([FK_メイン]) -2) = '{0}'", s実績サブKey.Replace("'", "''"))

            ' The WHERE clause strips two characters from each stored key in the same way, so
            ' every row sharing the prefix matches. Only the first of these month-unit rows is
            ' kept.
            For Each cAdoRecに As cAdo In New SelectAll(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), sKey, "", cAdo)
                Me.DB月単位情報_実績.LoadData_Ado(cAdoRecに)
                Exit For
            Next

            '*** スケジュールー月間データの取得
            For Each cAdoRecに As cAdo In New SelectAll(c医療_月間DB_データ._TBL名(en.プランまたは実績.実績), sKey, "", cAdo)

                Dim dbItem月間 = New c医療_月間DB_データ()
                dbItem月間.LoadData_Ado(cAdoRecに)

                ' Unlike the plan rows, actual rows get no service code assigned here.
                Me.DB月間実績_リスト.Add(dbItem月間)

            Next


            '0927
            m_Set退院時共同指導加算_旧バージョン対応(Me.DB月間実績_リスト)

        End If
        '^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^

    End Sub


    ''' <summary>
    ''' Returns False on the first day that has neither a card number nor any public-expense entry,
    ''' and returns True only when every day of the month is covered by one or the other.
    ''' </summary>
    Public Function Is医療保険証が存在_一ヶ月間() As Boolean
        Dim el期間 As Integer

        For el期間 = 1 To fc.d日付関係.日付D_Int(Me.請求年月_月末)


            If Me.保険証情報(el期間) Is Nothing OrElse _
                "" = Me.保険証情報(el期間).記号_番号 Then

                ' Builds the date from the year and month of 請求年月_月末 and the loop day.
                Dim el日付 As DateTime = fc.d日付関係.西暦YMD_Date日指定(Me.請求年月_月末, el期間)

                Dim list公費 As List(Of cデータ_利用者_医療保険_公費) = mCashManager.Get利用者情報(Me.FK_利用者).Get医療公費_n件分リスト(el日付, el日付)

                If 0 = list公費.Count Then
                    Return False
                End If

            End If
        Next

        Return True

    End Function

    ''' <summary>
    ''' Public expenses do not count here; the first day with a card number returns True.
    ''' </summary>
    Public Function Is医療保険証が存在_一日以上() As Boolean
        Dim el期間 As Integer
        For el期間 = 1 To fc.d日付関係.日付D_Int(Me.請求年月_月末)
            If Me.保険証情報(el期間) Is Nothing OrElse _
                "" = Me.保険証情報(el期間).記号_番号 Then

                Continue For
            Else
                Return True
            End If
        Next

        Return False

    End Function


    ''' <summary>
    ''' Applies the same per-day rule as Is医療保険証が存在_一ヶ月間, but to a cache object and a month given as
    ''' a YYYYMM integer. Because the operator is And, both lookups run on every day.
    ''' </summary>
    Public Shared Function Is対象月に医療保険証Or医療公費が一ヶ月存在(ByVal cr As cCashRiyosya, _
          ByVal i対象年月YYYYMM_Int As Integer) As Boolean

        Dim d日付 As Date
        Dim el期間 As Integer

        For el期間 = 1 To fc.d日付関係.日付D_Int(fc.d日付関係.西暦YM_Int2Date月末(i対象年月YYYYMM_Int))

            d日付 = fc.d日付関係.西暦YMD_Date日指定(fc.d日付関係.西暦YM_Int2Date月末(i対象年月YYYYMM_Int), el期間)

            If "" = cr.GetHokensyoInf_Iryo(d日付, True, "").記号_番号 And _
                0 = cr.Get医療公費_n件分リスト(d日付, d日付).Count Then
                Return False
            End If

        Next
        Return True

    End Function


    ''' <summary>
    ''' ①退院時共同指導加算の場合
    ''' 高機能病院（平成20年3月31日において現に退院時共同指導加算に係る届出を行ってる事業所） 
    ''' １～２回　130単位
    ''' 3回　120単位
    ''' その他（高機能以外も同じ）
    ''' １～２回　100単位
    ''' ３回　　90単位
    ''' </summary>
    ''' <param name="o医療スケジュール_リスト"></param>
    ''' <remarks>月ごとに保険証がかわった場合、同加算が2回、3回目の扱いも初期化する</remarks>
    Public Sub m_Set退院時共同指導加算_旧バージョン対応(ByRef o医療スケジュール_リスト As List(Of c医療_月間DB_データ))

        If o医療スケジュール_リスト Is Nothing Then
            Exit Sub
        End If

        ' Counts rows flagged "1" and clears every one of them. Then only rows whose 更新キー equals
        ' the first flagged row's key get a value: "2" for one flag, "3" for two, and none for
        ' three or more. For example, three flagged rows all end up empty.
        Dim 最初の有効_退院時共同指導加算 As c医療_月間DB_データ = Nothing
        Dim i個数 As Integer = 0

        For Each item As c医療_月間DB_データ In o医療スケジュール_リスト
            If "1" = item.退院時共同指導加算 Then
                If 最初の有効_退院時共同指導加算 Is Nothing Then
                    最初の有効_退院時共同指導加算 = item
                End If

                i個数 += 1  '*** 登録確認
                item.退院時共同指導加算 = ""
            End If
        Next

        If 0 < i個数 Then
            For Each item As c医療_月間DB_データ In o医療スケジュール_リスト
                ' 最初の有効_退院時共同指導加算 is always set whenever i個数 is above zero, so it is non-null
                ' here.
                If item.更新キー = 最初の有効_退院時共同指導加算.更新キー Then
                    Select Case i個数
                        Case 1
                            item.退院時共同指導加算 = "2"
                        Case 2
                            item.退院時共同指導加算 = "3"
                        Case Else

                    End Select
                End If

            Next
        End If

    End Sub

    Public Sub m_Set乳幼児_幼児_自動算定(ByRef o医療スケジュール_リスト As List(Of c医療_月間DB_データ))

        If o医療スケジュール_リスト Is Nothing Then
            Exit Sub
        End If

        Dim 誕生日 As DateTime
        誕生日 = Nothing

        For Each item As c医療_月間DB_データ In o医療スケジュール_リスト

            ' The birth date is fetched once, from the first item's user, and reused for later
            ' items.
            If Date.MinValue = 誕生日 Then
                誕生日 = mCashManager.Get利用者情報(item.FK_利用者).birth
            End If

            '*** item ごとのきろく
            If item._療養費区分 = c医療_月間DB_データ.en療養費区分.療養費Ⅰ OrElse item._療養費区分 = c医療_月間DB_データ.en療養費区分.療養費Ⅱ Then

                If item.資格者区分 = "正" OrElse item.資格者区分 = "理" OrElse item.資格者区分 = "准" Then

                Else
                    ' Qualification categories other than 正, 理 and 准 skip the assignment, so their
                    ' existing flags stay unchanged.
                    Continue For

                End If

                ' Age at service start decides the flags: under 3 sets 乳幼児加算, 3 to 5 sets 幼児加算,
                ' and 6 or more clears both. For example, age 4 gives 幼児加算 True.
                Dim i歳 As Integer = fc.d日付関係.年齢(誕生日, item.サービス開始日時)
                If i歳 < 3 Then
                    item.乳幼児加算 = True
                    item.幼児加算 = False

                ElseIf 3 <= i歳 AndAlso i歳 <= 5 Then
                    item.乳幼児加算 = False
                    item.幼児加算 = True

                Else
                    item.乳幼児加算 = False
                    item.幼児加算 = False

                End If

            Else
                ' Therapy categories other than 療養費Ⅰ and 療養費Ⅱ always have both flags cleared.
                item.乳幼児加算 = False
                item.幼児加算 = False
            End If

        Next

    End Sub


    ''' <summary>
    ''' 
    ''' </summary>
    ''' <remarks>公費分も両方計算開始</remarks>
    Public Sub calc請求計算_医療()

        ' Clearing first keeps repeated calls from appending duplicate entries to the schedule
        ' lists.
        Me.Clearスケジュール情報()

        '***********************
        '*** 計算プラン　***

        ''*** データの取得と、DB単位情報
        DB月単位情報_予定.Set月単位情報_再設定(Me.DB月間予定_リスト, en.プランまたは実績.プラン, Nothing, Nothing, Nothing)

        ' Runs before 医療_月間スケジュール_月情報等設定 and the per-item build, so both see the updated flags.
        m_Set乳幼児_幼児_自動算定(Me.DB月間予定_リスト)

        Call Me.医療_月間スケジュール_月情報等設定(Me.DB月間予定_リスト, Me.DB月単位情報_予定, en.プランまたは実績.プラン)


        For Each db項目 As c医療_月間DB_データ In Me.DB月間予定_リスト

            Call Me.Make訪問看護医療スケジュール_リスト追加(Me.DB月単位情報_予定, db項目, en.プランまたは実績.プラン)

        Next


        '****************************
        '*** データの取得と、DB単位情報
        DB月単位情報_実績.Set月単位情報_再設定(Me.DB月間実績_リスト, en.プランまたは実績.実績, Nothing, Nothing, Nothing)


        ' The actual side repeats the plan steps in the same order, using its own lists and
        ' month-unit info.
        m_Set乳幼児_幼児_自動算定(Me.DB月間実績_リスト)


        Call Me.医療_月間スケジュール_月情報等設定(Me.DB月間実績_リスト, Me.DB月単位情報_実績, en.プランまたは実績.実績)

        For Each db項目 As c医療_月間DB_データ In Me.DB月間実績_リスト

            Call Me.Make訪問看護医療スケジュール_リスト追加(Me.DB月単位情報_実績, db項目, en.プランまたは実績.実績)
        Next
        '****************************

    End Sub

    Public Sub Clearスケジュール情報()
        予定_月間スケジュールリスト = New List(Of c請求_基本)
        実績_月間スケジュールリスト = New List(Of c請求_基本)

    End Sub

End Class
