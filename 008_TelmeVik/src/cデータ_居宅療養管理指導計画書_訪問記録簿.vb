' Loads, saves and prints a pharmacist home-visit record book: one header record keyed by PK_計画基準,
' plus its visit rows kept in a separate table. LoadData reads the header through the base class,
' then builds the row query into mSqlText and fills 行データ_リスト. SaveData_Ado reruns that query, so
' LoadData must run first on the same instance. Saving matches the list against the stored rows by
' 更新キー: it deletes the missing ones, updates the matching ones and inserts the rest. Printing
' turns each visit into numbered item slots, groups the slots into pages, and lays out header,
' sections, date cell and footer as c印刷_Cell lists handed to m印刷処理.
Option Explicit On
Option Strict Off

Imports System.Collections.Generic

Public Class cデータ_居宅療養管理指導計画書_訪問記録簿
    Inherits cデータ_基本
    Implements Iデータ_居宅療養管理指導計画書


    Public FK_利用者 As String
    ''' <summary>
    ''' Plan key that ties the header to its visit rows; it is the only filter on the row query and
    ''' on the update pass of SaveData_Ado.
    ''' </summary>
    Public PK_計画基準 As Integer
    Public 対象年月 As String
    Public 作成年月日 As Date
    Public 利用者氏名 As String



    ''' <summary>
    ''' Each instance holds its own list. LoadData replaces it, and SaveData_Ado and
    ''' PrintKeikakusyo work on the rows of this instance.
    ''' </summary>
    Public 行データ_リスト As List(Of cデータ_居宅療養管理指導計画書_訪問記録簿_行)

    ''' <summary>
    ''' Row query that LoadData builds from PK_計画基準 at load time. SaveData_Ado reruns it unchanged,
    ''' so it reflects the key as it was when loaded.
    ''' </summary>
    Private mSqlText As String

    Public ReadOnly Property GetPK_Key() As Integer Implements Iデータ_居宅療養管理指導計画書.GetPK_Key
        Get
            Return Me.PK_計画基準
        End Get
    End Property

    Public ReadOnly Property Get作成年月日() As Date Implements Iデータ_居宅療養管理指導計画書.Get作成年月日
        Get
            Return 作成年月日
        End Get
    End Property

    Public ReadOnly Property Get対象年月() As String Implements Iデータ_居宅療養管理指導計画書.Get対象年月
        Get

            Return 対象年月
        End Get
    End Property

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Sub New()
        ' The default constructor binds the instance to the header table; the visit-row table is
        ' named only in the queries below.
        MyClass.New(Nothing, "T_サービス計画_療養管理_薬剤師_計画書_基本情報")
    End Sub


    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)


        ModifyList("FK_利用者")
        ModifyList("PK_計画基準")
        ModifyList("対象年月")
        ModifyList("作成年月日")
    End Sub
    ''' <summary>
    ''' Always reads the header from the fixed header table and ignores defaultTblName. If the
    ''' header load fails, it returns False before the row query or the row list are touched.
    ''' </summary>
    Public Overrides Function LoadData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultFindStr As String = "", Optional ByVal defaultOrderStr As String = "") As Boolean
        Dim b As Boolean
        b = MyBase.LoadData("T_サービス計画_療養管理_薬剤師_計画書_基本情報", defaultFindStr, defaultOrderStr)
        If b = False Then
            Return b
        End If
        ' Ordering by 訪問日 fixes the order of visit blocks on the printout. The result of
        ' AdoMakeSqlWhere sits between the table name and the key condition.
        mSqlText = String.Format("Select * From [{0}] {1} [PK_計画基準] = '{2}' order by [訪問日]", "T_サービス計画_療養管理_薬剤師_訪問記録簿", mAdo.AdoMakeSqlWhere("", False), Me.PK_計画基準)


        b = Me.LoadData_行()
        Return b
    End Function

    ''' <summary>
    ''' Always replaces the list with a new one, so an empty result leaves an empty list and still
    ''' returns True. Rows are read through fc.AdoObj_Seq, not through adoObj.
    ''' </summary>
    Private Function LoadData_行() As Boolean

        行データ_リスト = New List(Of cデータ_居宅療養管理指導計画書_訪問記録簿_行)

        Dim ado As cAdo
        ado = fc.AdoObj_Seq

        Dim d As cデータ_居宅療養管理指導計画書_訪問記録簿_行

        ado.GetRs(mSqlText)
        Do Until ado.EOF
            d = New cデータ_居宅療養管理指導計画書_訪問記録簿_行
            d.LoadData_Ado(ado)
            行データ_リスト.Add(d)


            ado.MoveNext()
        Loop

        Return True
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean

        Dim beforeList As List(Of cデータ_居宅療養管理指導計画書_訪問記録簿_行)
        beforeList = New List(Of cデータ_居宅療養管理指導計画書_訪問記録簿_行)

        Dim d_b As cデータ_居宅療養管理指導計画書_訪問記録簿_行

        ' Snapshot of the stored rows, taken with LoadData's query; it is the basis for finding
        ' rows that were removed from the list.
        adoObj.GetRs(mSqlText)
        Do Until adoObj.EOF
            d_b = New cデータ_居宅療養管理指導計画書_訪問記録簿_行
            d_b.LoadData_Ado(adoObj)
            beforeList.Add(d_b)

            adoObj.MoveNext()
        Loop

        '消えたデータがあれば更新キーをキーに削除する
        Dim del As cSqlString
        del = New cSqlString()
        Dim b1 As Boolean
        ' A stored row is kept when any list row has the same 更新キー. For example, stored keys A,B,C
        ' against list keys A,C,D collect only B for deletion.
        For Each d_b In beforeList
            b1 = False
            For Each d As cデータ_居宅療養管理指導計画書_訪問記録簿_行 In 行データ_リスト
                If d_b.更新キー = d.更新キー Then
                    b1 = True
                    Exit For
                End If
            Next
            If b1 = False Then
                del.Add(d_b.更新キー, "'", ",", "")
            End If
        Next
        If del.IsEmpty = False Then
            ' del.Text builds a condition on 更新キー from the collected keys, and each record it
            ' opens is deleted and committed one at a time.
            adoObj.GetRs_Update("T_サービス計画_療養管理_薬剤師_訪問記録簿", del.Text("更新キー", False, False))
            Do Until adoObj.EOF
                adoObj.Delete()
                adoObj.Update()
                adoObj.MoveNext()
            Loop
        End If

        Dim ds_行 As List(Of cデータ_居宅療養管理指導計画書_訪問記録簿_行)
        ds_行 = New List(Of cデータ_居宅療養管理指導計画書_訪問記録簿_行)
        ' Candidates for insert are all list rows whose FK_利用者 is not empty; the update pass
        ' removes the rows it matches.
        For Each i As cデータ_居宅療養管理指導計画書_訪問記録簿_行 In 行データ_リスト
            If "" = i.FK_利用者 Then
                'これはadoを生成するためだけのデータ
            Else
                ds_行.Add(i)
            End If
        Next

        ' Update pass over all stored rows of this plan. Each list row with the same 更新キー gets the
        ' currently selected user as FK_利用者, is written into the open record and is committed.
        adoObj.GetRs_Update("T_サービス計画_療養管理_薬剤師_訪問記録簿", String.Format("[PK_計画基準] = '{0}'", Me.PK_計画基準))
        Dim d_行 As cデータ_居宅療養管理指導計画書_訪問記録簿_行
        Do Until adoObj.EOF
            For Each d_行 In 行データ_リスト
                If d_行.更新キー = adoObj.GetString("更新キー") Then
                    d_行.FK_利用者 = mFirstCare_共通情報.Selected利用者Key

                    d_行.SaveData_Ado(adoObj, False)

                    adoObj.Update()
                    ' Removing the row here keeps an updated row from being inserted again below.
                    ds_行.Remove(d_行)
                End If
            Next
            adoObj.MoveNext()
        Loop

        ' Rows left here had no stored record. Their plan key, user, name and month are filled
        ' from the header and the current selection before SaveData inserts them into the row
        ' table.
        For Each d_行 In ds_行
            d_行.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            d_行.PK_計画基準 = Me.PK_計画基準
            d_行.利用者氏名 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei
            d_行.対象年月 = 対象年月
            d_行.SaveData(True, "T_サービス計画_療養管理_薬剤師_訪問記録簿", "")
        Next

        Return True
    End Function

    ''' <summary>
    ''' Builds the printout in two stages: first the visits become item slots grouped into pages,
    ''' then each page is rendered into its own cell list. Footers come last because the page total
    ''' is known only once every page exists.
    ''' </summary>
    Public Sub PrintKeikakusyo(ByVal kd As cデータ_居宅療養管理指導計画書_基本, ByVal printWidth As Integer)
        Dim GyoNo As Integer
        GyoNo = 0

        ' With no visits, the log still prints four blank visit blocks. These rows are added
        ' to the list, so a later save sees them, but their unset FK_利用者 keeps them
        ' from being inserted.
        If 行データ_リスト.Count = 0 Then
            For i As Integer = 1 To 4
                Dim ri As cデータ_居宅療養管理指導計画書_訪問記録簿_行
                ri = New cデータ_居宅療養管理指導計画書_訪問記録簿_行()
                行データ_リスト.Add(ri)
            Next
        End If

        AllpageDataList = New List(Of List(Of cPrintGyoData))
        pageDataList = New List(Of cPrintGyoData)

        ' Each visit emits slots in a fixed order: codes 1 to 3 for the paired status checks, 4
        ' for each 特記事項 line, 5 for 服薬状況, 6 for each 服薬指導 line, 7 for 保管状況 and 8 for each 指導事項
        ' line. PrintBody decodes these codes.
        For Each ri As cデータ_居宅療養管理指導計画書_訪問記録簿_行 In 行データ_リスト
            Dim pd As cPrintGyoData
            pd = New cPrintGyoData()
            pageDataList.Add(pd)
            SetGyo(GyoNo, pd, ri, 1)
            SetGyo(GyoNo, pd, ri, 2)
            SetGyo(GyoNo, pd, ri, 3)
            Dim st() As String
            ' The text is wrapped at width 30; only the elements from index 1 on become slots, and
            ' index 0 is skipped.
            st = mBrivariaModule.行指定MakeSentence(ri.特記事項, 30, 3)
            For i As Integer = 1 To st.Length - 1
                SetGyo(GyoNo, pd, ri, 4, st(i))
            Next
            SetGyo(GyoNo, pd, ri, 5)
            st = mBrivariaModule.行指定MakeSentence(ri.服薬指導, 30, 2)
            For i As Integer = 1 To st.Length - 1
                SetGyo(GyoNo, pd, ri, 6, st(i))
            Next
            SetGyo(GyoNo, pd, ri, 7)
            st = mBrivariaModule.行指定MakeSentence(ri.指導事項, 30, 2)
            For i As Integer = 1 To st.Length - 1
                SetGyo(GyoNo, pd, ri, 8, st(i))
            Next
        Next
        ' The last page is added only here, because SetGyo stores a page only when it starts the
        ' next one.
        AllpageDataList.Add(pageDataList)


        Dim listList As List(Of List(Of c印刷_Cell))
        listList = New List(Of List(Of c印刷_Cell))

        Dim RefTop As Integer
        RefTop = 0

        Dim toalpageNo As Integer
        toalpageNo = 0
        For Each pdList As List(Of cPrintGyoData) In AllpageDataList
            Dim 印刷データ As List(Of c印刷_Cell)
            印刷データ = New List(Of c印刷_Cell)

            '帳票共通：ヘッダー設定
            PrintHeader(kd, printWidth, 印刷データ, RefTop)


            For Each pd As cPrintGyoData In pdList
                ' An empty block appears when a page break falls on a visit's first slot: SetGyo
                ' leaves the old block, still empty, on the previous page.
                If pd.GyoList.Count = 0 Then
                    'ダミーデータ
                Else
                    Me.PrintBody(pd, printWidth, 印刷データ, RefTop)
                End If

            Next
            ' Each page's cell list goes both to the shared print list and to listList. Since both
            ' hold the same list object, footers added later still reach the printout.
            m印刷処理.PrintDataListOfList.Add(印刷データ)

            listList.Add(印刷データ)
        Next
        For i As Integer = 0 To listList.Count - 1

            Me.PrintFooter(kd, printWidth, listList(i), i + 1, listList.Count)
        Next
    End Sub

    ''' <summary>
    ''' Adds one item slot to block pd and breaks the page when the counter reaches 49. It stores
    ''' the current page and starts a fresh page and block, handing the new block back through ByRef
    ''' pd so the caller keeps filling it. The counter restarts at 0 and the breaking slot takes
    ''' that 0, so the first page holds 48 slots and each later page 49.
    ''' </summary>
    Private Sub SetGyo(ByRef GyoNo As Integer, ByRef pd As cPrintGyoData, ByVal gd As cデータ_居宅療養管理指導計画書_訪問記録簿_行, ByVal 項目 As Integer, Optional ByVal str As String = "")
        GyoNo = GyoNo + 1


        If GyoNo >= 49 Then
            AllpageDataList.Add(pageDataList)
            pageDataList = New List(Of cPrintGyoData)
            GyoNo = 0
            pd = New cPrintGyoData()
            pageDataList.Add(pd)
        End If


        pd.行数 += 1
        ' A visit split across pages gets a second block pointing to the same row. Each page then
        ' prints only the items that landed on it, but both pages print the visit date.
        pd.行データ = gd

        Dim Gd2 As cPrintGyoDataSyosai
        Gd2 = New cPrintGyoDataSyosai()
        Gd2.項目 = 項目
        Gd2.行Str = str
        pd.GyoList.Add(Gd2)

    End Sub

    ''' <summary>
    ''' Page-building state shared by PrintKeikakusyo and SetGyo; PrintKeikakusyo resets both at the
    ''' start of each print.
    ''' </summary>
    Private pageDataList As List(Of cPrintGyoData) = New List(Of cPrintGyoData)
    Private AllpageDataList As List(Of List(Of cPrintGyoData)) = New List(Of List(Of cPrintGyoData))

    ''' <summary>
    ''' One visit's share of a page: the visit row plus its item slots.
    ''' </summary>
    Private Class cPrintGyoData
        Public 行数 As Integer
        Public 行データ As cデータ_居宅療養管理指導計画書_訪問記録簿_行
        Public GyoList As New List(Of cPrintGyoDataSyosai)

    End Class
    ''' <summary>
    ''' One slot: an item code from 1 to 8 and, for text items, the wrapped line.
    ''' </summary>
    Private Class cPrintGyoDataSyosai

        Public 項目 As Integer
        Public 行Str As String
    End Class


    ''' <summary>
    ''' Adds three stacked cells: the centered title, the user name followed by 様, and the target
    ''' month in era form. ConvertSecretString masks the name depending on the personal-info print
    ''' option. Each copy keeps the settings of the previous cell except those set again. RefTop
    ''' ends 35 below the month cell, where the first block starts.
    ''' </summary>
    Private Sub PrintHeader(ByVal kd As cデータ_居宅療養管理指導計画書_基本, ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        Dim c As c印刷_Cell = New c印刷_Cell()
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = False
            .NoFrame = True
            .Text1 = "訪 問 記 録 簿"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = printWidth
            .left = 0

            .top = 50
            .height = 50
        End With

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .Fontsize = 9
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等,
                                              mCashManager.Get利用者情報(kd.FK_利用者).simei, 0) & "　様"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 1400
            .height = 40
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .Text1 = fc.d日付関係.和暦YM(mBrivariaModule.ToDateFrom年月String(Me.対象年月), False)
        End With

        RefTop = c.top + c.height + 35
    End Sub


    ''' <summary>
    ''' Renders one block starting at RefTop. The slot codes are first reduced to which sections are
    ''' present and which lines they carry. Each present section is then stacked downward through
    ''' nowTop, and a date cell at the left spans the whole height. For example, 健康状態, 動作 and 食欲 (60
    ''' each), two 特記事項 lines (90), 服薬状況 (60), one 服薬指導 line (45), 保管状況 (60) and one 指導事項 line (45)
    ''' move nowTop down 480, which becomes the date cell's height.
    ''' </summary>
    Private Sub PrintBody(ByVal pd As cPrintGyoData, ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)

        Dim nowTop As Integer

        nowTop = RefTop

        Dim toujitu As String

        Dim b_健康状態 As Boolean
        Dim b_動作 As Boolean
        Dim b_食欲 As Boolean
        Dim b_特記事項 As List(Of String)
        Dim b_服薬状況 As Boolean
        Dim b_服薬指導 As List(Of String)
        Dim b_保管状況 As Boolean
        Dim b_指導事項 As List(Of String)

        b_健康状態 = False
        b_動作 = False
        b_食欲 = False
        b_特記事項 = New List(Of String)
        b_服薬状況 = False
        b_服薬指導 = New List(Of String)
        b_保管状況 = False
        b_指導事項 = New List(Of String)


        Dim gyoSyousai As cPrintGyoDataSyosai
        Dim gyoNO As Integer
        For Each gyoSyousai In pd.GyoList
            gyoNO = gyoNO + 1
            Select Case gyoSyousai.項目
                Case 1
                    b_健康状態 = True
                Case 2
                    b_動作 = True
                Case 3
                    b_食欲 = True
                Case 4
                    b_特記事項.Add(gyoSyousai.行Str)
                Case 5
                    b_服薬状況 = True
                Case 6
                    b_服薬指導.Add(gyoSyousai.行Str)
                Case 7
                    b_保管状況 = True
                Case 8
                    b_指導事項.Add(gyoSyousai.行Str)
            End Select
        Next

        Dim c As c印刷_Cell
        c = New c印刷_Cell()
        If b_健康状態 Then

            ' Status sections print a label with no lines, which is 60 high. PrintCheckes then
            ' fills its value cell through c, which PrintMultiLine left pointing at that cell.
            ' Each row pairs two fields, here 健康状態 with 排泄状態.
            Me.PrintMultiLine("健康状態", New List(Of String), printWidth, c, pdList, nowTop)

            PrintCheckes("排泄状態", pd.行データ.健康状態, pd.行データ.排泄状態, printWidth, c, pdList)

        End If
        If b_動作 Then
            Me.PrintMultiLine("動作", New List(Of String), printWidth, c, pdList, nowTop)

            Me.PrintCheckes("皮膚状態", pd.行データ.動作, pd.行データ.皮膚状態, printWidth, c, pdList)

        End If
        If b_食欲 Then

            Me.PrintMultiLine("食欲", New List(Of String), printWidth, c, pdList, nowTop)

            Me.PrintCheckes("睡眠", pd.行データ.食欲, pd.行データ.睡眠, printWidth, c, pdList)


        End If


        If b_特記事項.Count <> 0 Then
            Me.PrintMultiLine("特記事項", b_特記事項, printWidth, c, pdList, nowTop)
        End If
        If b_服薬状況 Then
            Me.PrintMultiLine("服薬状況", New List(Of String), printWidth, c, pdList, nowTop)
            ' Two-choice scale 良好・不安. An option is circled only when 服薬状況 equals its text exactly;
            ' any other value leaves both options uncircled.
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)

            With c
                .Fontsize = 9
                .NoFrame = True
                .Text1 = "良好"
                .width = 150
                If .Text1 = pd.行データ.服薬状況 Then .WithCircle = 30
            End With

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .Text1 = "・"
                .width = 50
            End With

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .Text1 = "不安"
                .width = 150
                If .Text1 = pd.行データ.服薬状況 Then .WithCircle = 30
            End With

        End If
        If b_服薬指導.Count <> 0 Then
            Me.PrintMultiLine("服薬指導", b_服薬指導, printWidth, c, pdList, nowTop)
        End If
        If b_保管状況 Then
            Me.PrintMultiLine("保管状況", New List(Of String), printWidth, c, pdList, nowTop)
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)

            With c
                .Fontsize = 9
                .NoFrame = True
                .Text1 = "良好"
                .width = 150
                If .Text1 = pd.行データ.保管状況 Then .WithCircle = 30
            End With

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .Text1 = "・"
                .width = 50
            End With

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .Text1 = "不安"
                .width = 150
                If .Text1 = pd.行データ.保管状況 Then .WithCircle = 30
            End With

        End If
        If b_指導事項.Count <> 0 Then
            Me.PrintMultiLine("指導事項", b_指導事項, printWidth, c, pdList, nowTop)
        End If

        ' A null 訪問日 prints the blank template; otherwise the era month and day are followed by
        ' the weekday in parentheses.
        If mAdo.isNullDate(pd.行データ.訪問日) Then
            toujitu = "　月　日（　）"
        Else
            toujitu = fc.d日付関係.和暦MD(pd.行データ.訪問日, False) & String.Format("({0})", fc.d日付関係.曜日_String(pd.行データ.訪問日))
        End If

        c = New c印刷_Cell()
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False

            .Text1 = toujitu

            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 300
            .left = 0

            ' Spans from the block's starting top down to nowTop, so it lines up with every
            ' section printed for this block.
            .top = RefTop
            .height = nowTop - RefTop
        End With
        ' Moves the shared top down so the next block on the page starts directly below this one.
        RefTop = c.top + c.height
    End Sub
    ''' <summary>
    ''' Lays two three-choice scales into one row, starting at the value cell pCell from
    ''' PrintMultiLine. The row holds 良好・普通・不調 for ChkStr1, a label cell for the second field, then
    ''' the same scale for ChkStr2. An option is circled only on an exact text match; for example,
    ''' ChkStr1 = "普通" circles just the middle option of the first scale. pCell ends on the last
    ''' cell placed.
    ''' </summary>
    Private Sub PrintCheckes(ByVal 見出しStr As String, ByVal ChkStr1 As String, ByVal ChkStr2 As String, ByVal printWidth As Integer, ByRef pCell As c印刷_Cell, ByRef pdList As List(Of c印刷_Cell))

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With pCell
            .Fontsize = 9
            .NoFrame = True
            .Text1 = "良好"
            .width = 150
            If .Text1 = ChkStr1 Then .WithCircle = 30
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "・"
            .width = 50
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "普通"
            .width = 150
            If .Text1 = ChkStr1 Then .WithCircle = 30
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "・"
            .width = 50
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "不調"
            .width = 150
            If .Text1 = ChkStr1 Then .WithCircle = 30
        End With


        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell


            ' The second field's label is the only framed cell in the row; the next option sets
            ' NoFrame back to True.
            .Text1 = 見出しStr
            .width = 200
            .NoFrame = False

        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .NoFrame = True
            .Text1 = "良好"
            .width = 150
            If .Text1 = ChkStr2 Then .WithCircle = 30
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "・"
            .width = 50
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "普通"
            .width = 150
            If .Text1 = ChkStr2 Then .WithCircle = 30
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "・"
            .width = 50
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = "不調"
            .width = 150
            If .Text1 = ChkStr2 Then .WithCircle = 30
        End With

    End Sub
    ''' <summary>
    ''' Adds a label cell at left 300 and width 200, which is 60 high with no lines or 45 per line,
    ''' and moves NowTop to its bottom. A copy to its right is stretched to reach printWidth and
    ''' becomes the value area. Lines are overlaid as borderless, left-aligned cells 45 high: the
    ''' first at the value area's position and each further one below the previous. For example,
    ''' three lines give a 135-high section. pCell returns the last cell placed.
    ''' </summary>
    Private Sub PrintMultiLine(ByVal 見出しStr As String, ByVal sList As List(Of String), ByVal printWidth As Integer, ByRef pCell As c印刷_Cell, ByRef pdList As List(Of c印刷_Cell), ByRef NowTop As Integer)
        pCell = New c印刷_Cell()
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False

            .Text1 = 見出しStr

            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 200
            .left = 300

            .top = NowTop
            If sList.Count = 0 Then
                .height = 60
            Else
                .height = 45 * sList.Count
            End If
        End With


        NowTop = pCell.top + pCell.height


        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        pCell.width = printWidth - pCell.left
        If sList.Count <> 0 Then
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = sList(0)
                .height = 45

            End With

            For i As Integer = 1 To sList.Count - 1

                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
                With pCell
                    .Text1 = sList(i)
                End With
            Next
        End If
    End Sub
    Private Sub PrintFooter(ByVal kd As cデータ_居宅療養管理指導計画書_基本, ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByVal PageNo As Integer, ByVal MaxNo As Integer)
        Dim c As c印刷_Cell = New c印刷_Cell()
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等,
                                               mCashManager.Get利用者情報(kd.FK_利用者).simei, 0) & String.Format(" 様  {0} / {1}", PageNo, MaxNo)

            .top = m印刷処理.PrintableSize.Top + m印刷処理.PrintableSize.Height - 150
            .width = printWidth
            .left = 0

            .height = 40
        End With
    End Sub
