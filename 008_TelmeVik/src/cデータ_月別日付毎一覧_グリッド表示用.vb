''' <summary>
''' Builds the tables behind a monthly screen that lists paid-service use day by day, plus a CSV
''' export of the same data. The constructor fixes the columns from the list of registered services:
''' a date column, a people-count column, 件数, 金額, then one column per 課金コード. Each Set行データ call adds
''' one day. It appends a row to the detail table and to three parallel CSV tables holding amounts,
''' quantities and unit prices. It also adds to month totals kept in fields. GetMeisaiTable,
''' GetGoukeiTable and GetCsvSet then read that accumulated state back as formatted detail rows, a
''' one-row summary, and a flat CSV table.
''' </summary>
Public Class cデータ_月別日付毎一覧_グリッド表示用

    Dim mIs全エディション_ただし高齢者住宅版を除く As Boolean

    Dim m_dTable As DataTable
    '-------------------------------------------
    Dim m_CsvTable_件数, m_CsvTable_金額, m_CsvTable_単価 As DataTable
    '-------------------------------------------
    Public ReadOnly CstClmName_月日, CstClmName_利用者数, CstClmName_居住者_住宅版, CstClmName_件数, CstClmName_金額 As String

    ''' <summary>
    ''' Ordinal of the first charge-code column. MakeColumns puts 月日, the people column, 件数 and 金額
    ''' at ordinals 0 to 3, so loops starting here visit only per-code columns.
    ''' </summary>
    Public ReadOnly CstColStart As Integer
    '-------------------------------------------
    Dim m_MeisaiRow, m_CsvRow_金額, m_CsvRow_個数, m_CsvRow_単価 As DataRow
    '-------------------------------------------
    Dim m_GoukeiKosuRow, m_GoukeiKensuRow As DataRow
    '-------------------------------------------
    Dim m_行_合計, m_件数_合計, m_金額_合計 As Integer
    '=============================================================
    Public Sub New(ByVal p_カラム名リスト As List(Of cデータ_登録_有料サービス))

        mIs全エディション_ただし高齢者住宅版を除く = fc.Isサービス提供モード


        CstClmName_月日 = "月日"
        CstClmName_利用者数 = "利用者数"
        ' Holds the same text as CstClmName_利用者数, so each branch on mIs全エディション_ただし高齢者住宅版を除く names
        ' or fills the same second column.
        CstClmName_居住者_住宅版 = "利用者数"
        CstClmName_件数 = "件数"
        CstClmName_金額 = "金額"
        CstColStart = 4

        m_行_合計 = 0 : m_件数_合計 = 0 : m_金額_合計 = 0

        m_dTable = New DataTable("明細テーブル")
        MakeColumns(p_カラム名リスト)
    End Sub
    '-------------------------------------------------------------
    Public Sub Set行データ(ByVal _日付 As Date, ByVal _人数 As Integer, ByVal _データ As List(Of cデータ_居住利用))
        ' Each call adds one day to every table and to the running totals. The Get functions
        ' reflect all calls made so far.
        MakeRow(_日付, _人数, _データ)
    End Sub
    '-------------------------------------------------------------
    Private Sub MakeColumns(ByVal lst As List(Of cデータ_登録_有料サービス))


        m_dTable = New DataTable
        Dim C As DataColumn
        '--------------------------------------
        C = New DataColumn(CstClmName_月日)
        m_dTable.Columns.Add(C)
        '--------------------------------------

        If mIs全エディション_ただし高齢者住宅版を除く Then
            C = New DataColumn(CstClmName_利用者数)
        Else
            C = New DataColumn(CstClmName_居住者_住宅版)
        End If


        m_dTable.Columns.Add(C)
        '--------------------------------------
        C = New DataColumn(CstClmName_件数)
        m_dTable.Columns.Add(C)
        '--------------------------------------
        C = New DataColumn(CstClmName_金額)
        m_dTable.Columns.Add(C)
        '--------------------------------------
        For Each item As cデータ_登録_有料サービス In lst

            ' Each 課金コード becomes a column name. A repeated code makes Columns.Add throw
            ' DuplicateNameException, and any code MakeRow later writes must be one of these.
            C = New DataColumn(item.課金コード)
            m_dTable.Columns.Add(C)
        Next
        '---------------------------------------------------
        m_GoukeiKosuRow = m_dTable.NewRow
        m_GoukeiKensuRow = m_dTable.NewRow
        '---------------------------------------------------
        m_CsvTable_金額 = m_dTable.Clone
        ' Clone copies only the columns, so the three CSV tables share the detail column names and
        ' start empty.
        m_CsvTable_件数 = m_dTable.Clone
        m_CsvTable_単価 = m_dTable.Clone
    End Sub
    '-------------------------------------------------------------
    Private Sub InitRow(ByVal _日付 As Date)
        ' New rows are made for each day; the date text stored here is later cut by GetMeisaiTable
        ' and parsed back by GetCsvSet.
        m_MeisaiRow = m_dTable.NewRow
        m_MeisaiRow(CstClmName_月日) = _日付.ToString
        '----------------------------------------
        m_CsvRow_金額 = m_CsvTable_金額.NewRow
        m_CsvRow_金額(CstClmName_月日) = _日付.ToString
        '----------------------------------------
        m_CsvRow_個数 = m_CsvTable_件数.NewRow
        m_CsvRow_個数(CstClmName_月日) = _日付.ToString
        '----------------------------------------
        m_CsvRow_単価 = m_CsvTable_単価.NewRow
        m_CsvRow_単価(CstClmName_月日) = _日付.ToString
    End Sub
    '-------------------------------------------------------------
    Private Sub MakeRow(ByVal _日付 As Date, ByVal _人数 As Integer, ByVal lst As List(Of cデータ_居住利用))

        InitRow(_日付)

        If m_MeisaiRow(CstClmName_月日).ToString <> _日付.ToString Then

            '月日が違ったら
            Exit Sub
        Else


            If mIs全エディション_ただし高齢者住宅版を除く Then
                m_MeisaiRow(CstClmName_利用者数) = _人数
            Else
                m_MeisaiRow(CstClmName_居住者_住宅版) = _人数
            End If

            '--------------------------------------
            m_行_合計 += 1

            For Each item As cデータ_居住利用 In lst


                ' Items whose 課金単位 is neither 2 nor 3, or whose 個数 is 0, add nothing. A day with
                ' no matching item still gets a row with only date and people count, and still
                ' counts toward m_行_合計.
                If (ToAllInt(item.課金単位) = 2 OrElse ToAllInt(item.課金単位) = 3) AndAlso ToAllInt(item.個数.ToString) <> 0 Then




                    '（課金単位）が[2]か[3]のものが計算対象。
                    '===================================================================
                    '月合計を計算する。
                    m_GoukeiKosuRow(item.課金コード) = ToAllInt(item.単価.ToString) * ToAllInt(item.個数.ToString) + ToAllInt(m_GoukeiKosuRow(item.課金コード).ToString)

                    '---------------------------------------------------------------
                    m_GoukeiKensuRow(item.課金コード) = ToAllInt(m_GoukeiKensuRow(item.課金コード).ToString) + ToAllInt(item.個数.ToString)

                    '================================================================
                    'サービスコードjごとの値

                    m_MeisaiRow(item.課金コード) = ToAllInt(m_MeisaiRow(item.課金コード).ToString) + ToAllInt(item.個数.ToString)


                    ' Example: an item with 単価 500 and 個数 3 adds 3 to its code cell, 1500 to 金額
                    ' and 1 to 件数, so 件数 counts matching items, not units.
                    m_MeisaiRow(CstClmName_金額) = ToAllInt(m_MeisaiRow(CstClmName_金額).ToString) + (ToAllInt(item.単価.ToString) * ToAllInt(item.個数.ToString))

                    m_MeisaiRow(CstClmName_件数) = ToAllInt(m_MeisaiRow(CstClmName_件数).ToString) + 1
                    '--------------------------------------------------------------------------
                    m_CsvRow_金額(item.課金コード) = ToAllInt(m_CsvRow_金額(item.課金コード).ToString) + (ToAllInt(item.単価.ToString) * ToAllInt(item.個数.ToString))

                    m_CsvRow_個数(item.課金コード) = ToAllInt(m_CsvRow_個数(item.課金コード).ToString) + ToAllInt(item.個数.ToString)

                    ' The unit-price CSV cell holds the price when 料金計算単位 is 1, "都度" when it is 2,
                    ' and is otherwise empty. A later item of the same code on the same day
                    ' overwrites it.
                    If fc.ToInt(item.料金計算単位) = 1 Then
                        m_CsvRow_単価(item.課金コード) = item.単価
                    ElseIf fc.ToInt(item.料金計算単位) = 2 Then
                        m_CsvRow_単価(item.課金コード) = "都度"
                    Else
                        m_CsvRow_単価(item.課金コード) = ""
                    End If


                    '--------------------------------------------------------------------------

                    m_件数_合計 += 1
                    ' The month totals use the item values directly rather than going through
                    ' ToAllInt.
                    m_金額_合計 += item.単価 * item.個数

                End If

            Next
            '-----------------------------------------
            m_dTable.Rows.Add(m_MeisaiRow)
            ' Rows are added to all four tables together, so row i in each is the same day;
            ' GetCsvSet reads the CSV tables by that shared index.
            m_CsvTable_金額.Rows.Add(m_CsvRow_金額)
            m_CsvTable_件数.Rows.Add(m_CsvRow_個数)
            m_CsvTable_単価.Rows.Add(m_CsvRow_単価)
            '-----------------------------------------
        End If


    End Sub
    '-------------------------------------------------------------
    Public Function GetGoukeiTable() As DataTable



        ' The clone has the same ordinals as the total rows, so index i below addresses the same
        ' code column in both.
        Dim retDt As DataTable = m_dTable.Clone
        Dim retDr As DataRow = retDt.NewRow

        ''-------------------------------------
        retDr(CstClmName_月日) = "表示件数： " & m_行_合計 & "件"

        ''-------------------------------------

        If mIs全エディション_ただし高齢者住宅版を除く Then
            ' The people column carries the month count of matching items and the month amount on
            ' two lines. The 金額 column is left empty.
            retDr(CstClmName_利用者数) = "対象月件数： " & m_件数_合計 & "件" & Environment.NewLine & _
                                          "対象月合計： \" & Format(m_金額_合計, "##,##0")

        Else
            retDr(CstClmName_居住者_住宅版) = "対象月件数： " & m_件数_合計 & "件" & Environment.NewLine & _
                                         "対象月合計： \" & Format(m_金額_合計, "##,##0")
        End If

        ''--------------------------------------

        For i As Integer = CstColStart To retDt.Columns.Count - 1

            ' The cell is empty text when no item of that code matched on any day. Example: days
            ' with 2 and 3 units at 500 give "5個", a line break, then "\2,500".
            If m_GoukeiKensuRow(i).ToString <> "" Then
                retDr(i) = m_GoukeiKensuRow(i).ToString & "個" & Environment.NewLine & "\" & Format(ToAllInt(m_GoukeiKosuRow(i).ToString), "##,##0")
            Else
                retDr(i) = "0個" & Environment.NewLine & "\0"
            End If
        Next

        retDt.Rows.Add(retDr)

        ' 件数 is removed only after filling, so the returned summary has one column fewer than the
        ' detail table and its code columns start at ordinal 3.
        retDt.Columns.Remove(CstClmName_件数)


        Return retDt

    End Function
    Public Function GetMeisaiTable() As DataTable

        Dim retDt As DataTable = m_dTable.Clone

        '----------------------------------
        Dim retDr As DataRow
        For i As Integer = 0 To m_dTable.Rows.Count - 1

            retDr = retDt.NewRow

            ' Keeps the first ten characters of the stored date text; text shorter than ten
            ' characters would make Substring throw.
            retDr(CstClmName_月日) = m_dTable.Rows(i)(CstClmName_月日).ToString.Substring(0, 10)

            If mIs全エディション_ただし高齢者住宅版を除く Then
                retDr(CstClmName_利用者数) = m_dTable.Rows(i)(CstClmName_利用者数).ToString & "名"
            Else
                retDr(CstClmName_居住者_住宅版) = m_dTable.Rows(i)(CstClmName_居住者_住宅版).ToString & "名"
            End If


            retDr(CstClmName_件数) = m_dTable.Rows(i)(CstClmName_件数).ToString & "件"

            ' The amount is shown with thousands separators, for example 12345 becomes "\12,345".
            retDr(CstClmName_金額) = "\" & Format(ToAllInt(m_dTable.Rows(i)(CstClmName_金額).ToString), "##,##0")

            '--------------------------------------

            For n As Integer = CstColStart To m_dTable.Columns.Count - 1

                ' An empty cell means no matching item of that code on that day, shown as "--"
                ' instead of a quantity.
                If m_dTable.Rows(i)(n).ToString = "" Then
                    retDr(n) = "--"
                Else
                    retDr(n) = m_dTable.Rows(i)(n).ToString & "個"
                End If
            Next

            retDt.Rows.Add(retDr)


        Next
        '---------------------------------------
        Return retDt

    End Function
    '==========================================================
    Public Function GetCsvSet(ByVal lst As List(Of cデータ_登録_有料サービス)) As DataTable

        ' Built from scratch rather than cloned, because each code expands into three columns
        ' here.
        Dim hDt As New DataTable
        hDt = New DataTable
        Dim C As DataColumn
        '--------------------------------------
        C = New DataColumn(CstClmName_月日)
        hDt.Columns.Add(C)
        '--------------------------------------
        If mIs全エディション_ただし高齢者住宅版を除く Then
            C = New DataColumn(CstClmName_利用者数)
        Else
            C = New DataColumn(CstClmName_居住者_住宅版)
        End If
        hDt.Columns.Add(C)
        '--------------------------------------
        C = New DataColumn(CstClmName_件数)
        hDt.Columns.Add(C)
        '--------------------------------------
        C = New DataColumn(CstClmName_金額)
        hDt.Columns.Add(C)

        For Each item As cデータ_登録_有料サービス In lst

            ' Each code gets 単価, 個数 and 金額 columns in that order. A code not passed to the
            ' constructor makes the CSV-table lookups below throw ArgumentException.
            C = New DataColumn(item.課金コード + "/単価")
            hDt.Columns.Add(C)

            C = New DataColumn(item.課金コード + "/個数")
            hDt.Columns.Add(C)

            C = New DataColumn(item.課金コード + "/金額")
            hDt.Columns.Add(C)

        Next

        Dim hDr As DataRow
        '----------------------------------
        For i As Integer = 0 To m_dTable.Rows.Count - 1

            hDr = hDt.NewRow

            ' The stored date text is parsed back with Date.Parse under the current culture, then
            ' any "-" in the formatted result is replaced with "/".
            hDr(CstClmName_月日) = fc.d日付関係.西暦YMD(Date.Parse(m_dTable.Rows(i)(CstClmName_月日).ToString)).Replace("-", "/")


            If mIs全エディション_ただし高齢者住宅版を除く Then
                ' Raw values are copied without the 名, 件 and \ decorations that GetMeisaiTable
                ' adds.
                hDr(CstClmName_利用者数) = m_dTable.Rows(i)(CstClmName_利用者数)
            Else
                hDr(CstClmName_居住者_住宅版) = m_dTable.Rows(i)(CstClmName_居住者_住宅版)
            End If


            hDr(CstClmName_件数) = m_dTable.Rows(i)(CstClmName_件数)
            hDr(CstClmName_金額) = m_dTable.Rows(i)(CstClmName_金額)

            '--------------------------------------

            For Each item As cデータ_登録_有料サービス In lst

                ' The CSV tables are read by the detail row index i, which relies on MakeRow
                ' having added to all tables in step.
                hDr(item.課金コード + "/単価") = m_CsvTable_単価.Rows(i)(item.課金コード)
                hDr(item.課金コード + "/個数") = m_CsvTable_件数.Rows(i)(item.課金コード)
                hDr(item.課金コード + "/金額") = m_CsvTable_金額.Rows(i)(item.課金コード)

            Next

            hDt.Rows.Add(hDr)

        Next
        '---------------------------------------
        Return hDt
        ''------------------------------------------------------------
    End Function
    Private Function ToAllInt(ByVal str As String) As Integer
        ' Every numeric conversion in this class goes through fc.ToInt with its second argument
        ' set to True.
        Return fc.ToInt(str, True)
    End Function
End Class
