''' <summary>
''' Holds one resident's meal-management record and the logic built on it. Make食事管理情報リスト builds a
''' filtered query on Z_健康管理_食事管理情報 and loads each row through the inherited LoadData_Ado. Get日付_範囲内
''' picks the record in force for a given date and meal, and Get日付_請求用食事情報 runs it for the three
''' meals of a day to produce one billing code. Print個別_食事箋または連絡票 lays the record out as chained
''' print cells and opens a preview. Resident name, kana, birth date and gender come lazily from a
''' cache keyed by FK_利用者, and the print layout also reads the 日常業務 properties for its service-type
''' and floor label.
''' </summary>
Public Class cデータ_食事管理情報
    Inherits cデータ_基本
    ''' <summary>
    ''' The constructor passes these three column names to ModifyList after the base class is
    ''' initialised.
    ''' </summary>
    Public 食事管理ID, FK_利用者, 利用者名 As String
    Public 非表示フラグ As Boolean
    ''' <summary>
    ''' The period's start day and start meal. The lookup and print code compare the meal against
    ''' "朝", "昼" and "夕", and the sort ranks "夕" above "昼" above anything else.
    ''' </summary>
    Public 期間_開始_年月日 As Date
    Public 期間_開始_食事 As String
    ''' <summary>
    ''' The comparisons treat a null end date as open-ended and replace it with 2099/12/31. The
    ''' print leaves the end line blank in that case.
    ''' </summary>
    Public 期間_終了_年月日 As Date
    Public 期間_終了_食事 As String
    ''' <summary>
    ''' Each confirming role has a pair of fields: a staff code and the date it was confirmed.
    ''' </summary>
    Public 確認_医師_担当者コード As String
    Public 確認_医師_年月日 As Date
    Public 確認_介護員_担当者コード As String
    Public 確認_介護員_年月日 As Date
    Public 確認_管理栄養士_担当者コード As String
    Public 確認_管理栄養士_年月日 As Date
    Public 確認_看護師_担当者コード As String
    Public 確認_看護師_年月日 As Date
    Public 確認_提供者_担当者コード As String
    Public 確認_提供者_年月日 As Date
    Public 確認_相談員_担当者コード As String
    Public 確認_相談員_年月日 As Date
    Public 利用サービス As String
    ''' <summary>
    ''' The print maps "開始", "変更" and "中止" to label text, and the billing lookup skips records whose
    ''' value is "中止".
    ''' </summary>
    Public 区分 As String
    Public 区分_理由 As String
    Public 区分_変更_理由 As String
    Public 病名 As String
    Public 備考 As String
    Public 注意事項 As String
    ''' <summary>
    ''' The print looks for the substrings "糖尿", "流動" and "他" in this value to decide which note to
    ''' append after it.
    ''' </summary>
    Public 食種区分 As String
    Public 食種区分_経管用濃厚流動食_備考 As String
    Public 食種区分_糖尿病食_備考 As String
    Public 食種区分_その他_備考 As String
    Public 食種区分_その他_療養食加算対象 As Boolean
    Public 使用道具 As String
    Public 主食区分 As String
    Public 主食区分_主食量 As String
    Public 主食区分_他_備考 As String
    Public 主食区分_パン食時 As String
    Public 主食区分_パン食時_他_備考 As String
    Public 副食形態 As String
    Public 副食形態_他_備考 As String
    ''' <summary>
    ''' Free text matched by substring: the print looks for "療養" and "経口", and the billing lookup
    ''' looks for "療養食", "経口移行", "Ⅰ" and "Ⅱ".
    ''' </summary>
    Public 請求加算対象_種類 As String

    ''' <summary>
    ''' Returns the runtime type of the instance, so a subclass instance reports its own type rather
    ''' than this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    ''' <summary>
    ''' Filled by LoadData_Ado from the column レコード作成情報. The descending sort uses it as its last
    ''' tie-breaker.
    ''' </summary>
    Private m作成日時 As Date
    Public Property 作成日時() As Date
        Get
            Return m作成日時
        End Get
        Set(ByVal Value As Date)
            m作成日時 = Value
        End Set
    End Property

    Private mCashRiyosya As cCashRiyosya
    Public Property 利用者キャッシュデータ() As cCashRiyosya
        Get
            ' The cache entry is fetched on first read and kept until the setter replaces it.
            ' Changing FK_利用者 after the first read does not fetch a new entry.
            If mCashRiyosya Is Nothing Then mCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
            Return mCashRiyosya
        End Get
        Set(value As cCashRiyosya)
            mCashRiyosya = value
        End Set
    End Property

    Public ReadOnly Property 本人_氏名() As String
        Get
            ' Reading this goes through the lazy cache property, so the first access may trigger
            ' the cache lookup.
            Return 利用者キャッシュデータ.simei
        End Get
    End Property
    Public ReadOnly Property 本人_フリガナ() As String
        Get
            ' The あかさたな comparer uses this kana as its sort key for each resident's group.
            Return 利用者キャッシュデータ.simeiKana
        End Get
    End Property


    '帳票日常業務用項目（作業中の画面から移送）
    Private mIs日常業務_利用サービス_通所, mIs日常業務_利用サービス_短期, mIs日常業務_利用サービス_入所 As Boolean
    ''' <summary>
    ''' The print checks 短期 first and then 通所, and labels the service "入所" when neither is set. If
    ''' both are set, "ショート" wins.
    ''' </summary>
    Public Property Is日常業務_利用サービス_通所() As Boolean
        Get
            Return mIs日常業務_利用サービス_通所
        End Get
        Set(ByVal Value As Boolean)
            mIs日常業務_利用サービス_通所 = Value
        End Set
    End Property
    Public Property Is日常業務_利用サービス_短期() As Boolean
        Get
            Return mIs日常業務_利用サービス_短期
        End Get
        Set(ByVal Value As Boolean)
            mIs日常業務_利用サービス_短期 = Value
        End Set
    End Property
    Public Property Is日常業務_利用サービス_入所() As Boolean
        Get
            Return mIs日常業務_利用サービス_入所
        End Get
        Set(ByVal Value As Boolean)
            mIs日常業務_利用サービス_入所 = Value
        End Set
    End Property
    Private m日常業務_フロア情報 As String
    ''' <summary>
    ''' The print appends this text after the service label, separated by a full-width space.
    ''' </summary>
    Public Property 日常業務_フロア情報() As String
        Get
            Return m日常業務_フロア情報
        End Get
        Set(ByVal Value As String)
            m日常業務_フロア情報 = Value
        End Set
    End Property
    Private m外出外泊情報からの状態 As String
    Public Property 外出外泊情報からの状態() As String
        Get
            Return m外出外泊情報からの状態
        End Get
        Set(ByVal Value As String)
            m外出外泊情報からの状態 = Value
        End Set
    End Property

    ''' <summary>
    ''' The parameterless form binds the instance to the meal-management table and passes no item
    ''' list.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "Z_健康管理_食事管理情報")
    End Sub
    ''' <summary>
    ''' The base constructor runs first with the item list and table name, and only then are the
    ''' three key and name columns passed to ModifyList.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        'スーパークラスの初期化
        Me.ModifyList("食事管理ID")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者名")
    End Sub

    ''' <summary>
    ''' The base load result becomes the return value. The creation timestamp is read afterwards
    ''' from the same row object, whatever that result was.
    ''' </summary>
    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        LoadData_Ado = MyBase.LoadData_Ado(adoObj)
        m作成日時 = adoObj.GetDate("レコード作成情報")
    End Function
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' Returns the base result unchanged and adds nothing of its own after the lock.
        SaveData_Lock直後 = MyBase.SaveData_Lock直後(adoObj, isNew)
        If SaveData_Lock直後 = False Then Exit Function
    End Function


    ''' <summary>
    ''' Starts as an empty array, which UBound reports as -1. That value is the marker for "not
    ''' built yet".
    ''' </summary>
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = {}
    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            ' On first access the public fields are collected once by reflection on a freshly
            ' constructed instance. Later calls reuse the cached array.
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = New cデータ_食事管理情報().GetType.GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property

    'ヘルパー関数
    ''' <summary>
    ''' 食事管理情報リストから該当するデータを求める
    ''' </summary>
    ''' <param name="iList">食事管理情報の配列</param>
    ''' <param name="i日付">日付</param>
    ''' <param name="i食事">"朝"|"amおやつ"…時間順に並んでいることが期待されている</param>
    ''' <returns>該当しない場合、nothing</returns>
    ''' <remarks></remarks>
    Public Shared Function Get日付_範囲内(ByVal iList() As cデータ_食事管理情報, ByVal i日付 As Date, ByVal i食事 As String) As cデータ_食事管理情報
        ' Returns Nothing (the function default) for a Nothing array. Nothing elements are dropped
        ' before delegating, so the list overload never reads fields of a Nothing entry.
        If iList Is Nothing Then Exit Function
        Dim lst As New List(Of cデータ_食事管理情報)
        Dim efg As cデータ_食事管理情報
        For Each efg In iList
            If efg Is Nothing Then Continue For
            lst.Add(efg)
        Next
        Return Get日付_範囲内(lst, i日付, i食事)
    End Function
    ''' <summary>
    ''' An empty FK_利用者 adds no resident condition. The month filter is added only when both YYYYMM
    ''' values are positive; otherwise the query has no period condition at all.
    ''' </summary>
    Public Shared Function Make食事管理情報リスト(ByVal iFK_利用者 As String, ByVal i開始年月_YYYYMM As Integer, ByVal i終了年月_YYYYMM As Integer) As List(Of cデータ_食事管理情報)
        Dim uList As New List(Of cデータ_食事管理情報)
        Dim selectStr As String = ""
        If "" <> iFK_利用者 Then selectStr &= mV4_Ado.SQL_検索_FK_利用者(iFK_利用者, False)
        ' A row matches the period filter in one of two ways. Either its end date is null and it
        ' starts on or before the end of the range (an ongoing record), or the two-column range
        ' helper matches it against the range start and end.
        If 0 < i開始年月_YYYYMM AndAlso 0 < i終了年月_YYYYMM Then
            If "" <> selectStr Then selectStr &= " And "
            ' The YYYYMM integers are turned into the start and end dates that bound the query
            ' condition.
            Dim w開始日付 As Date = fc.d日付関係.西暦YM_Int2Date月初(i開始年月_YYYYMM)
            Dim w終了日付 As Date = fc.d日付関係.西暦YM_Int2Date月末(i終了年月_YYYYMM)
            '12/28終了年月日がnullは継続中と考えて、期間_開始_年月日 <= w終了日付は取るようになおした。 
            selectStr &= "(([期間_終了_年月日] Is Null And [期間_開始_年月日] <= '" & fc.d日付関係.西暦YMD(w終了日付) & "') Or (" & mV4_Ado.SQL_検索_任意のキー_両方の範囲内("期間_開始_年月日", "期間_終了_年月日", w開始日付, w終了日付, True) & "))"
            '上記で引っかかってないものは削除
        End If
        Dim adoObj As cAdo
        Dim v As cデータ_食事管理情報
        ' Each returned row becomes a new instance loaded through LoadData_Ado. No further
        ' filtering is done, so the list keeps the order given by the query.
        For Each adoObj In New SelectAll("Z_健康管理_食事管理情報", selectStr, "", fc.AdoObj_Seq)
            v = New cデータ_食事管理情報
            v.LoadData_Ado(adoObj)
            uList.Add(v)
        Next
        Return uList
    End Function
    ''' <summary>
    ''' 食事管理情報リストから該当するデータを求める
    ''' </summary>
    ''' <param name="iリスト">食事管理情報Listオブジェクト</param>
    ''' <param name="i日付">日付</param>
    ''' <param name="i食事">"朝"|"昼"|"夕"</param>
    ''' <returns>該当しない場合、nothing</returns>
    ''' <remarks></remarks>
    Public Shared Function Get日付_範囲内(ByVal iリスト As List(Of cデータ_食事管理情報), ByVal i日付 As Date, ByVal i食事 As String) As cデータ_食事管理情報

        'いろいろな場合が想定される。
        'おって、それぞれに記事を書くものとする。

        '0)数が多い場合エラーの連発となることが多い。リストの整頓をしてイタレータの簡素化をする。
        If iリスト Is Nothing Then Exit Function
        ' The records are copied into a new list and sorted there, so the caller's list keeps its
        ' order. The sort puts the newest start date first, then the higher ID, the later start
        ' meal, the later end date and the later creation time.
        Dim w整頓リスト As New List(Of cデータ_食事管理情報)
        For Each e As cデータ_食事管理情報 In iリスト
            w整頓リスト.Add(e)
        Next
        '作成日時の降順でソートする
        w整頓リスト.Sort(New cソート_食事管理_開始日_終了日_作成日を降順)


        ' The result stays Nothing when no record matches. Only the day part of the requested date
        ' is compared; any time of day is dropped before the loop.
        Get日付_範囲内 = Nothing

        '開始時刻は無視し、日にちのみで比較する
        Dim w調査_日付 As Date = fc.d日付関係.西暦YMD(i日付)

        ' The loop walks the sorted list and stops at the first record that passes every test, so
        ' a newer period overrides older ones covering the same day.
        For ix As Integer = 0 To w整頓リスト.Count - 1
            Dim ix食事 As cデータ_食事管理情報
            Dim w開始日 As Date = w整頓リスト(ix).期間_開始_年月日
            Dim w終了日 As Date = w整頓リスト(ix).期間_終了_年月日

            ' An open-ended record is treated as running to 2099/12/31. The string literal is
            ' converted to a Date when it is assigned.
            If mAdo.isNullDate(w終了日) Then
                w終了日 = "2099/12/31"
            End If

            '開始日≦日付≦終了日
            '開始日 = 終了日の場合、開始食事と終了食事において、開始=終了ということを確認のうえ、実施
            '　＝＞　開始　朝　昼　－－－－－－－　終了　朝
            'この場合、開始 = 終了で重複するため、
            '　＝＞　朝　− 夕　（これはおかしい）

            'この場合、一日とまるでさがす
            If w開始日 <= w調査_日付 AndAlso w調査_日付 <= w終了日 Then
            Else
                ' Records whose day range does not include the requested day are skipped before
                ' any meal checks.
                Continue For
            End If

            '同一情報（単一日付）で、開始日付→食事情報が合わない場合は次レコード
            If w開始日 = w調査_日付 _
            AndAlso "朝" = i食事 _
            AndAlso "朝" <> w整頓リスト(ix).期間_開始_食事 Then
                ' On a record's start day, a request for "朝" matches only if the record also
                ' starts at "朝". Example: a record starting on day D at "昼" is skipped for day D
                ' "朝", and the search moves on to the next, older record.
                Continue For
            End If
            If w開始日 = w調査_日付 _
            AndAlso ("昼" = i食事 OrElse "amおやつ" = i食事) _
            AndAlso "夕" = w整頓リスト(ix).期間_開始_食事 Then
                ' On the start day, "昼" and "amおやつ" are rejected only when the record starts at
                ' "夕". A "夕" request on the start day always passes this stage.
                Continue For
            End If

            '同一情報（単一日付）で、終了日付→食事情報が合わない場合は次レコード
            If w終了日 = w調査_日付 _
            AndAlso ("夕" = i食事 OrElse "pmおやつ" = i食事) _
            AndAlso "夕" <> w整頓リスト(ix).期間_終了_食事 Then
                ' On a record's end day, "夕" and "pmおやつ" need the record to end at "夕". So a
                ' record ending at "昼" on day D no longer applies to the evening meal on day D.
                Continue For
            End If
            If w終了日 = w調査_日付 _
            AndAlso ("昼" = i食事 OrElse "amおやつ" = i食事) _
            AndAlso "朝" = w整頓リスト(ix).期間_終了_食事 Then
                ' On the end day, "昼" and "amおやつ" are rejected when the record ends at "朝". A "朝"
                ' request on the end day always passes.
                Continue For
            End If

            ' MemberwiseClone makes a shallow copy, so filling in fields below changes only the
            ' returned object and not the element in the list.
            ix食事 = w整頓リスト(ix).MemberwiseClone()

            '食事管理IDは1
            If "1" <> ix食事.食事管理ID Then
                '白紙（食事管理IDが1ではない）として、食事管理ID =1を探して、残りのメンバーを補充した。
                'これは一元的にスーパークラスなどで行うべきであるが、
                'この関数のためにわざわざ全体を改変する必要はないのではないか。

                '作成日時の降順に並べられており、ix以降、食事管理ID=”1”のものがある eが見つかるまで
                For ex As Integer = ix + 1 To w整頓リスト.Count - 1
                    ' Only records after the match in sort order are searched, and only those with
                    ' ID "1". The first one whose period also covers the requested day supplies
                    ' the copied fields; if none exists, the matched record is returned as it is.
                    If "1" <> w整頓リスト(ex).食事管理ID Then Continue For

                    w開始日 = w整頓リスト(ex).期間_開始_年月日
                    w終了日 = w整頓リスト(ex).期間_終了_年月日

                    If mAdo.isNullDate(w終了日) Then
                        w終了日 = "2099/12/31"
                    End If

                    If w開始日 <= w調査_日付 AndAlso w調査_日付 <= w終了日 Then
                        ' Diet type, other-diet note, disease, service, billing type, remarks and
                        ' cautions are taken from the ID "1" record. Every other field keeps the
                        ' value of the matched record.
                        ix食事.食種区分 = w整頓リスト(ex).食種区分                '食種区分*
                        ix食事.食種区分_その他_備考 = w整頓リスト(ex).食種区分_その他_備考
                        ix食事.病名 = w整頓リスト(ex).病名                       '病名
                        ix食事.利用サービス = w整頓リスト(ex).利用サービス        '利用サービス
                        ix食事.請求加算対象_種類 = w整頓リスト(ex).請求加算対象_種類     '請求加算対象 種類 ( 対象の場合 )*
                        ix食事.備考 = w整頓リスト(ex).備考                        '備考
                        ix食事.注意事項 = w整頓リスト(ex).注意事項                '注意事項
                        Exit For
                    End If
                Next
            End If

            '食事管理IDは最新レコード
            Get日付_範囲内 = ix食事
            '発見したのでここでExit !!
            Exit For

        Next

        Exit Function

    End Function
    ''' <summary>
    ''' 食事管理情報リストから療養食加算の種別（療養食、経口移行、摂食機能、経口移行加算）を求める
    ''' </summary>
    ''' <param name="iリスト">食事管理情報Listオブジェクト</param>
    ''' <param name="i日付">日付</param>
    ''' <returns>該当しない場合、空文字</returns>
    ''' <remarks></remarks>
    Public Shared Function Get日付_請求用食事情報(ByVal iリスト As List(Of cデータ_食事管理情報), ByVal i日付 As Date) As String
        '20170404 各種加算の基礎となる食事情報を返す

        '優先度 
        '１．療養食
        '２．経口移行
        '３．摂食機能Ⅰ
        '４．摂食機能Ⅱ
        Dim w朝 As cデータ_食事管理情報 = Get日付_範囲内(iリスト, i日付, "朝")
        ' Each meal is looked up on its own, so breakfast, lunch and dinner may come from
        ' different records, and any of them may be Nothing.
        Dim w昼 As cデータ_食事管理情報 = Get日付_範囲内(iリスト, i日付, "昼")
        Dim w夕 As cデータ_食事管理情報 = Get日付_範囲内(iリスト, i日付, "夕")

        '優先度
        Dim w優先4食事 As cデータ_食事管理情報() = {w夕, w昼, w朝}
        '略語
        Dim w優先4略語 As String() = {"療養食", "経口移行", "Ⅰ", "Ⅱ"}
        '識別子
        Dim w優先4識別子 As String() = {cV4_月間スケジュール51_福祉施設.Code療養食加算, cV4_月間スケジュール51_福祉施設.Code経口移行加算, cV4_月間スケジュール51_福祉施設.Code経口維持加算1, cV4_月間スケジュール51_福祉施設.Code経口維持加算2}

        ' Meals are examined in the order dinner, lunch, breakfast. Within a meal the
        ' abbreviations are tried in priority order, and the first one found by substring returns
        ' the code at the same index. Example: if the dinner record's billing type contains "経口移行"
        ' and the breakfast record's contains "療養食", the result is Code経口移行加算, because dinner is
        ' examined first.
        For Each ix食事 As cデータ_食事管理情報 In w優先4食事
            If ix食事 Is Nothing Then Continue For
            ' Missing meals and stopped ("中止") records add nothing, so a day whose meals are all
            ' stopped yields the empty string.
            If "中止" = ix食事.区分 Then Continue For

            'どれか調査
            For ix優先順 As Integer = 0 To w優先4略語.Length - 1
                'Intro:　食事種類チェック
                If InStr(ix食事.請求加算対象_種類, w優先4略語(ix優先順)) > 0 Then
                    '対象条件による加算請求があるとき
                    Return w優先4識別子(ix優先順)
                End If
            Next

        Next

        ' The empty string is returned when no meal's billing type contains any of the four
        ' abbreviations.
        Return ""
    End Function

    ''' <summary>
    ''' Orders records in descending order of several keys: start date, numeric ID, start meal, end
    ''' date with null taken as 2099/12/31, and creation time. When only one record is Nothing, the
    ''' comparer returns -1 for a Nothing x and 1 for a Nothing y, ranking the Nothing entry first.
    ''' </summary>
    Public Class cソート_食事管理_開始日_終了日_作成日を降順
        Implements System.Collections.Generic.IComparer(Of cデータ_食事管理情報)
        Function Compare(x As cデータ_食事管理情報, y As cデータ_食事管理情報) As Integer Implements System.Collections.Generic.IComparer(Of cデータ_食事管理情報).Compare
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing AndAlso y IsNot Nothing Then Return -1
            If x IsNot Nothing AndAlso y Is Nothing Then Return 1
            If x.期間_開始_年月日 < y.期間_開始_年月日 Then
                Return 1
            ElseIf x.期間_開始_年月日 > y.期間_開始_年月日 Then
                Return -1
            Else
            End If
            ' IDs are compared after conversion with fc.ToInt, so the comparison is numeric and
            ' "10" ranks above "9".
            If fc.ToInt(x.食事管理ID, False) < fc.ToInt(y.食事管理ID, False) Then
                Return 1
            ElseIf fc.ToInt(x.食事管理ID, False) > fc.ToInt(y.食事管理ID, False) Then
                Return -1
            Else
            End If
            Dim x開始_食事_数値 As Integer = 0
            Dim y開始_食事_数値 As Integer = 0
            ' Start meals rank "夕" as 5, "昼" as 3, and everything else, including "朝" and an empty
            ' value, as 0. Among records with the same start date and ID, the one starting later
            ' in the day sorts first.
            If "昼" = x.期間_開始_食事 Then x開始_食事_数値 = 3
            If "夕" = x.期間_開始_食事 Then x開始_食事_数値 = 5
            If "昼" = y.期間_開始_食事 Then y開始_食事_数値 = 3
            If "夕" = y.期間_開始_食事 Then y開始_食事_数値 = 5
            Dim w_x終了 As Date = x.期間_終了_年月日
            If mAdo.isNullDate(w_x終了) Then
                w_x終了 = New Date(2099, 12, 31)
            End If
            Dim w_y終了 As Date = y.期間_終了_年月日
            If mAdo.isNullDate(w_y終了) Then
                w_y終了 = New Date(2099, 12, 31)
            End If
            If x開始_食事_数値 < y開始_食事_数値 Then
                Return 1
            ElseIf x開始_食事_数値 > y開始_食事_数値 Then
                Return -1
            ElseIf w_x終了 < w_y終了 Then
                Return 1
            ElseIf w_x終了 > w_y終了 Then
                Return -1
            ElseIf w_x終了 = w_y終了 Then
            End If
            If x.作成日時 < y.作成日時 Then
                Return 1
            ElseIf x.作成日時 > y.作成日時 Then
                Return -1
            End If
            ' Records equal on every key return 0. List.Sort is not stable, so their relative
            ' order is not fixed.
            Return 0
        End Function
    End Class

    ''' <summary>
    ''' Sorts the caller's list in place and returns that same list object.
    ''' </summary>
    Public Shared Function Sort食事管理_利用者_あかさたな順(ByVal iリスト As List(Of List(Of cデータ_食事管理情報))) As List(Of List(Of cデータ_食事管理情報))
        iリスト.Sort(New cソート_食事管理_利用者_あかさたな順)
        Return iリスト

    End Function
    ''' <summary>
    ''' Compares per-resident groups by the kana of each group's first record, with empty groups
    ''' placed first. Equal kana falls through to the function's default return value of 0. Reading
    ''' the kana may trigger a cache lookup.
    ''' </summary>
    Public Class cソート_食事管理_利用者_あかさたな順
        Implements System.Collections.Generic.IComparer(Of List(Of cデータ_食事管理情報))
        Function Compare(x As List(Of cデータ_食事管理情報), y As List(Of cデータ_食事管理情報)) As Integer Implements System.Collections.Generic.IComparer(Of List(Of cデータ_食事管理情報)).Compare
            If x.Count = 0 AndAlso y.Count = 0 Then Return 0
            If x.Count = 0 AndAlso y.Count > 0 Then Return -1
            If x.Count > 0 AndAlso y.Count = 0 Then Return 1
            ' String "<" and ">" follow the file's Option Compare setting, which is binary by
            ' default.
            If x(0).本人_フリガナ < y(0).本人_フリガナ Then Return -1
            If x(0).本人_フリガナ > y(0).本人_フリガナ Then Return 1

        End Function
    End Class

    Public Sub Print個別_食事箋または連絡票(ByVal is食事箋 As Boolean)
        ' The shared page list is replaced, so any pages prepared before are discarded. Exactly
        ' one page is built here, starting at top 0.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        Dim werwer As c印刷プレビュー
        Dim pdList As New List(Of c印刷_Cell)      'プレヒュー対象のリスト
        'ページを指定
        print個別_A4半分に印刷(pdList, is食事箋, 0)
        m印刷処理.PrintDataListOfList.Add(pdList)
        Dim title As String = "食事箋"
        If is食事箋 = False Then
            title = "食事連絡票"
        End If
        ' The window title is "食事連絡票" for the contact slip, while the heading printed on the page
        ' says "連絡票".
        werwer = New c印刷プレビュー(en.印刷_方向.たて, title)
        'プレビューを表示
        '　デフォルトでは１枚目を表示する
        '　２枚目以降がある場合、前後ボタンが表示される
        werwer.Show(0, m印刷処理.PrintDataListOfList.Count - 1)

        Exit Sub
    End Sub

    ''' <summary>
    ''' Builds the page by chaining cells. Each CellCopy places a new cell to the right of, below,
    ''' or on top of the previous one, and then its properties are overridden. Every cell is
    ''' collected in pdList, and top is reused to line up cells on the right side with the start of
    ''' each block.
    ''' </summary>
    Private Sub print個別_A4半分に印刷(ByVal pdList As List(Of c印刷_Cell), ByVal is食事箋 As Boolean, ByVal top As Integer)
        Dim left_margin As Integer = 10

        'A4横方向　寸法
        'A4用紙　横幅は2970（単位分) 縦幅は2100(単位分)
        '上部分のみだから、縦幅が約半分で 1050

        Dim 用紙横幅 As Integer = 1700


        Dim left As Integer = 0
        Dim v As c印刷_Cell
        'top から ? 分には印刷せず
        top += 120

        'データセット
        v = New c印刷_Cell(pdList)
        With v
            .left = left_margin
            .top = top
            .height = 0
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            ' IIf picks the heading according to the form type.
            .Text1 = IIf(is食事箋, "食事箋", "連絡票")
            .NoFrame = True
        End With

        ' The same-position copy carries over top and font, and is then right-aligned at the
        ' paper-width coordinate to show today's date in Japanese era format.
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With v
            .left = 用紙横幅
            .width = 1
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = fc.d日付関係.和暦YMD(fc.d日付関係.当日(), False) & " 印刷"
        End With


        Dim aaa220 As Integer = 220
        Dim aaa190 As Integer = 190
        Dim aaa60 As Integer = 60
        ' Gives 220 - 60 - 60 = 100. The kana row (60), the name row (100) and the birth row (60)
        ' together fill the 220-high 利用者名 cell exactly.
        Dim aaa145 As Integer = aaa220 - aaa60 - aaa60
        Dim 日常業務用_fs_cell As Integer = 13
        Dim 日常業務用_fs_data As Integer = 12

        '基本データ
        v = New c印刷_Cell(pdList)
        With v
            .left = left_margin
            .top = top
            .height = aaa220
            .width = aaa190
            .Text1 = "利用者名"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 日常業務用_fs_data
            .FrameBold = 4
        End With
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With v
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .height = aaa60
            .width = 800
            .Text1 = 本人_フリガナ
        End With
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .height = aaa145
            .Text1 = 本人_氏名
        End With
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .height = aaa60
            .width = 800
            ' The birth date is printed in Japanese era format, followed by the age from the date
            ' helper.
            .Text1 = fc.d日付関係.和暦YMD(利用者キャッシュデータ.birth, False) & "生" & " " & " (" & fc.d日付関係.年齢(利用者キャッシュデータ.birth, Date.MinValue) & "才)"
        End With

        v = v.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With v
            .top = top
            .height = aaa220
            .width = 100
            ' Only the first character of the gender text is printed.
            .Text1 = Mid(利用者キャッシュデータ.seibetu, 1, 1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        'cell横幅計測用
        Dim cell横幅計測 As Integer = 0

        ' cell横幅計測 records the right edge of the physician column. Later rows stretch their last
        ' cell to this coordinate so every block ends at the same right edge.
        Dim v_主治医 As c印刷_Cell = v.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With v_主治医
            .top = top
            .height = aaa220 / 3
            .width = 600
            cell横幅計測 = .left + .width
            .Fontsize = 12
            .Text1 = "主治医"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With


        Dim w看護師 As c印刷_Cell = v_主治医.CellCopy(pdList, en.印刷セル_コピー方向.下)

        With w看護師
            .Text1 = "看護師"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        ' The third row takes whatever the first two leave. With CInt(220 / 3) = 73, it gets 220 -
        ' 146 = 74, so the three rows fill the 220-high block.
        v = w看護師.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            .height = aaa220 - CInt(aaa220 / 3) * 2
            .Text1 = "入所"
            If Is日常業務_利用サービス_短期 Then
                .Text1 = "ショート"
            ElseIf Is日常業務_利用サービス_通所 Then
                .Text1 = "通所"
            End If
            .Text1 += "　" & 日常業務_フロア情報
        End With

        v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            .NoFrame = True
            ' Section headings are frameless cells placed 50 below the previous block and moved
            ' back to the left margin. The block that follows starts directly below the heading.
            .top += 50
            .left = left_margin
            .height = 60
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 日常業務用_fs_cell
            .Text1 = "指示内容"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With
        Dim 期間_bottom As Integer = 180
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            ' top saves the start of the period block so the status cell on the right can be
            ' aligned to it.
            top = .top
            .NoFrame = False
            .width = aaa190
            .height = 期間_bottom
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "期間"
        End With
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With v
            ' The 180-high block is split into two 90-high lines, one for the start text and one
            ' for the end text.
            .height /= 2
            .width = 800
            .Text1 = fc.d日付関係.和暦YMD(期間_開始_年月日, False) & "　" & 期間_開始_食事 & " より"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター

        End With
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            ' The end line's text is set only when an end date exists.
            If mAdo.isNullDate(期間_終了_年月日) = False Then
                .Text1 = fc.d日付関係.和暦YMD(期間_終了_年月日, False) & "　" & 期間_終了_食事 & " まで"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With v
            .top = top
            .height = 期間_bottom
            ' The status cell stretches from its left edge to the common right edge.
            .width = cell横幅計測 - .left
            .Text1 = ""
        End With

        ' A frameless cell laid over the status area shows the classification. "変更" is also
        ' printed as "食開始" but with the change reason. "中止" prints the reason only when it differs
        ' from "食止め". Other classification values get no text assigned here.
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With v
            .height = 期間_bottom
            .NoFrame = True
            If 区分 = "開始" Then
                .Text1 = "食開始　( " & 区分_理由 & " )"
            ElseIf 区分 = "変更" Then
                .Text1 = "食開始　( " & 区分_変更_理由 & " )"
            ElseIf 区分 = "中止" Then
                .Text1 = "食止め　"
                If 区分_理由 <> "食止め" Then
                    .Text1 += "( " & 区分_理由 & " )"
                End If
            End If
        End With

        v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            .NoFrame = True
            .top += 50
            .left = left_margin
            .height = 60
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 日常業務用_fs_cell
            .Text1 = "食事形態"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With
        Dim aaa100 As Integer = 100
        Dim aaa600 As Integer = 600

        v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            top = .top
            .NoFrame = False
            .width = aaa190
            .height = aaa100
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "主食"
        End With
        ' The staple-food label cell is kept so the side-dish row is placed below it, not below
        ' the bread cells at the right.
        Dim v_主食 As c印刷_Cell = v
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With v
            .width = aaa600
            .Text1 = 主食区分
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With v
            top = .top
            .NoFrame = False
            .width = aaa190
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "パン"
        End With
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With v
            .width = cell横幅計測 - .left
            .Text1 = 主食区分_パン食時
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        v = v_主食.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            top = .top
            .NoFrame = False
            .width = aaa190
            .height = aaa100
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "副食"
        End With
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With v
            .width = aaa600
            .Text1 = 副食形態
            ' The "other" note is appended only when the side-dish form contains "他" and the note
            ' is not empty.
            If InStr(副食形態, "他") > 0 Then
                If 副食形態_他_備考 <> "" Then
                    .Text1 += " ( " & 副食形態_他_備考 & " ) "
                End If
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            .NoFrame = True
            .top += 50
            .left = left_margin
            .height = aaa100
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 日常業務用_fs_cell
            .Text1 = "療養食加算"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With
        Dim 療養食種類表示_bottom As Integer = 70
        Dim 療養食種類出力 As Boolean = False

        v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            top = .top
            .NoFrame = False
            .width = aaa190
            .height = 療養食種類表示_bottom
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "無"
            ' "有" is shown when the billing type contains "療養". That flag also decides which
            ' diet-type note is appended in the next cell.
            If InStr(請求加算対象_種類, "療養") > 0 Then
                療養食種類出力 = True
                .Text1 = "有"
            End If
        End With
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With v
            .width = cell横幅計測 - .left
            .Text1 = "　" & 食種区分
            ' With the therapeutic-diet flag set, the diabetic or other note is appended. Without
            ' it, the tube-feeding or other note is appended; each note appears only when it is
            ' not empty.
            If 療養食種類出力 = True Then
                If InStr(食種区分, "糖尿") > 0 Then
                    If 食種区分_糖尿病食_備考 <> "" Then
                        .Text1 += " ( " & 食種区分_糖尿病食_備考 & " ) "
                    End If
                ElseIf InStr(食種区分, "他") > 0 Then
                    If 食種区分_その他_備考 <> "" Then
                        .Text1 += " ( " & 食種区分_その他_備考 & " ) "
                    End If
                End If
            Else
                If InStr(食種区分, "流動") > 0 Then
                    If 食種区分_経管用濃厚流動食_備考 <> "" Then
                        .Text1 += " ( " & 食種区分_経管用濃厚流動食_備考 & " ) "
                    End If
                ElseIf InStr(食種区分, "他") > 0 Then
                    If 食種区分_その他_備考 <> "" Then
                        .Text1 += " ( " & 食種区分_その他_備考 & " ) "
                    End If
                End If
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            .NoFrame = True
            .left = left_margin
            .top += 50
            .height = 60
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 日常業務用_fs_cell
            .Text1 = "摂食・嚥下障害"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With
        Dim 経口移行_bottom As Integer = aaa100
        Dim 経口移行加算出力 As Boolean = False

        v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            top = .top
            .NoFrame = False
            .width = aaa190
            .height = 経口移行_bottom
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "無"
            ' "有" is shown when the billing type contains "経口", and the next cell then prints the
            ' whole billing type text.
            If InStr(請求加算対象_種類, "経口") > 0 Then
                経口移行加算出力 = True
                .Text1 = "有"
            End If
        End With
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With v
            .width = cell横幅計測 - .left
            If 経口移行加算出力 = True Then
                .Text1 = "　" & 請求加算対象_種類
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        ' 摂食_bottom is the height of each remarks box, and 摂食_right is the height of each text
        ' line inside it.
        Dim 摂食_bottom As Integer = 200
        Dim 摂食_right As Integer = 35
        '上で全備考の幅を求め、
        Dim 摂食_幅 As Integer = 0
        'それに合わせて出力している


        v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            .NoFrame = True
            .left = left_margin
            .top += 50
            .height = 60

            .FontName = "ＭＳ ゴシック"
            .Fontsize = 日常業務用_fs_cell
            .Text1 = "備考"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

        End With
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            top = .top
            .NoFrame = False
            ' The remarks box width is half of the remaining width plus 100. The disease and
            ' caution boxes reuse this width through 摂食_幅.
            .width = (cell横幅計測 - .left) / 2 + 100
            摂食_幅 = .width
            .height = 摂食_bottom
        End With
        Dim v_備考 As c印刷_Cell = v            '行頭データ
        ' A frameless cell is placed one line height above the box's top, so the first downward
        ' copy in the loop lands exactly at the top of the box.
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With v
            .NoFrame = True
            .height = 摂食_right
            .top -= .height
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        Dim offset As Integer = 30
        Dim w浅いleft As Integer = left_margin + offset
        ' The decoded text is split by MakeSentence using 21 and CRLF, and RedimPreserve with 3
        ' resizes the array. The loop prints one line cell per element, indented by offset from
        ' the margin.
        Dim s() As String = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(備考, True), 21, vbCrLf, False, False)
        s = fc.s文字関係.RedimPreserve(s, 3)
        For i As Integer = 0 To s.Length - 1
            v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With v
                .left = w浅いleft
                .Fontsize = 11
                .Text1 = s(i)
            End With
        Next
        ' The next heading is positioned below the remarks box saved earlier, not below the last
        ' text line, so long or short text does not move the following section.
        v = v_備考.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            .NoFrame = True
            .left = left_margin
            .top += 50
            .height = 60
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 日常業務用_fs_cell
            .Text1 = "病名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With

        v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            top = .top
            .NoFrame = False
            .width = 摂食_幅
            .height = 摂食_bottom
        End With
        Dim v_病名 As c印刷_Cell = v            '行頭データ
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With v
            .NoFrame = True
            .height = 摂食_right
            .top -= .height
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        s = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(病名, True), 21, vbCrLf, False, False)
        s = fc.s文字関係.RedimPreserve(s, 3)
        For i As Integer = 0 To s.Length - 1
            v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With v
                .left = w浅いleft
                .Fontsize = 11
                .Text1 = s(i)
            End With
        Next


        v = v_病名.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            .NoFrame = True
            .left = left_margin
            .top += 50
            .height = 60
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 日常業務用_fs_cell
            .Text1 = "注意事項"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            top = .top
            .NoFrame = False
            .width = 摂食_幅
            .height = 摂食_bottom
        End With

        Dim v_注意事項 As c印刷_Cell = v            '行頭データ
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With v
            .NoFrame = True
            .height = 摂食_right
            .top -= .height
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        s = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(注意事項, True), 21, vbCrLf, False, False)
        s = fc.s文字関係.RedimPreserve(s, 3)
        For i As Integer = 0 To s.Length - 1
            v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
            With v
                .left = w浅いleft
                .Fontsize = 11
                .Text1 = s(i)
            End With
        Next


        Dim to日付 As Integer = 750
        ' Each of the three stamp boxes is a third of the width between the label column ending at
        ' 750 + 190 and the common right edge.
        Dim 上下間 As Integer = (cell横幅計測 - aaa190 - to日付) / 3
        v = v_注意事項.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With v
            .left = to日付
            ' The confirmation block is placed at a fixed top of 2500 instead of following the
            ' section above it.
            .top = 2500
            .width = aaa190
            .height = 200
            .Text1 = ""
        End With
        Dim vvvv As c印刷_Cell = v

        v = v.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With v
            .top += 30
            .NoFrame = True
            .height = 50
            ' The label is stacked vertically, one character per 50-high frameless cell, inside
            ' the first box.
            .Text1 = "確"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
        v.Text1 = "認"
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.下)
        v.Text1 = "印"

        ' The stamp boxes are chained to the right of the label box. Each gets a 50-high frameless
        ' title laid over its top, and the last box is stretched to the common right edge.
        v = vvvv.CellCopy(pdList, en.印刷セル_コピー方向.右)
        Dim v_印 As c印刷_Cell = v
        With v
            .width = 上下間
        End With
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With v
            .height = 50
            .Fontsize = 11
            .Text1 = "管理栄養士"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        v = v_印.CellCopy(pdList, en.印刷セル_コピー方向.右)
        Dim v_管理栄養士 As c印刷_Cell = v
        v = v.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With v
            .height = 50
            .Fontsize = 11
            .Text1 = "相談員"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With


        v = v_管理栄養士.CellCopy(pdList, en.印刷セル_コピー方向.右)
        v.width = cell横幅計測 - v.left

        v = v.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With v
            .height = 50
            .Fontsize = 11
            .Text1 = "事務"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        Exit Sub
    End Sub

End Class
'△□V4初期作成
