''' <summary>
''' Holds one day-service care plan record and prints it as a multi-page form. The record's own
''' fields load and save through the base class, and LoadData_Ado and SaveData_Ado then chain to two
''' child records, goals and assistance content, tied to the same plan and user keys.
''' PrintKeikakusyo draws the sections top to bottom into printDataList. It carries the running
''' vertical position by reference and the rows used on the current page in Int1ページ目書き込み行, and
''' PageRenew closes a page and opens another. Page numbers are stamped on every page only after all
''' sections are drawn.
''' </summary>
Public Class cデータ_提供サービス計画書_通所介護計画書
    Inherits cデータ_基本
    Implements Iデータ_計画書系_新規_複写_関連データ有

#Region "プロパティ"
    ''' <summary>
    ''' These four key fields are copied from the parent plan in SetParamaterTo関連データAt新規作成時 and
    ''' pushed into both child records by SaveData_Ado. FK_利用者 and FK_計画基準 also form the filter that
    ''' loads the children.
    ''' </summary>
    Public FK_計画基準 As Integer
    Public 計画書番号 As Integer
    Public FK_利用者 As String
    Public 利用者_氏名 As String

    'ページ1ヘッダー
    Public 作成日 As Date
    ''' <summary>
    ''' An empty 作成者 prints as sixteen spaces after the label, so the underlined field keeps its
    ''' width. A null 作成日 prints a fixed placeholder date.
    ''' </summary>
    Public 作成者 As String
    ''' <summary>
    ''' 送り and 迎え are compared with the exact strings "有" and "無" in PrintBodySchedule. Any other
    ''' value, including Nothing, leaves both marks uncircled.
    ''' </summary>
    Public 送り As String
    Public 迎え As String

    '1ページ目明細部分
    Public プログラム時間1 As Date
    Public プログラム時間2 As Date
    Public プログラム時間3 As Date
    Public プログラム時間4 As Date
    Public プログラム時間5 As Date
    Public プログラム時間6 As Date
    Public プログラム時間7 As Date
    Public プログラム時間8 As Date
    Public プログラム時間9 As Date
    Public プログラム時間10 As Date
    Public プログラム時間11 As Date
    Public プログラム時間12 As Date
    Public プログラム時間13 As Date
    Public プログラム時間14 As Date
    Public プログラム時間15 As Date
    Public プログラム時間16 As Date
    Public プログラム内容1 As String
    Public プログラム内容2 As String
    Public プログラム内容3 As String
    Public プログラム内容4 As String
    Public プログラム内容5 As String
    Public プログラム内容6 As String
    Public プログラム内容7 As String
    Public プログラム内容8 As String
    Public プログラム内容9 As String
    Public プログラム内容10 As String
    Public プログラム内容11 As String
    Public プログラム内容12 As String
    Public プログラム内容13 As String
    Public プログラム内容14_旧昼食 As String
    '----改ページ----
    Public 提供時間開始 As Date
    Public 提供時間終了 As Date
    Public 報酬区分1 As String
    Public 報酬区分2 As String
    ''' <summary>
    ''' Each weekday flag prints as ■ when True and □ otherwise, in Monday-to-Sunday order under the
    ''' day labels.
    ''' </summary>
    Public 利用予定_月 As Boolean
    Public 利用予定_火 As Boolean
    Public 利用予定_水 As Boolean
    Public 利用予定_木 As Boolean
    Public 利用予定_金 As Boolean
    Public 利用予定_土 As Boolean
    Public 利用予定_日 As Boolean
    ''' <summary>
    ''' 評価 is wrapped at 29 characters per line into the evaluation block. A null 評価年月日 prints a
    ''' fixed placeholder date instead.
    ''' </summary>
    Public 評価年月日 As Date
    Public 評価者 As String
    Public 評価 As String

    ''' <summary>
    ''' Returns a fresh instance built by the parameterless constructor, so the new object's two
    ''' child records also start empty rather than shared with this one.
    ''' </summary>
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_提供サービス計画書_通所介護計画書
    End Function

    ''' <summary>
    ''' The parent must be an Abstractデータ_提供サービス計画書_基本情報v5, or DirectCast throws
    ''' InvalidCastException. The method copies the key fields, defaults the creation date to the
    ''' parent's reference date and takes the creator from the logged-in user.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        Dim pkd = DirectCast(ParentData, Abstractデータ_提供サービス計画書_基本情報v5)
        With pkd
            FK_計画基準 = .PK_計画基準 '一対一
            Me.計画書番号 = .計画書番号
            Me.FK_利用者 = .FK_利用者
            Me.利用者_氏名 = .利用者_氏名
            Me.作成日 = .計画基準日 '初期値他
            Me.作成者 = PropRes.LoginUserName
            ' LCase makes the comparison case-insensitive, so "Admin" or "ADMIN" also clears the
            ' name. The header then prints the blank underlined creator field.
            If "admin" = LCase(Me.作成者) Then
                Me.作成者 = ""
            End If
        End With
    End Sub

    ''' <summary>
    ''' The goals child record. Print section one reads 解決すべき課題, 長期目標 and 短期目標 from it, and section
    ''' two reads 本人家族の希望 and お願い.
    ''' </summary>
    Private _援助目標データ As cデータ_提供サービス計画書_通所介護_援助目標
    Public Property 援助目標データ() As cデータ_提供サービス計画書_通所介護_援助目標
        Get
            Return _援助目標データ
        End Get
        Set(ByVal value As cデータ_提供サービス計画書_通所介護_援助目標)
            _援助目標データ = value
        End Set
    End Property

    ''' <summary>
    ''' The assistance-content child record. Its three 項目/内容/留意事項 triples become the three rows of
    ''' the 個別援助内容 table.
    ''' </summary>
    Private _援助内容データ As cデータ_提供サービス計画書_通所介護_援助内容
    Public Property 援助内容データ() As cデータ_提供サービス計画書_通所介護_援助内容
        Get
            Return _援助内容データ
        End Get
        Set(ByVal value As cデータ_提供サービス計画書_通所介護_援助内容)
            _援助内容データ = value
        End Set
    End Property

    ''' <summary>
    ''' Rows already used on the current page. PrintKeikakusyo adds each printed row block's 行数 plus
    ''' fixed steps between sections, PageRenew sets it back to 0, and Int書き込み可能行数 subtracts it from
    ''' the page capacity. Because it is a field, its value stays on the instance between print
    ''' calls until a page break resets it.
    ''' </summary>
    Private Int1ページ目書き込み行 As Integer = 0
    ''' <summary>
    ''' Row capacity passed to ChangePageList for continuation pages. The first page uses the
    ''' literal 58 in Int書き込み可能行数, so both capacities are currently equal.
    ''' </summary>
    Private Int2ページ目以降行数 As Integer = 58

    ''' <summary>
    ''' Reports the runtime type of the instance, so a subclass would report its own type rather
    ''' than this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

#End Region

    ''' <summary>
    ''' Chains with Nothing for the item list and the basic-info table name, then assigns the two
    ''' child records. Both constructors leave the children non-null, which loading, saving and
    ''' printing rely on because none of them checks for Nothing.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_サービス計画_提供_通所介護計画書01_基本")
        _援助目標データ = New cデータ_提供サービス計画書_通所介護_援助目標
        _援助内容データ = New cデータ_提供サービス計画書_通所介護_援助内容
    End Sub

    ''' <summary>
    ''' The base class receives the item list and table name first. The four key fields shared with
    ''' the parent plan and the child records are then passed to ModifyList.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ModifyList("FK_計画基準")
        ModifyList("計画書番号")
        ModifyList("FK_利用者")
        ModifyList("利用者_氏名")

        ' The children are created here so that LoadData_Ado, SaveData_Ado and PrintKeikakusyo can
        ' use them directly on an instance built through this overload.
        _援助目標データ = New cデータ_提供サービス計画書_通所介護_援助目標
        _援助内容データ = New cデータ_提供サービス計画書_通所介護_援助内容
    End Sub

    ''' <summary>
    ''' Builds the WHERE clause that selects child rows for this user and plan. Single quotes in the
    ''' user key are doubled, so a key ab'c with plan 12 gives [FK_利用者] = 'ab''c' And [FK_計画基準]
    ''' ='12'. The integer plan key is also written inside quotes.
    ''' </summary>
    Private Function SqlIs関連レコード() As String
        Return String.Format("[FK_利用者] = '{0}' And [FK_計画基準] ='{1}'", Replace(Me.FK_利用者, "'", "''"), Me.FK_計画基準)
    End Function

    ''' <summary>
    ''' The base record loads first. Each child then loads immediately after the select for its own
    ''' table is issued on the same cAdo, so each query and its load must stay paired in this order.
    ''' The result is True only when all three loads return True, and every load runs even if an
    ''' earlier one failed.
    ''' </summary>
    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        Dim r = MyBase.LoadData_Ado(adoObj)

        adoObj.GetRs_SelectAll("T_サービス計画_提供_通所介護計画書02_援助目標", SqlIs関連レコード(), "")
        Dim r援助目標 = Me._援助目標データ.LoadData_Ado(adoObj)

        adoObj.GetRs_SelectAll("T_サービス計画_提供_通所介護計画書03_援助内容", SqlIs関連レコード(), "")
        Dim r援助内容 = Me._援助内容データ.LoadData_Ado(adoObj)

        Return r And r援助目標 And r援助内容
    End Function

    ''' <summary>
    ''' Saves the base record, then each child in turn with the same isNew flag. The result is True
    ''' only when all three saves return True, and a failed base save does not stop the child saves.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        Dim r = MyBase.SaveData_Ado(adoObj, isNew)

        ' The keys are copied into the child before its save. Otherwise the child would write
        ' whatever key values it last loaded or was created with.
        Me._援助目標データ.FK_計画基準 = Me.FK_計画基準
        Me._援助目標データ.計画書番号 = Me.計画書番号
        Me._援助目標データ.FK_利用者 = Me.FK_利用者
        Me._援助目標データ.利用者_氏名 = Me.利用者_氏名
        ' The update recordset for each child is selected by FK_計画基準 alone, unlike loading, which
        ' also filters on FK_利用者.
        adoObj.GetRs_Update("T_サービス計画_提供_通所介護計画書02_援助目標", String.Format("[FK_計画基準] = {0}", Me.FK_計画基準))
        Dim r援助目標 = Me._援助目標データ.SaveData_Ado(adoObj, isNew)

        Me._援助内容データ.FK_計画基準 = Me.FK_計画基準
        Me._援助内容データ.計画書番号 = Me.計画書番号
        Me._援助内容データ.FK_利用者 = Me.FK_利用者
        Me._援助内容データ.利用者_氏名 = Me.利用者_氏名
        adoObj.GetRs_Update("T_サービス計画_提供_通所介護計画書03_援助内容", String.Format("[FK_計画基準] = {0}", Me.FK_計画基準))
        Dim r援助内容 = Me._援助内容データ.SaveData_Ado(adoObj, isNew)


        Return r And r援助目標 And r援助内容
    End Function

