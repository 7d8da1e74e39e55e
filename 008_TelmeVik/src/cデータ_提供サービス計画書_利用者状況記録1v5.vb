' Holds one provided-service plan's user-status record: plan keys, the user, creation date and
' author, and seven living-state items that each carry state, necessity and assistance text. It
' also owns two companion records (記録2 and 記録3), which it creates, loads and saves together with
' itself. LoadData_Ado and SaveData_Ado run the base-class step first, then reuse the same cAdo
' object to open each companion table's rows and let the companion load or save from them,
' combining the three results. PrintKeikakusyo turns the record into print cells section by
' section. Text is wrapped into line arrays, split into pages by m印刷処理.ChangePageList against the
' rows still free, and drawn by the PrintKeikakusyoBody routines while the shared RefTop moves
' down the page. The private counter Int1ページ目書き込み行 carries used lines from section to section, and
' PrintHeader stamps every finished page at the end.
Partial Public Class cデータ_提供サービス計画書_利用者状況記録1v5
    Inherits cデータ_基本
    Implements Iデータ_計画書系_新規_複写_関連データ有

#Region "提供サービス計画書"
    'データプロバディ 
    Public FK_計画基準 As Integer
    ''' <summary>
    ''' Printed in the page header as "No." followed by this value.
    ''' </summary>
    Public 計画書番号 As Integer
    Public サービス区分 As Integer
    Public FK_利用者 As String   'CareMane登録ID
    Public 利用者_氏名 As String
    ''' <summary>
    ''' Filled from the parent's 計画基準日 when a new record is set up; PrintHeader prints it as a
    ''' Japanese-era date, or only the label when the date is null.
    ''' </summary>
    Public 作成日 As Date   '提供サービス計画の作成日
    Public 作成者 As String
#Region "生活状態 援助の必要性"
    ''' <summary>
    ''' Seven living-state items, each with a state text, an _必要性 text and an _介助 text;
    ''' PrintKeikakusyo combines the three into one printed row per item, from walking through
    ''' other.
    ''' </summary>
    Public 生活状態_歩行 As String
    Public 生活状態_食事 As String
    Public 生活状態_排泄 As String
    Public 生活状態_入浴 As String
    Public 生活状態_整容 As String
    Public 生活状態_意思疎通 As String
    Public 生活状態_その他 As String
    Public 生活状態_歩行_必要性 As String
    Public 生活状態_食事_必要性 As String
    Public 生活状態_排泄_必要性 As String
    Public 生活状態_入浴_必要性 As String
    Public 生活状態_整容_必要性 As String
    Public 生活状態_意思疎通_必要性 As String
    Public 生活状態_その他_必要性 As String
    Public 生活状態_歩行_介助 As String
    Public 生活状態_食事_介助 As String
    Public 生活状態_排泄_介助 As String
    Public 生活状態_入浴_介助 As String
    Public 生活状態_整容_介助 As String
    Public 生活状態_意思疎通_介助 As String
    Public 生活状態_その他_介助 As String
    ''' <summary>
    ''' Created in the constructor; LoadData_Ado, SaveData_Ado and PrintKeikakusyo all use these
    ''' without checking for Nothing, so replacing them with Nothing through the properties would
    ''' make those calls fail.
    ''' </summary>
    Private _記録2データ As cデータ_提供サービス計画書_利用者状況記録2
    Private _記録3データ As cデータ_提供サービス計画書_利用者状況記録3
#End Region

    ''' <summary>
    ''' Returns a new, empty instance of this class, so interface callers can create the record
    ''' without knowing the concrete type.
    ''' </summary>
    Public Function Createデータインスタンス() As cデータ_基本 _
        Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_提供サービス計画書_利用者状況記録1v5
    End Function
    ''' <summary>
    ''' Copies the plan keys, user and date from the parent plan record into this new record.
    ''' ParentData must be an Abstractデータ_提供サービス計画書_基本情報v5 or derived type, or the conversion on the
    ''' next line fails.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) _
        Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        Dim bs1 As Abstractデータ_提供サービス計画書_基本情報v5 = ParentData
        With bs1
            サービス区分 = .サービス区分
            FK_計画基準 = .PK_計画基準
            計画書番号 = .計画書番号
            FK_利用者 = .FK_利用者
            利用者_氏名 = .利用者_氏名
            作成日 = .計画基準日
            ' The author is filled in only on the day-care tab; on other tabs 作成者 keeps its
            ' current value.
            If Run.MinorNo = タブシート_番号.提供サービス計画書_通所介護 Then
                作成者 = LoginUserName
                ' A login named admin, in any letter case since LCase is applied first, is not
                ' recorded as the author; the field is left empty.
                If LCase(作成者) = "admin" Then 作成者 = ""
            End If
        End With
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        ' Returns the runtime type, so a derived class reports its own type rather than this
        ' class.
        Return Me.GetType
    End Function
    Public Sub New()
        ' The table name here is the one the base class works on for this record's own row.
        Me.New(Nothing, "T_サービス計画_提供_利用者状況記録1")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' Passes the same five key columns to ModifyList that SaveData_Ado later copies into both
        ' companion records.
        MyClass.ModifyList("FK_計画基準")
        MyClass.ModifyList("計画書番号")
        MyClass.ModifyList("サービス区分")
        MyClass.ModifyList("FK_利用者")
        MyClass.ModifyList("利用者_氏名")

        ' The companions are created eagerly so every load, save and print path can use them
        ' straight away.
        _記録2データ = New cデータ_提供サービス計画書_利用者状況記録2
        _記録3データ = New cデータ_提供サービス計画書_利用者状況記録3

    End Sub
    Public Property 記録2データ() As cデータ_提供サービス計画書_利用者状況記録2
        Get
            Return _記録2データ
        End Get
        Set(ByVal Value As cデータ_提供サービス計画書_利用者状況記録2)
            _記録2データ = Value
        End Set
    End Property
    Public Property 記録3データ() As cデータ_提供サービス計画書_利用者状況記録3
        Get
            Return _記録3データ
        End Get
        Set(ByVal Value As cデータ_提供サービス計画書_利用者状況記録3)
            _記録3データ = Value
        End Set
    End Property
    Private Function SqlIs関連利用者状況記録レコード() As String
        ' Builds the filter for both companion tables. Apostrophes in FK_利用者 are doubled, and the
        ' two numbers are quoted as strings. Example: FK_利用者 "A'1", FK_計画基準 5, サービス区分 2 gives
        ' [FK_利用者] = 'A''1' And [FK_計画基準] ='5' And [サービス区分] = '2'.
        Return String.Format("[FK_利用者] = '{0}' And [FK_計画基準] ='{1}' And [サービス区分] = '{2}'", Replace(FK_利用者, "'", "''"), FK_計画基準, サービス区分)
    End Function
    ''' <summary>
    ''' The base load must run first, because the companion filter reads FK_利用者, FK_計画基準 and サービス区分
    ''' from the fields it fills. Each GetRs_SelectAll opens rows on adoObj that the companion's
    ''' LoadData_Ado then reads, so each open/load pair must stay together and in this order.
    ''' </summary>
    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        Dim cRtn1 As Boolean, cRtn2 As Boolean, cRtn3 As Boolean
        cRtn1 = MyBase.LoadData_Ado(adoObj)
        利用者_氏名 = mCashManager.Get利用者情報(FK_利用者).simei

        adoObj.GetRs_SelectAll("T_サービス計画_提供_利用者状況記録2", SqlIs関連利用者状況記録レコード, "")
        cRtn2 = _記録2データ.LoadData_Ado(adoObj)

        adoObj.GetRs_SelectAll("T_サービス計画_提供_利用者状況記録3", SqlIs関連利用者状況記録レコード, "")
        cRtn3 = _記録3データ.LoadData_Ado(adoObj)
        ' Uses And rather than AndAlso, so all three loads always run; the result is True only
        ' when each one succeeded.
        Return cRtn1 And cRtn2 And cRtn3
    End Function
    ''' <summary>
    ''' Saves this record through the base class, then pushes the five shared keys into each
    ''' companion before saving it, so the companion rows always carry the parent's current keys.
    ''' The same isNew flag is passed to both companions.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        Dim cRtn1 As Boolean, cRtn2 As Boolean, cRtn3 As Boolean
        cRtn1 = MyBase.SaveData_Ado(adoObj, isNew)

        記録2データ.サービス区分 = サービス区分
        記録2データ.FK_計画基準 = FK_計画基準
        記録2データ.計画書番号 = 計画書番号
        記録2データ.FK_利用者 = FK_利用者
        記録2データ.利用者_氏名 = 利用者_氏名
        ' The rows opened for update are filtered by FK_計画基準 alone, unquoted, unlike the
        ' three-column filter used when loading.
        adoObj.GetRs_Update("T_サービス計画_提供_利用者状況記録2", String.Format("[FK_計画基準] = {0}", FK_計画基準))
        cRtn2 = 記録2データ.SaveData_Ado(adoObj, isNew)

        記録3データ.サービス区分 = サービス区分
        記録3データ.FK_計画基準 = FK_計画基準
        記録3データ.計画書番号 = 計画書番号
        記録3データ.FK_利用者 = FK_利用者
        記録3データ.利用者_氏名 = 利用者_氏名

        adoObj.GetRs_Update("T_サービス計画_提供_利用者状況記録3", String.Format("[FK_計画基準] = {0}", FK_計画基準))
        cRtn3 = 記録3データ.SaveData_Ado(adoObj, isNew)

        ' As in loading, And makes all three saves run, and the result is True only if all three
        ' returned True.
        Return cRtn1 And cRtn2 And cRtn3
    End Function

    ''' <summary>
    ''' Holds one living-state row for printing: the label, the state text, and the assistance and
    ''' necessity texts. It is used only inside PrintKeikakusyo.
    ''' </summary>
    Private Class c必要性Str
        Public 見出し As String
        Public 本文 As String
        Public 介助 As String
        Public 必要性 As String
    End Class
    ''' <summary>
    ''' Prints seven sections in a fixed order: health, hospital visits and family care method from
    ''' 記録3; the living-state table; the care plan summary; the desired-service row from 記録2; and
    ''' the service notes. When a page fills, the current printDataList is stored and a new one
    ''' started, so on return the ByRef printDataList holds the last page. RefTop is the running
    ''' vertical position.
    ''' </summary>
    Public Sub PrintKeikakusyo(ByVal kd As Abstractデータ_提供サービス計画書_基本情報v5, _
                                ByVal printWidth As Integer,
                                ByRef printDataList As List(Of c印刷_Cell),
                                ByRef RefTop As Integer,
                                Optional ByVal iIsヘッダー印刷なし As Boolean = False,
                                Optional ByVal iIs訪問看護 As Boolean = False)
        ' True when kd is the visiting-nursing basic-info type; it only widens some heading wrap
        ' widths to 20. The separate iIs訪問看護 argument is what PrintHeader receives.
        Dim iIs訪問介護 As Boolean = TypeOf kd Is cデータ_提供サービス計画書_基本情報_訪問看護

        Dim PrintDataListOfList As New List(Of List(Of c印刷_Cell))
        ' Resets the shared used-line counter that Int書き込み可能行数 subtracts from the page capacity.
        Int1ページ目書き込み行 = 0
        Dim EditDatalist As New List(Of List(Of m印刷処理.c複数行))
        Dim StrList As New List(Of m印刷処理.c複数行)
        Dim c1addst_not_used As New m印刷処理.c複数行
        Dim BunSyoSeikeiList As List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim Page, GyoKaisu As Integer

        'Page分設定

        '1ページ目印刷
        '利用者状況についての意見（欄）
        '( 特記事項項目数文字  3 X 72文字 - 1 * 2)'利用者及びその家族の健康状態
        Const 記録_行_timeA As Integer = 36
        ' Headings wrap at 8 characters and free-text bodies at 36 (記録_行_timeA) in the
        ' single-column sections.
        Const 記録_項目タイトル幅A As Integer = 8

        Dim i As Integer
        Dim 項目タイトルLen As Integer
        Dim MaxB As Integer = 0
        Dim GyoKaisuList As Integer()
        Dim GyoSu As Integer
        ReDim GyoKaisuList(0)
        MaxB = 0
        GyoSu = 0

        'とりあえずは、ここで N+1 個作っておく

        StrList = New List(Of m印刷処理.c複数行)
        c1addst_not_used = New m印刷処理.c複数行
        ' MakeSentence returns the wrapped lines as an array. The Body routines read it from index
        ' 1 up to Length-1, so index 0 is not printed.
        c1addst_not_used.見出し = m印刷処理.MakeSentence("【健康状態】", 記録_項目タイトル幅A, vbNewLine, False)
        c1addst_not_used.本文 = m印刷処理.MakeSentence(記録3データ.健康状態, 記録_行_timeA, vbNewLine, False)


        'コピーをvbnewlineつけて、改行をいれる
        ReDim Preserve c1addst_not_used.見出し(c1addst_not_used.行数)
        ReDim Preserve c1addst_not_used.本文(c1addst_not_used.行数)

        StrList.Add(c1addst_not_used)
        EditDatalist.Add(StrList)

        StrList = New List(Of m印刷処理.c複数行)
        c1addst_not_used = New m印刷処理.c複数行
        c1addst_not_used.見出し = m印刷処理.MakeSentence("【通院状況】", 記録_項目タイトル幅A, vbNewLine, False)
        c1addst_not_used.本文 = m印刷処理.MakeSentence(記録3データ.通院状況, 記録_行_timeA, vbNewLine, False)

        'コピーをvbnewlineつけて、改行をいれる
        ReDim Preserve c1addst_not_used.見出し(c1addst_not_used.行数)
        ReDim Preserve c1addst_not_used.本文(c1addst_not_used.行数)


        StrList.Add(c1addst_not_used)
        EditDatalist.Add(StrList)

        項目タイトルLen = 9
        If iIs訪問介護 Then 項目タイトルLen = 20
        StrList = New List(Of m印刷処理.c複数行)
        c1addst_not_used = New m印刷処理.c複数行
        c1addst_not_used.見出し = m印刷処理.MakeSentence("【ご家族の習慣的・個別的な介護方法】", 項目タイトルLen, vbNewLine, False)
        c1addst_not_used.本文 = m印刷処理.MakeSentence(記録3データ.家族の介護方法, 記録_行_timeA, vbNewLine, False)
        'コピーをvbnewlineつけて、改行をいれる
        ReDim Preserve c1addst_not_used.見出し(c1addst_not_used.行数)
        ReDim Preserve c1addst_not_used.本文(c1addst_not_used.行数)
        StrList.Add(c1addst_not_used)
        EditDatalist.Add(StrList)

        '最大行数を越えないもので
        Page = 0
        GyoKaisu = 0

        ' GyoKaisu is still 0 here, so the first page offers 25 rows minus those already used;
        ' later pages offer 65. The result is iterated as pages, each page a list of rows.
        BunSyoSeikeiList = m印刷処理.ChangePageList(EditDatalist, Int書き込み可能行数(GyoKaisu), Int2ページ目以降行数, True)
        i = 0
        Dim a複数行 As m印刷処理.c複数行
        Dim a複数行2 As m印刷処理.c複数行

        ' Reuses EditDatalist as the loop variable for each page's rows; the list built above has
        ' already been handed to ChangePageList.
        For Each EditDatalist In BunSyoSeikeiList
            i = i + 1
            ' From the second page on, closes the current page and starts a new one with RefTop
            ' back at 200.
            If i <> 1 Then
                RefTop = 200 'MAX
                Int1ページ目書き込み行 = 0
                ' Once GyoKaisu is non-zero, later calls to Int書き込み可能行数 use the 65-row later-page
                ' capacity instead of 25.
                GyoKaisu += 1 '基本情報の１行を入れるため
                ' The finished page goes both to the module-level list and to the local list; only
                ' the local list gets headers at the end of this method.
                m印刷処理.PrintDataListOfList.Add(printDataList)
                PrintDataListOfList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If

            Page = 0
            For Each StrList In EditDatalist
                Page += 1
                ' Adds the row's line count to the shared counter, which shrinks the space offered
                ' to the next section. Example: if 10 lines are used on page one, the next section
                ' is offered 25-10 = 15.
                Int1ページ目書き込み行 += StrList(0).行数
                PrintKeikakusyoBody1(i, printDataList, RefTop, StrList, Page, printWidth)
            Next
        Next

        ' Forces a new page before the living-state table when the position has reached 2200; the
        ' page number is drawn at 2750.
        If RefTop >= 2200 Then
            RefTop = 200  'MAX
            Int1ページ目書き込み行 = 0
            GyoKaisu += 1
            m印刷処理.PrintDataListOfList.Add(printDataList)
            PrintDataListOfList.Add(printDataList)
            printDataList = New List(Of c印刷_Cell)
        End If
        '身体状況
        PrintKeikakusyoBody2Tytle(printDataList, RefTop, printWidth)
        ' Seven rows in a fixed order. Index 0 to 6 pair each label with its state, assistance and
        ' necessity fields.
        Dim 生活状態 As cデータ_提供サービス計画書_利用者状況記録1v5.c必要性Str() = {New cデータ_提供サービス計画書_利用者状況記録1v5.c必要性Str, _
                                                                    New cデータ_提供サービス計画書_利用者状況記録1v5.c必要性Str, _
                                                                    New cデータ_提供サービス計画書_利用者状況記録1v5.c必要性Str, _
                                                                    New cデータ_提供サービス計画書_利用者状況記録1v5.c必要性Str, _
                                                                    New cデータ_提供サービス計画書_利用者状況記録1v5.c必要性Str, _
                                                                    New cデータ_提供サービス計画書_利用者状況記録1v5.c必要性Str, _
                                                                    New cデータ_提供サービス計画書_利用者状況記録1v5.c必要性Str}

        生活状態(0).見出し = "歩　　行"
        生活状態(0).本文 = 生活状態_歩行

        生活状態(0).介助 = 生活状態_歩行_介助
        生活状態(0).必要性 = 生活状態_歩行_必要性

        生活状態(1).見出し = "食　　事"
        生活状態(1).本文 = 生活状態_食事
        生活状態(1).介助 = 生活状態_食事_介助
        生活状態(1).必要性 = 生活状態_食事_必要性

        生活状態(2).見出し = "排　　泄"
        生活状態(2).本文 = 生活状態_排泄

        生活状態(2).介助 = 生活状態_排泄_介助
        生活状態(2).必要性 = 生活状態_排泄_必要性

        生活状態(3).見出し = "入　　浴"
        生活状態(3).本文 = 生活状態_入浴
        生活状態(3).介助 = 生活状態_入浴_介助
        生活状態(3).必要性 = 生活状態_入浴_必要性

        生活状態(4).見出し = "整　　容"
        生活状態(4).本文 = 生活状態_整容
        生活状態(4).介助 = 生活状態_整容_介助
        生活状態(4).必要性 = 生活状態_整容_必要性

        生活状態(5).見出し = "意思疎通"
        生活状態(5).本文 = 生活状態_意思疎通
        生活状態(5).介助 = 生活状態_意思疎通_介助
        生活状態(5).必要性 = 生活状態_意思疎通_必要性

        生活状態(6).見出し = "その他"
        生活状態(6).本文 = 生活状態_その他
        生活状態(6).介助 = 生活状態_その他_介助
        生活状態(6).必要性 = 生活状態_その他_必要性

        EditDatalist = New List(Of List(Of m印刷処理.c複数行))
        ' Each living-state row has two pairs. The first pair is the label (wrap 8) and state
        ' (wrap 14). The second pair is necessity in 見出し and assistance in 本文, each wrapped at 5.
        ' These become the four columns drawn by PrintKeikakusyoBody3.
        For Each a生活状態 As cデータ_提供サービス計画書_利用者状況記録1v5.c必要性Str In 生活状態
            ' Two slots, one per pair, with the maximum reset for each row.
            ReDim GyoKaisuList(1)
            MaxB = 0
            StrList = New List(Of m印刷処理.c複数行)
            c1addst_not_used = New m印刷処理.c複数行
            c1addst_not_used.見出し = m印刷処理.MakeSentence(a生活状態.見出し, 8, vbNewLine, False)
            c1addst_not_used.本文 = m印刷処理.MakeSentence(a生活状態.本文, 14, vbNewLine, False)
            ' Records the first pair's line count before the second pair is built.
            GyoKaisuList(0) = c1addst_not_used.行数
            StrList.Add(c1addst_not_used)

            c1addst_not_used = New m印刷処理.c複数行
            c1addst_not_used.見出し = m印刷処理.MakeSentence(a生活状態.必要性, 5, vbNewLine, False)
            c1addst_not_used.本文 = m印刷処理.MakeSentence(a生活状態.介助, 5, vbNewLine, False)
            GyoKaisuList(1) = c1addst_not_used.行数

            StrList.Add(c1addst_not_used)
            ' MaxB becomes the larger of the two pairs' line counts.
            For Each ia As Integer In GyoKaisuList
                If MaxB < ia Then
                    MaxB = ia
                End If
            Next

            For Each a複数行 In StrList
                ' Both pairs get the same line count and array size, so the four boxes in a row
                ' have equal height. Example: state wraps to 3 lines and necessity to 1, so MaxB
                ' is 3 and all four arrays get upper bound 3.
                a複数行.行数 = MaxB
            Next

            For Each a複数行2 In StrList
                'コピーをvbnewlineつけて、改行をいれる
                ReDim Preserve a複数行2.見出し(MaxB)
                ReDim Preserve a複数行2.本文(MaxB)
            Next
            EditDatalist.Add(StrList)
        Next

        '最大行数を越えないもので
        BunSyoSeikeiList = New List(Of List(Of List(Of m印刷処理.c複数行)))
        ' If an earlier section broke the page, GyoKaisu is already above 0 and the later-page
        ' capacity applies.
        BunSyoSeikeiList = m印刷処理.ChangePageList(EditDatalist, Int書き込み可能行数(GyoKaisu), Int2ページ目以降行数, True)
        i = 0
        For Each EditDatalist In BunSyoSeikeiList
            i = i + 1
            If i <> 1 Then
                RefTop = 200  'MAX
                Int1ページ目書き込み行 = 0
                GyoKaisu += 1
                m印刷処理.PrintDataListOfList.Add(printDataList)
                PrintDataListOfList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If

            Page = 0
            For Each StrList In EditDatalist
                Page += 1
                Int1ページ目書き込み行 += StrList(0).行数
                ' Draws one living-state row as four boxes side by side and moves RefTop below it.
                PrintKeikakusyoBody3(i, printDataList, RefTop, StrList, Page, printWidth)
            Next
        Next

        'MAX 65 あといくつかけるかな
        'それでも出力が越えてる場合どうする? ケアプランの概要全て1行単位で出して行く(省略の時v2.1.2000=1466)
        EditDatalist = New List(Of List(Of m印刷処理.c複数行))
        StrList = New List(Of m印刷処理.c複数行)
        c1addst_not_used = New m印刷処理.c複数行
        c1addst_not_used.見出し = m印刷処理.MakeSentence("【ケアプランの概要】", 10, vbNewLine, False)
        ' The care plan summary is a single heading/body row like the first sections, with the
        ' heading wrapped at 10.
        c1addst_not_used.本文 = m印刷処理.MakeSentence(記録2データ.ケアプランの概要, 記録_行_timeA, vbNewLine, False)
        'コピーをvbnewlineつけて、改行をいれる
        ReDim Preserve c1addst_not_used.見出し(c1addst_not_used.行数)
        ReDim Preserve c1addst_not_used.本文(c1addst_not_used.行数)

        StrList.Add(c1addst_not_used)
        EditDatalist.Add(StrList)

        '最大行数を越えないもので
        BunSyoSeikeiList = New List(Of List(Of List(Of m印刷処理.c複数行)))
        BunSyoSeikeiList = m印刷処理.ChangePageList(EditDatalist, Int書き込み可能行数(GyoKaisu), Int2ページ目以降行数, True)
        i = 0
        For Each EditDatalist In BunSyoSeikeiList
            i = i + 1
            If i <> 1 Then
                RefTop = 200  'MAX
                Int1ページ目書き込み行 = 0
                GyoKaisu += 1
                m印刷処理.PrintDataListOfList.Add(printDataList)
                PrintDataListOfList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If

            Page = 0
            For Each StrList In EditDatalist
                Page += 1
                Int1ページ目書き込み行 += StrList(0).行数
                PrintKeikakusyoBody1(i, printDataList, RefTop, StrList, Page, printWidth)
            Next
        Next
        ' Before the desired-service block the page-break threshold is 2400, higher than the 2200
        ' used before the living-state table.
        If RefTop >= 2400 Then 'MAX?
            RefTop = 200  'MAX
            Int1ページ目書き込み行 = 0
            GyoKaisu += 1
            m印刷処理.PrintDataListOfList.Add(printDataList)
            PrintDataListOfList.Add(printDataList)
            printDataList = New List(Of c印刷_Cell)
        End If

        '希望サービス内容 全てタイトル行を印刷
        PrintKeikakusyoBody4Tytle(printDataList, RefTop, printWidth)
        EditDatalist = New List(Of List(Of m印刷処理.c複数行))
        ' One row with two pairs: day/time label (wrap 8) with its text (wrap 10), and content
        ' label (wrap 5) with its text (wrap 23). The pairs are equalised to MaxB the same way as
        ' the living-state rows.
        ReDim GyoKaisuList(1)
        MaxB = 0
        StrList = New List(Of m印刷処理.c複数行)
        c1addst_not_used = New m印刷処理.c複数行
        c1addst_not_used.見出し = m印刷処理.MakeSentence("曜日・時間", 8, vbNewLine, False)
        c1addst_not_used.本文 = m印刷処理.MakeSentence(記録2データ.希望サービス曜日時間, 10, vbNewLine, False)
        GyoKaisuList(0) = c1addst_not_used.行数
        StrList.Add(c1addst_not_used)

        c1addst_not_used = New m印刷処理.c複数行
        c1addst_not_used.見出し = m印刷処理.MakeSentence("内　容", 5, vbNewLine, False)
        c1addst_not_used.本文 = m印刷処理.MakeSentence(記録2データ.希望サービス内容, 23, vbNewLine, False)
        GyoKaisuList(1) = c1addst_not_used.行数

        StrList.Add(c1addst_not_used)
        For Each ia As Integer In GyoKaisuList
            If MaxB < ia Then
                MaxB = ia
            End If
        Next

        For Each a複数行 In StrList
            a複数行.行数 = MaxB
        Next

        For Each a複数行2 In StrList
            'コピーをvbnewlineつけて、改行をいれる
            ReDim Preserve a複数行2.見出し(MaxB)
            ReDim Preserve a複数行2.本文(MaxB)
        Next
        EditDatalist.Add(StrList)
        '最大行数を越えないもので
        BunSyoSeikeiList = New List(Of List(Of List(Of m印刷処理.c複数行)))
        BunSyoSeikeiList = m印刷処理.ChangePageList(EditDatalist, Int書き込み可能行数(GyoKaisu), Int2ページ目以降行数, True)
        i = 0
        For Each EditDatalist In BunSyoSeikeiList
            i = i + 1
            If i <> 1 Then
                RefTop = 200  'MAX
                Int1ページ目書き込み行 = 0
                GyoKaisu += 1
                m印刷処理.PrintDataListOfList.Add(printDataList)
                PrintDataListOfList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If

            'Page数保存するのみは
            Page = 0
            For Each StrList In EditDatalist
                Page += 1
                Int1ページ目書き込み行 += StrList(0).行数
                ' Draws the desired-service row as four boxes and advances RefTop.
                PrintKeikakusyoBody4(i, printDataList, RefTop, StrList, Page, printWidth)
            Next
        Next
        '↓サービス提供上の留意点
        EditDatalist = New List(Of List(Of m印刷処理.c複数行))
        項目タイトルLen = 7
        ' The service-notes heading wraps at 7 characters, or at 20 for the visiting-nursing type.
        If iIs訪問介護 Then 項目タイトルLen = 20
        StrList = New List(Of m印刷処理.c複数行)
        c1addst_not_used = New m印刷処理.c複数行
        c1addst_not_used.見出し = m印刷処理.MakeSentence("【サービス提供上の留意点】", 項目タイトルLen, vbNewLine, False)
        c1addst_not_used.本文 = m印刷処理.MakeSentence(記録2データ.サービス提供上の留意点, 記録_行_timeA, vbNewLine, False)
        'コピーをvbnewlineつけて、改行をいれる
        ReDim Preserve c1addst_not_used.見出し(c1addst_not_used.行数)
        ReDim Preserve c1addst_not_used.本文(c1addst_not_used.行数)
        StrList.Add(c1addst_not_used)
        EditDatalist.Add(StrList)

        '最大行数を越えないもので
        BunSyoSeikeiList = New List(Of List(Of List(Of m印刷処理.c複数行)))
        BunSyoSeikeiList = m印刷処理.ChangePageList(EditDatalist, Int書き込み可能行数(GyoKaisu), Int2ページ目以降行数, True)
        i = 0
        ' This is the last section, so the counters are not advanced here; no later ChangePageList
        ' call reads them.
        For Each EditDatalist In BunSyoSeikeiList
            i = i + 1
            If i <> 1 Then
                RefTop = 200  'MAX
                Int1ページ目書き込み行 = 0
                m印刷処理.PrintDataListOfList.Add(printDataList)
                PrintDataListOfList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If

            Page = 0
            For Each StrList In EditDatalist
                Page += 1
                PrintKeikakusyoBody1(i, printDataList, RefTop, StrList, Page, printWidth)
            Next
        Next

        ' Finished pages are numbered from 1 in the order they were stored, and the page still in
        ' printDataList gets the next number. Example: two page breaks give headers 1 and 2 on the
        ' stored pages and 3 on the current one.
        Dim intPgNo As Integer = 1

        For Each tmpList As List(Of c印刷_Cell) In PrintDataListOfList
            PrintHeader(kd, printWidth, tmpList, intPgNo,
                                     iIsヘッダー印刷なし:=iIsヘッダー印刷なし,
                                     iIs訪問看護:=iIs訪問看護)
            intPgNo += 1
        Next

        ' The current, unfinished page is never added to the local list, so it needs its own
        ' header call here.
        PrintHeader(kd, printWidth, printDataList, intPgNo,
                                iIsヘッダー印刷なし:=iIsヘッダー印刷なし,
                                iIs訪問看護:=iIs訪問看護)

    End Sub

    '-------------------------------
    'Page2以降はヘッダーは1行で代用
    '------------------------------
    Private Sub PrintHeader(ByVal kd As Abstractデータ_提供サービス計画書_基本情報v5,
                ByVal printWidth As Integer,
                            ByRef pdList As List(Of c印刷_Cell),
                            ByVal PageNo As Integer,
                            Optional ByVal iIsヘッダー印刷なし As Boolean = False,
                            Optional ByVal iIs訪問看護 As Boolean = False)

        ' Adds one page's header cells to pdList: an optional date line at the top left, and at
        ' the top right the user, plan number, creation date and author, each one below the
        ' previous. A centred page number near the bottom is always added, even when iIsヘッダー印刷なし
        ' skips the rest.
        Dim c1 As c印刷_Cell
        Dim tmpTop As Integer

        If iIsヘッダー印刷なし Then
        Else
            Dim iIs訪問介護 As Boolean = TypeOf kd Is cデータ_提供サービス計画書_基本情報_訪問看護

            ' The date line at the top left is printed only when the print setting holds a
            ' non-null date.
            If mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) = False Then
                '作成日付があれば印刷
                c1 = New c印刷_Cell
                pdList.Add(c1)
                With c1
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .FontBold = False
                    If mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
                        .Text1 = " 作成年月日　　　年　　月　　日"
                    Else
                        ' The date is formatted as a Japanese-era year/month/day.
                        .Text1 = " 作成年月日　" & fc.d日付関係.和暦YMD(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, False)

                    End If

                    .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                    .width = 500
                    .left = 0
                    .top = 0
                    .height = 50
                End With

            End If

            c1 = New c印刷_Cell
            pdList.Add(c1)
            With c1
                .NoFrame = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
                ' The right-hand block starts at x 1300 and keeps that left edge for each line
                ' copied below it.
                .left = 130 * 10
                Dim tmp作成年月日左 As Integer = .left

                ' tmpTop is never assigned, so it is 0 and this block starts at y 20.
                .top = tmpTop + 20
                .height = 30
                .width = 50
                .Text1 = "利用者:"
                Dim s As String
                ' The cached user name is passed through ConvertSecretString with the
                ' personal-information print option, then 様 is appended.
                s = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(kd.FK_利用者).simei, 0)
                s = append敬称_様など(s, "様", True)

                ' For the visiting-nursing type the honorific name is drawn in a separate cell
                ' starting 120 to the right and reaching printWidth. Other types put the label and
                ' kd.利用者_氏名, without 様, into this same cell.
                If iIs訪問介護 Then

                    Dim i As c印刷_Cell
                    i = c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, c1, s, 0, 0, 0, .left + 120, printWidth - .left - 120)

                Else
                    .Text1 = "利用者:" & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.利用者_氏名, 0)
                End If

            End With


            ' Each CellCopy downward produces the next header line with the same font and
            ' position, one line below the previous.
            c1 = c1.CellCopy(c1, pdList, 印刷セル_コピー方向.下, 1)
            c1.Text1 = "No." & Space(2) & kd.計画書番号 & Space(2)
            c1 = c1.CellCopy(c1, pdList, 印刷セル_コピー方向.下, 1)
            '2012充実加算不具合=> (1) provider_左 = 作成年月日なので それに揃えるように修正
            If mAdo.isNullDate(作成日) = False Then
                ' The label is chosen by the iIs訪問看護 argument, not by kd's type.
                If iIs訪問看護 Then
                    c1.Text1 = "作成日:" & fc.d日付関係.和暦YMD(作成日, False)
                Else
                    c1.Text1 = "作成年月日:" & fc.d日付関係.和暦YMD(作成日, False)

                End If
            Else
                If iIs訪問看護 Then
                    c1.Text1 = "作成日:"
                Else
                    c1.Text1 = "作成年月日:"

                End If

            End If
            c1 = c1.CellCopy(c1, pdList, 印刷セル_コピー方向.下, 1)
            c1.Text1 = "作成者:"
            ' The author text is placed by a shared routine from the visiting-nursing print class,
            ' next to the label cell.
            Abstract提供サービス計画書_印刷_訪問看護.s_Print右上のヘッダー情報_作成者(c1, pdList, 作成者)
        End If

        ' The page number cell is positioned absolutely at y 2750 across the full width, whatever
        ' the copy placed it at.
        c1 = New c印刷_Cell
        c1 = c1.CellCopy(c1, pdList, 印刷セル_コピー方向.下, 1)
        With c1
            .top = 2750
            .left = 0
            .width = printWidth
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .Text1 = PageNo
            .NoFrame = True
        End With

    End Sub
    ''' <summary>
    ''' Draws one heading/body row: a grey heading box at the left and a white body box filling the
    ''' rest of printWidth. Each text line is a frameless cell stacked inside the boxes. RefTop
    ''' moves down by the heading box height only, so the body must not have more lines than the
    ''' heading, which the caller ensures by resizing both arrays.
    ''' </summary>
    Private Sub PrintKeikakusyoBody1(ByVal PageNo As Integer, _
                                                ByRef pdList As List(Of c印刷_Cell), _
                                                ByRef RefTop As Integer, _
                                                ByVal StrList As List(Of m印刷処理.c複数行), _
                                                ByVal GyoKaisu As Integer,
                                                 ByVal printWidth As Integer)

        ' The box width depends on the current tab (Run.MinorNo), not on kd's type.
        Dim Is訪問看護 As Boolean = (Run.MinorNo = タブシート_番号.提供サービス計画書_訪問看護)
        Dim p1top As Integer
        Dim p1b As Integer
        ' The line pitch is 35, or 10 when the first heading line contains a carriage return.
        p1b = 35
        Dim i見出し As Integer = 0

        Dim i2 As Integer
        Dim faRefTop As Integer = RefTop
        Dim ss_見出し() As String = StrList(0).見出し

        ' Pads an empty or one-element array to two elements, so index 1 exists even when there is
        ' no text.
        If ss_見出し.Length <= 1 Then ReDim Preserve ss_見出し(1)
        If InStr(ss_見出し(1), vbCr) > 0 Then p1b = 10

        '文書情報1行目
        Dim 見出し1 As c印刷_Cell
        Dim 見出し2 As c印刷_Cell

        '見出し 
        見出し1 = New c印刷_Cell
        pdList.Add(見出し1)
        With 見出し1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = 0
            ' Height is the line count times the pitch plus 10. Example: 3 lines at pitch 35 give
            ' 115.
            .height = (ss_見出し.Length - 1) * p1b + 10
            If Is訪問看護 Then
                ' On the visiting-nursing tab the heading column is 210 wider: 630 instead of 420.
                .width = 420 + (21 * 10)
            Else
                .width = 420
            End If
            .BackColor = mPrintBackColor_Gray
        End With
        ' RefTop is advanced before the text cells are added; they sit inside this box.
        RefTop = 見出し1.top + 見出し1.height
        見出し2 = 見出し1.CellCopy(見出し1, pdList, 印刷セル_コピー方向.同位置, 1)
        With 見出し2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = ss_見出し(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            ' Heading text is inset 10 down and 1 right of its box.
            .top = .top + 10
            .left = .left + 1 'この２行目が抜けているために、tateLen分+1文字となって
            .height = p1b
        End With
        ' Each further line is copied below the previous one, from index 2 to the last index.
        For i2 = 2 To ss_見出し.Length - 1
            見出し2 = 見出し2.CellCopy(見出し2, pdList, 印刷セル_コピー方向.下, 1)
            見出し2.Text1 = ss_見出し(i2)
        Next

        '本文 
        Dim ss_本文() As String = StrList(0).本文

        If ss_本文.Length <= 1 Then ReDim Preserve ss_本文(1)
        見出し1 = 見出し1.CellCopy(見出し1, pdList, 印刷セル_コピー方向.右, 1)
        With 見出し1
            .NoFrame = False
            ' After the copy to the right, the body box runs from its new left edge to printWidth.
            .width = printWidth - .left
            .BackColor = System.Drawing.Color.White

        End With
        見出し2 = 見出し1.CellCopy(見出し1, pdList, 印刷セル_コピー方向.同位置, 1)
        With 見出し2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = ss_本文(1)

            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            ' Body text is inset only 5 down, unlike the heading's 10.
            .top = .top + 5
            'さらに下に書く
            .height = p1b
        End With
        For i2 = 2 To ss_本文.Length - 1
            見出し2 = 見出し2.CellCopy(見出し2, pdList, 印刷セル_コピー方向.下, 1)
            見出し2.Text1 = ss_本文(i2)

        Next

    End Sub

    ''' <summary>
    ''' Draws the living-state title row: a grey centred "生活状態" box 1050 wide and a second box
    ''' filling the rest of printWidth. RefTop moves down by 50.
    ''' </summary>
    Private Sub PrintKeikakusyoBody2Tytle(ByRef pdList As List(Of c印刷_Cell), _
                                         ByRef RefTop As Integer, _
                                         ByVal printWidth As Integer)


        'タイトル行
        '----------------------------------
        '文書情報1行目
        Dim 見出し1 As c印刷_Cell
        '見出し 
        見出し1 = New c印刷_Cell
        pdList.Add(見出し1)
        With 見出し1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "生活状態"
            .NoFrame = False
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .top = RefTop
            .left = 0
            .height = 50
            .width = 1050
            .BackColor = mPrintBackColor_Gray
        End With

        'タイトル2行目     生活状態項目名 は　80の行高さであることが前提
        RefTop = 見出し1.top + 見出し1.height
        見出し1 = 見出し1.CellCopy(見出し1, pdList, 印刷セル_コピー方向.右, 1)
        With 見出し1
            .Text1 = "援助の必要性"
            ' The second title box takes all width right of 1050.
            .width = printWidth - 1050
        End With

    End Sub

    ''' <summary>
    ''' Draws one living-state row as four boxes: label (grey), state text, necessity (centred, 260)
    ''' and assistance (centred, 510). RefTop moves by the label box height, which uses the first
    ''' array's line count.
    ''' </summary>
    Private Sub PrintKeikakusyoBody3(ByVal PageNo As Integer, _
                                            ByRef pdList As List(Of c印刷_Cell), _
                                            ByRef RefTop As Integer, _
                                            ByVal StrList As List(Of m印刷処理.c複数行), _
                                            ByVal GyoKaisu As Integer,
                                            ByVal printWidth As Integer)

        Dim tate2 As Integer
        Dim Is訪問看護 As Boolean = (Run.MinorNo = タブシート_番号.提供サービス計画書_訪問看護)
        Dim p1top As Integer
        Dim p1b As Integer
        Dim i2 As Integer

        Dim i見出し As Integer

        Dim 記録2_見出し2 As c印刷_Cell
        Dim 記録2_本文2 As c印刷_Cell

        Dim tmpwidth As Integer '本文群タイトル幅
        Dim tmpHonbunWidth As Integer '本文群　幅

        ' The label and state widths always add up to 1050, matching the 生活状態 title: 420+630, or
        ' 580+470 on the visiting-nursing tab.
        tmpwidth = 420
        tmpHonbunWidth = 630
        If Is訪問看護 Then
            tmpwidth = 420 + (16 * 10)
            tmpHonbunWidth = 630 - (16 * 10)
        End If

        tate2 = 35

        i見出し = 0
        '←←←文書情報1行目
        p1top = RefTop
        Dim ss_見出し() As String
        ss_見出し = StrList(0).見出し

        If ss_見出し.Length <= 1 Then
            ReDim Preserve ss_見出し(1)
        End If
        ' Same pitch rule as the other body routines: 35, or 10 when the first line contains a
        ' carriage return.
        If InStr(ss_見出し(1), vbCr) > 0 Then
            tate2 = 10
        End If

        '←←←見出し 
        Dim 記録3_見出し1 As c印刷_Cell
        記録3_見出し1 = New c印刷_Cell
        pdList.Add(記録3_見出し1)
        With 記録3_見出し1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .BackColor = mPrintBackColor_Gray
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = 0
            ' Example: 2 lines at pitch 35 give (3-1)*35+10 = 80.
            .height = (ss_見出し.Length - 1) * tate2 + 10
            .width = tmpwidth
        End With

        RefTop = 記録3_見出し1.top + 記録3_見出し1.height
        記録2_見出し2 = 記録3_見出し1.CellCopy(記録3_見出し1, pdList, 印刷セル_コピー方向.同位置, 1)
        With 記録2_見出し2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = ss_見出し(1)
            ' The label text is centred on a white background, inset 10 down and 1 right.
            .BackColor = System.Drawing.Color.White
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .top = .top + 10
            .left = .left + 1 'この２行目が抜けているために、tateLen分+1文字となって
            .height = tate2
        End With


        For i2 = 2 To ss_見出し.Length - 1
            記録2_見出し2 = 記録2_見出し2.CellCopy(記録2_見出し2, pdList, 印刷セル_コピー方向.下, 1)
            記録2_見出し2.Text1 = ss_見出し(i2)
        Next


        ' The same variable now holds the state text lines.
        ss_見出し = StrList(0).本文
        If ss_見出し.Length <= 1 Then
            ReDim Preserve ss_見出し(1)
        End If

        記録3_見出し1 = 記録3_見出し1.CellCopy(記録3_見出し1, pdList, 印刷セル_コピー方向.右, 1)
        With 記録3_見出し1
            .NoFrame = False
            .width = tmpHonbunWidth
            .BackColor = System.Drawing.Color.White
        End With
        記録2_見出し2 = 記録3_見出し1.CellCopy(記録3_見出し1, pdList, 印刷セル_コピー方向.同位置, 1)
        With 記録2_見出し2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = ss_見出し(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 5
            'さらに下に書く
            .height = tate2
        End With
        For i2 = 2 To ss_見出し.Length - 1
            記録2_見出し2 = 記録2_見出し2.CellCopy(記録2_見出し2, pdList, 印刷セル_コピー方向.下, 1)
            記録2_見出し2.Text1 = ss_見出し(i2)

        Next
        ' StrList(1) is the second pair; its 見出し holds the necessity text.
        ss_見出し = StrList(1).見出し
        If ss_見出し.Length <= 1 Then
            ReDim Preserve ss_見出し(1)
        End If

        記録3_見出し1 = 記録3_見出し1.CellCopy(記録3_見出し1, pdList, 印刷セル_コピー方向.右, 1)
        With 記録3_見出し1
            .NoFrame = False
            .width = 260
        End With
        記録2_見出し2 = 記録3_見出し1.CellCopy(記録3_見出し1, pdList, 印刷セル_コピー方向.同位置, 1)
        With 記録2_見出し2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = ss_見出し(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .top = .top + 5
            'さらに下に書く
            .height = tate2
        End With
        For i2 = 2 To ss_見出し.Length - 1
            記録2_見出し2 = 記録2_見出し2.CellCopy(記録2_見出し2, pdList, 印刷セル_コピー方向.下, 1)
            記録2_見出し2.Text1 = ss_見出し(i2)

        Next
        ' StrList(1).本文 holds the assistance text, drawn in the rightmost box.
        ss_見出し = StrList(1).本文
        If ss_見出し.Length <= 1 Then
            ReDim Preserve ss_見出し(1)
        End If

        記録3_見出し1 = 記録3_見出し1.CellCopy(記録3_見出し1, pdList, 印刷セル_コピー方向.右, 1)
        With 記録3_見出し1
            .NoFrame = False
            .width = 510
        End With
        記録2_見出し2 = 記録3_見出し1.CellCopy(記録3_見出し1, pdList, 印刷セル_コピー方向.同位置, 1)
        With 記録2_見出し2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = ss_見出し(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .top = .top + 5
            'さらに下に書く
            .height = tate2
        End With

        For i2 = 2 To ss_見出し.Length - 1
            記録2_見出し2 = 記録2_見出し2.CellCopy(記録2_見出し2, pdList, 印刷セル_コピー方向.下, 1)
            記録2_見出し2.Text1 = ss_見出し(i2)
        Next

    End Sub
    ''' <summary>
    ''' Draws the full-width grey "希望するサービス内容" title, 50 high, and moves RefTop below it.
    ''' </summary>
    Private Sub PrintKeikakusyoBody4Tytle(ByRef pdList As List(Of c印刷_Cell), _
                                          ByRef RefTop As Integer, _
                                           ByVal printWidth As Integer)

        'タイトル行
        '----------------------------------
        '文書情報1行目
        Dim Body4_見出し1 As c印刷_Cell
        '見出し 
        Body4_見出し1 = New c印刷_Cell
        pdList.Add(Body4_見出し1)
        With Body4_見出し1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "希望するサービス内容"
            .NoFrame = False
            .TextAlignH = 印刷セル_テキスト印刷位置.センター
            .top = RefTop
            .left = 0
            .height = 50
            .width = printWidth
            .BackColor = mPrintBackColor_Gray
        End With

        RefTop = Body4_見出し1.top + Body4_見出し1.height

    End Sub
    ''' <summary>
    ''' Draws the desired-service row as four boxes. From left to right they are the day/time label
    ''' (幅1), its text (幅3), the content label (幅2) and the content text (幅4). RefTop moves by the
    ''' first box's height.
    ''' </summary>
    Private Sub PrintKeikakusyoBody4(ByVal PageNo As Integer, _
                                       ByRef pdList As List(Of c印刷_Cell), _
                                       ByRef RefTop As Integer, _
                                       ByVal StrList As List(Of m印刷処理.c複数行), _
                                       ByVal GyoKaisu As Integer,
                                       ByVal printWidth As Integer)


        Dim tate2 As Integer
        Dim Is訪問看護 As Boolean = (Run.MinorNo = タブシート_番号.提供サービス計画書_訪問看護)
        Dim p1top As Integer
        Dim p1b As Integer
        Dim i2 As Integer

        Dim i見出し As Integer

        Dim 記録2_見出し2 As c印刷_Cell
        Dim 記録2_本文2 As c印刷_Cell

        Dim 幅1 As Integer
        Dim 幅2 As Integer
        Dim 幅3 As Integer
        Dim 幅4 As Integer

        幅1 = 260
        幅2 = 260
        幅3 = 420
        幅4 = 880
        ' On the visiting-nursing tab 80 moves from 幅3 to 幅1 and 120 from 幅4 to 幅2, so the total
        ' stays 260+260+420+880 = 1820.
        If Is訪問看護 Then
            幅1 = 幅1 + (8 * 10)
            幅3 = 幅3 - (8 * 10)
            幅2 = 幅2 + (12 * 10)
            幅4 = 幅4 - (12 * 10)
        End If


        tate2 = 35

        i見出し = 0
        '←←←文書情報1行目
        p1top = RefTop
        Dim ss_見出し() As String

        ss_見出し = StrList(0).見出し

        If ss_見出し.Length <= 1 Then
            ReDim Preserve ss_見出し(1)
        End If
        If InStr(ss_見出し(1), vbCr) > 0 Then
            tate2 = 10
        End If

        '←←←見出し 
        Dim 記録3_見出し1 As c印刷_Cell
        記録3_見出し1 = New c印刷_Cell
        pdList.Add(記録3_見出し1)
        With 記録3_見出し1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = 0
            ' The box height comes from the day/time label's line count, which the caller has
            ' equalised with the other three arrays.
            .height = (ss_見出し.Length - 1) * tate2 + 10
            .width = 幅1
            .BackColor = mPrintBackColor_Gray
        End With

        RefTop = 記録3_見出し1.top + 記録3_見出し1.height
        記録2_見出し2 = 記録3_見出し1.CellCopy(記録3_見出し1, pdList, 印刷セル_コピー方向.同位置, 1)
        With 記録2_見出し2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = ss_見出し(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 1 'この２行目が抜けているために、tateLen分+1文字となって
            .height = tate2
        End With


        For i2 = 2 To ss_見出し.Length - 1
            記録2_見出し2 = 記録2_見出し2.CellCopy(記録2_見出し2, pdList, 印刷セル_コピー方向.下, 1)
            記録2_見出し2.Text1 = ss_見出し(i2)
        Next


        ss_見出し = StrList(0).本文
        If ss_見出し.Length <= 1 Then
            ReDim Preserve ss_見出し(1)
        End If

        記録3_見出し1 = 記録3_見出し1.CellCopy(記録3_見出し1, pdList, 印刷セル_コピー方向.右, 1)
        With 記録3_見出し1
            .NoFrame = False
            .width = 幅3 '420
            .BackColor = System.Drawing.Color.White

        End With
        記録2_見出し2 = 記録3_見出し1.CellCopy(記録3_見出し1, pdList, 印刷セル_コピー方向.同位置, 1)
        With 記録2_見出し2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = ss_見出し(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 5
            'さらに下に書く
            .height = tate2
        End With
        For i2 = 2 To ss_見出し.Length - 1
            記録2_見出し2 = 記録2_見出し2.CellCopy(記録2_見出し2, pdList, 印刷セル_コピー方向.下, 1)
            記録2_見出し2.Text1 = ss_見出し(i2)

        Next
        ' The content label box is grey like the first label, and its text is inset 2 to the
        ' right.
        ss_見出し = StrList(1).見出し

        If ss_見出し.Length <= 1 Then
            ReDim Preserve ss_見出し(1)
        End If

        記録3_見出し1 = 記録3_見出し1.CellCopy(記録3_見出し1, pdList, 印刷セル_コピー方向.右, 1)
        With 記録3_見出し1
            .NoFrame = False
            .width = 幅2
            .BackColor = mPrintBackColor_Gray

        End With
        記録2_見出し2 = 記録3_見出し1.CellCopy(記録3_見出し1, pdList, 印刷セル_コピー方向.同位置, 1)

        With 記録2_見出し2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = ss_見出し(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 5
            .left = .left + 2
            .height = tate2
        End With
        For i2 = 2 To ss_見出し.Length - 1
            記録2_見出し2 = 記録2_見出し2.CellCopy(記録2_見出し2, pdList, 印刷セル_コピー方向.下, 1)
            記録2_見出し2.Text1 = ss_見出し(i2)

        Next
        ' The content text goes in the widest box, 幅4.
        ss_見出し = StrList(1).本文
        If ss_見出し.Length <= 1 Then
            ReDim Preserve ss_見出し(1)
        End If

        記録3_見出し1 = 記録3_見出し1.CellCopy(記録3_見出し1, pdList, 印刷セル_コピー方向.右, 1)
        With 記録3_見出し1
            .NoFrame = False
            .width = 幅4 '880
            .BackColor = System.Drawing.Color.White

        End With
        記録2_見出し2 = 記録3_見出し1.CellCopy(記録3_見出し1, pdList, 印刷セル_コピー方向.同位置, 1)
        With 記録2_見出し2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = ss_見出し(1)
            .TextAlignH = 印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 5
            'さらに下に書く
            .height = tate2
        End With
        For i2 = 2 To ss_見出し.Length - 1
            記録2_見出し2 = 記録2_見出し2.CellCopy(記録2_見出し2, pdList, 印刷セル_コピー方向.下, 1)
            記録2_見出し2.Text1 = ss_見出し(i2)

        Next
    End Sub
    ''' <summary>
    ''' Returns the rows still free on the current page: 25 on the first page (Page数 0), otherwise
    ''' Int2ページ目以降行数, minus the lines already used. Example: 10 lines used on page one leaves 15;
    ''' after a break the counter is reset to 0, giving 65.
    ''' </summary>
    Private Function Int書き込み可能行数(ByVal Page数 As Integer) As Integer
        If Page数 = 0 Then
            Return (25) - Int1ページ目書き込み行
        Else
            Return Int2ページ目以降行数 - Int1ページ目書き込み行
        End If

    End Function
    ''' <summary>
    ''' Used lines on the current page, shared between PrintKeikakusyo and Int書き込み可能行数. It is a
    ''' field, so PrintKeikakusyo resets it at the start of each call.
    ''' </summary>
    Private Int1ページ目書き込み行 As Integer = 0
    ''' <summary>
    ''' Row capacity of every page after the first, and the value ChangePageList receives for those
    ''' pages; it is never changed in this class.
    ''' </summary>
    Private Int2ページ目以降行数 As Integer = 65

#End Region

End Class
