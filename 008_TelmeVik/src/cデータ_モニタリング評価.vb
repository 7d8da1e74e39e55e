''' <summary>
''' Holds one monitoring-and-evaluation record for a care plan: key fields, choice and free-text
''' answers, and two arrays of detail rows (service evaluations and goal-by-goal evaluations) kept
''' in their own tables. LoadData reads the header through the base class, then reads both detail
''' arrays using the selected user key and this record's plan key and detail number. SaveData saves
''' the header first, runs the queued row deletions, then copies the header's keys onto every detail
''' row and saves each row. For a new record, SaveData_Lock直後 reads the plan key, plan number and
''' name from 新規_データ_計画書_計画書1, so that property must be set before saving. PrintKeikakusyo turns the
''' record into lists of print cells, one list per page, and starts a new page whenever too little
''' room is left above a fixed bottom for the next block.
''' </summary>
Public Class cデータ_モニタリング評価
    Inherits Abstractデータ_サービス計画_居宅サービス計画_4_5_6

    ''' <summary>
    ''' Key fields shared with the detail rows: SaveData copies FK_計画_基準 and 基本_詳細番号 (with FK_利用者
    ''' and 姓名) onto every detail row, and LoadData and DeleteData_Ado find the detail rows with
    ''' them.
    ''' </summary>
    Public FK_計画_基準 As Int32
    Public 作成年月日 As Date
    Public 計画書番号 As Int32
    Public 基本_詳細番号 As Int32

    Public FK_利用者 As String
    Public 姓名 As String

    ''' <summary>
    ''' Answer fields that the print methods compare with fixed texts. Some checks use InStr, so a
    ''' value only has to contain the text. Others use equality, such as プラン変更の必要性 against "なし" and
    ''' "有り", or the 良い/悪い values of the change fields.
    ''' </summary>
    Public サービスの満足度 As String
    Public サービスの満足度_考察 As String
    Public 本人_身体状況の変化 As String
    Public 本人_精神状況の変化 As String
    Public 本人_変化内容 As String
    Public 家族_介護環境の変化 As String
    Public 家族_介護負担の変化 As String
    Public 家族_変化内容 As String
    Public 生活環境の変化 As String
    Public 生活環境の変化_内容 As String
    Public 新しいニーズ As String
    Public 新しいニーズ_内容 As String
    Public プラン変更の必要性 As String
    Public 再アセスメントの必要性 As String
    Public 連絡調整の必要性 As String
    Public 評価_考察 As String

    Private AllGyoKaisu As Integer = 0

    Private m新規_データ_計画書_計画書1 As cデータ_計画書_計画書1
    ''' <summary>
    ''' Plan-sheet record a new monitoring record is attached to. The getter returns the backing
    ''' field, which is Nothing until a caller assigns it. SaveData_Lock直後 reads plan key, plan
    ''' number and user name from it when isNew is True.
    ''' </summary>
    Public Property 新規_データ_計画書_計画書1() As cデータ_計画書_計画書1
        Get
            If m新規_データ_計画書_計画書1 Is Nothing Then Return Nothing
            Return m新規_データ_計画書_計画書1
        End Get
        Set(ByVal Value As cデータ_計画書_計画書1)
            m新規_データ_計画書_計画書1 = Value
        End Set
    End Property

    Private _詳細_サービス評価行データ() As cデータ_モニタリング_サービス評価行
    ''' <summary>
    ''' Service-evaluation detail rows. ClearData fills this array with four new rows and LoadData
    ''' replaces it with the rows read from the 02サービス詳細 table. SaveData and PrintKeikakusyo iterate
    ''' it with For Each, so it must not be Nothing when either runs.
    ''' </summary>
    Public Property 詳細_サービス評価行データ() As cデータ_モニタリング_サービス評価行()
        Get
            Return _詳細_サービス評価行データ
        End Get
        Set(ByVal Value() As cデータ_モニタリング_サービス評価行)
            _詳細_サービス評価行データ = Value
        End Set
    End Property
    ''' <summary>
    ''' Goal-by-goal evaluation rows, filled the same way from the 03評価詳細 table. PrintKeikakusyo
    ''' numbers them from 1 in array order, and PrintKeikakusyo6HyokaDetail uses that number minus
    ''' one to index back into this array.
    ''' </summary>
    Private _詳細_目標別評価行データ() As cデータ_モニタリング_目標別評価行
    Public Property 詳細_目標別評価行データ() As cデータ_モニタリング_目標別評価行()
        Get
            Return _詳細_目標別評価行データ
        End Get
        Set(ByVal Value() As cデータ_モニタリング_目標別評価行)
            _詳細_目標別評価行データ = Value
        End Set
    End Property
    ''' <summary>
    ''' Rows queued for deletion, held as base-type records. SaveData passes this list to
    ''' Delete削除行データ only when it is not Nothing and only after the base save succeeded.
    ''' </summary>
    Private _削除_サービス評価行データ As List(Of cデータ_基本)
    Public Property 削除_サービス評価行行データ() As List(Of cデータ_基本)
        Get
            Return _削除_サービス評価行データ
        End Get
        Set(ByVal Value As List(Of cデータ_基本))
            _削除_サービス評価行データ = Value
        End Set
    End Property
    Private _削除_目標別評価行データ As List(Of cデータ_基本)
    Public Property 削除_目標別評価行行データ() As List(Of cデータ_基本)
        Get
            Return _削除_目標別評価行データ
        End Get
        Set(ByVal Value As List(Of cデータ_基本))
            _削除_目標別評価行データ = Value
        End Set
    End Property

    ''' <summary>
    ''' Parameterless constructor used by Creareインスタンス. It passes no item list and the 01基本 header
    ''' table name to the main constructor.
    ''' </summary>
    Sub New()
        MyClass.New(Nothing, "T_サービス計画_居宅_モニタリング評価_01基本")
    End Sub


    ''' <summary>
    ''' After the base constructor has the item list and table name, each key column name (plan key,
    ''' user, name, plan number, creation date, detail number) is passed to ModifyList in turn.
    ''' </summary>
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("FK_計画_基準")
        ModifyList("FK_利用者")
        ModifyList("姓名")
        ModifyList("計画書番号")
        ModifyList("作成年月日")
        ModifyList("基本_詳細番号")
    End Sub

    Public Overrides Function Creareインスタンス() As Abstractデータ_サービス計画_居宅サービス計画_4_5_6
        Return New cデータ_モニタリング評価

    End Function

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType

    End Function
    Public Overrides ReadOnly Property FK計画Keyフィールド() As Integer
        Get
            Return FK_計画_基準

        End Get
    End Property
    ''' <summary>
    ''' Builds the selector entry for this record, keyed by 更新キー. The label is Get小規模多機能で作成(), the
    ''' plan number padded by "0#", " - ", the detail number padded the same way, a full-width space
    ''' and the era-style date. For example, plan 3 and detail 12 give "03 - 12" before the date; a
    ''' three-digit number such as 123 is printed in full.
    ''' </summary>
    Public Overrides Function InvokeComboDataBy計画書毎() As cComboData
        Return New cComboData(Get小規模多機能で作成() & Format(mAdo.Null2Int(Me.関連計画書1_計画書番号), "0#") & " - " & Format(mAdo.Null2Int(Me.基本_詳細番号), "0#") & "　" & fc.d日付関係.和暦YMD(Me.作成年月日, False), Me.更新キー)

    End Function


    Public Overrides ReadOnly Property 関連計画書1_計画書番号() As Integer
        Get
            Return 計画書番号
        End Get
    End Property

    ''' <summary>
    ''' After the base clear, each detail array ends up with exactly four new row objects. The first
    ''' ReDim Preserve to index 0 cuts any longer array down to one slot, and later passes grow it
    ''' back to four, so rows from a previous load never survive.
    ''' </summary>
    Public Overrides Sub ClearData()
        MyBase.ClearData()
        For ii As Integer = 0 To 3
            ReDim Preserve _詳細_サービス評価行データ(ii)
            _詳細_サービス評価行データ(ii) = New cデータ_モニタリング_サービス評価行
        Next

        For ii As Integer = 0 To 3
            ReDim Preserve _詳細_目標別評価行データ(ii)
            _詳細_目標別評価行データ(ii) = New cデータ_モニタリング_目標別評価行
        Next

    End Sub

    ''' <summary>
    ''' The header must load first, because the detail queries use the FK_計画_基準 and 基本_詳細番号 that the
    ''' base load has just set. The return value is the base result only; the detail reads do not
    ''' change it.
    ''' </summary>
    Public Overrides Function LoadData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultFindStr As String = "", Optional ByVal defaultOrderStr As String = "") As Boolean
        Dim Rtn As Boolean
        Rtn = MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr)

        ' Service rows are selected by the currently selected user key (single quotes doubled
        ' inside the literal), this plan key and this detail number, and are ordered by サービス_詳細番号.
        ' Goal rows below use the same filter and are ordered by 評価_詳細番号.
        _詳細_サービス評価行データ = cデータ_基本.MakeList(Of cデータ_モニタリング_サービス評価行)("T_サービス計画_居宅_モニタリング評価_02サービス詳細", "[FK_利用者] = '" & Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''") & "' And [FK_計画_基準]='" & Me.FK_計画_基準 & "' And [基本_詳細番号]='" & Me.基本_詳細番号 & "'", "[サービス_詳細番号]", "")

        _詳細_目標別評価行データ = cデータ_基本.MakeList(Of cデータ_モニタリング_目標別評価行)("T_サービス計画_居宅_モニタリング評価_03評価詳細", "[FK_利用者] = '" & Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''") & "' And [FK_計画_基準]='" & Me.FK_計画_基準 & "' And [基本_詳細番号]='" & Me.基本_詳細番号 & "'", "[評価_詳細番号]", "")

        Return Rtn

    End Function


    ''' <summary>
    ''' Runs only for new records. It copies plan key, plan number and name from the attached
    ''' plan-sheet record, then takes 基本_詳細番号 from Get最大_計画基準番号_改 on the header table's 基本_詳細番号
    ''' column, limited to rows of this user and this plan key. Existing records keep their numbers.
    ''' It always returns True.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            ' 新規_データ_計画書_計画書1 must be set here; with Nothing this line throws before any key is
            ' assigned.
            FK_計画_基準 = m新規_データ_計画書_計画書1.FK_計画_基準
            計画書番号 = m新規_データ_計画書_計画書1.計画書番号
            姓名 = m新規_データ_計画書_計画書1.利用者_氏名
            基本_詳細番号 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_居宅_モニタリング評価_01基本", "基本_詳細番号", True, "[FK_利用者] = '" & Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''") & "' And [FK_計画_基準] ='" & Me.FK_計画_基準 & "'")
        End If
        Return True
    End Function

    ''' <summary>
    ''' A new record gets its user key from the current selection before the base save writes the
    ''' row. If the base save fails, False is returned and the user's management data is not
    ''' touched.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        End If

        If MyBase.SaveData_Ado(adoObj, isNew) = False Then
            Return False
        End If

        ' Called only after a successful header write, with the record's user key; DeleteData_Ado
        ' makes the same call after a delete.
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
        Return True


    End Function
    ''' <summary>
    ''' No extra save step. It reports isUpdate as True every time and returns True.
    ''' </summary>
    Public Overrides Function SaveData_Extra(ByVal adoObj As cAdo, ByRef isUpdate As Boolean) As Boolean
        isUpdate = True
        Return True
    End Function


    ''' <summary>
    ''' The detail rows are handled only when the base save returns True. A failure in a queued
    ''' delete or in any row save turns the result to False, but the remaining rows are still
    ''' attempted rather than the loop stopping.
    ''' </summary>
    Public Overrides Function SaveData(ByVal isNew As Boolean, Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean
        Dim Rtn As Boolean
        Rtn = MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)
        If Rtn = True Then
            ' Queued deletions run before the current rows are saved, and the lists are
            ' emptied so a second save does not delete again. A stored row whose delete failed
            ' stays queued, and the save is reported as failed.
            If _削除_サービス評価行データ IsNot Nothing Then
                If Not Delete削除行データ(_削除_サービス評価行データ) Then Rtn = False
            End If
            If _削除_目標別評価行データ IsNot Nothing Then
                If Not Delete削除行データ(_削除_目標別評価行データ) Then Rtn = False
            End If

            ' Each service row gets the header's name, plan key, user key and detail number after
            ' the base save, so the rows carry the same keys that LoadData and DeleteData_Ado
            ' later use to find them.
            For Each dd As cデータ_モニタリング_サービス評価行 In 詳細_サービス評価行データ
                dd.姓名 = Me.姓名
                dd.FK_計画_基準 = Me.FK_計画_基準
                dd.FK_利用者 = Me.FK_利用者
                dd.基本_詳細番号 = Me.基本_詳細番号

                ' For a new header every row's 更新キー is cleared, so each row goes down the
                ' SaveData(True) path. Rows carried over with a key are inserted for the new
                ' record instead of being saved over the rows that key points to.
                If isNew Then
                    dd.更新キー = ""
                End If

                ' A failed row save makes the return value False.
                If dd.更新キー <> "" Then
                    If dd.SaveData(False, "", "") = False Then Rtn = False
                Else
                    If dd.SaveData(True, "", "") = False Then Rtn = False
                End If
            Next

            ' Goal rows follow the same stamping and insert-or-update rule as the service rows
            ' above.
            For Each dd As cデータ_モニタリング_目標別評価行 In 詳細_目標別評価行データ
                dd.姓名 = Me.姓名
                dd.FK_計画_基準 = Me.FK_計画_基準
                dd.FK_利用者 = Me.FK_利用者
                dd.基本_詳細番号 = Me.基本_詳細番号

                If isNew Then
                    dd.更新キー = ""
                End If

                If dd.更新キー <> "" Then
                    If dd.SaveData(False, "", "") = False Then Rtn = False
                Else
                    If dd.SaveData(True, "", "") = False Then Rtn = False
                End If
            Next


        End If

        Return Rtn

    End Function

    ''' <summary>
    ''' The header delete runs first; if it fails, nothing else is done. After it succeeds, the
    ''' user's management data is refreshed and both detail tables are cleared for this record.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If MyBase.DeleteData_Ado(adoObj) = False Then Return False

        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)

        Dim findStr As String
        ' Detail rows are matched by plan key and detail number only; the user key is not part of
        ' this filter.
        findStr = "[FK_計画_基準] ='" & Me.FK_計画_基準 & "' And [基本_詳細番号] = '" & Me.基本_詳細番号 & "'"

        ' VB's And evaluates both sides, so the 03評価詳細 delete still runs when the 02サービス詳細 delete
        ' returns False. The method returns True only when both return True.
        Return adoObj.ReflectDeleteToDB("T_サービス計画_居宅_モニタリング評価_02サービス詳細", findStr) And _
            adoObj.ReflectDeleteToDB("T_サービス計画_居宅_モニタリング評価_03評価詳細", findStr)

    End Function

    ''' <summary>
    ''' Builds the whole sheet as pages. First it wraps each goal row into three text blocks, then
    ''' it places sections one after another on pdList, tracking the current bottom in
    ''' pPageHeaderBottomLine. Before each section it checks the space left above ContentBottom;
    ''' when that is too small, the current list is pushed to PrintDataListOfList and a new page
    ''' gets its header and footer. The last page is added at the end.
    ''' </summary>
    Public Sub PrintKeikakusyo(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), ByVal K1Data As cデータ_計画書_計画書1)

        Dim dGyo As m印刷処理.c複数行
        Dim dGyoList As List(Of m印刷処理.c複数行)
        Dim dGyoListOfList As List(Of List(Of m印刷処理.c複数行))

        'データの作成------------------------------------------------------------------------
        dGyoListOfList = New List(Of List(Of m印刷処理.c複数行))
        dGyoList = New List(Of m印刷処理.c複数行)
        dGyo = New m印刷処理.c複数行

        Dim ii As Integer
        Dim jj As Integer
        Dim ki As Integer
        Dim grpCount As Integer

        Dim KaisuFromGrp As List(Of m印刷処理.c複数行)
        Dim tGyoListOfList As List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim GyoKaisu As Integer = 0
        Dim PNo As Integer = 1

        ' One entry per goal row: three c複数行 blocks (issue, goal/service text, evaluation). All
        ' three share the same データ通しNo, which counts up from 1 in array order.
        For Each dd As cデータ_モニタリング_目標別評価行 In Me.詳細_目標別評価行データ
            dGyoList = New List(Of m印刷処理.c複数行)
            Dim GyoCount(2) As Integer
            GyoKaisu = 0

            dGyo = New m印刷処理.c複数行
            dGyo.データ通しNo = PNo
            ' The three columns are wrapped by MakeSentence at 14, 16 and 22. The third block
            ' always begins with the 達成状況 and 今後の対応 label lines before the 所見 text;
            ' PrintKeikakusyo6HyokaDetail checks for these labels.
            dGyo.本文 = m印刷処理.MakeSentence(dd.課題_見出し & vbCrLf & dd.課題, 14, vbCrLf, False)
            GyoCount(0) = dGyo.本文.Length
            dGyoList.Add(dGyo)

            dGyo = New m印刷処理.c複数行
            dGyo.データ通しNo = PNo
            dGyo.本文 = m印刷処理.MakeSentence(dd.評価内容, 16, vbCrLf, False)
            GyoCount(1) = dGyo.本文.Length
            dGyoList.Add(dGyo)

            dGyo = New m印刷処理.c複数行
            dGyo.データ通しNo = PNo
            dGyo.本文 = m印刷処理.MakeSentence("達成状況" & vbCrLf & "今後の対応" & vbCrLf & dd.所見, 22, vbCrLf, False)
            GyoCount(2) = dGyo.本文.Length
            dGyoList.Add(dGyo)

            ' The row height is the longest of the three wrapped blocks, with a floor for very
            ' short rows. Lengths 2, 3 and 1 give 3, which is raised to 5; lengths 6, 9 and 4 give
            ' 9.
            For Each gk As Integer In GyoCount
                If GyoKaisu < gk Then GyoKaisu = gk
            Next
            If GyoKaisu < 4 Then GyoKaisu = 5

            ' All three blocks get the same 行数 and the same array size, so the columns of one row
            ' line up. A height of 9 gives 行数 8 and arrays with indexes 0 to 8.
            For Each dg As m印刷処理.c複数行 In dGyoList
                dg.行数 = GyoKaisu - 1
            Next
            For Each dg As m印刷処理.c複数行 In dGyoList
                ' Shorter blocks are padded with empty entries and longer ones are cut to the
                ' common size. The printing code reads text lines from index 1 up to the last
                ' index.
                ReDim Preserve dg.見出し(GyoKaisu - 1)
                ReDim Preserve dg.本文(GyoKaisu - 1)
            Next

            dGyoListOfList.Add(dGyoList)
            PNo += 1
        Next


        '印刷処理----------------------------------------------------------------------------------------------------
        Dim AllPageWidth As Short = m印刷処理.PrintableSize.Width

        Dim pdList As List(Of c印刷_Cell) = New List(Of c印刷_Cell)
        Dim tGyo As c印刷_Cell

        Dim grpStartPageNum As Integer
        ' The width read from PrintableSize is replaced by a fixed 1780. ContentBottom 2700 is the
        ' limit used by every page-break check. The footer itself is placed at 2800, below this
        ' limit.
        AllPageWidth = 1780
        Dim PageCount As Integer = 0
        Dim ContentBottom As Integer = 2700

        pdList = New List(Of c印刷_Cell)

        Dim pPageHeaderBottomLine As Integer

        ' Every page starts with the header and the footer. The header sets pPageHeaderBottomLine
        ' to the bottom of its last cell; the footer leaves it unchanged.
        PrintKeikakusyo6Header(printType, K1Data, pdList, pPageHeaderBottomLine, AllPageWidth)
        PrintKeikakusyo6Footer(printType, K1Data, pdList, pPageHeaderBottomLine, AllPageWidth)

        ii = 1
        For Each dd As cデータ_モニタリング_サービス評価行 In 詳細_サービス評価行データ
            ' A service row starts a new page when 90 or less is left. ii goes back to 1 there, so
            ' PrintKeikakusyo6Service draws the section title and column headings again at the top
            ' of the new page.
            If ContentBottom - pPageHeaderBottomLine <= 90 Then

                PrintDataListOfList.Add(pdList)
                pdList = New List(Of c印刷_Cell)
                ii = 1
                pPageHeaderBottomLine = 0
                PrintKeikakusyo6Header(printType, K1Data, pdList, pPageHeaderBottomLine, AllPageWidth)
                PrintKeikakusyo6Footer(printType, K1Data, pdList, pPageHeaderBottomLine, AllPageWidth)
            End If
            PrintKeikakusyo6Service(printType, pdList, dd, ii, pPageHeaderBottomLine, AllPageWidth)
            ii += 1
        Next


        ' The satisfaction block needs more than 150 left; the changes block below needs more than
        ' 380. Without room, a new page is started and the block begins under that page's header.
        If ContentBottom - pPageHeaderBottomLine <= 150 Then
            PrintDataListOfList.Add(pdList)
            pdList = New List(Of c印刷_Cell)
            pPageHeaderBottomLine = 0

            PrintKeikakusyo6Header(printType, K1Data, pdList, pPageHeaderBottomLine, AllPageWidth)
            PrintKeikakusyo6Footer(printType, K1Data, pdList, pPageHeaderBottomLine, AllPageWidth)

        End If
        PrintKeikakusyo6Manzokudo(printType, pdList, pPageHeaderBottomLine, AllPageWidth)

        If ContentBottom - pPageHeaderBottomLine <= 380 Then
            PrintDataListOfList.Add(pdList)
            pdList = New List(Of c印刷_Cell)
            pPageHeaderBottomLine = 0

            PrintKeikakusyo6Header(printType, K1Data, pdList, pPageHeaderBottomLine, AllPageWidth)
            PrintKeikakusyo6Footer(printType, K1Data, pdList, pPageHeaderBottomLine, AllPageWidth)

        End If

        PrintKeikakusyo6Henka(printType, pdList, pPageHeaderBottomLine, AllPageWidth)

        jj = 0
        ' Before the goal section the same break applies with a 150 threshold. jj is reset to 0
        ' here and passed to the title method.
        If ContentBottom - pPageHeaderBottomLine <= 150 Then
            PrintDataListOfList.Add(pdList)
            pdList = New List(Of c印刷_Cell)
            pPageHeaderBottomLine = 0

            PrintKeikakusyo6Header(printType, K1Data, pdList, pPageHeaderBottomLine, AllPageWidth)
            PrintKeikakusyo6Footer(printType, K1Data, pdList, pPageHeaderBottomLine, AllPageWidth)

        End If

        ' The number of 37-high lines that fit in the rest of the page, rounded by CInt. With a
        ' bottom at 1589, (2700 − 1589) / 37 = 30.03 gives 30.
        grpCount = CInt((ContentBottom - pPageHeaderBottomLine) / 37)

        ' ChangePageList receives the goal rows, this count and 25 * 2 = 50, and returns the rows
        ' grouped by page, each page holding a list of rows.
        tGyoListOfList = m印刷処理.ChangePageList(dGyoListOfList, grpCount, 25 * 2, True)

        ' The first group is printed on the current page under a new 目標別評価 title. Each later group
        ' first closes the current page and opens a new one with header and footer, so the title
        ' is repeated on every page of the section.
        For Each dtGyoList As List(Of List(Of m印刷処理.c複数行)) In tGyoListOfList
            PageCount += 1
            If PageCount >= 2 Then
                PrintDataListOfList.Add(pdList)
                pdList = New List(Of c印刷_Cell)
                pPageHeaderBottomLine = 0

                PrintKeikakusyo6Header(printType, K1Data, pdList, pPageHeaderBottomLine, AllPageWidth)
                PrintKeikakusyo6Footer(printType, K1Data, pdList, pPageHeaderBottomLine, AllPageWidth)

            End If
            PrintKeikakusyo6HyokaTytle(printType, pdList, pPageHeaderBottomLine, jj, PageCount, AllPageWidth)
            jj = 0
            For Each dGyoRow As List(Of m印刷処理.c複数行) In dtGyoList
                PrintKeikakusyo6HyokaDetail(printType, pdList, pPageHeaderBottomLine, dGyoRow, jj, PageCount, AllPageWidth)
                jj += 1
            Next
        Next

        ' The summary block needs more than 230 of space, otherwise it goes to a new page.
        If ContentBottom - pPageHeaderBottomLine <= 230 Then
            PrintDataListOfList.Add(pdList)
            pdList = New List(Of c印刷_Cell)
            pPageHeaderBottomLine = 0

            PrintKeikakusyo6Header(printType, K1Data, pdList, pPageHeaderBottomLine, AllPageWidth)
            PrintKeikakusyo6Footer(printType, K1Data, pdList, pPageHeaderBottomLine, AllPageWidth)

        End If
        PrintKeikakusyo6Soukatsu(printType, pdList, pPageHeaderBottomLine, AllPageWidth)

        ' The page in progress is added last, so the sheet always ends with the page holding the
        ' summary.
        PrintDataListOfList.Add(pdList)

    End Sub
    ''' <summary>
    ''' Draws the page title, the creation-date cell, the implementation date, the insured number,
    ''' the user's name with 様, and sets RefTop to the bottom of the last cell. Both the insured
    ''' number and the name go through ConvertSecretString with the PropIni print option before
    ''' printing.
    ''' </summary>
    Private Sub PrintKeikakusyo6Header(ByVal printType As Integer, ByVal kd1 As cデータ_計画書_計画書1, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        Dim rightMargin As Integer = 10
        '
        Dim pCell As c印刷_Cell
        Dim tCell1 As c印刷_Cell
        Dim syobunuru As String

        Dim Hmoji As Integer = 30
        Dim tStr_s() As String = {""}
        Dim tStr2 As String

        Dim FramColor As Color
        FramColor = xData.gグラフィック関係_Data.印刷グレー

        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            .Text1 = "　モニタリング＆評価　"
            .WithUnderLine = en印刷セル_アンダーライン種別.二重下線
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .top = 150
            .height = 0
            .width = printWidth

        End With

        サービス計画_共通_印刷Cell.Create印刷Cell_枠外作成年月日(pdList, pCell, 0, printWidth - 570, 570, 50)

        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            ' A null creation date leaves the 実施日 text empty rather than printing a converted
            ' date.
            If mAdo.isNullDate(作成年月日) Then
                .Text1 = ""
            Else
                .Text1 = "実施日:" & fc.d日付関係.和暦YMD(作成年月日, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .width = 0
            .left = printWidth
            .top = 150 + 50 + 18

        End With

        '被保険者番号
        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 8
            .FontBold = False
            ' The insured number comes from the plan-sheet record passed in, not from this
            ' record's fields.
            .Text1 = "被保険者番号：" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd1.被保険者番号, 0)
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 20
            .top = 150 + 20
        End With

        '利用者名
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 8
            .FontBold = False
            .Text1 = "利用者名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .top += 40
            .width = 180
        End With

        ' The name is looked up from this record's FK_利用者 through mCashManager.
        syobunuru = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(FK_利用者).simei, 0)

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 10
        End With
        ' tCell1 takes the name cell's position before the long-name adjustment, so the "様" cell
        ' is placed from the unshifted position.
        tCell1 = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' Names longer than 8 characters are printed at size 8 and moved 70 to the left, leaving
        ' room before the "様" cell.
        If Len(syobunuru) > 8 Then
            pCell.Fontsize = 8
            pCell.left = pCell.left - 70
        End If
        pCell.Text1 = syobunuru

        pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .Fontsize = 10
            .FontBold = False
            .Text1 = "様"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' "様" sits 270 (190 + 80) right of the unshifted name cell position.
            .left = .left + 190 + 80
        End With
        ' RefTop becomes the bottom of the "様" cell. Content placement and page-break checks on
        ' each page start from this value.
        RefTop = pCell.top + pCell.height

    End Sub
    ''' <summary>
    ''' Prints one service evaluation row. GyoCount is the row's position on the current page; the
    ''' title bar and column headings are drawn only when it is 1. The row is 80 high and split into
    ''' item (310), status (310), a 110-wide 本人/家族 label, satisfaction (420) and remarks to the
    ''' right edge. RefTop ends at the bottom of the remarks cell.
    ''' </summary>
    Private Sub PrintKeikakusyo6Service(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByVal GyoData As cデータ_モニタリング_サービス評価行, ByVal GyoCount As Integer, ByRef RefTop As Integer, ByVal printWidth As Integer)
        Dim pCell As c印刷_Cell
        Dim pCell4tmp As c印刷_Cell
        Dim pCell5Service As c印刷_Cell
        Dim pCell4left As c印刷_Cell
        Dim tCell1 As c印刷_Cell
        Dim tCell2 As c印刷_Cell

        Dim tStr_s() As String = {""}

        Dim FramColor As Color
        FramColor = xData.gグラフィック関係_Data.印刷グレー

        Dim ServiceHetuzuke As Integer = 330

        '外枠
        If GyoCount = 1 Then
            ' Gray title bar 40 high over the full width, placed 10 below the previous content.
            pCell = New c印刷_Cell
            pdList.Add(pCell)
            With pCell
                .BackColor = FramColor
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .left = 0
                .top = RefTop + 10
                .height = 40
                .width = printWidth
                .Text1 = "サービスの実施状況と満足度"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .FrameBold = en印刷セル_枠太さ_Line太さ.ExtraFat
            End With

            'パック項目
            pCell5Service = pCell
            ' A second bar of the same size is copied below the title, and RefTop moves to its
            ' bottom, so the row cells start under it.
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
            RefTop = pCell.top + pCell.height


            'サービス評価項目
            pCell5Service = pCell
            ' The four headings have no frame and start 50, 410, 820 and 1320 from the left of the
            ' heading bar.
            pCell = pCell.CellCopy(pCell5Service, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .left += 50
                .width = 0
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "サービス評価項目"
                .NoFrame = True
            End With

            'サービス実施状況
            pCell = pCell.CellCopy(pCell5Service, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .left += 410
                .width = 0
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "実施状況"
                .NoFrame = True
            End With

            'サービス満足度
            pCell = pCell.CellCopy(pCell5Service, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .left += 820
                .width = 0
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "満足度"
                .NoFrame = True
            End With

            'サービス 備考
            pCell = pCell.CellCopy(pCell5Service, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .left += 1320
                .width = 0
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "備考（改善要望など）"
                .NoFrame = True
            End With

        End If


        '枠外左の表題
        pCell4left = New c印刷_Cell
        tCell1 = New c印刷_Cell
        tCell2 = New c印刷_Cell


        'サービス評価項目
        pCell4left = New c印刷_Cell
        ' Template cell 310 wide and 80 high at RefTop. The item and status cells are copied from
        ' it.
        With pCell4left
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .left = 0
            .width = 310
            .height = 80
            .top = RefTop
            .FrameBold = en印刷セル_枠太さ_Line太さ.ExtraFat
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

        End With

        pCell5Service = pCell4left.CellCopy(pCell4left, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell5Service
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The item text is wrapped at 10. ReDim Preserve keeps indexes 1 and 2 available even
            ' for a short result, and drops anything beyond two lines.
            tStr_s = m印刷処理.MakeSentence(GyoData.サービス評価項目, 10, vbCrLf, False)
            ReDim Preserve tStr_s(2)
            .Text1 = tStr_s(1)
            .Text2 = tStr_s(2)
        End With

        pCell5Service = pCell5Service.CellCopy(pCell4left, pdList, en.印刷セル_コピー方向.右, 1)
        pCell5Service.width = 310


        'サービス実施状況
        pCell4tmp = pCell5Service
        pCell5Service = pCell5Service.CellCopy(pCell5Service, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell5Service
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .Text1 = " 1.計画通り"

            ' The two status choices each take half the cell height, 40 for an 80-high row. The
            ' second one is copied below the first and raised 4.
            .height = CInt(.height / 2)
            .top += 2
        End With
        ' Status circles need an exact match with "計画通り" or "計画通りでない".
        If GyoData.実施状況 = "計画通り" Then drawCircle(pCell5Service, pdList)

        pCell5Service = pCell5Service.CellCopy(pCell5Service, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell5Service
            .Text1 = " 2.計画通りでない"
            .top -= 4
        End With
        If GyoData.実施状況 = "計画通りでない" Then drawCircle(pCell5Service, pdList)

        ' The 110-wide gray cell behind the 本人 and 家族 labels; each label takes half its height,
        ' and the 家族 label is lowered by that half minus 2.
        pCell5Service = pCell5Service.CellCopy(pCell4tmp, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell5Service
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .BackColor = FramColor
            .FrameBold = en印刷セル_枠太さ_Line太さ.ExtraFat
            .width = 110
        End With

        pCell4tmp = pCell5Service
        pCell5Service = pCell5Service.CellCopy(pCell5Service, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell5Service
            .BackColor = Color.White
            .NoFrame = True
            .Text1 = "本人"
            .height = CInt(.height / 2)
        End With

        'Pack5
        pCell5Service = pCell5Service.CellCopy(pCell4tmp, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell5Service
            .NoFrame = True
            .BackColor = Color.White
            .Text1 = "家族"
            .height = CInt(.height / 2)
            .top += .height - 2
        End With

        pCell5Service = pCell5Service.CellCopy(pCell4tmp, pdList, en.印刷セル_コピー方向.右, 1)

        With pCell5Service
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .BackColor = Color.White
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FrameBold = en印刷セル_枠太さ_Line太さ.ExtraFat
            .width = 420
        End With

        Dim posMan As Integer = 30
        Dim posManBottom As Integer = 120
        Dim posHuMan As Integer = 320

        'Pack6
        pCell5Service = pCell5Service.CellCopy(pCell4tmp, pdList, en.印刷セル_コピー方向.右, 1)
        ' The 本人 satisfaction choices sit on the upper half and the family choices on the lower
        ' half of the satisfaction cell. The cell itself is 420 wide.
        With pCell5Service
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .BackColor = Color.White
            .NoFrame = True
            .Text1 = " 1.満足"
            .height = CInt(.height / 2)
        End With
        tCell1 = pCell5Service
        ' InStr matches a digit anywhere in the value, so a value such as "12" circles both 1 and
        ' 2.
        If InStr(GyoData.満足度_本人, "1") > 0 Then drawCircle(pCell5Service, pdList)

        pCell5Service = pCell5Service.CellCopy(pCell5Service, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell5Service
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 2.やや不満"
            ' The three choices sit 0, 120 and 290 (320 − 30) from the first choice's left edge.
            .left = tCell1.left + posManBottom
        End With
        If InStr(GyoData.満足度_本人, "2") > 0 Then drawCircle(pCell5Service, pdList)

        pCell5Service = pCell5Service.CellCopy(pCell5Service, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell5Service
            .Text1 = " 3.不満"
            .left = tCell1.left + posHuMan - 30
        End With
        If InStr(GyoData.満足度_本人, "3") > 0 Then drawCircle(pCell5Service, pdList)


        'Pack8
        pCell5Service = pCell5Service.CellCopy(pCell4tmp, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell5Service
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .BackColor = Color.White
            .NoFrame = True
            .Text1 = " 1.満足"
            .height = CInt(.height / 2)
            ' The family choices are moved down by the new half height, so they take the lower
            ' half of the row.
            .top += .height
        End With
        tCell2 = pCell5Service
        If InStr(GyoData.満足度_家族, "1") > 0 Then drawCircle(pCell5Service, pdList)

        pCell5Service = pCell5Service.CellCopy(pCell5Service, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell5Service
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 2.やや不満"
            .left = tCell2.left + posManBottom
        End With
        If InStr(GyoData.満足度_家族, "2") > 0 Then drawCircle(pCell5Service, pdList)

        pCell5Service = pCell5Service.CellCopy(pCell5Service, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell5Service
            .Text1 = " 3.不満"
            .left = tCell2.left + posHuMan - 30
        End With
        If InStr(GyoData.満足度_家族, "3") > 0 Then drawCircle(pCell5Service, pdList)

        '下線
        pCell5Service = New c印刷_Cell
        pdList.Add(pCell5Service)
        ' Dividing line at the middle of the 本人/家族 label cell. Its width is 110 + 420 = 530,
        ' covering both the label and the satisfaction cells.
        With pCell5Service
            .AttrLine = True
            .left = pCell4tmp.left
            .width = pCell4tmp.width + 420

            .top = CInt(pCell4tmp.top + pCell4tmp.height / 2)
            .height = 0
        End With

        ' The remarks cell starts 420 past the copied position, after the satisfaction cell, and
        ' runs to the page width. Its text is wrapped at 21, with at most two lines printed.
        pCell5Service = pCell5Service.CellCopy(pCell4tmp, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell5Service
            .BackColor = Color.White
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = .left + 420
            .width = printWidth - .left
            tStr_s = m印刷処理.MakeSentence(GyoData.備考, 21, vbCrLf, False)
            ReDim Preserve tStr_s(2)
            .Text1 = tStr_s(1)
            .Text2 = tStr_s(2)

        End With

        ' RefTop becomes the bottom of the remarks cell, where the next service row starts.
        RefTop = pCell5Service.top + pCell5Service.height

    End Sub

    ''' <summary>
    ''' Draws the 目標別評価 title bar and the column headings under it, then sets RefTop to the heading
    ''' bottom. The GyoKaisu and PNo arguments are not read here.
    ''' </summary>
    Private Sub PrintKeikakusyo6HyokaTytle(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal GyoKaisu As Integer, ByVal PNo As Integer, ByVal printWidth As Integer)
        Dim pCell As c印刷_Cell
        Dim pCell5Service As c印刷_Cell

        Dim tStr_s() As String = {""}

        Dim FramColor As Color
        FramColor = xData.gグラフィック関係_Data.印刷グレー

        Dim ServiceHetuzuke As Integer = 330

        '外枠
        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .BackColor = FramColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .left = 0
            .top = RefTop + 10
            .height = 40
            .width = printWidth
            .Text1 = "目標別評価"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = en印刷セル_枠太さ_Line太さ.ExtraFat
        End With

        'パック項目
        pCell5Service = pCell
        ' Column widths match those used for goal rows: 415 for the issue, 485 for goals and
        ' service content, and the rest of the width for the evaluation.
        pCell = pCell.CellCopy(pCell5Service, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .Text1 = "生活全般の解決すべき課題"
            .width = 415
        End With

        '課題
        pCell5Service = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell5Service
            .Text1 = "長期・短期目標／ｻｰﾋﾞｽ内容"
            .width = 485
        End With

        '目標
        pCell5Service = pCell5Service.CellCopy(pCell5Service, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell5Service
            .Text1 = "達成状況・評価"
            .width = printWidth - pCell5Service.left
        End With

        RefTop = pCell5Service.top + pCell5Service.height

    End Sub

    ''' <summary>
    ''' Prints the service satisfaction block. It has a gray label 480 wide and 140 high; to its
    ''' right are a 40-high strip with three choices and a 考察 area below filled from サービスの満足度_考察.
    ''' RefTop ends at the bottom of the third text line.
    ''' </summary>
    Private Sub PrintKeikakusyo6Manzokudo(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        Dim pCell As c印刷_Cell
        Dim tCell1 As c印刷_Cell

        Dim tStr_s() As String = {""}
        Dim tStr As String

        Dim FramColor As Color
        FramColor = xData.gグラフィック関係_Data.印刷グレー

        Dim ServiceHetuzuke As Integer = 330

        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FrameBold = en印刷セル_枠太さ_Line太さ.ExtraFat
            .BackColor = FramColor
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " サービスの満足度"
            .Text2 = " （種類・回数・内容）"

            .top = RefTop + 10
            .left = 0
            .width = 480

            .height = 140
        End With

        ' The strip beside the label runs from the label's right edge to the page width and is 40
        ' high.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .BackColor = Color.White
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .width = printWidth - .left
            .height = 40
        End With
        ' The three choices start 80, 300 and 700 from the strip's left edge.
        Dim posMan As Integer = 80
        Dim posManBottom As Integer = 300
        Dim posHuMan As Integer = 700

        tCell1 = pCell
        pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .NoFrame = True
            .left += posMan
            .Text1 = " 1.ほぼ満足"
        End With
        ' InStr is used, so a stored value that contains a choice's text circles it; a value
        ' containing two of the texts circles both.
        If InStr(サービスの満足度, "ほぼ満足") > 0 Then drawCircle(pCell, pdList)

        pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .NoFrame = True
            .left += posManBottom
            .Text1 = " 2.一部変更・改善希望"
        End With
        If InStr(サービスの満足度, "一部変更・改善希望") > 0 Then drawCircle(pCell, pdList)

        pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .NoFrame = True
            .left += posHuMan
            .Text1 = " 3.どちらでもない・無関心"
        End With
        If InStr(サービスの満足度, "どちらでもない・無関心") > 0 Then drawCircle(pCell, pdList)


        'パック評価
        pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.下, 1)
        ' The 考察 label fills what is left of the 140-high block below the 40 strip, so it is 100
        ' high.
        With pCell
            .BackColor = FramColor
            .height = 140 - tCell1.height
            .width = 70
            .Text1 = " 考"
            .Text2 = " 察"
        End With

        'パック内容
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .BackColor = Color.White
            .width = printWidth - pCell.left
        End With

        tCell1 = pCell
        tStr_s = m印刷処理.MakeSentence(サービスの満足度_考察, 41, vbCrLf, False)
        ReDim Preserve tStr_s(3)
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = True
            .height = 28
            .top = .top + 10
            .Text1 = tStr_s(1)
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .Text1 = tStr_s(2)
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .Text1 = tStr_s(3)
        End With

        RefTop = pCell.top + pCell.height

    End Sub
    ''' <summary>
    ''' Prints the changes block. It has a title and headings, a 本人 row (physical and mental
    ''' change), a 家族 row (care setting and burden), a half-height living-environment row and a
    ''' 100-high new-needs row. Each change offers なし, 有り and a (良・悪) mark, with the free text to
    ''' the right. RefTop ends at the bottom of the new-needs text cell.
    ''' </summary>
    Private Sub PrintKeikakusyo6Henka(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        Dim pCell As c印刷_Cell
        Dim pCell4tmp As c印刷_Cell
        Dim pCell5Service As c印刷_Cell
        Dim pCell4left As c印刷_Cell
        Dim tCell1 As c印刷_Cell


        Dim tStr_s() As String = {""}
        Dim tStr As String
        Dim FramColor As Color
        FramColor = xData.gグラフィック関係_Data.印刷グレー

        Dim ServiceHetuzuke As Integer = 330

        'pack 7内容

        '枠外右項目
        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FrameBold = en印刷セル_枠太さ_Line太さ.ExtraFat
            .BackColor = FramColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "本人・家族・環境の変化"
            ' Title bar 35 high, placed 15 below the previous content.
            .top = RefTop + 15
            .width = printWidth
            .height = 35
        End With

        '項目
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .Text1 = "変化項目"
            .width = 480
        End With

        '内容
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "変化状況・内容"
            .width = printWidth - pCell.left
        End With

        '本人
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        ' The 本人 label cell is 120 wide and 76 high. The 240-wide cell to its right holds the two
        ' sub-item labels, each half high (38).
        With pCell
            .BackColor = Color.White
            .Text1 = "本人"
            .left = 0
            .width = 120
            .height = 76
        End With
        pCell4left = pCell

        '本人内容
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 240
        End With
        pCell4tmp = pCell

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .NoFrame = True
            .Text1 = "身体状況の変化"

            .height = CInt(.height / 2)
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .Text1 = "精神状況の変化"
        End With

        '
        '本人
        '
        pCell = pCell.CellCopy(pCell4tmp, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 400
        End With
        pCell5Service = pCell


        '改行
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 1.なし"
            .width = 140
            .height = CInt(.height / 2)
        End With

        ' なし for physical change uses InStr, while mental change below uses equality. 有り is
        ' circled only for exactly "良い" or "悪い".
        If InStr(本人_身体状況の変化, "なし") > 0 Then drawCircle(pCell, pdList)

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = " 2.有り"
            .width = 85
        End With
        tCell1 = pCell

        If 本人_身体状況の変化 = "良い" Or 本人_身体状況の変化 = "悪い" Then drawCircle(pCell, pdList)

        '内容１
        pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "(良・悪)"
        End With
        tCell1 = pCell
        ' The second mark circles 良 or 悪 inside "(良・悪)" at 38 or 87 from the cell left, 20 down
        ' and 16 across. drawCircle uses 30 instead.
        If 本人_身体状況の変化 = "良い" Then
            pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .AttrCircle = True
                .left += 38
                .top += 20
                .width = 16
                .height = .width
            End With
        End If
        If 本人_身体状況の変化 = "悪い" Then
            pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .AttrCircle = True
                .left += 87
                .top += 20
                .width = 16
                .height = .width
            End With
        End If

        '下線
        pCell = New c印刷_Cell
        pdList.Add(pCell)
        ' Divider at the middle of the sub-item cell, 640 wide, which covers the 240 sub-item cell
        ' and the 400 choice cell.
        With pCell
            .AttrLine = True
            .width = 640
            .top = CInt(pCell4tmp.top + pCell4tmp.height / 2)
            .left = pCell4tmp.left
        End With

        pCell = pCell.CellCopy(pCell4tmp, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .BackColor = Color.White
            .width = 400
        End With

        '改行
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 1.なし"
            .width = 140
            .height = CInt(.height / 2)
            .top += .height
        End With

        ' The mental-change choice uses its own 400-wide cell, lowered by a half height so it sits
        ' in the lower half of the row.
        If 本人_精神状況の変化 = "なし" Then drawCircle(pCell, pdList)

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = " 2.有り"
            .width = 85
        End With
        tCell1 = pCell

        If 本人_精神状況の変化 = "良い" Or 本人_精神状況の変化 = "悪い" Then drawCircle(pCell, pdList)


        '内容２
        pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "(良・悪)"
        End With
        tCell1 = pCell

        If 本人_精神状況の変化 = "良い" Then
            pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .AttrCircle = True
                .left = .left + 38
                .top += 20
                .width = 16
                .height = .width
            End With
        End If
        If 本人_精神状況の変化 = "悪い" Then
            pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .AttrCircle = True
                .left = .left + 87
                .top += 20
                .width = 16
                .height = .width
            End With
        End If

        'サービス 内容項目 内容本体

        pCell = pCell.CellCopy(pCell5Service, pdList, en.印刷セル_コピー方向.右, 1)
        ' 本人 free text is wrapped at 35 with at most two lines. It starts right of the choice cell
        ' and runs to the page width.
        tStr_s = m印刷処理.MakeSentence(本人_変化内容, 35, vbCrLf, False)
        ReDim Preserve tStr_s(2)
        With pCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = tStr_s(1)
            .Text2 = tStr_s(2)
            .width = printWidth - pCell.left

        End With


        '
        '家族
        '
        pCell = pCell.CellCopy(pCell4left, pdList, en.印刷セル_コピー方向.下, 1)
        ' The 家族 row copies the 本人 label cell downward and repeats the same layout for care
        ' setting and care burden.
        With pCell
            .Text1 = "家族"
        End With
        pCell4left = pCell

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 240
        End With
        pCell4tmp = pCell

        pCell = pCell.CellCopy(pCell4tmp, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .NoFrame = True
            .Text1 = "介護環境の変化"
            .height = CInt(.height / 2)
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .Text1 = "介護負担の変化"
        End With

        '
        '家族
        '
        pCell = pCell.CellCopy(pCell4tmp, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 400
        End With
        pCell5Service = pCell

        '改行
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 1.なし"
            .width = 140
            .height = CInt(.height / 2)
        End With

        If InStr(家族_介護環境の変化, "なし") > 0 Then drawCircle(pCell, pdList)

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = " 2.有り"
            .width = 85
        End With
        tCell1 = pCell

        If 家族_介護環境の変化 = "良い" Or 家族_介護環境の変化 = "悪い" Then drawCircle(pCell, pdList)

        '内容１
        pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "(良・悪)"
        End With
        tCell1 = pCell
        If 家族_介護環境の変化 = "良い" Then
            pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .AttrCircle = True
                .left += 38
                .top += 20
                .width = 16
                .height = .width
            End With
        End If
        If 家族_介護環境の変化 = "悪い" Then
            pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .AttrCircle = True
                .left += 87
                .top += 20
                .width = 16
                .height = .width
            End With
        End If

        '下線
        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .AttrLine = True
            .width = 640
            .top = CInt(pCell4tmp.top + pCell4tmp.height / 2)
            .left = pCell4tmp.left
        End With

        pCell = pCell.CellCopy(pCell4tmp, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .BackColor = Color.White
            .width = 400
        End With

        '改行
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 1.なし"
            .width = 140
            .height = CInt(.height / 2)
            .top += .height
        End With

        If 家族_介護負担の変化 = "なし" Then drawCircle(pCell, pdList)

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = " 2.有り"
            .width = 85
        End With
        tCell1 = pCell

        If 家族_介護負担の変化 = "良い" Or 家族_介護負担の変化 = "悪い" Then drawCircle(pCell, pdList)


        '内容２
        pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "(良・悪)"
        End With
        tCell1 = pCell

        If 家族_介護負担の変化 = "良い" Then
            pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .AttrCircle = True
                .left = .left + 38
                .top += 20
                .width = 16
                .height = .width
            End With
        End If
        If 家族_介護負担の変化 = "悪い" Then
            pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .AttrCircle = True
                .left = .left + 87
                .top += 20
                .width = 16
                .height = .width
            End With
        End If


        '内容2本体
        pCell = pCell.CellCopy(pCell5Service, pdList, en.印刷セル_コピー方向.右, 1)
        tStr_s = m印刷処理.MakeSentence(家族_変化内容, 35, vbCrLf, False)
        ReDim Preserve tStr_s(2)
        With pCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = tStr_s(1)
            .Text2 = tStr_s(2)

            .width = printWidth - pCell.left
        End With


        '生活環境の変化
        pCell = pCell.CellCopy(pCell4left, pdList, en.印刷セル_コピー方向.下, 1)
        ' The living-environment row is only half as high as the label template and 360 wide, so
        ' its choices take the full row.
        With pCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 生活環境の変化"
            .width = 360
            .height = CInt(.height / 2)
        End With
        pCell4left = pCell

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 400
        End With
        pCell4tmp = pCell

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 1.なし"
            .width = 140
        End With
        If InStr(生活環境の変化, "なし") > 0 Then drawCircle(pCell, pdList)

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = " 2.有り"
            .width = 85
        End With
        tCell1 = pCell

        If 生活環境の変化 = "良い" Or 生活環境の変化 = "悪い" Then drawCircle(pCell, pdList)

        '内容１
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "(良・悪)"
        End With
        tCell1 = pCell
        If 生活環境の変化 = "良い" Then
            pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .AttrCircle = True
                .left += 38
                .top += 20
                .width = 16
                .height = .width
            End With
        End If
        If 生活環境の変化 = "悪い" Then
            pCell = pCell.CellCopy(tCell1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .AttrCircle = True
                .left += 87
                .top += 20
                .width = 16
                .height = .width
            End With
        End If

        '内容３
        pCell = pCell.CellCopy(pCell4tmp, pdList, en.印刷セル_コピー方向.右, 1)
        ' Only the first wrapped line of 生活環境の変化_内容 is printed.
        tStr_s = m印刷処理.MakeSentence(生活環境の変化_内容, 35, vbCrLf, False)
        ReDim Preserve tStr_s(2)
        With pCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = tStr_s(1)
            .width = printWidth - pCell.left
        End With


        '新しいニーズ
        pCell = pCell.CellCopy(pCell4left, pdList, en.印刷セル_コピー方向.下, 1)
        ' The new-needs row is 100 high and starts 10 lower than the previous row. RefTop is set
        ' here and set again after the text cell.
        With pCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 新しいニーズ"
            .width = 360
            .top += 10
            .height = 100
        End With
        RefTop = pCell.top + pCell.height

        pCell4left = pCell

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 300
        End With
        pCell4tmp = pCell

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .NoFrame = True
            ' The choice strip is 40 high and centered vertically in the 100-high row: top + 50 −
            ' 20.
            .top = CInt(.top + .height / 2 - 20)
            .height = 40
        End With

        tCell1 = pCell
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 1.なし"
            .width = 140
        End With
        ' なし and 有り need an exact match with 新しいニーズ.
        If 新しいニーズ = "なし" Then drawCircle(pCell, pdList)

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = " 2.有り"
            .width = 85
        End With
        If 新しいニーズ = "有り" Then drawCircle(pCell, pdList)

        '内容１
        pCell = pCell.CellCopy(pCell4tmp, pdList, en.印刷セル_コピー方向.右, 1)
        tStr_s = m印刷処理.MakeSentence(新しいニーズ_内容, 38, vbCrLf, False)
        ReDim Preserve tStr_s(2)
        With pCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = tStr_s(1)
            .Text2 = tStr_s(2)

            .width = printWidth - pCell.left
        End With

        ' RefTop becomes the bottom of the new-needs text cell, 100 below the row top.
        RefTop = pCell.top + pCell.height

    End Sub

    ''' <summary>
    ''' Prints one goal row from three wrapped blocks: issue, goals and service content, and
    ''' evaluation. The third block can begin with the 達成状況 and 今後の対応 label lines; each label found
    ''' gets a gray header and a choice strip, and the lines left over are printed under a 所見
    ''' header. RefTop is moved to the bottom of the second column.
    ''' </summary>
    Private Sub PrintKeikakusyo6HyokaDetail(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal PNo As Integer, ByVal printWidth As Integer)
        Dim pCell As c印刷_Cell
        Dim pCell5service As c印刷_Cell
        Dim pCell4tmp As c印刷_Cell

        Const Hmoji As Integer = 30
        Dim tStr_s() As String = {""}
        Dim FramColor As Color
        FramColor = xData.gグラフィック関係_Data.印刷グレー

        Dim ServiceHetuzuke As Integer = 330

        Dim ii As Integer
        Dim jj As Integer
        Dim pGyoKaisu As Integer
        Dim pGyoTop As Integer

        ' データ通しNo counts from 1, so subtracting 1 gives the index into 詳細_目標別評価行データ; the third
        ' goal row, number 3, reads index 2. The choices are circled from these two values.
        Dim tatururu As String = 詳細_目標別評価行データ(StrList(0).データ通しNo - 1).達成状況
        Dim konngono As String = 詳細_目標別評価行データ(StrList(0).データ通しNo - 1).今後の対応
        AllGyoKaisu += 1

        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .left = 0
            .top = RefTop
            .height = 0
            .width = printWidth
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = en印刷セル_枠太さ_Line太さ.Fat
            .NoFrame = True
        End With


        tStr_s = StrList(0).本文
        ' A block with no more than one entry is padded to six entries, so an empty column still
        ' gets five blank line slots (height 5 × 30 + 10 = 160).
        If tStr_s.Length <= 1 Then ReDim Preserve tStr_s(5)

        'パック項目
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .width = 415
            ' Frame height is one 30 line per text line after index 0, plus 10 (30 \ 3). A block
            ' with five entries gives 4 × 30 + 10 = 130.
            .height = (tStr_s.Length - 1) * Hmoji + Hmoji \ 3

            .NoFrame = False

        End With

        Dim PackBase As c印刷_Cell = pCell

        Dim tpCell As c印刷_Cell = pCell

        pCell5service = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell5service
            .Fontsize = 8
            .FontBold = False
            .NoFrame = True
            .Text1 = tStr_s(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Text lines start 10 below the frame top and 1 in from its left. Each line is 30
            ' high, and the following lines are copied downward one by one.
            .top = .top + Hmoji \ 3
            .left = .left + 1
            .height = Hmoji
        End With

        '
        For ii = 2 To tStr_s.Length - 1
            ' The remaining lines (index 2 onward) of the first column.
            pCell5service = pCell5service.CellCopy(pCell5service, pdList, en.印刷セル_コピー方向.下, 1)
            pCell5service.Text1 = tStr_s(ii)
        Next

        'サービス計画_援助目的
        tStr_s = StrList(1).本文
        If tStr_s.Length <= 1 Then ReDim Preserve tStr_s(5)

        pCell = pCell.CellCopy(tpCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = 485
            .height = (tStr_s.Length - 1) * Hmoji + Hmoji \ 3
            .NoFrame = False
        End With

        tpCell = pCell
        '
        pCell5service = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell5service
            .Fontsize = 8
            .FontBold = False
            .NoFrame = True
            .Text1 = tStr_s(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + Hmoji \ 3
            .left = .left + 1
            .height = Hmoji
        End With

        '
        For ii = 2 To tStr_s.Length - 1
            pCell5service = pCell5service.CellCopy(pCell5service, pdList, en.印刷セル_コピー方向.下, 1)
            pCell5service.Text1 = tStr_s(ii)
        Next

        ' The row's bottom is taken from the last line of the second column, so the next row
        ' starts below it.
        RefTop = pCell5service.top + pCell5service.height

        '
        'サービス計画_援助目的
        tStr_s = StrList(2).本文
        If tStr_s.Length <= 1 Then ReDim Preserve tStr_s(5)

        ' The third column starts right of the second. Without labels this cell itself becomes the
        ' 所見 header below.
        pCell = pCell.CellCopy(tpCell, pdList, en.印刷セル_コピー方向.右, 1)
        Dim 所見_今後の対応 As c印刷_Cell = pCell
        '達成状況
        If tStr_s(1) = "達成状況" Then
            With pCell
                .BackColor = FramColor
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 210
                ' The 達成状況 header is 35 high when more lines follow, or 40 when it is the only
                ' line.
                If tStr_s.Length > 2 Then .height = 35 Else .height = 40
                .Text1 = "達成状況"
                .NoFrame = False
            End With


            所見_今後の対応 = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)

            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .BackColor = Color.White
                .width = printWidth - pCell.left
            End With

            'チルダ
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .NoFrame = True
                .Text1 = " 1.達成"
                .width = 100
                .Fontsize = 7
            End With
            ' Val turns the stored value into a number; anything that is not 1 to 5, including
            ' empty text, circles nothing.
            If Val(tatururu) = 1 Then drawCircle(pCell, pdList)

            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .Text1 = "  2.達成に向け前進"
                .width = 210
            End With
            If Val(tatururu) = 2 Then drawCircle(pCell, pdList)

            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .Text1 = "  3.現状維持"
                .width = 135
            End With
            If Val(tatururu) = 3 Then drawCircle(pCell, pdList)

            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .Text1 = "  4.後退"
                .width = 90
            End With
            If Val(tatururu) = 4 Then drawCircle(pCell, pdList)

            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .Text1 = " 5.その他"
                .width = 120
            End With
            If Val(tatururu) = 5 Then drawCircle(pCell, pdList)

            '今後の対応がある場合
            If tStr_s.Length >= 3 Then
                ' 今後の対応 is handled here only when it directly follows 達成状況 as the second line. Its
                ' header is copied under it for the 所見 part.
                If tStr_s(2) = "今後の対応" Then
                    pCell = 所見_今後の対応
                    With pCell
                        .BackColor = FramColor
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 8
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .width = 210
                        .height = 35
                        .Text1 = "今後の対応"
                        .NoFrame = False
                    End With
                    所見_今後の対応 = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)

                    pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
                    With pCell
                        .BackColor = Color.White
                        .width = printWidth - pCell.left
                    End With

                    'チルダ
                    pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With pCell
                        .NoFrame = True
                        .Text1 = " 1.プラン維持"
                        .width = 175
                        .Fontsize = 7
                    End With
                    If Val(konngono) = 1 Then drawCircle(pCell, pdList)

                    pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
                    With pCell
                        .Text1 = " 2.プラン変更"
                        .width = 175
                    End With
                    If Val(konngono) = 2 Then drawCircle(pCell, pdList)

                    pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
                    With pCell
                        .Text1 = " 3.プラン終結"
                        .width = 175
                    End With
                    If Val(konngono) = 3 Then drawCircle(pCell, pdList)

                    pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
                    With pCell
                        .Text1 = " 4.その他"
                        .width = 120
                    End With
                    If Val(konngono) = 4 Then drawCircle(pCell, pdList)

                    GyoKaisu += 1

                End If
            End If
        Else
            '今後の対応がある場合
            If tStr_s(1) = "今後の対応" Then

                ' A block that starts with 今後の対応 (no 達成状況 line) draws only the plan-decision
                ' strip. Its choices 1 to 4 are matched with Val(konngono).
                With pCell
                    .BackColor = FramColor
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 8
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 210
                    .height = 35
                    .Text1 = "今後の対応"
                    .NoFrame = False
                End With
                所見_今後の対応 = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)

                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
                With pCell
                    .BackColor = Color.White
                    .width = printWidth - pCell.left
                End With

                'チルダ
                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With pCell
                    .NoFrame = True
                    .Text1 = " 1.プラン維持"
                    .width = 175
                    .Fontsize = 7
                End With
                If Val(konngono) = 1 Then drawCircle(pCell, pdList)

                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
                With pCell
                    .Text1 = " 2.プラン変更"
                    .width = 175
                End With
                If Val(konngono) = 2 Then drawCircle(pCell, pdList)

                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
                With pCell
                    .Text1 = " 3.プラン終結"
                    .width = 175
                End With
                If Val(konngono) = 3 Then drawCircle(pCell, pdList)

                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
                With pCell
                    .Text1 = " 4.その他"
                    .width = 120
                End With
                If Val(konngono) = 4 Then drawCircle(pCell, pdList)

                GyoKaisu += 1

            End If
        End If

        ' The 所見 header's top and height depend on which labels were found. For a six-entry block:
        ' no label gives (6 − 1) × 30 + 10 = 160 with text from index 1. One label gives (6 − 2) ×
        ' 30 + 5 = 125 from index 2. Both labels give (6 − 3) × 30 = 90 from index 3.
        pGyoKaisu = 所見_今後の対応.top
        pGyoTop = (tStr_s.Length - 1) * Hmoji + Hmoji \ 3

        ii = 1
        If tStr_s(1) = "達成状況" Or tStr_s(1) = "今後の対応" Then
            pGyoKaisu = 所見_今後の対応.top
            pGyoTop = (tStr_s.Length - 2) * Hmoji + Hmoji \ 6
            ii = 2

        End If
        If tStr_s.Length >= 3 Then

            If tStr_s(1) = "達成状況" And tStr_s(2) = "今後の対応" Then
                pGyoKaisu = 所見_今後の対応.top
                pGyoTop = (tStr_s.Length - 3) * Hmoji
                ii = 3
            End If
        End If

        ' When the labels use up every entry, no 所見 is printed; the placeholder cell is kept but
        ' turned white with no frame.
        If tStr_s.Length <> ii Then

            With 所見_今後の対応
                .top = pGyoKaisu
                .BackColor = FramColor
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 210
                .height = pGyoTop
                .Text1 = "所　　見"
                .NoFrame = False
            End With


            ' The 所見 text area runs from the header to the page width. Lines are 30 high, starting
            ' 5 below and 5 right of the area top.
            pCell = pCell.CellCopy(所見_今後の対応, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .BackColor = Color.White
                .width = printWidth - pCell.left
            End With


            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

            With pCell
                .Fontsize = 8
                .FontBold = False
                .NoFrame = True
                .Text1 = tStr_s(ii)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = .top + 5
                .left = .left + 5
                .height = Hmoji
            End With


            '
            For jj = ii + 1 To tStr_s.Length - 1
                ' Remaining 所見 lines follow, each copied below the previous one.
                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
                pCell.Text1 = tStr_s(jj)
            Next

        Else
            所見_今後の対応.BackColor = Color.White
            所見_今後の対応.NoFrame = True

        End If

    End Sub


    ''' <summary>
    ''' Prints the monitoring summary block: a title bar, three yes/no pairs in one row (plan
    ''' change, reassessment, contact), and a 考察 area 140 high filled from 評価_考察. RefTop ends at the
    ''' last text line.
    ''' </summary>
    Private Sub PrintKeikakusyo6Soukatsu(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        Dim pCell As c印刷_Cell
        Dim pCell4tmp As c印刷_Cell
        Dim pCell4left As c印刷_Cell

        Dim tStr_s() As String = {""}

        Dim FramColor As Color
        FramColor = xData.gグラフィック関係_Data.印刷グレー

        Dim ServiceHetuzuke As Integer = 330

        Dim ii As Integer

        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FrameBold = en印刷セル_枠太さ_Line太さ.ExtraFat
            .BackColor = FramColor
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "モニタリング評価総括"
            .top = RefTop + 10
            .width = printWidth
            .height = 40
        End With

        ' Row cells follow left to right: 290 label, 280 choices, 340 label, 280 choices, 290
        ' label, and the last choices cell to the right edge.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .BackColor = Color.White
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "プラン変更の必要性"
            .width = 290
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 280
        End With
        pCell4left = pCell
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .NoFrame = True
            .Text1 = " 1.なし"
            .width = 120
        End With
        ' Each yes/no circle needs an exact "なし" or "有り".
        If プラン変更の必要性 = "なし" Then drawCircle(pCell, pdList)

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = " 2.有り"
        End With
        If プラン変更の必要性 = "有り" Then drawCircle(pCell, pdList)

        pCell = pCell.CellCopy(pCell4left, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .BackColor = Color.White
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "再アセスメントの必要性"
            .width = 340
        End With
        pCell4tmp = pCell
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 280
        End With
        pCell4tmp = pCell
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .NoFrame = True
            .Text1 = " 1.なし"
            .width = 120
        End With
        If 再アセスメントの必要性 = "なし" Then drawCircle(pCell, pdList)

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = " 2.有り"
        End With
        If 再アセスメントの必要性 = "有り" Then drawCircle(pCell, pdList)

        pCell = pCell.CellCopy(pCell4tmp, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .BackColor = Color.White
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "連絡・調整の必要性"
            .width = 290
        End With
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .BackColor = Color.White
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = printWidth - pCell.left
        End With
        pCell4left = pCell
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .NoFrame = True
            .Text1 = " 1.なし"
            .width = 120
        End With
        ' The third yes/no pair, labelled 連絡・調整の必要性 on the sheet, is circled from 連絡調整の必要性.
        If 連絡調整の必要性 = "なし" Then drawCircle(pCell, pdList)

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = " 2.有り"
        End With
        If 連絡調整の必要性 = "有り" Then drawCircle(pCell, pdList)

        'パック評価
        pCell = pCell.CellCopy(pCell4left, pdList, en.印刷セル_コピー方向.下, 1)
        ' The 考察 label is copied below the last choices cell and then moved to the left edge, so
        ' it starts the next line of the block.
        With pCell
            .BackColor = FramColor
            .left = 0
            .height = 140
            .width = 70
            .Text1 = " 考"
            .Text2 = " 察"
        End With

        'パック内容
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .BackColor = Color.White
            .width = printWidth - pCell.left
        End With

        ' Text is wrapped at 52 and cut to four lines, each 35 high at size 9. The loop runs to
        ' UBound, which is 4 after the ReDim.
        tStr_s = m印刷処理.MakeSentence(評価_考察, 52, vbCrLf, False)
        ReDim Preserve tStr_s(4)
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .height = 35
            .top = .top

            .Text1 = tStr_s(1)
        End With

        For ii = 2 To UBound(tStr_s)
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
            With pCell
                .Text1 = tStr_s(ii)
            End With
        Next

        RefTop = pCell.top + pCell.height
    End Sub

    ''' <summary>
    ''' Page footer at a fixed top of 2800, below ContentBottom. It holds the office name (and the
    ''' recorder when enabled) on the left and a centered "- n -" page number. RefTop is not
    ''' changed.
    ''' </summary>
    Private Sub PrintKeikakusyo6Footer(ByVal printType As Integer, ByVal kd1 As cデータ_計画書_計画書1, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        Dim rightMargin As Integer = 10
        '
        Dim pCell As c印刷_Cell
        Dim tCell As c印刷_Cell
        Dim tStr As String

        Dim Hmoji As Integer = 30
        Dim tStr_s() As String = {""}
        Dim ii As Integer

        Dim FramColor As Color
        FramColor = xData.gグラフィック関係_Data.印刷グレー

        pCell = New c印刷_Cell
        pdList.Add(pCell)

        With pCell
            .WithUnderLine = en印刷セル_アンダーライン種別.二重下線
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            ' When the PropIni option is set, the recorder's surname and given name are looked up
            ' from the plan-sheet's 計画作成者コード and added after the office name.
            If PropIni.計画書_居宅_モニタリング記録者 Then
                .Text1 = Get事業所名称_サービス種別(kd1.支援事業所_番号, 43) & "  記録者　" & mCashManager.Get職員情報(kd1.計画作成者コード).Sei & " " & mCashManager.Get職員情報(kd1.計画作成者コード).Mei
            Else
                .Text1 = Get事業所名称_サービス種別(kd1.支援事業所_番号, 43)
            End If
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 0
            .width = 0
            .top = 2800
            .height = 0
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .NoFrame = True
            ' The page number group starts at half the width minus 35 (1780 / 2 − 35 = 855) and is
            ' 20 + 30 + 20 wide, 50 below the office line.
            .left = CInt(printWidth / 2 - 35)
            .top += 50
            .Fontsize = 7
            .FontName = "ＭＳ ゴシック"
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "- "
            .width = 20

        End With

        '次ページ番号入れる場所
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            ' The number is the count of m印刷処理.PrintDataListOfList plus one, read when the footer
            ' is built. With two lists already there, the footer shows "- 3 -".
            .Text1 = m印刷処理.PrintDataListOfList.Count + 1
            .width = 30
        End With


        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = " -"
            .width = 20
        End With

    End Sub
    ''' <summary>
    ''' Marks a choice by adding a 16 × 16 circle cell, offset 30 right and 20 down from the given
    ''' cell. For a cell at left 500 and top 1000, the circle sits at 530, 1020. Callers ignore the
    ''' returned cell.
    ''' </summary>
    Private Function drawCircle(ByVal pCell As c印刷_Cell, ByRef pdList As List(Of c印刷_Cell)) As c印刷_Cell
        '
        Dim tCell1 As c印刷_Cell

        tCell1 = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tCell1
            .AttrCircle = True
            .left += 30
            .top += 20
            .width = 16
            .height = .width
        End With

        Return tCell1
    End Function


End Class