#Region "印刷処理"
    ''' <summary>
    ''' Prints sections in this order: both headers, the goals table, the wishes table, the schedule
    ''' with the 個別援助内容 table beside it, the weekly table with the evaluation beside it, then the
    ''' consent block and page numbers. printDataList is passed by reference and replaced at each
    ''' page break, so the caller ends up holding the last page's list. Earlier pages are kept in
    ''' ThisBlockPdList and PrintDataListOfList.
    ''' </summary>
    Public Sub PrintKeikakusyo(ByVal kd As Abstractデータ_提供サービス計画書_基本情報v5, ByVal printWidth As Integer, ByRef printDataList As List(Of c印刷_Cell))
        Dim BundleStringlist As New List(Of m印刷処理.c複数行)
        Dim BundleString As New m印刷処理.c複数行
        Dim BundleStringMaxCountOfThisList As Integer = 0
        ' The running top position for the next cell, shared by reference with every header, body
        ' and PageRenew call. PageRenew puts it just below the repeated header on a new page.
        Dim Height1ページ目ヘッダーで求めた高さ As Integer
        Dim ページ内目印刷位置 As Integer
        Dim PageNo As Integer

        '2ページ目以降の制御
        Dim Page数 As Integer
        ' Each page list closed by PageRenew is added here, so the page-number loop at the end can
        ' reach every earlier page.
        Dim ThisBlockPdList As New List(Of List(Of c印刷_Cell))
        'ページ分割後のリスト
        Dim ページ分割後1ページ目分割前の全データ As List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim ページ分割後1ページ1要素のデータ As New List(Of List(Of m印刷処理.c複数行))
        Dim 文字数のリスト As New List(Of Integer)


        Height1ページ目ヘッダーで求めた高さ = 0
        BundleStringMaxCountOfThisList = 0

        'ヘッダーより書き始める
        Me.PrintHeader1(kd, printWidth, printDataList, Height1ページ目ヘッダーで求めた高さ)
        Me.PrintHeader2(kd, printWidth, printDataList, Height1ページ目ヘッダーで求めた高さ)

        '1ページ目本体
        '------------------------------------------------------------------------------
        'ページ数も含めフッターも想定せず、ひたすら文字列を作っていく


        '援助目標----------------------------------------------------------------

        '複数行クラスを作成
        '複数行クラスはヘッダ付きセル行クラスにて複数行を管理するクラス
        '一行分がページに分割する場合に備えて作成する
        BundleStringMaxCountOfThisList = 0
        BundleStringlist = New List(Of m印刷処理.c複数行)

        '項目1**************************************************************************************
        BundleString = New m印刷処理.c複数行
        ' 解決すべき課題 wraps at 24 characters per line, while 長期目標 and 短期目標 wrap at 12 to fit their
        ' narrower columns. The print methods read lines from index 1 upward.
        BundleString.本文 = MakeSentence(_援助目標データ.解決すべき課題, 24, vbCrLf, False)
        文字数のリスト.Add(BundleString.行数)
        BundleStringlist.Add(BundleString)

        '項目2**************************************************************************************
        BundleString = New m印刷処理.c複数行
        BundleString.本文 = MakeSentence(_援助目標データ.長期目標, 12, vbCrLf, False)
        文字数のリスト.Add(BundleString.行数)
        BundleStringlist.Add(BundleString)

        '項目3**************************************************************************************
        BundleString = New m印刷処理.c複数行
        BundleString.本文 = MakeSentence(_援助目標データ.短期目標, 12, vbCrLf, False)
        文字数のリスト.Add(BundleString.行数)
        BundleStringlist.Add(BundleString)


        '文字列の中で一番大きい行数を持っている文字列を探す
        For Each i As Integer In 文字数のリスト
            ' Finds the tallest column in the row. For example, if the three columns report 2, 4
            ' and 3 lines, the maximum becomes 4.
            If i > BundleStringMaxCountOfThisList Then BundleStringMaxCountOfThisList = i
        Next

        '既存の配列にて文字列配列をコピーし、列数を同じにする
        For Each MyBundleString As m印刷処理.c複数行 In BundleStringlist
            ' Giving all columns the same 行数 makes the row one block of that height when
            ' ChangePageList splits it and when rows used are counted.
            MyBundleString.行数 = BundleStringMaxCountOfThisList
        Next

        For Each MyBundleString As m印刷処理.c複数行 In BundleStringlist
            ' Pads every column to indexes 0 through the larger of 5 and the maximum; ReDim
            ' Preserve keeps the existing lines and adds Nothing entries. With a maximum of 4 the
            ' arrays hold 6 entries, so PrintBody1 draws a frame (6-1)*35+10 = 185 high with empty
            ' trailing lines. With a maximum of 8 there are 9 entries and the frame is 290 high.
            If BundleStringMaxCountOfThisList <= 5 Then
                ReDim Preserve MyBundleString.見出し(5)
                ReDim Preserve MyBundleString.本文(5)
            Else
                ReDim Preserve MyBundleString.見出し(BundleStringMaxCountOfThisList)
                ReDim Preserve MyBundleString.本文(BundleStringMaxCountOfThisList)
            End If
        Next

        '複数行クラスの文字列を、ひとつのリストに格納する
        ページ分割後1ページ1要素のデータ.Add(BundleStringlist)

        ページ内目印刷位置 = 0
        Page数 = 0
        ページ分割後1ページ目分割前の全データ = ChangePageList(ページ分割後1ページ1要素のデータ, Int書き込み可能行数(Page数), Me.Int2ページ目以降行数, True)

        PageNo = 0
        ' Each element is one page of rows. The first continues on the current page, and each
        ' later one first goes through PageRenew.
        For Each ThisPageBundleList In ページ分割後1ページ目分割前の全データ
            'ThisPageBundleStringListはそのページに印刷する内容。
            'ページ分割後、１ページ目か２ページ目以降か区別が必要。

            PageNo = PageNo + 1

            ' PageRenew stores the current page, starts a new list with the top header repeated,
            ' and moves the position just below it. The rows on this page are then drawn there.
            If PageNo <> 1 Then
                '２ページ目以降の印刷開始
                PageRenew(kd, printWidth _
                            , Height1ページ目ヘッダーで求めた高さ _
                            , Page数 _
                            , printDataList _
                            , ThisBlockPdList _
                            )
            End If

            ページ内目印刷位置 = 0

            '1ページの中の印刷データは１つ１つ取り出す.
            'その前に、1行はそのページの印刷可能な行数で分割されている.
            For Each ThisLineDataList In ThisPageBundleList
                'ThisLineDataListは行内の文字列リスト.【対象は今ページの内容(戻り値のデータまま)】

                ページ内目印刷位置 = ページ内目印刷位置 + 1
                ' The row's line count is read from its first column, which now holds the shared
                ' maximum, and is added to the rows used. This shrinks the capacity given to the
                ' next section's ChangePageList.
                Me.Int1ページ目書き込み行 = Me.Int1ページ目書き込み行 + ThisLineDataList(0).行数

                ' PrintBody1 draws the three framed columns and advances the shared position by
                ' the first column's frame height.
                PrintBody1(PageNo, printDataList, Height1ページ目ヘッダーで求めた高さ _
                        , ThisLineDataList, ページ内目印刷位置, printWidth)
            Next
        Next

        '援助目標ここまで-----------------------------------------------------------------

        Me.Int1ページ目書き込み行 = Me.Int1ページ目書き込み行 + 1

        '援助目標2つめの項目----------------------------------------------------------------
        Me.PrintBody2Tytle(printDataList, Height1ページ目ヘッダーで求めた高さ, printWidth)

        '複数行クラスを作成
        '複数行クラスはヘッダ付きセル行クラスにて複数行を管理するクラス
        '一行分がページに分割する場合に備えて作成する
        ページ分割後1ページ1要素のデータ = New List(Of List(Of m印刷処理.c複数行))
        ' The lists and the maximum are rebuilt so nothing from the goals table carries into the
        ' wishes table.
        BundleStringMaxCountOfThisList = 0
        BundleStringlist = New List(Of m印刷処理.c複数行)
        文字数のリスト = New List(Of Integer)

        '項目1**************************************************************************************
        BundleString = New m印刷処理.c複数行
        ' Both the wishes column and the お願い column wrap at 24 characters. Their widths, 890 and
        ' 900, come from PrintBody2Tytle and PrintBody2.
        BundleString.本文 = MakeSentence(_援助目標データ.本人家族の希望, 24, vbCrLf, False)
        文字数のリスト.Add(BundleString.行数)
        BundleStringlist.Add(BundleString)

        '項目2**************************************************************************************
        BundleString = New m印刷処理.c複数行
        BundleString.本文 = MakeSentence(_援助目標データ.お願い, 24, vbCrLf, False)
        文字数のリスト.Add(BundleString.行数)
        BundleStringlist.Add(BundleString)

        '文字列の中で一番大きい行数を持っている文字列を探す
        For Each i As Integer In 文字数のリスト
            If i > BundleStringMaxCountOfThisList Then BundleStringMaxCountOfThisList = i
        Next

        '既存の配列にて文字列配列をコピーし、列数を同じにする
        For Each MyBundleString As m印刷処理.c複数行 In BundleStringlist
            MyBundleString.行数 = BundleStringMaxCountOfThisList
        Next

        For Each MyBundleString As m印刷処理.c複数行 In BundleStringlist
            If BundleStringMaxCountOfThisList <= 5 Then
                ReDim Preserve MyBundleString.見出し(5)
                ReDim Preserve MyBundleString.本文(5)
            Else
                ReDim Preserve MyBundleString.見出し(BundleStringMaxCountOfThisList)
                ReDim Preserve MyBundleString.本文(BundleStringMaxCountOfThisList)
            End If
        Next

        '複数行クラスの文字列を、ひとつのリストに格納する
        ページ分割後1ページ1要素のデータ.Add(BundleStringlist)

        ページ分割後1ページ目分割前の全データ = New List(Of List(Of List(Of m印刷処理.c複数行)))
        ページ分割後1ページ目分割前の全データ = ChangePageList(ページ分割後1ページ1要素のデータ, Int書き込み可能行数(Page数), Me.Int2ページ目以降行数, True)
        'ChangePageList(1ページの全データ, 1ページの可能行量(1行1列の場合), 1ページの可能行量, セル内の行数が1ページ可能行数より多い場合、ページを分けるかどうか)

        PageNo = 0

        ' The same paging loop as the goals table. PrintBody2 draws two columns instead of three.
        For Each ThisPageBundleList In ページ分割後1ページ目分割前の全データ
            'ThisPageBundleStringListはそのページに印刷する内容。
            'ページ分割後、１ページ目か２ページ目以降か区別が必要。

            PageNo = PageNo + 1

            If PageNo <> 1 Then
                '２ページ目以降の印刷開始
                PageRenew(kd, printWidth _
                            , Height1ページ目ヘッダーで求めた高さ _
                            , Page数 _
                            , printDataList _
                            , ThisBlockPdList _
                            )
            End If

            ページ内目印刷位置 = 0

            '1ページの中の印刷データは１つ１つ取り出す.
            'その前に、1行はそのページの印刷可能な行数で分割されている.
            For Each ThisLineDataList In ThisPageBundleList
                'ThisLineDataListは行内の文字列リスト.【対象は今ページの内容(戻り値のデータまま)】

                ページ内目印刷位置 = ページ内目印刷位置 + 1
                Me.Int1ページ目書き込み行 = Me.Int1ページ目書き込み行 + ThisLineDataList(0).行数

                ' PrintBody2 uses the same height rule as PrintBody1: the number of line entries
                ' minus one, times 35, plus 10.
                PrintBody2(PageNo, printDataList, Height1ページ目ヘッダーで求めた高さ _
                        , ThisLineDataList, ページ内目印刷位置, printWidth)
            Next
        Next

        '援助目標2つめの項目ここまで-----------------------------------------------------------------


        'スケジュール部分を印刷
        '※一塊として印刷
        If (PrintableSize.Height - Height1ページ目ヘッダーで求めた高さ) < 1200 Then
            'もし作成した文字列 + 印刷ヘッダーの高さが残りの高さに収まらなかった場合
            PageRenew(kd _
                        , printWidth _
                        , Height1ページ目ヘッダーで求めた高さ _
                        , Page数 _
                        , printDataList _
                        , ThisBlockPdList _
                        )
        End If
        ' Before this point, a new page is started when less than 1200 remains below the position,
        ' so the schedule grid is drawn as one unit. PrintBodySchedule reports the grid's bottom
        ' in ScheduleTop and does not move the shared position, so the 個別援助内容 table starts at the
        ' same top to the right of the grid.
        Dim ScheduleTop As Integer = 0

        PrintBodySchedule(printDataList, Height1ページ目ヘッダーで求めた高さ, printWidth, ScheduleTop)

        ' Two fixed rows are counted for the section heading before the 個別援助内容 rows are paged.
        Me.Int1ページ目書き込み行 = Me.Int1ページ目書き込み行 + 2

        ' The heading and column titles are drawn at left 710, beside the schedule, and the
        ' position moves down to the bottom of the column titles.
        PrintBody3Tytle(printDataList, Height1ページ目ヘッダーで求めた高さ, printWidth)

        'リスト自体を新しいインスタンスで作成.しなおす.
        ページ分割後1ページ1要素のデータ = New List(Of List(Of m印刷処理.c複数行))

        Dim List個別援助内容のLine As List(Of String)

        ' The maximum is reset once, before the loop, and not for each row. Each row's padded
        ' height is therefore at least that of the tallest earlier row: if row 1 reaches 12 lines
        ' and row 2 only 3, row 2 is also set to 12.
        BundleStringMaxCountOfThisList = 0

        '個別援助内容の項目を複数クラス化
        Dim 個別援助内容の項目List As New List(Of List(Of String))

        ' All three rows are always built, including those whose fields are empty; those print as
        ' minimum-height empty rows.
        List個別援助内容のLine = New List(Of String)
        List個別援助内容のLine.Add(_援助内容データ.項目1)
        List個別援助内容のLine.Add(_援助内容データ.内容1)
        List個別援助内容のLine.Add(_援助内容データ.留意事項1)
        個別援助内容の項目List.Add(List個別援助内容のLine)

        List個別援助内容のLine = New List(Of String)
        List個別援助内容のLine.Add(_援助内容データ.項目2)
        List個別援助内容のLine.Add(_援助内容データ.内容2)
        List個別援助内容のLine.Add(_援助内容データ.留意事項2)
        個別援助内容の項目List.Add(List個別援助内容のLine)

        List個別援助内容のLine = New List(Of String)
        List個別援助内容のLine.Add(_援助内容データ.項目3)
        List個別援助内容のLine.Add(_援助内容データ.内容3)
        List個別援助内容のLine.Add(_援助内容データ.留意事項3)
        個別援助内容の項目List.Add(List個別援助内容のLine)

        For Each ThisLine In 個別援助内容の項目List
            '援助内容の各文字列をセットする.


            '複数行クラスを作成
            '複数行クラスはヘッダ付きセル行クラスにて複数行を管理するクラス
            '一行分がページに分割する場合に備えて作成する
            BundleStringlist = New List(Of m印刷処理.c複数行)
            文字数のリスト = New List(Of Integer)

            '項目1**************************************************************************************
            BundleString = New m印刷処理.c複数行
            ' The item, content and notes columns wrap at 5, 8 and 14 characters, matching their
            ' widths of 220, 320 and 540.
            BundleString.本文 = MakeSentence(ThisLine(0), 5, vbCrLf, False)
            文字数のリスト.Add(BundleString.行数)
            BundleStringlist.Add(BundleString)

            '項目2**************************************************************************************
            BundleString = New m印刷処理.c複数行
            BundleString.本文 = MakeSentence(ThisLine(1), 8, vbCrLf, False)
            文字数のリスト.Add(BundleString.行数)
            BundleStringlist.Add(BundleString)

            '項目3**************************************************************************************
            BundleString = New m印刷処理.c複数行
            BundleString.本文 = MakeSentence(ThisLine(2), 14, vbCrLf, False)
            文字数のリスト.Add(BundleString.行数)
            BundleStringlist.Add(BundleString)


            '文字列の中で一番大きい行数を持っている文字列を探す
            For Each i As Integer In 文字数のリスト
                If i > BundleStringMaxCountOfThisList Then BundleStringMaxCountOfThisList = i
            Next

            '既存の配列にて文字列配列をコピーし、列数を同じにする
            For Each MyBundleString As m印刷処理.c複数行 In BundleStringlist
                MyBundleString.行数 = BundleStringMaxCountOfThisList
            Next

            For Each MyBundleString As m印刷処理.c複数行 In BundleStringlist
                ' The minimum padding here is indexes 0 to 9. Ten entries give each row a frame
                ' (10-1)*35+10 = 325 high, even when a row is empty.
                If BundleStringMaxCountOfThisList <= 9 Then
                    ReDim Preserve MyBundleString.見出し(9)
                    ReDim Preserve MyBundleString.本文(9)
                Else
                    ReDim Preserve MyBundleString.見出し(BundleStringMaxCountOfThisList)
                    ReDim Preserve MyBundleString.本文(BundleStringMaxCountOfThisList)
                End If
            Next

            '複数行クラスの文字列を、ひとつのリストに格納する
            ページ分割後1ページ1要素のデータ.Add(BundleStringlist)

        Next


        ページ分割後1ページ目分割前の全データ = New List(Of List(Of List(Of m印刷処理.c複数行)))
        ページ分割後1ページ目分割前の全データ = ChangePageList(ページ分割後1ページ1要素のデータ, Int書き込み可能行数(Page数), Me.Int2ページ目以降行数, True)
        'ChangePageList(1ページの全データ, 1ページの可能行量(1行1列の場合), 1ページの可能行量, セル内の行数が1ページ可能行数より多い場合、ページを分けるかどうか)

        PageNo = 0
        ' Rows are paged the same way as the goals table. Any continuation is drawn at left 710
        ' below the repeated header.
        For Each ThisPageBundleList In ページ分割後1ページ目分割前の全データ
            'ThisPageBundleStringListはそのページに印刷する内容。
            'ページ分割後、１ページ目か２ページ目以降か区別が必要。

            PageNo = PageNo + 1

            ' ScheduleTop is cleared because the schedule grid stays on the earlier page. The
            ' comparison after the loop then uses only the content table's bottom.
            If PageNo <> 1 Then
                '２ページ目以降の印刷開始
                ScheduleTop = 0
                PageRenew(kd, printWidth _
                            , Height1ページ目ヘッダーで求めた高さ _
                            , Page数 _
                            , printDataList _
                            , ThisBlockPdList _
                            )
            End If

            ページ内目印刷位置 = 0

            '1ページの中の印刷データは１つ１つ取り出す.
            'その前に、1行はそのページの印刷可能な行数で分割されている.
            For Each ThisLineDataList In ThisPageBundleList
                'ThisLineDataListは行内の文字列リスト.【対象は今ページの内容(戻り値のデータまま)】

                ページ内目印刷位置 = ページ内目印刷位置 + 1
                Me.Int1ページ目書き込み行 = Me.Int1ページ目書き込み行 + ThisLineDataList(0).行数

                ' PrintBody3 draws the three columns at left 710 and advances the shared position.
                PrintBody3(PageNo, printDataList, Height1ページ目ヘッダーで求めた高さ _
                        , ThisLineDataList, ページ内目印刷位置, printWidth)
            Next
        Next

        ' The next section starts below whichever side column ends lower. For example, with the
        ' schedule ending at 1900 and the content table at 1700, the position becomes 1900.
        If ScheduleTop > Height1ページ目ヘッダーで求めた高さ Then Height1ページ目ヘッダーで求めた高さ = ScheduleTop


        '一週間予定表
        '※一塊として印刷
        If (PrintableSize.Height - Height1ページ目ヘッダーで求めた高さ) < 300 Then
            'もし作成した文字列 + 印刷ヘッダーの高さが残りの高さに収まらなかった場合
            PageRenew(kd _
                        , printWidth _
                        , Height1ページ目ヘッダーで求めた高さ _
                        , Page数 _
                        , printDataList _
                        , ThisBlockPdList _
                        )
        End If


        ' PrintBody週間 sets this to the bottom of the weekday mark row on the left, and moves the
        ' shared position to the bottom of the 評価年月日 row on the right. The evaluation text then
        ' attaches below that row.
        Dim SyukanTop As Integer

        ' Before this call, a new page is started when less than 300 remains, so the weekly table
        ' and evaluation heading stay together.
        PrintBody週間(printDataList, Height1ページ目ヘッダーで求めた高さ, printWidth, SyukanTop)

        'リスト自体を新しいインスタンスで作成.しなおす.
        ページ分割後1ページ1要素のデータ = New List(Of List(Of m印刷処理.c複数行))

        BundleStringMaxCountOfThisList = 0

        BundleStringlist = New List(Of m印刷処理.c複数行)
        文字数のリスト = New List(Of Integer)

        '項目A **************************************************************************************
        BundleString = New m印刷処理.c複数行
        ' Only one column is built here, so the maximum is simply this text's line count.
        BundleString.本文 = MakeSentence(評価, 29, vbCrLf, False)
        文字数のリスト.Add(BundleString.行数)
        BundleStringlist.Add(BundleString)


        '文字列の中で一番大きい行数を持っている文字列を探す
        For Each i As Integer In 文字数のリスト
            If i > BundleStringMaxCountOfThisList Then BundleStringMaxCountOfThisList = i
        Next

        '既存の配列にて文字列配列をコピーし、列数を同じにする
        For Each MyBundleString As m印刷処理.c複数行 In BundleStringlist
            MyBundleString.行数 = BundleStringMaxCountOfThisList
        Next

        For Each MyBundleString As m印刷処理.c複数行 In BundleStringlist
            ' With a minimum of indexes 0 to 3, a short or empty evaluation still prints a frame
            ' (4-1)*35+10 = 115 high.
            If BundleStringMaxCountOfThisList <= 3 Then
                ReDim Preserve MyBundleString.見出し(3)
                ReDim Preserve MyBundleString.本文(3)
            Else
                ReDim Preserve MyBundleString.見出し(BundleStringMaxCountOfThisList)
                ReDim Preserve MyBundleString.本文(BundleStringMaxCountOfThisList)
            End If
        Next

        '複数行クラスの文字列を、ひとつのリストに格納する
        ページ分割後1ページ1要素のデータ.Add(BundleStringlist)

        ページ分割後1ページ目分割前の全データ = New List(Of List(Of List(Of m印刷処理.c複数行)))
        ページ分割後1ページ目分割前の全データ = ChangePageList(ページ分割後1ページ1要素のデータ, Int書き込み可能行数(Page数), Me.Int2ページ目以降行数, True)
        'ChangePageList(1ページの全データ, 1ページの可能行量(1行1列の場合), 1ページの可能行量, セル内の行数が1ページ可能行数より多い場合、ページを分けるかどうか)

        PageNo = 0
        ' The evaluation is paged like the other tables. Continuation pieces are drawn at left 720
        ' below the repeated header.
        For Each ThisPageBundleList In ページ分割後1ページ目分割前の全データ
            'ThisPageBundleStringListはそのページに印刷する内容。
            'ページ分割後、１ページ目か２ページ目以降か区別が必要。

            PageNo = PageNo + 1

            If PageNo <> 1 Then
                '２ページ目以降の印刷開始
                SyukanTop = 0
                PageRenew(kd, printWidth _
                            , Height1ページ目ヘッダーで求めた高さ _
                            , Page数 _
                            , printDataList _
                            , ThisBlockPdList _
                            )
            End If

            ページ内目印刷位置 = 0

            '1ページの中の印刷データは１つ１つ取り出す.
            'その前に、1行はそのページの印刷可能な行数で分割されている.
            For Each ThisLineDataList In ThisPageBundleList
                'ThisLineDataListは行内の文字列リスト.【対象は今ページの内容(戻り値のデータまま)】

                ページ内目印刷位置 = ページ内目印刷位置 + 1
                Me.Int1ページ目書き込み行 = Me.Int1ページ目書き込み行 + ThisLineDataList(0).行数

                ' PrintBody評価 draws the text column at left 720, to the right of the weekly table,
                ' and advances the shared position.
                PrintBody評価(PageNo, printDataList, Height1ページ目ヘッダーで求めた高さ _
                        , ThisLineDataList, ページ内目印刷位置, printWidth)
            Next
        Next


        '了解文章
        '※一塊として印刷
        If SyukanTop > Height1ページ目ヘッダーで求めた高さ Then Height1ページ目ヘッダーで求めた高さ = SyukanTop

        ' The consent block starts below whichever side ends lower. It moves to a new page when
        ' less than 400 remains, so it is never split.
        If (PrintableSize.Height - Height1ページ目ヘッダーで求めた高さ) < 400 Then
            'もし作成した文字列 + 印刷ヘッダーの高さが残りの高さに収まらなかった場合
            PageRenew(kd, printWidth _
                        , Height1ページ目ヘッダーで求めた高さ _
                        , Page数 _
                        , printDataList _
                        , ThisBlockPdList _
                        )
        End If

        ' PrintBodyDouiran draws the consent block starting 10 below the shared position.
        PrintBodyDouiran(printDataList, Height1ページ目ヘッダーで求めた高さ, printWidth)

        '全ページを走査して、ページ番号を登録する
        PageNo = 1
        ' The lists in ThisBlockPdList are the same objects stored in PrintDataListOfList, so
        ' adding a page-number cell here changes those stored pages too. Closed pages get 1 to n-1
        ' in break order, and the current page gets n below; with no break, only that last call
        ' runs and prints 1.
        For Each PageData As List(Of c印刷_Cell) In ThisBlockPdList
            '１ページごとに印刷するデータのリスト
            PrintPageNo(printWidth, PageData, PageNo)
            PageNo = PageNo + 1
        Next
        PrintPageNo(printWidth, printDataList, PageNo)
    End Sub


    ''' <summary>
    ''' Adds one borderless cell across the full print width at top 2750 with the page number
    ''' centred.
    ''' </summary>
    Private Sub PrintPageNo(ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByVal PageNo As Integer)

        'ページの書き込み指令的処理
        Dim pc As New c印刷_Cell
        pdList.Add(pc)

        With pc
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .top = 2750
            .left = 0
            .width = printWidth
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター

            .Text1 = PageNo
        End With
    End Sub

    ''' <summary>
    ''' Closes the current page: position and rows used go to 0, Page数 increases, and the current
    ''' list is stored in both collections before a new list replaces it. Storing after replacing
    ''' would save the empty new list instead. All the changed values are parameters passed by
    ''' reference, so the caller sees the new list and position. Only PrintHeader1 is repeated, not
    ''' the user block from PrintHeader2.
    ''' </summary>
    Private Sub PageRenew(ByVal kd As Abstractデータ_提供サービス計画書_基本情報v5 _
            , ByVal printWidth As Integer _
            , ByRef RefTop As Integer _
            , ByRef Page数 As Integer _
            , ByRef printDataList As List(Of c印刷_Cell) _
            , ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)) _
            )
        'ページの書き込み指令的処理
        RefTop = 0

        Me.Int1ページ目書き込み行 = 0
        Page数 = Page数 + 1

        PrintDataListOfList.Add(printDataList)
        ThisBlockPdList.Add(printDataList)

        printDataList = New List(Of c印刷_Cell)

        PrintHeader1(kd, printWidth, printDataList, RefTop)

        ' The next cell starts 10 below the repeated header's creation-date cell.
        RefTop = RefTop + 10
    End Sub

    ''' <summary>
    ''' Returns the remaining row capacity for ChangePageList. For example, on the first page with
    ''' 20 rows used it returns 38, and right after a break, when rows used is 0, it returns 58.
    ''' </summary>
    Private Function Int書き込み可能行数(ByVal Page数 As Integer) As Integer
        If Page数 = 0 Then
            Return 58 - Me.Int1ページ目書き込み行
        Else
            Return Me.Int2ページ目以降行数 - Me.Int1ページ目書き込み行
        End If
    End Function

    ''' <summary>
    ''' Draws the top header: an optional out-of-frame date at top 0, then a row at top 50 with the
    ''' plan number on the left, the title in the middle band from 600 to 1200, and the creator and
    ''' creation date stacked to the right. It leaves RefTop at the bottom of the date cell.
    ''' PageRenew calls it again for every continuation page.
    ''' </summary>
    Public Sub PrintHeader1(ByVal kd As Abstractデータ_提供サービス計画書_基本情報v5, ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        Dim c As c印刷_Cell

        '印刷用利用者情報取得
        Dim 利用者 As cCashRiyosya
        Dim 地区名(0) As String


        利用者 = mCashManager.Get利用者情報(kd.FK_利用者)

        ' The out-of-frame date cell is added only when the print setting holds a date, which is
        ' printed in Japanese era format.
        If mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) = False Then
            Dim c作成年月日 As New c印刷_Cell
            pdList.Add(c作成年月日)

            With c作成年月日
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False

                If mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) = True Then
                    .Text1 = "作成年月日　　　年　　月　　日"
                Else
                    .Text1 = "作成年月日　" + fc.d日付関係.和暦YMD(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, False)
                End If


                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 570
                .left = 0
                .top = 0
                .height = 50
            End With
        End If

        Dim c番号 As New c印刷_Cell
        pdList.Add(c番号)


        With c番号
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False

            .NoFrame = True
            .Text1 = "No. " & kd.計画書番号
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .left = 0
            .top = 0 + 50
            .height = 50
            .width = 600
        End With

        'タイトル
        Dim cTitle As New c印刷_Cell
        pdList.Add(cTitle)

        With cTitle
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True

            .NoFrame = True
            .Text1 = "通所介護計画書"
            ' When the 介護予防 print flag is set, the title gets that prefix and the font drops from
            ' 15 to 14.
            If PropRes.Is提供サービス計画書_介護予防印刷 = True Then
                .Text1 = "介護予防" & .Text1
                .Fontsize = 14
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター

            .left = 600
            .top = 0 + 50
            .height = 50
            .width = 600
        End With

        ' The creator cell starts as a copy of the title placed to the right, then becomes a
        ' borderless, underlined, left-aligned 10-point cell moved 50 further right.
        c = cTitle.CellCopy(cTitle, pdList, en.印刷セル_コピー方向.右, 1)
        If 作成者 <> "" Then
            c.Text1 = "作成者氏名：" & 作成者
        Else
            c.Text1 = "作成者氏名：" & Space(16)
        End If

        c.Fontsize = 10
        c.FontBold = False
        c.FontName = "ＭＳ ゴシック"

        c.left = c.left + 50

        c.NoFrame = True
        c.WithUnderLine = 1

        c.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

        ' The date cell is copied below the creator cell, so it keeps that cell's left edge and
        ' underline.
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        If mAdo.isNullDate(作成日) = False Then
            c.Text1 = "作成年月日：" & fc.d日付関係.和暦YMD(作成日, False)
        Else
            c.Text1 = "作成年月日：" & "平成　年　月　日"
        End If

        c.WithUnderLine = 1
        ' Both PrintHeader2 and PageRenew continue from this bottom edge.
        RefTop = c.top + c.height

    End Sub

    ''' <summary>
    ''' Draws the user block and the goals heading. It builds a grey label, a 400-wide name with
    ''' gender marks, birth date and 要介護度 rows, and address and phone rows reaching x 1790, then the
    ''' 【援助目標】 heading with column titles 890, 450 and 450 wide. It ends with RefTop at the bottom
    ''' of those column titles.
    ''' </summary>
    Public Sub PrintHeader2(ByVal kd As Abstractデータ_提供サービス計画書_基本情報v5, ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        Dim c, c利用者, c利用者名, c利用者住所, c援助目標 As c印刷_Cell

        '印刷用利用者情報取得
        Dim 利用者 As cCashRiyosya


        利用者 = mCashManager.Get利用者情報(kd.FK_利用者)

        c = New c印刷_Cell
        pdList.Add(c)

        With c
            .Fontsize = 10
            .FontName = "ＭＳ ゴシック"
            .left = 0
            .top = RefTop + 10

            .width = 160

            .Text1 = "利用者"
            .Text2 = "氏　名"

            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False

            .height = 100

            .BackColor = mPrintBackColor_Gray
        End With

        ' This copy below the label is not used until the end, where it is restyled as the 【援助目標】
        ' heading.
        c利用者 = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c利用者名 = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)

        c利用者名.BackColor = Color.White


        c利用者名.width = 400


        ' Keeps the name cell's width so the birth-date label can later be shifted right past the
        ' name cell.
        Dim cWidth As Integer = c利用者名.width

        c利用者名.Text1 = 利用者.simei
        c利用者名.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        c利用者名.FontName = "ＭＳ ゴシック"

        c利用者名 = c利用者名.CellCopy(c利用者名, pdList, en.印刷セル_コピー方向.右, 1)

        c利用者名.left = c利用者名.left - 100 '-100は暫定処理


        c利用者名.Text1 = "男"
        ' InStr returns a position above 0 when 男 appears anywhere in the stored value, and the
        ' mark is then circled; 女 is checked the same way. A value with neither character leaves
        ' both marks plain.
        If InStr(利用者.seibetu, "男") > 0 Then
            c利用者名.WithCircle = 20
        End If
        c利用者名.width = 30
        c利用者名.NoFrame = True
        c利用者名.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        c利用者名 = c利用者名.CellCopy(c利用者名, pdList, en.印刷セル_コピー方向.右, 1)

        c利用者名.Text1 = "・"

        c利用者名 = c利用者名.CellCopy(c利用者名, pdList, en.印刷セル_コピー方向.右, 1)
        c利用者名.Text1 = "女"
        If InStr(利用者.seibetu, "女") > 0 Then
            c利用者名.WithCircle = 20
        End If

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        ' The label copied to the right is moved a further 400, the name width, so it lands after
        ' the name and gender cells.
        c.left = c.left + cWidth
        c.height = 50
        c.Text1 = "生年月日"
        c.FontName = "ＭＳ ゴシック"

        c利用者名 = c利用者名.CellCopy(c利用者名, pdList, en.印刷セル_コピー方向.右, 1)
        c利用者名.left = c.left + c.width
        If mAdo.isNullDate(利用者.birth) = False Then
            c利用者名.Text1 = fc.d日付関係.和暦YMD(利用者.birth, False)
        End If

        c利用者名.height = 50
        c利用者名.width = 320
        c利用者名.NoFrame = False
        c利用者名.FontName = "ＭＳ ゴシック"

        ' The 要介護度 value is copied below the birth-date value, in the same 320-wide column.
        c利用者名 = c.CellCopy(c利用者名, pdList, en.印刷セル_コピー方向.下, 1)

        c利用者名.Text1 = kd.要介護度

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        c.Text1 = "要介護度"
        c.FontName = "ＭＳ ゴシック"

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        ' The address label starts right after the value column and rises 50, so its height of 100
        ' spans both the birth-date and 要介護度 rows.
        c.left = c利用者名.left + c利用者名.width
        c.top = c利用者名.top - 50
        c.width = 80
        c.height = 100

        c.Text1 = "住"
        c.Text2 = "所"

        c利用者住所 = c.CellCopy(c利用者名, pdList, en.印刷セル_コピー方向.下, 1)

        c利用者住所.left = c.left + c.width
        c利用者住所.top = c.top

        ' The address cell stretches from its left edge to a fixed right edge at x 1790.
        c利用者住所.width = 1790 - c利用者住所.left
        c利用者住所.height = 100
        c利用者住所.Fontsize = 10
        c利用者住所.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        Dim text As String
        text = kd.利用者_住所1 + kd.利用者_住所2

        Dim 住所Moji() As String
        ReDim 住所Moji(0)

        住所Moji = MakeSentence(text, 20, vbCrLf, False)
        ReDim Preserve 住所Moji(2)

        ' A borderless 9-point overlay at the same position, moved 10 down, carries the two
        ' address lines inside the framed cell.
        c利用者住所 = c.CellCopy(c利用者住所, pdList, en.印刷セル_コピー方向.同位置, 1)
        c利用者住所.NoFrame = True
        c利用者住所.top = c利用者住所.top + 10
        c利用者住所.Text1 = 住所Moji(1)
        c利用者住所.Text2 = 住所Moji(2)
        c利用者住所.height = c利用者住所.height - 50
        c利用者住所.FontName = "ＭＳ ゴシック"
        c利用者住所.Fontsize = 9

        ' The phone line is copied below the address overlay, inside the same frame.
        c利用者住所 = c.CellCopy(c利用者住所, pdList, en.印刷セル_コピー方向.下, 1)
        c利用者住所.Text1 = "(連絡先)" & kd.利用者_TEL


        '援助目標ヘッダー
        c利用者.Text1 = "【援助目標】"
        ' The spare label copy becomes a borderless white heading 60 high directly under the user
        ' block.
        c利用者.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

        c利用者.NoFrame = True
        c利用者.BackColor = Color.White

        c利用者.height = 60
        c利用者.FontName = "ＭＳ ゴシック"


        ' The column titles sit below the heading. Their widths of 890, 450 and 450 match the
        ' frames drawn by PrintBody1.
        c援助目標 = c.CellCopy(c利用者, pdList, en.印刷セル_コピー方向.下, 1)

        c援助目標.Text1 = "解決すべき課題（目標）"
        c援助目標.TextAlignH = en.印刷セル_テキスト印刷位置.センター

        c援助目標.NoFrame = False
        c援助目標.BackColor = mPrintBackColor_Gray

        c援助目標.height = 50
        c援助目標.width = 890
        c援助目標.FontName = "ＭＳ ゴシック"


        c援助目標 = c援助目標.CellCopy(c援助目標, pdList, en.印刷セル_コピー方向.右, 1)
        c援助目標.FontName = "ＭＳ ゴシック"

        c援助目標.Text1 = "長期目標"

        c援助目標.width = 450

        c援助目標 = c援助目標.CellCopy(c援助目標, pdList, en.印刷セル_コピー方向.右, 1)

        c援助目標.Text1 = "短期目標"
        c援助目標.FontName = "ＭＳ ゴシック"


        ' The first goals row attaches at the bottom of these titles.
        RefTop = c援助目標.top + c援助目標.height


    End Sub

    ''' <summary>
    ''' Draws one row of the goals table. Each column is a framed empty cell whose height follows
    ''' its number of line entries, with borderless cells for each line from index 1 stacked inside.
    ''' The shared position advances by the first column's frame height, and the other two frames
    ''' are copied to its right with widths of 450.
    ''' </summary>
    Private Sub PrintBody1(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                           ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)

        Dim c解決すべき課題, c短期目標 As c印刷_Cell
        Dim 解決すべき課題() As String
        Dim 長期目標() As String
        Dim 短期目標() As String

        Dim 高さ1行的な高さ As Integer = 35
        Dim Top位置 As Integer = 0
        Dim rowCellBase As Integer = RefTop

        解決すべき課題 = StrList(0).本文
        ' An array with one element or none is grown to indexes 0 and 1, so index 1 can be read.
        ' The column then shows one empty line in a frame (2-1)*35+10 = 45 high.
        If 解決すべき課題.Length <= 1 Then
            ReDim Preserve 解決すべき課題(1)
        End If


        ' When the first printed line still contains a carriage return, the per-line step drops
        ' from 35 to 10 for both the frame height and the line cells. Six entries then give
        ' 5*10+10 = 60 instead of 185.
        If InStr(解決すべき課題(1), vbCr) > 0 Then
            高さ1行的な高さ = 10
        End If


        c解決すべき課題 = New c印刷_Cell
        pdList.Add(c解決すべき課題)

        With c解決すべき課題
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False


            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .top = RefTop
            .left = 0
            ' The frame height is one step per entry after index 0, plus 10. For example, 6
            ' entries give 5*35+10 = 185.
            .height = ((解決すべき課題.Length - 1) * 高さ1行的な高さ) + 10
            .width = 890
        End With
        RefTop = c解決すべき課題.top + c解決すべき課題.height

        ' Line cells are borderless copies of the frame, moved 5 down and, for this column only, 1
        ' right.
        c短期目標 = c解決すべき課題.CellCopy(c解決すべき課題, pdList, en.印刷セル_コピー方向.同位置, 1)

        With c短期目標
            .FontBold = False
            .NoFrame = True
            .Text1 = 解決すべき課題(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .top = .top + 5
            .left = .left + 1
            .height = 高さ1行的な高さ
        End With

        Dim iLooper As Integer
        ' Each later line is a copy placed below the previous line cell. Only entries up to the
        ' column's own length are drawn, so padding decides how many empty lines appear.
        For iLooper = 2 To 解決すべき課題.Length - 1
            c短期目標 = c短期目標.CellCopy(c短期目標, pdList, en.印刷セル_コピー方向.下, 1)
            c短期目標.Text1 = 解決すべき課題(iLooper)
        Next

        '2番目の項目-------------------------------------
        長期目標 = StrList(1).本文
        If 長期目標.Length <= 1 Then
            ReDim Preserve 長期目標(1)
        End If

        ' The second frame is copied to the right of the first and turned white. Its height comes
        ' from the first frame, not from this column's own line count.
        c解決すべき課題 = c解決すべき課題.CellCopy(c解決すべき課題, pdList, en.印刷セル_コピー方向.右, 1)

        With c解決すべき課題
            .NoFrame = False
            .width = 450
            .BackColor = Color.White
        End With

        c短期目標 = c解決すべき課題.CellCopy(c解決すべき課題, pdList, en.印刷セル_コピー方向.同位置, 1)

        With c短期目標
            .FontBold = False
            .NoFrame = True
            .Text1 = 長期目標(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .top = .top + 5
            .height = 高さ1行的な高さ
        End With

        For iLooper = 2 To 長期目標.Length - 1
            c短期目標 = c短期目標.CellCopy(c短期目標, pdList, en.印刷セル_コピー方向.下, 1)
            c短期目標.Text1 = 長期目標(iLooper)
        Next

        '3番目の項目-------------------------------------
        短期目標 = StrList(2).本文
        If 短期目標.Length <= 1 Then
            ReDim Preserve 短期目標(1)
        End If

        ' The third frame is copied to the right of the second, with the same 450 width.
        c解決すべき課題 = c解決すべき課題.CellCopy(c解決すべき課題, pdList, en.印刷セル_コピー方向.右, 1)

        With c解決すべき課題
            .NoFrame = False
            .width = 450
        End With

        c短期目標 = c解決すべき課題.CellCopy(c解決すべき課題, pdList, en.印刷セル_コピー方向.同位置, 1)

        With c短期目標
            .FontBold = False
            .NoFrame = True
            .Text1 = 短期目標(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .top = .top + 5
            .height = 高さ1行的な高さ
        End With

        For iLooper = 2 To 短期目標.Length - 1
            c短期目標 = c短期目標.CellCopy(c短期目標, pdList, en.印刷セル_コピー方向.下, 1)
            c短期目標.Text1 = 短期目標(iLooper)
        Next

    End Sub

    ''' <summary>
    ''' Draws the two grey titles for the wishes table, 890 and 900 wide, and moves the position to
    ''' their bottom edge so PrintBody2 rows attach there.
    ''' </summary>
    Private Sub PrintBody2Tytle(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)

        Dim c本人家族の希望, cおねがい As c印刷_Cell

        c本人家族の希望 = New c印刷_Cell
        pdList.Add(c本人家族の希望)

        With c本人家族の希望
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "本人及び家族の希望"
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター

            .top = RefTop
            .left = 0
            .height = 50
            .width = 890
            .BackColor = mPrintBackColor_Gray
        End With

        RefTop = c本人家族の希望.top + c本人家族の希望.height

        cおねがい = c本人家族の希望.CellCopy(c本人家族の希望, pdList, en.印刷セル_コピー方向.右, 1)

        With cおねがい
            .Text1 = "お願い（サービス提供上の留意点）"
            .width = 900
        End With

    End Sub

    ''' <summary>
    ''' Draws one row of the wishes table with the same frame-and-lines method as PrintBody1, using
    ''' two columns 890 and 900 wide.
    ''' </summary>
    Private Sub PrintBody2(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                           ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)

        Dim c解決すべき課題 As c印刷_Cell

        Dim 解決すべき課題() As String
        Dim 長期目標() As String

        Dim 高さ1行的な高さ As Integer = 35
        Dim Top位置 As Integer = 0
        Dim rowCellBase As Integer = RefTop

        解決すべき課題 = StrList(0).本文
        If 解決すべき課題.Length <= 1 Then
            ReDim Preserve 解決すべき課題(1)
        End If


        If InStr(解決すべき課題(1), vbCr) > 0 Then
            高さ1行的な高さ = 10
        End If


        c解決すべき課題 = New c印刷_Cell
        pdList.Add(c解決すべき課題)

        With c解決すべき課題
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False


            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .top = RefTop
            .left = 0
            .height = ((解決すべき課題.Length - 1) * 高さ1行的な高さ) + 10
            .width = 890
        End With
        RefTop = c解決すべき課題.top + c解決すべき課題.height

        Dim c短期目標 As c印刷_Cell
        c短期目標 = c解決すべき課題.CellCopy(c解決すべき課題, pdList, en.印刷セル_コピー方向.同位置, 1)

        With c短期目標
            .FontBold = False
            .NoFrame = True
            .Text1 = 解決すべき課題(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .top = .top + 5
            .left = .left + 1
            .height = 高さ1行的な高さ
        End With

        Dim iLooper As Integer
        For iLooper = 2 To 解決すべき課題.Length - 1
            c短期目標 = c短期目標.CellCopy(c短期目標, pdList, en.印刷セル_コピー方向.下, 1)
            c短期目標.Text1 = 解決すべき課題(iLooper)
        Next

        '2番目の項目-------------------------------------
        長期目標 = StrList(1).本文
        If 長期目標.Length <= 1 Then
            ReDim Preserve 長期目標(1)
        End If

        ' The second frame is copied to the right of the first with width 900, matching the お願い
        ' title above it.
        c解決すべき課題 = c解決すべき課題.CellCopy(c解決すべき課題, pdList, en.印刷セル_コピー方向.右, 1)

        With c解決すべき課題
            .NoFrame = False
            .width = 900
            .BackColor = Color.White
        End With

        c短期目標 = c解決すべき課題.CellCopy(c解決すべき課題, pdList, en.印刷セル_コピー方向.同位置, 1)

        With c短期目標
            .FontBold = False
            .NoFrame = True
            .Text1 = 長期目標(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .top = .top + 5
            .height = 高さ1行的な高さ
        End With

        For iLooper = 2 To 長期目標.Length - 1
            c短期目標 = c短期目標.CellCopy(c短期目標, pdList, en.印刷セル_コピー方向.下, 1)
            c短期目標.Text1 = 長期目標(iLooper)
        Next


    End Sub

    ''' <summary>
    ''' Draws the program schedule as one unit on the left. Under a 690-wide title sit a 150-wide
    ''' time column and a 540-wide content column: a top row for the 迎え marks and 17 grid rows, with
    ''' the 送り marks laid over the last row. RefTop is read but never changed, and ScheduleTop
    ''' returns the grid's bottom.
    ''' </summary>
    Private Sub PrintBodySchedule(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                                  ByVal printWidth As Integer, ByRef ScheduleTop As Integer)

        Dim cシェジュールタイトル, cシェジュール2 As c印刷_Cell
        Dim cシェジュール名, cシェジュール内容 As c印刷_Cell

        Dim 援助目標() As String
        ReDim 援助目標(0)

        '援助内容ヘッダー
        cシェジュール2 = New c印刷_Cell
        pdList.Add(cシェジュール2)

        With cシェジュール2
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "【援助内容】"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .top = RefTop
            .left = 0
            .height = 60
            .width = 600
        End With

        cシェジュールタイトル = New c印刷_Cell
        pdList.Add(cシェジュールタイトル)

        With cシェジュールタイトル
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = ""
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .top = RefTop
            .left = 0
            .height = 60
            .width = 600
        End With

        ' The "プログラム" title spans both columns (150 + 540 = 690) directly under the 【援助内容】
        ' heading.
        cシェジュール名 = cシェジュールタイトル.CellCopy(cシェジュール2, pdList, en.印刷セル_コピー方向.下, 1)

        With cシェジュール名
            .Text1 = "プログラム"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 690
            .height = 50
            .NoFrame = False
            .BackColor = mPrintBackColor_Gray
        End With

        ' This cell is placed explicitly under the title. It is the empty top row of the time
        ' column, beside the row that carries the 迎え marks.
        cシェジュールタイトル = cシェジュールタイトル.CellCopy(cシェジュール2, pdList, en.印刷セル_コピー方向.下, 1)
        cシェジュールタイトル.top = cシェジュール名.top + cシェジュール名.height
        cシェジュールタイトル.width = 150
        cシェジュールタイトル.NoFrame = False

        cシェジュール名 = cシェジュールタイトル.CellCopy(cシェジュールタイトル, pdList, en.印刷セル_コピー方向.下, 1)
        ' A null time leaves its cell blank; other times print as hour and minute.
        If mAdo.isNullDate(プログラム時間1) = False Then
            cシェジュール名.Text1 = fc.d日付関係.時間HM(プログラム時間1, False)
        End If
        cシェジュール名.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        cシェジュール名.BackColor = mPrintBackColor_Gray
        cシェジュール名.FontName = "ＭＳ ゴシック"

        cシェジュール内容 = cシェジュール名.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.下, 1)

        If mAdo.isNullDate(プログラム時間2) = False Then
            cシェジュール内容.Text1 = fc.d日付関係.時間HM(プログラム時間2, False)
        End If
        cシェジュール内容.BackColor = Color.White

        cシェジュール内容 = cシェジュール内容.CellCopy(cシェジュール内容, pdList, en.印刷セル_コピー方向.下, 1)
        If mAdo.isNullDate(プログラム時間3) = False Then
            cシェジュール内容.Text1 = fc.d日付関係.時間HM(プログラム時間3, False)
        End If

        cシェジュール内容 = cシェジュール内容.CellCopy(cシェジュール内容, pdList, en.印刷セル_コピー方向.下, 1)
        If mAdo.isNullDate(プログラム時間4) = False Then
            cシェジュール内容.Text1 = fc.d日付関係.時間HM(プログラム時間4, False)
        End If

        cシェジュール内容 = cシェジュール内容.CellCopy(cシェジュール内容, pdList, en.印刷セル_コピー方向.下, 1)
        If mAdo.isNullDate(プログラム時間5) = False Then
            cシェジュール内容.Text1 = fc.d日付関係.時間HM(プログラム時間5, False)
        End If

        cシェジュール内容 = cシェジュール内容.CellCopy(cシェジュール内容, pdList, en.印刷セル_コピー方向.下, 1)
        If mAdo.isNullDate(プログラム時間6) = False Then
            cシェジュール内容.Text1 = fc.d日付関係.時間HM(プログラム時間6, False)
        End If

        cシェジュール内容 = cシェジュール内容.CellCopy(cシェジュール内容, pdList, en.印刷セル_コピー方向.下, 1)
        If mAdo.isNullDate(プログラム時間7) = False Then
            cシェジュール内容.Text1 = fc.d日付関係.時間HM(プログラム時間7, False)
        End If
        ' Grey rows 1, 7 and 16 of the time column line up with the start, lunch and end labels in
        ' the content column.
        cシェジュール内容.BackColor = mPrintBackColor_Gray

        cシェジュール内容 = cシェジュール内容.CellCopy(cシェジュール内容, pdList, en.印刷セル_コピー方向.下, 1)
        If mAdo.isNullDate(プログラム時間8) = False Then
            cシェジュール内容.Text1 = fc.d日付関係.時間HM(プログラム時間8, False)
        End If
        cシェジュール内容.BackColor = Color.White

        cシェジュール内容 = cシェジュール内容.CellCopy(cシェジュール内容, pdList, en.印刷セル_コピー方向.下, 1)
        If mAdo.isNullDate(プログラム時間9) = False Then
            cシェジュール内容.Text1 = fc.d日付関係.時間HM(プログラム時間9, False)
        End If

        cシェジュール内容 = cシェジュール内容.CellCopy(cシェジュール内容, pdList, en.印刷セル_コピー方向.下, 1)
        If mAdo.isNullDate(プログラム時間10) = False Then
            cシェジュール内容.Text1 = fc.d日付関係.時間HM(プログラム時間10, False)
        End If

        cシェジュール内容 = cシェジュール内容.CellCopy(cシェジュール内容, pdList, en.印刷セル_コピー方向.下, 1)
        If mAdo.isNullDate(プログラム時間11) = False Then
            cシェジュール内容.Text1 = fc.d日付関係.時間HM(プログラム時間11, False)
        End If

        cシェジュール内容 = cシェジュール内容.CellCopy(cシェジュール内容, pdList, en.印刷セル_コピー方向.下, 1)
        If mAdo.isNullDate(プログラム時間12) = False Then
            cシェジュール内容.Text1 = fc.d日付関係.時間HM(プログラム時間12, False)
        End If

        cシェジュール内容 = cシェジュール内容.CellCopy(cシェジュール内容, pdList, en.印刷セル_コピー方向.下, 1)
        If mAdo.isNullDate(プログラム時間13) = False Then
            cシェジュール内容.Text1 = fc.d日付関係.時間HM(プログラム時間13, False)
        End If

        cシェジュール内容 = cシェジュール内容.CellCopy(cシェジュール内容, pdList, en.印刷セル_コピー方向.下, 1)
        If mAdo.isNullDate(プログラム時間14) = False Then
            cシェジュール内容.Text1 = fc.d日付関係.時間HM(プログラム時間14, False)
        End If

        cシェジュール内容 = cシェジュール内容.CellCopy(cシェジュール内容, pdList, en.印刷セル_コピー方向.下, 1)
        If mAdo.isNullDate(プログラム時間15) = False Then
            cシェジュール内容.Text1 = fc.d日付関係.時間HM(プログラム時間15, False)
        End If

        cシェジュール内容 = cシェジュール内容.CellCopy(cシェジュール内容, pdList, en.印刷セル_コピー方向.下, 1)
        If mAdo.isNullDate(プログラム時間16) = False Then
            cシェジュール内容.Text1 = fc.d日付関係.時間HM(プログラム時間16, False)
        End If


        cシェジュール内容.BackColor = mPrintBackColor_Gray

        cシェジュール内容 = cシェジュール内容.CellCopy(cシェジュール内容, pdList, en.印刷セル_コピー方向.下, 1)
        cシェジュール内容.Text1 = ""
        cシェジュール内容.BackColor = Color.White

        ' The top row of the content column, 540 wide. The start label and the program texts are
        ' then copied below it.
        cシェジュールタイトル = cシェジュールタイトル.CellCopy(cシェジュールタイトル, pdList, en.印刷セル_コピー方向.右, 1)
        cシェジュールタイトル.width = 540
        cシェジュール名 = cシェジュールタイトル.CellCopy(cシェジュールタイトル, pdList, en.印刷セル_コピー方向.下, 1)


        ' A borderless overlay on that top row carries "迎え（有・無）", with the matching mark circled.
        cシェジュールタイトル = cシェジュールタイトル.CellCopy(cシェジュールタイトル, pdList, en.印刷セル_コピー方向.同位置, 1)
        cシェジュールタイトル.NoFrame = True

        cシェジュールタイトル.Text1 = "迎え"
        cシェジュールタイトル.left = cシェジュールタイトル.left + 50
        cシェジュールタイトル.width = 100
        cシェジュールタイトル.TextAlignH = en.印刷セル_テキスト印刷位置.センター

        cシェジュールタイトル.FontName = "ＭＳ ゴシック"

        cシェジュールタイトル = cシェジュールタイトル.CellCopy(cシェジュールタイトル, pdList, en.印刷セル_コピー方向.右, 1)

        cシェジュールタイトル.Text1 = "（"
        cシェジュールタイトル.width = 70
        cシェジュールタイトル = cシェジュールタイトル.CellCopy(cシェジュールタイトル, pdList, en.印刷セル_コピー方向.右, 1)
        cシェジュールタイトル.Text1 = "有"
        If 迎え = "有" Then
            cシェジュールタイトル.WithCircle = 20
        End If

        cシェジュールタイトル = cシェジュールタイトル.CellCopy(cシェジュールタイトル, pdList, en.印刷セル_コピー方向.右, 1)
        cシェジュールタイトル.Text1 = "・"
        cシェジュールタイトル = cシェジュールタイトル.CellCopy(cシェジュールタイトル, pdList, en.印刷セル_コピー方向.右, 1)
        cシェジュールタイトル.Text1 = "無"
        If 迎え = "無" Then
            cシェジュールタイトル.WithCircle = 20

        End If

        cシェジュールタイトル = cシェジュールタイトル.CellCopy(cシェジュールタイトル, pdList, en.印刷セル_コピー方向.右, 1)
        cシェジュールタイトル.Text1 = "）"

        cシェジュール名.BackColor = mPrintBackColor_Gray
        cシェジュール名.TextAlignH = en.印刷セル_テキスト印刷位置.センター

        cシェジュール名.Text1 = "サービス提供開始"
        cシェジュール名.FontName = "ＭＳ ゴシック"

        cシェジュール名 = cシェジュール名.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.下, 1)
        ' Each program text prints only its first 14 characters.
        cシェジュール名.Text1 = Left(プログラム内容1, 14)
        cシェジュール名.BackColor = Color.White
        cシェジュール名.FontName = "ＭＳ ゴシック"

        cシェジュール名 = cシェジュール名.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.下, 1)
        cシェジュール名.Text1 = Left(プログラム内容2, 14)

        cシェジュール名 = cシェジュール名.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.下, 1)
        cシェジュール名.Text1 = Left(プログラム内容3, 14)

        cシェジュール名 = cシェジュール名.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.下, 1)
        cシェジュール名.Text1 = Left(プログラム内容4, 14)
        cシェジュール名 = cシェジュール名.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.下, 1)
        cシェジュール名.Text1 = Left(プログラム内容5, 14)

        cシェジュール名 = cシェジュール名.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.下, 1)
        cシェジュール名.Text1 = "昼　食"
        cシェジュール名.BackColor = mPrintBackColor_Gray
        cシェジュール名.FontName = "ＭＳ ゴシック"

        cシェジュール名 = cシェジュール名.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.下, 1)
        cシェジュール名.Text1 = Left(プログラム内容6, 14)
        cシェジュール名.BackColor = Color.White
        cシェジュール名.FontName = "ＭＳ ゴシック"

        cシェジュール名 = cシェジュール名.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.下, 1)
        cシェジュール名.Text1 = Left(プログラム内容7, 14)

        cシェジュール名 = cシェジュール名.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.下, 1)
        cシェジュール名.Text1 = Left(プログラム内容8, 14)

        cシェジュール名 = cシェジュール名.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.下, 1)
        cシェジュール名.Text1 = Left(プログラム内容9, 14)

        cシェジュール名 = cシェジュール名.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.下, 1)
        cシェジュール名.Text1 = Left(プログラム内容10, 14)
        cシェジュール名 = cシェジュール名.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.下, 1)
        cシェジュール名.Text1 = Left(プログラム内容11, 14)

        cシェジュール名 = cシェジュール名.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.下, 1)
        cシェジュール名.Text1 = Left(プログラム内容12, 14)
        cシェジュール名 = cシェジュール名.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.下, 1)
        cシェジュール名.Text1 = Left(プログラム内容13, 14)

        cシェジュール名 = cシェジュール名.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.下, 1)
        cシェジュール名.Text1 = "サービス提供終了"
        cシェジュール名.BackColor = mPrintBackColor_Gray
        cシェジュール名.FontName = "ＭＳ ゴシック"
        cシェジュール名 = cシェジュール名.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.下, 1)
        cシェジュール名.Text1 = ""
        cシェジュール名.BackColor = Color.White
        cシェジュール名.FontName = "ＭＳ ゴシック"
        ' The grid's bottom is taken from the final blank content row, before the 送り overlay is
        ' added.
        ScheduleTop = cシェジュール名.top + cシェジュール名.height

        ' The 送り marks are laid as a borderless overlay on that final blank row, mirroring the 迎え
        ' row at the top.
        cシェジュール名 = cシェジュールタイトル.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.同位置, 1)
        cシェジュール名.NoFrame = True

        cシェジュール名.Text1 = "送り"
        cシェジュール名.left = cシェジュール名.left + 50
        cシェジュール名.width = 100
        cシェジュール名.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        cシェジュール名 = cシェジュールタイトル.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.右, 1)
        cシェジュール名.Text1 = "（"
        cシェジュール名.width = 70
        cシェジュール名 = cシェジュールタイトル.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.右, 1)
        cシェジュール名.Text1 = "有"

        If 送り = "有" Then
            cシェジュール名.WithCircle = 20
        End If

        cシェジュール名 = cシェジュールタイトル.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.右, 1)
        cシェジュール名.Text1 = "・"
        cシェジュール名 = cシェジュールタイトル.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.右, 1)
        cシェジュール名.Text1 = "無"
        If 送り = "無" Then
            cシェジュール名.WithCircle = 20
        End If

        cシェジュール名 = cシェジュールタイトル.CellCopy(cシェジュール名, pdList, en.印刷セル_コピー方向.右, 1)
        cシェジュール名.Text1 = "）"

    End Sub

    ''' <summary>
    ''' Draws the 【個別援助内容】 heading and three grey titles at left 710, 220, 320 and 540 wide, which
    ''' PrintBody3 matches. The position ends at the bottom of the titles.
    ''' </summary>
    Private Sub PrintBody3Tytle(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)

        Dim c項目, c内容, c留意事項 As c印刷_Cell

        c項目 = New c印刷_Cell
        pdList.Add(c項目)
        With c項目
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "【個別援助内容】"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .top = RefTop
            .left = 710
            .height = 60
            .width = 1200
        End With

        c項目 = c項目.CellCopy(c項目, pdList, en.印刷セル_コピー方向.下, 1)
        With c項目
            .Text1 = "項　目"
            .width = 220
            .height = 50
            .NoFrame = False
            .BackColor = mPrintBackColor_Gray
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        RefTop = c項目.top + c項目.height

        c内容 = c項目.CellCopy(c項目, pdList, en.印刷セル_コピー方向.右, 1)
        With c内容
            .Text1 = "内　容"
            .width = 320
        End With

        c留意事項 = c内容.CellCopy(c内容, pdList, en.印刷セル_コピー方向.右, 1)
        With c留意事項
            .Text1 = "留意事項"
            .width = 540
        End With

    End Sub

    ''' <summary>
    ''' Draws one row of the 個別援助内容 table at left 710 with the same frame-and-lines method as
    ''' PrintBody1, using columns 220, 320 and 540 wide.
    ''' </summary>
    Private Sub PrintBody3(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                           ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)

        Dim c解決すべき課題 As c印刷_Cell
        Dim 解決すべき課題() As String
        Dim 長期目標() As String
        Dim 短期目標() As String

        Dim 高さ1行的な高さ As Integer = 35
        Dim Top位置 As Integer = 0
        Dim rowCellBase As Integer = RefTop

        解決すべき課題 = StrList(0).本文
        If 解決すべき課題.Length <= 1 Then
            ReDim Preserve 解決すべき課題(1)
        End If


        If InStr(解決すべき課題(1), vbCr) > 0 Then
            高さ1行的な高さ = 10
        End If


        c解決すべき課題 = New c印刷_Cell
        pdList.Add(c解決すべき課題)

        With c解決すべき課題
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False


            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .top = RefTop
            .left = 710
            .height = ((解決すべき課題.Length - 1) * 高さ1行的な高さ) + 10
            .width = 220
        End With
        RefTop = c解決すべき課題.top + c解決すべき課題.height

        Dim c短期目標 As c印刷_Cell
        c短期目標 = c解決すべき課題.CellCopy(c解決すべき課題, pdList, en.印刷セル_コピー方向.同位置, 1)

        With c短期目標
            .FontBold = False
            .NoFrame = True
            .Text1 = 解決すべき課題(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .top = .top + 5
            .left = .left + 1
            .height = 高さ1行的な高さ
        End With

        Dim iLooper As Integer
        For iLooper = 2 To 解決すべき課題.Length - 1
            c短期目標 = c短期目標.CellCopy(c短期目標, pdList, en.印刷セル_コピー方向.下, 1)
            c短期目標.Text1 = 解決すべき課題(iLooper)
        Next

        '2番目の項目-------------------------------------
        長期目標 = StrList(1).本文
        If 長期目標.Length <= 1 Then
            ReDim Preserve 長期目標(1)
        End If

        ' The content frame is copied to the right of the item frame and turned white. Its height
        ' comes from the item frame.
        c解決すべき課題 = c解決すべき課題.CellCopy(c解決すべき課題, pdList, en.印刷セル_コピー方向.右, 1)

        With c解決すべき課題
            .NoFrame = False
            .width = 320
            .BackColor = Color.White
        End With

        c短期目標 = c解決すべき課題.CellCopy(c解決すべき課題, pdList, en.印刷セル_コピー方向.同位置, 1)

        With c短期目標
            .FontBold = False
            .NoFrame = True
            .Text1 = 長期目標(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .top = .top + 5
            .height = 高さ1行的な高さ
        End With

        For iLooper = 2 To 長期目標.Length - 1
            c短期目標 = c短期目標.CellCopy(c短期目標, pdList, en.印刷セル_コピー方向.下, 1)
            c短期目標.Text1 = 長期目標(iLooper)
        Next

        '3番目の項目-------------------------------------
        短期目標 = StrList(2).本文
        If 短期目標.Length <= 1 Then
            ReDim Preserve 短期目標(1)
        End If

        c解決すべき課題 = c解決すべき課題.CellCopy(c解決すべき課題, pdList, en.印刷セル_コピー方向.右, 1)

        With c解決すべき課題
            .NoFrame = False
            .width = 540
        End With

        c短期目標 = c解決すべき課題.CellCopy(c解決すべき課題, pdList, en.印刷セル_コピー方向.同位置, 1)

        With c短期目標
            .FontBold = False
            .NoFrame = True
            .Text1 = 短期目標(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .top = .top + 5
            .height = 高さ1行的な高さ
        End With

        For iLooper = 2 To 短期目標.Length - 1
            c短期目標 = c短期目標.CellCopy(c短期目標, pdList, en.印刷セル_コピー方向.下, 1)
            c短期目標.Text1 = 短期目標(iLooper)
        Next

    End Sub

    ''' <summary>
    ''' Draws the weekly table on the left: provision hours, fee categories, and a 利用予定 row of seven
    ''' 65-wide day labels with ■/□ marks below. On the right it draws the 【評価】 heading and the
    ''' 評価年月日/評価者 row. RefTop ends at the bottom of that right-hand row and SyukanTop at the bottom
    ''' of the mark row.
    ''' </summary>
    Private Sub PrintBody週間(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                                  ByVal printWidth As Integer, ByRef SyukanTop As Integer)

        Dim c週間予定表タイトル, c時間タイトル, c提供時間, c報酬区分 As c印刷_Cell
        Dim c周間表1, c評価, c提供時間範囲 As c印刷_Cell
        Dim 援助目標() As String

        ReDim 援助目標(0)

        c週間予定表タイトル = New c印刷_Cell
        pdList.Add(c週間予定表タイトル)

        With c週間予定表タイトル
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "【週間予定表】"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            ' The table starts 10 below the shared position.
            .top = RefTop + 10
            .left = 0
            .height = 60
            .width = 690
        End With

        c評価 = c週間予定表タイトル.CellCopy(c週間予定表タイトル, pdList, en.印刷セル_コピー方向.右, 1)

        c提供時間 = c週間予定表タイトル.CellCopy(c週間予定表タイトル, pdList, en.印刷セル_コピー方向.下, 1)
        With c提供時間
            .Text1 = "提供時間"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター

            .NoFrame = False
            .BackColor = mPrintBackColor_Gray
            .height = 50
            .width = 250
        End With


        c提供時間範囲 = c提供時間.CellCopy(c提供時間, pdList, en.印刷セル_コピー方向.下, 1)

        c時間タイトル = c提供時間.CellCopy(c提供時間, pdList, en.印刷セル_コピー方向.下, 1)
        c時間タイトル.BackColor = Color.White

        c時間タイトル = c提供時間.CellCopy(c時間タイトル, pdList, en.印刷セル_コピー方向.同位置, 1)
        c時間タイトル.NoFrame = True
        c時間タイトル.width = 100
        ' The start time, "～" and the end time are borderless overlays inside the framed cell
        ' under 提供時間.
        c時間タイトル.Text1 = fc.d日付関係.時間HM(提供時間開始, False)
        c時間タイトル.FontName = "ＭＳ ゴシック"

        c時間タイトル = c提供時間.CellCopy(c時間タイトル, pdList, en.印刷セル_コピー方向.右, 1)
        c時間タイトル.Text1 = "～"
        c時間タイトル.width = 50

        c時間タイトル = c提供時間.CellCopy(c時間タイトル, pdList, en.印刷セル_コピー方向.右, 1)
        c時間タイトル.Text1 = fc.d日付関係.時間HM(提供時間終了, False)
        c時間タイトル.width = 100

        c報酬区分 = c提供時間.CellCopy(c提供時間, pdList, en.印刷セル_コピー方向.右, 1)
        c報酬区分.Text1 = "報酬区分"
        c報酬区分.width = 440

        c時間タイトル = c報酬区分.CellCopy(c報酬区分, pdList, en.印刷セル_コピー方向.下, 1)

        c時間タイトル.BackColor = Color.White
        c時間タイトル.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

        c時間タイトル = c報酬区分.CellCopy(c時間タイトル, pdList, en.印刷セル_コピー方向.同位置, 1)

        ' An empty category prints as two spaces so the "時間以上" label after it keeps its place;
        ' 報酬区分2 works the same way.
        If 報酬区分1 <> "" Then
            c時間タイトル.Text1 = 報酬区分1
        Else
            c時間タイトル.Text1 = Space(2)
        End If

        c時間タイトル.NoFrame = True
        c時間タイトル.width = 40
        c時間タイトル.FontName = "ＭＳ ゴシック"

        c時間タイトル = c報酬区分.CellCopy(c時間タイトル, pdList, en.印刷セル_コピー方向.右, 1)
        c時間タイトル.Text1 = "時間以上"
        c時間タイトル.width = 180

        c時間タイトル = c報酬区分.CellCopy(c時間タイトル, pdList, en.印刷セル_コピー方向.右, 1)
        If 報酬区分2 <> "" Then
            c時間タイトル.Text1 = 報酬区分2
        Else
            c時間タイトル.Text1 = Space(2)
        End If

        c時間タイトル.width = 40

        c時間タイトル = c報酬区分.CellCopy(c時間タイトル, pdList, en.印刷セル_コピー方向.右, 1)
        c時間タイトル.Text1 = "時間未満"
        c時間タイトル.width = 180

        '曜日表示帯
        c提供時間範囲.top = c提供時間範囲.top + 50

        ' The 利用予定 label is moved 50 further down and made 100 high, so it spans both the
        ' day-label row and the mark row.
        c提供時間範囲.height = 100
        c提供時間範囲.Text1 = "利用予定"
        c提供時間範囲.width = 220

        c周間表1 = c報酬区分.CellCopy(c提供時間範囲, pdList, en.印刷セル_コピー方向.右, 1)
        c周間表1.BackColor = Color.White
        c周間表1.width = 470

        c時間タイトル = c報酬区分.CellCopy(c周間表1, pdList, en.印刷セル_コピー方向.同位置, 1)
        c時間タイトル.Text1 = "月"
        c時間タイトル.FontName = "ＭＳ ゴシック"
        c時間タイトル.height = 50
        c時間タイトル.width = 65
        c時間タイトル.NoFrame = True
        ' The mark row is a copy below the Monday label. Its bottom becomes SyukanTop.
        c提供時間範囲 = c報酬区分.CellCopy(c時間タイトル, pdList, en.印刷セル_コピー方向.下, 1)
        SyukanTop = c提供時間範囲.top + c提供時間範囲.height

        c時間タイトル = c提供時間範囲.CellCopy(c時間タイトル, pdList, en.印刷セル_コピー方向.右, 1)
        c時間タイトル.Text1 = "火"
        c時間タイトル = c提供時間範囲.CellCopy(c時間タイトル, pdList, en.印刷セル_コピー方向.右, 1)
        c時間タイトル.Text1 = "水"
        c時間タイトル = c提供時間範囲.CellCopy(c時間タイトル, pdList, en.印刷セル_コピー方向.右, 1)
        c時間タイトル.Text1 = "木"
        c時間タイトル = c提供時間範囲.CellCopy(c時間タイトル, pdList, en.印刷セル_コピー方向.右, 1)
        c時間タイトル.Text1 = "金"
        c時間タイトル = c提供時間範囲.CellCopy(c時間タイトル, pdList, en.印刷セル_コピー方向.右, 1)
        c時間タイトル.Text1 = "土"
        c時間タイトル = c提供時間範囲.CellCopy(c時間タイトル, pdList, en.印刷セル_コピー方向.右, 1)
        c時間タイトル.Text1 = "日"

        ' The first mark cell shows Monday's flag. Each copy to the right then takes the next day,
        ' so the seven marks line up with the day labels.
        If 利用予定_月 = True Then
            c提供時間範囲.Text1 = "■"
        Else
            c提供時間範囲.Text1 = "□"
        End If

        c提供時間範囲 = c提供時間範囲.CellCopy(c提供時間範囲, pdList, en.印刷セル_コピー方向.右, 1)

        If 利用予定_火 = True Then
            c提供時間範囲.Text1 = "■"
        Else
            c提供時間範囲.Text1 = "□"
        End If
        c提供時間範囲 = c提供時間範囲.CellCopy(c提供時間範囲, pdList, en.印刷セル_コピー方向.右, 1)

        If 利用予定_水 = True Then
            c提供時間範囲.Text1 = "■"
        Else
            c提供時間範囲.Text1 = "□"
        End If
        c提供時間範囲 = c提供時間範囲.CellCopy(c提供時間範囲, pdList, en.印刷セル_コピー方向.右, 1)

        If 利用予定_木 = True Then
            c提供時間範囲.Text1 = "■"
        Else
            c提供時間範囲.Text1 = "□"
        End If

        c提供時間範囲 = c提供時間範囲.CellCopy(c提供時間範囲, pdList, en.印刷セル_コピー方向.右, 1)

        If 利用予定_金 = True Then
            c提供時間範囲.Text1 = "■"
        Else
            c提供時間範囲.Text1 = "□"
        End If

        c提供時間範囲 = c提供時間範囲.CellCopy(c提供時間範囲, pdList, en.印刷セル_コピー方向.右, 1)

        If 利用予定_土 = True Then
            c提供時間範囲.Text1 = "■"
        Else
            c提供時間範囲.Text1 = "□"
        End If

        c提供時間範囲 = c提供時間範囲.CellCopy(c提供時間範囲, pdList, en.印刷セル_コピー方向.右, 1)

        If 利用予定_日 = True Then
            c提供時間範囲.Text1 = "■"
        Else
            c提供時間範囲.Text1 = "□"
        End If

        '評価
        c評価.Text1 = "【評価】"
        ' The 【評価】 heading, copied earlier to the right of the weekly heading, is moved 30 further
        ' right.
        c評価.left = c評価.left + 30
        c評価.FontName = "ＭＳ ゴシック"

        c時間タイトル = c提供時間範囲.CellCopy(c評価, pdList, en.印刷セル_コピー方向.下, 1)

        c時間タイトル.Text1 = "評価年月日"
        c時間タイトル.NoFrame = False
        c時間タイトル.BackColor = mPrintBackColor_Gray
        c時間タイトル.height = 50
        c時間タイトル.width = 250

        c時間タイトル.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        c時間タイトル.FontName = "ＭＳ ゴシック"

        ' The shared position now marks the bottom of the right-hand 評価年月日 row, where PrintBody評価
        ' attaches the evaluation text.
        RefTop = c時間タイトル.top + c時間タイトル.height

        c評価 = c時間タイトル.CellCopy(c時間タイトル, pdList, en.印刷セル_コピー方向.右, 1)
        c評価.BackColor = Color.White
        c評価.width = 400
        c評価.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

        ' A null evaluation date prints a fixed placeholder instead of a formatted date.
        If mAdo.isNullDate(評価年月日) = False Then
            c評価.Text1 = fc.d日付関係.和暦YMD(評価年月日, False)
        Else
            c評価.Text1 = "平成　　年　月　日"
        End If
        c評価.FontName = "ＭＳ ゴシック"

        c評価 = c評価.CellCopy(c評価, pdList, en.印刷セル_コピー方向.右, 1)
        c評価.Text1 = "評価者"
        c評価.width = 150
        c評価.BackColor = mPrintBackColor_Gray
        c評価.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        c評価.FontName = "ＭＳ ゴシック"

        c評価 = c評価.CellCopy(c評価, pdList, en.印刷セル_コピー方向.右, 1)
        c評価.Text1 = 評価者
        c評価.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        c評価.FontName = "ＭＳ ゴシック"
        c評価.width = 270
        c評価.BackColor = Color.White


    End Sub

    ''' <summary>
    ''' Draws the consent block from fixed texts. It has a statement line, an 説明日/説明者 row with a
    ''' seal mark, the office name, an agreement line, a 同意日 row and a 100-high signature row. Only
    ''' the office name comes from data; the dates and signatures print blank.
    ''' </summary>
    Private Sub PrintBodyDouiran(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)

        Dim c同意欄タイトル, c説明日, c同意日, c利用者同意署名欄, c利用者同意署名 As c印刷_Cell
        Dim 援助目標() As String
        Dim c事業者 As c印刷_Cell
        Dim c説明者 As c印刷_Cell
        Dim c説明 As c印刷_Cell

        ReDim 援助目標(0)

        c同意欄タイトル = New c印刷_Cell
        pdList.Add(c同意欄タイトル)

        With c同意欄タイトル
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = Space(2) & "上記の通所介護計画によりサービス提供を行います。"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .top = RefTop + 10
            .left = 0
            .height = 80  '超強制サイズ
            .width = 690
        End With

        c説明日 = c同意欄タイトル.CellCopy(c同意欄タイトル, pdList, en.印刷セル_コピー方向.下, 1)
        c説明日.left = 0  '超強制
        c説明日.NoFrame = False
        c説明日.Text1 = "説明日"
        c説明日.width = 150
        c説明日.height = 50
        c説明日.BackColor = mPrintBackColor_Gray
        c説明日.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        c説明日.FontName = "ＭＳ ゴシック"

        c同意日 = c説明日.CellCopy(c説明日, pdList, en.印刷セル_コピー方向.右, 1)
        c同意日.Text1 = "平成　　年　　月　　日"
        c同意日.width = 450
        c同意日.BackColor = Color.White
        c同意日.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        c同意日.FontName = "ＭＳ ゴシック"

        c説明者 = c同意日.CellCopy(c同意日, pdList, en.印刷セル_コピー方向.右, 1)
        c説明者.Text1 = "説明者"
        c説明者.width = 150
        c説明者.BackColor = mPrintBackColor_Gray
        c説明者.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        c説明者.FontName = "ＭＳ ゴシック"

        c事業者 = c説明者.CellCopy(c説明者, pdList, en.印刷セル_コピー方向.右, 1)
        c事業者.width = 500
        c事業者.BackColor = Color.White
        c事業者.FontName = "ＭＳ ゴシック"
        c事業者.Text1 = Space(22) & "印"

        '事業者名称
        c説明者 = c事業者.CellCopy(c事業者, pdList, en.印刷セル_コピー方向.下, 1)
        c説明者.NoFrame = True
        c説明者.left = 0
        ' The office name comes from the cached office record found through the key given by
        ' Get自社情報.
        c説明者.Text1 = "　事業者名称：" & mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報().自己_PK_事業所_15).GetKobetuMeisyo(15)
        c説明者.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        c説明者.width = 900

        c事業者 = c説明者.CellCopy(c説明者, pdList, en.印刷セル_コピー方向.右, 1)

        c説明 = c事業者.CellCopy(c事業者, pdList, en.印刷セル_コピー方向.下, 1)
        With c説明
            .BackColor = Color.Transparent
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = "上記計画書の説明を受け内容の同意をしました。"
            .Fontsize = 9
            .width = 700
        End With

        c説明日 = c説明.CellCopy(c説明, pdList, en.印刷セル_コピー方向.下, 1)
        With c説明日
            .NoFrame = False
            .BackColor = mPrintBackColor_Gray
            .Text1 = "同意日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .height = 50
            .width = 350
        End With

        c同意日 = c説明日.CellCopy(c説明日, pdList, en.印刷セル_コピー方向.右, 1)
        With c同意日
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .BackColor = Color.Transparent
            .Text1 = "　　　　　年　　　月　　　日 "
            .width = 540
        End With

        c利用者同意署名欄 = c説明日.CellCopy(c説明日, pdList, en.印刷セル_コピー方向.下, 1)
        With c利用者同意署名欄
            .Text1 = "利用者同意署名欄"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .width = 350
            .height = 100
            .FontName = "ＭＳ ゴシック"
        End With

        c利用者同意署名 = c利用者同意署名欄.CellCopy(c利用者同意署名欄, pdList, en.印刷セル_コピー方向.右, 1)
        With c利用者同意署名
            .BackColor = Color.Transparent
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 540
            .Text1 = Space(24) & "印"
            .FontName = "ＭＳ ゴシック"
        End With


    End Sub

    ''' <summary>
    ''' Draws one piece of the evaluation text at left 720 in a single 1070-wide column, with the
    ''' same frame-and-lines method as PrintBody1.
    ''' </summary>
    Private Sub PrintBody評価(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                           ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)

        Dim c解決すべき課題 As c印刷_Cell
        Dim 解決すべき課題() As String

        Dim 高さ1行的な高さ As Integer = 35
        Dim Top位置 As Integer = 0
        Dim rowCellBase As Integer = RefTop

        解決すべき課題 = StrList(0).本文
        If 解決すべき課題.Length <= 1 Then
            ReDim Preserve 解決すべき課題(1)
        End If


        If InStr(解決すべき課題(1), vbCr) > 0 Then
            高さ1行的な高さ = 10
        End If


        c解決すべき課題 = New c印刷_Cell
        pdList.Add(c解決すべき課題)

        With c解決すべき課題
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False


            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .top = RefTop
            .left = 720
            ' With the evaluation's minimum padding of indexes 0 to 3, the four entries give a
            ' frame (4-1)*35+10 = 115 high.
            .height = ((解決すべき課題.Length - 1) * 高さ1行的な高さ) + 10
            .width = 1070
        End With
        RefTop = c解決すべき課題.top + c解決すべき課題.height

        Dim c短期目標 As c印刷_Cell
        c短期目標 = c解決すべき課題.CellCopy(c解決すべき課題, pdList, en.印刷セル_コピー方向.同位置, 1)

        With c短期目標
            .FontBold = False
            .NoFrame = True
            .Text1 = 解決すべき課題(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .top = .top + 5
            .left = .left + 1
            .height = 高さ1行的な高さ
        End With

        Dim iLooper As Integer
        For iLooper = 2 To 解決すべき課題.Length - 1
            c短期目標 = c短期目標.CellCopy(c短期目標, pdList, en.印刷セル_コピー方向.下, 1)
            c短期目標.Text1 = 解決すべき課題(iLooper)
        Next

    End Sub

#End Region

End Class