End Class

''' <summary>
''' One visit of the record book, stored in the row table; on save the header matches these rows by
''' the inherited 更新キー.
''' </summary>
Public Class cデータ_居宅療養管理指導計画書_訪問記録簿_行
    Inherits cデータ_基本
    Implements Iデータ_計画書系_新規_複写_関連データ有


    Public FK_利用者 As String
    Public PK_計画基準 As Integer

    Public 対象年月 As String

    Public 作成年月日 As Date


    Public 利用者氏名 As String
    Public 訪問日 As Date

    ''' <summary>
    ''' When printing, status fields are compared as text with 良好, 普通 and 不調, or with 良好 and 不安 for
    ''' 服薬状況 and 保管状況. 特記事項, 服薬指導 and 指導事項 are wrapped at width 30.
    ''' </summary>
    Public 健康状態 As String
    Public 動作 As String
    Public 食欲 As String
    Public 排泄状態 As String
    Public 皮膚状態 As String
    Public 睡眠 As String
    Public 特記事項 As String
    Public 服薬状況 As String
    Public 服薬指導 As String
    Public 保管状況 As String
    Public 指導事項 As String


    ''' <summary>
    ''' Returns a fresh empty row, as the interface's creation method requires.
    ''' </summary>
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_居宅療養管理指導計画書_訪問記録簿_行()
    End Function

    ''' <summary>
    ''' Copies plan key, user, name and month from the parent header. The parent must be a
    ''' cデータ_居宅療養管理指導計画書_基本, or CType throws InvalidCastException.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ByVal ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        Dim pd As cデータ_居宅療養管理指導計画書_基本
        pd = CType(ParentData, cデータ_居宅療養管理指導計画書_基本)

        Me.PK_計画基準 = pd.PK_計画基準
        Me.FK_利用者 = pd.FK_利用者
        Me.利用者氏名 = pd.利用者氏名
        Me.対象年月 = pd.対象年月
    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Sub New()
        ' The default row binds to the visit-row table, the same table the header queries and
        ' saves into.
        MyClass.New(Nothing, "T_サービス計画_療養管理_薬剤師_訪問記録簿")
    End Sub


    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)


        ModifyList("FK_利用者")
        ModifyList("PK_計画基準")

        ModifyList("対象年月")
        ModifyList("作成年月日")
        ModifyList("利用者氏名")

    End Sub


End Class
