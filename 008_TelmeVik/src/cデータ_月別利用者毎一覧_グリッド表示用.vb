''' <summary>
''' 月別利用者毎一覧　で表示データ部分　(左上の日付／表示対象日　の部分は除く)
''' </summary>
Public Class cデータ_月別利用者毎一覧_グリッド表示用


    ''' <summary>
    ''' Orders rows by ascending 居室連番 and places Nothing before any row. Only the housing layout has
    ''' this column, because MakeColumns adds it and MakeRow fills it there.
    ''' </summary>
    Private Class cソート_居室情報登録順
        Implements IComparer(Of DataRow)
        Public Function Compare(ByVal x As DataRow, ByVal y As DataRow) As Integer Implements System.Collections.Generic.IComparer(Of DataRow).Compare
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            Else
                ' Equal numbers return 0, and List.Sort is not stable, so rows with the same 居室連番
                ' may come out in any order.
                If CInt(x(ConstClmName_居室連番)) < CInt(y(ConstClmName_居室連番)) Then
                    Return -1
                ElseIf CInt(x(ConstClmName_居室連番)) > CInt(y(ConstClmName_居室連番)) Then
                    Return 1
                End If
            End If
            Return 0
        End Function
    End Class

    ''' <summary>
    ''' This is read once when the instance is created, and field initializers run before New, so
    ''' MakeColumns and MakeRow see it. True selects the single 利用者名 column; False selects the 居住者名,
    ''' 居室情報, 家賃 and 居室連番 columns.
    ''' </summary>
    Private mIs全エディション_ただし高齢者住宅版を除く As Boolean = fc.Isサービス提供モード


    ''' <summary>
    ''' 月の日数まで横に並ぶデータ
    ''' </summary>
    Private m_DataTable As DataTable

    ''' <summary>
    ''' 月別利用者一覧で表示するグリッド
    ''' </summary>
    Private m_DisplayTable As DataTable

    ''' <summary>
    ''' 合計行データ
    ''' </summary>
    Private m_sumTable As DataTable

    ''' <summary>
    ''' This holds the same DataRow objects that are added to m_DisplayTable, so sorting the list
    ''' never reorders the table itself.
    ''' </summary>
    Private m_dList As List(Of DataRow) '日付ごとの表示用データ（ソート用）
    ''' <summary>
    ''' This holds the same rows as m_DataTable, in call order, and GetSortData sorts it in place.
    ''' </summary>
    Private m_CSV_List As List(Of DataRow) 'CSV出力用データ（ソート用）


    Private m_カラムリスト As List(Of cデータ_登録_有料サービス)
    Private m_カラム非表示 As List(Of cデータ_登録_有料サービス)


    ''' <summary>
    ''' This scratch row is created from the display schema but never added to a table, so it is not
    ''' counted in Rows.Count. Its columns are untyped strings, so each update reads the old value
    ''' through ToAllInt and writes back the sum. For example, rents of 50000 and 60000 leave
    ''' "110000" in the 家賃 cell.
    ''' </summary>
    Private m_合計金額_Row As DataRow
    ''' <summary>
    ''' Only 課金単位 2 and 3 update this row, so unit-1 services have no count total.
    ''' </summary>
    Private m_合計個数_Row As DataRow


    ''' <summary>
    ''' These suffixes are appended to a 課金コード to name the three CSV columns per service. For
    ''' example, a code "X" gives "X／単価", "X／個数" and "X／金額".
    ''' </summary>
    Public Const Const金額 As String = "／金額"
    Public Const Const個数 As String = "／個数"
    Public Const Const単価 As String = "／単価"

    Public ReadOnly ConstClmName_利用者_提供版 As String = "利用者名"
    Public ReadOnly ConstClmName_居住者_住宅版 As String = "居住者名"
    Public ReadOnly ConstClmName_居室情報_住宅版 As String = "居室情報"
    Public ReadOnly ConstClmName_家賃_住宅版 As String = "家賃"
    Public ReadOnly ConstClmName_当月請求合計 As String = "当月請求合計"
    ''' <summary>
    ''' These two are Const, which makes them shared, so the nested comparer can use them without an
    ''' instance. The ReadOnly names above are instance fields and could not be used that way.
    ''' </summary>
    Public Const ConstClmName_居室連番 As String = "居室連番"
    Public Const ConstClmName_氏名カナ As String = "氏名カナ"
    Public ReadOnly ConstClmName_Yobo As String = "予防"

    ''' <summary>
    ''' Each read rebuilds m_sumTable from the running totals, so it reflects every row added so
    ''' far. The three properties do exactly the same thing.
    ''' </summary>
    Public ReadOnly Property GetSumTable() As DataTable
        Get
            makeGoukei()
            Return m_sumTable
        End Get
    End Property
    Public ReadOnly Property GetSumTable_絞込あり() As DataTable
        Get
            makeGoukei()
            Return m_sumTable
        End Get
    End Property
    Public ReadOnly Property GetSumTable_絞込なし() As DataTable
        Get
            makeGoukei()
            Return m_sumTable
        End Get
    End Property


    ''' <summary>
    ''' In the service layout the columns are 利用者名 and 当月請求合計, so index 2 is the first 課金コード column.
    ''' In the housing layout index 3 is the 家賃 column, and the service columns begin at 4.
    ''' </summary>
    Public ReadOnly Property col_start() As Integer
        Get
            '日付列のインデックスを返す
            If mIs全エディション_ただし高齢者住宅版を除く Then
                '利用者の列も表示
                Return 2
            Else
                Return 3
            End If
        End Get
    End Property

    Public Sub New(ByVal p_カラムリスト As List(Of cデータ_登録_有料サービス), ByVal p_カラム非表示 As List(Of cデータ_登録_有料サービス))
        m_カラムリスト = p_カラムリスト
        m_カラム非表示 = p_カラム非表示

        'グリッド表示用の初期化
        m_DisplayTable = New DataTable("1")
        ' MakeColumns replaces the table created just above with a new unnamed one and builds the
        ' CSV table, the scratch total rows and a placeholder m_sumTable. It must run before any
        ' Set行データ call.
        MakeColumns(p_カラムリスト)
        m_dList = New List(Of DataRow)
        m_CSV_List = New List(Of DataRow)
    End Sub

    ''' <summary>
    ''' 1行のデータをの行データを追加する
    ''' 表示用データとCSV出力データをあらかじめ作成しておく
    ''' </summary>
    Public Sub Set行データ(ByVal _データ As cデータ_月別利用者毎一覧.取得データリスト)
        ' Every call appends one resident to both tables and the running totals. Nothing checks
        ' PK_KEY, so passing the same resident twice counts it twice.
        MakeRow(_データ)
    End Sub

    Private Sub MakeColumns(ByVal lst As List(Of cデータ_登録_有料サービス))
        '各行ごとのデータテーブルを作成
        m_DisplayTable = New DataTable
        Dim clm As DataColumn

        '利用者名


        If mIs全エディション_ただし高齢者住宅版を除く Then
            'サービス提供　簡易版の場合
            clm = New DataColumn(ConstClmName_利用者_提供版)
            ' DataColumn defaults to String, so every column without an explicit type stores text.
            m_DisplayTable.Columns.Add(clm)
        Else
            '住宅版　全エディション
            clm = New DataColumn(ConstClmName_居住者_住宅版)
            m_DisplayTable.Columns.Add(clm)
            clm = New DataColumn(ConstClmName_居室情報_住宅版)
            m_DisplayTable.Columns.Add(clm)
        End If

        clm = New DataColumn(ConstClmName_当月請求合計)
        m_DisplayTable.Columns.Add(clm)

        If mIs全エディション_ただし高齢者住宅版を除く Then


        Else
            '住宅・全エディションの場合
            '家賃
            clm = New DataColumn(ConstClmName_家賃_住宅版)
            m_DisplayTable.Columns.Add(clm)

        End If

        ' There is one display column per service, named by its 課金コード and in list order.
        ' Columns.Add throws if two services share a code, or if a code equals a fixed column name
        ' such as 家賃.
        For Each clm_Basic As cデータ_登録_有料サービス In lst
            clm = New DataColumn(clm_Basic.課金コード)
            m_DisplayTable.Columns.Add(clm)
        Next

        '予防
        clm = New DataColumn(ConstClmName_Yobo, System.Type.GetType("System.Boolean"))
        ' This column is Boolean in the display table but an untyped string column in the CSV
        ' table.
        m_DisplayTable.Columns.Add(clm)

        '氏名カナ（ソート用）
        clm = New DataColumn(ConstClmName_氏名カナ)
        m_DisplayTable.Columns.Add(clm)

        If mIs全エディション_ただし高齢者住宅版を除く Then

        Else
            ' The Int32 type lets the room-order comparer apply CInt to this column and sort
            ' numerically.
            clm = New DataColumn(ConstClmName_居室連番, System.Type.GetType("System.Int32"))
            m_DisplayTable.Columns.Add(clm)
        End If

        '-----------------------------------------------------------------------------
        '月別利用者毎一覧のCSV出力用データテーブルの作成

        m_DataTable = New DataTable
        '利用者列
        If mIs全エディション_ただし高齢者住宅版を除く Then
            'サービス提供　簡易版の場合
            clm = New DataColumn(ConstClmName_利用者_提供版)
            m_DataTable.Columns.Add(clm)
        Else
            '住宅版　全エディション
            clm = New DataColumn(ConstClmName_居住者_住宅版)
            m_DataTable.Columns.Add(clm)
            clm = New DataColumn(ConstClmName_居室情報_住宅版)
            m_DataTable.Columns.Add(clm)
        End If
        '当月請求
        clm = New DataColumn(ConstClmName_当月請求合計)
        m_DataTable.Columns.Add(clm)

        If mIs全エディション_ただし高齢者住宅版を除く Then

        Else
            clm = New DataColumn(ConstClmName_家賃_住宅版)
            m_DataTable.Columns.Add(clm)
        End If


        ' The CSV table gets three columns per service, always in the order 単価, 個数, 金額.
        For Each clm_Basic As cデータ_登録_有料サービス In lst
            '各有料サービス

            '単価
            clm = New DataColumn(clm_Basic.課金コード & Const単価)
            m_DataTable.Columns.Add(clm)
            '個数
            clm = New DataColumn(clm_Basic.課金コード & Const個数)
            m_DataTable.Columns.Add(clm)
            '費用額
            clm = New DataColumn(clm_Basic.課金コード & Const金額)
            m_DataTable.Columns.Add(clm)
        Next

        clm = New DataColumn(ConstClmName_Yobo)
        m_DataTable.Columns.Add(clm)

        clm = New DataColumn(ConstClmName_氏名カナ)
        m_DataTable.Columns.Add(clm)

        If mIs全エディション_ただし高齢者住宅版を除く Then
        Else
            clm = New DataColumn(ConstClmName_居室連番, System.Type.GetType("System.Int32"))
            m_DataTable.Columns.Add(clm)
        End If

        '-----------------------------------------------------------------------------------
        '合計行テーブル

        m_合計金額_Row = m_DisplayTable.NewRow()
        ' Both total rows follow the display schema, so they are indexed by the bare 課金コード and by
        ' the 家賃 and 当月請求合計 names.
        m_合計個数_Row = m_DisplayTable.NewRow()

        ' This is only a placeholder; makeGoukei clones a fresh table on every read.
        m_sumTable = m_DisplayTable.Clone
    End Sub

    ''' <summary>
    ''' 一人の利用者のデータの行データを作成する
    ''' </summary>
    ''' <param name="lst">月別利用者毎一覧取得データリスト</param>
    Private Sub MakeRow(ByVal lst As cデータ_月別利用者毎一覧.取得データリスト)

        '--------------------------------------------------------------
        '---------一行のデータを作成-----------
        Dim row_ As DataRow = m_DataTable.NewRow

        '利用者名
        If mIs全エディション_ただし高齢者住宅版を除く Then
            row_(ConstClmName_利用者_提供版) = lst.名前

        Else
            row_(ConstClmName_居住者_住宅版) = lst.名前
            row_(ConstClmName_居室情報_住宅版) = lst.居室情報
            ' 居室連番 is assigned only in this branch because the column exists only in the housing
            ' layout.
            row_(ConstClmName_居室連番) = lst.表示用連番
            row_(ConstClmName_家賃_住宅版) = lst.居住利用_家賃
            ' Rent enters the running total only in the housing layout.
            m_合計金額_Row(ConstClmName_家賃_住宅版) = ToAllInt(m_合計金額_Row(ConstClmName_家賃_住宅版).ToString) + lst.居住利用_家賃
        End If

        row_(ConstClmName_氏名カナ) = lst.氏名カナ
        row_(ConstClmName_Yobo) = lst.Is予防

        '当月請求合計欄
        Dim sumKin As Integer = lst.居住利用_家賃

        ' sumKin starts from the rent and then adds every record's _金額 for 課金単位 1, 2 or 3, whether
        ' or not the record has results. Only the service cells and totals depend on Is実績あり.
        For Each d As cデータ_月別利用者毎一覧.個別データ In lst.個別リスト

            Dim u As cデータ_居住利用 = d.Data
            Dim Is実績あり As Boolean = d.Is実績あり
            ' For 課金単位 1 the amount comes straight from _金額, and 個数 accumulates 居住日数.
            If 1 = ToAllInt(u.課金単位) Then
                'データ集計1

                '家賃などデータ
                If Is実績あり Then
                    m_合計金額_Row(u.課金コード) = u._金額 + ToAllInt(m_合計金額_Row(u.課金コード).ToString)

                    ' 料金計算単位 1 writes a unit price, preferring 日割り単価 when it is set and nonzero,
                    ' and 2 writes "都度". When a resident has several records for one code, the
                    ' last record's 単価 cell wins.
                    If fc.ToInt(d.Data.料金計算単位, False) = 1 Then
                        '単価
                        If d.Data._Is日割り単価_未設定 = False AndAlso mAdo.Null2Int(d.Data.日割り単価) <> 0 Then
                            row_(u.課金コード & Const単価) = d.Data.日割り単価
                        Else
                            row_(u.課金コード & Const単価) = d.Data.単価
                        End If
                    ElseIf fc.ToInt(d.Data.料金計算単位, False) = 2 Then
                        '都度
                        row_(u.課金コード & Const単価) = "都度"
                    Else
                        row_(u.課金コード & Const単価) = ""
                    End If
                    '集計
                    row_(u.課金コード & Const金額) = ToAllInt(row_(u.課金コード & Const金額).ToString) + u._金額
                    ' A 居住日数 of zero or less adds nothing to 個数, which stays blank when no record
                    ' has days, and the grid then shows the amount without a day count.
                    If u.居住日数 > 0 Then
                        row_(u.課金コード & Const個数) = ToAllInt(row_(u.課金コード & Const個数).ToString) + u.居住日数
                    Else
                        ' Writing back the cell's own text turns a DBNull cell into an empty
                        ' string, which the display step still treats as blank.
                        row_(u.課金コード & Const個数) = row_(u.課金コード & Const個数).ToString
                    End If
                End If
                sumKin += u._金額

            ElseIf 2 = ToAllInt(u.課金単位) OrElse 3 = ToAllInt(u.課金単位) Then
                'データ集計 and 各行に記載 単価・個数

                If Is実績あり Then
                    '単価
                    If fc.ToInt(d.Data.料金計算単位, False) = 1 Then
                        ' Units 2 and 3 use 単価 only, without the 日割り単価 check that unit 1 makes.
                        row_(u.課金コード & Const単価) = d.Data.単価
                    ElseIf fc.ToInt(d.Data.料金計算単位, False) = 2 Then
                        row_(u.課金コード & Const単価) = "都度"
                    Else
                        row_(u.課金コード & Const単価) = ""
                    End If

                    ' This total uses 単価×個数 rather than _金額. For example, a price of 300 and a
                    ' count of 4 add 1200 here, while sumKin adds whatever _金額 holds.
                    m_合計金額_Row(u.課金コード) = ToAllInt(u.単価.ToString) * ToAllInt(u.個数.ToString) + ToAllInt(m_合計金額_Row(u.課金コード).ToString)
                    m_合計個数_Row(u.課金コード) = u.個数 + ToAllInt(m_合計個数_Row(u.課金コード).ToString)
                    ' A record with a zero count leaves the row's 金額 and 個数 cells untouched. If
                    ' every record is zero, the cell stays blank and the display shows nothing for
                    ' that service.
                    If ToAllInt(u.個数.ToString) <> 0 Then
                        row_(u.課金コード & Const金額) = ToAllInt(row_(u.課金コード & Const金額).ToString) + ToAllInt(u.単価.ToString) * ToAllInt(u.個数.ToString)
                        row_(u.課金コード & Const個数) = u.個数 + ToAllInt(row_(u.課金コード & Const個数).ToString)
                    End If
                End If
                sumKin += u._金額

            End If

        Next
        '明細部作成終了


        m_DataTable.Rows.Add(row_)


        '-------------------------------------------------------
        '表示用データの作成


        Dim dispRow As DataRow = m_DisplayTable.NewRow

        ' The display row copies values from the CSV row just built, so the CSV row must be filled
        ' first.
        dispRow(ConstClmName_氏名カナ) = row_(ConstClmName_氏名カナ)
        dispRow(ConstClmName_Yobo) = lst.Is予防
        If mIs全エディション_ただし高齢者住宅版を除く Then
            dispRow(ConstClmName_利用者_提供版) = row_(ConstClmName_利用者_提供版)
        Else
            dispRow(ConstClmName_居住者_住宅版) = row_(ConstClmName_居住者_住宅版)
            dispRow(ConstClmName_居室情報_住宅版) = row_(ConstClmName_居室情報_住宅版)
            dispRow(ConstClmName_居室連番) = row_(ConstClmName_居室連番)
            ' Money is shown as "\" plus the "##,##0" pattern. For example, 65000 becomes
            ' "\65,000" and 0 becomes "\0".
            dispRow(ConstClmName_家賃_住宅版) = "\" & Format(ToAllInt(row_(ConstClmName_家賃_住宅版).ToString), "##,##0")
        End If

        '利用者のサービス分
        For Each lst_Master As cデータ_登録_有料サービス In m_カラムリスト


            ' A blank 金額 means no counted record for this service, so the display cell stays
            ' DBNull.
            If row_(lst_Master.課金コード & Const金額).ToString = "" Then
                'データがなければ表示しない
            Else
                ' Units 2 and 3 show the amount and the count on two lines, for example "\1,200",
                ' a line break, then "4個".
                If 2 = ToAllInt(lst_Master.課金単位) OrElse 3 = ToAllInt(lst_Master.課金単位) Then
                    '個数
                    dispRow(lst_Master.課金コード) = "\" & Format(ToAllInt(row_(lst_Master.課金コード & Const金額).ToString), "##,##0") & Environment.NewLine & row_(lst_Master.課金コード & Const個数).ToString & "個"

                ElseIf 1 = ToAllInt(lst_Master.課金単位) Then
                    ' Unit 1 shows the summed days in parentheses when any were recorded, for
                    ' example "\30,000", a line break, then "(30)".
                    If row_(lst_Master.課金コード & Const個数).ToString <> "" Then
                        '居住利用だと
                        dispRow(lst_Master.課金コード) = "\" & Format(ToAllInt(row_(lst_Master.課金コード & Const金額).ToString), "##,##0") & Environment.NewLine & "(" & row_(lst_Master.課金コード & Const個数).ToString & ")"
                    Else
                        dispRow(lst_Master.課金コード) = "\" & Format(ToAllInt(row_(lst_Master.課金コード & Const金額).ToString), "##,##0")
                    End If

                End If
            End If

        Next


        ' This accumulates the grand total that makeGoukei shows under 当月請求合計.
        m_合計金額_Row(ConstClmName_当月請求合計) = ToAllInt(m_合計金額_Row(ConstClmName_当月請求合計).ToString) + sumKin
        dispRow(ConstClmName_当月請求合計) = "\" & Format(sumKin, "##,##0")


        ' The CSV row keeps the raw integer, while the display row holds the formatted text.
        row_(ConstClmName_当月請求合計) = sumKin

        m_DisplayTable.Rows.Add(dispRow)

        ' Both lists hold references to the very rows just added to the tables.
        Call m_dList.Add(dispRow)
        Call m_CSV_List.Add(row_)

    End Sub


    ''' <summary>
    ''' 合計行を作成する
    ''' </summary>
    Private Sub makeGoukei()
        '新しい合計用データテーブルを作る
        m_sumTable = m_DisplayTable.Clone
        ' A fresh one-row table is cloned on every call, so repeated reads never pile up total
        ' rows.
        Dim sRow As DataRow = m_sumTable.NewRow

        '利用者名

        If mIs全エディション_ただし高齢者住宅版を除く Then
            ' Rows.Count equals the number of Set行データ calls, because the scratch total rows were
            ' never added to the table.
            sRow(ConstClmName_利用者_提供版) = "表示件数： " & m_DisplayTable.Rows.Count.ToString & "件"
        Else
            sRow(ConstClmName_居住者_住宅版) = "表示件数： " & m_DisplayTable.Rows.Count.ToString & "件"
            '合計家賃
            If mCashManager.m初期値情報.各種登録情報_部屋情報の家賃を使う Then
                ' The rent total is shown only when this setting is on, although MakeRow
                ' accumulates it either way.
                sRow(ConstClmName_家賃_住宅版) = "\" & Format(ToAllInt(m_合計金額_Row(ConstClmName_家賃_住宅版).ToString), "##,##0")
            End If
        End If

        sRow(ConstClmName_当月請求合計) = "\" & Format(ToAllInt(m_合計金額_Row(ConstClmName_当月請求合計).ToString), "##,##0")

        '各有料サービス
        For Each item_A As cデータ_登録_有料サービス In m_カラムリスト
            ' Units 2 and 3 show the total amount and count on two lines, falling back to "\0" and
            ' "0個" when nothing was accumulated.
            If 2 = ToAllInt(item_A.課金単位) OrElse 3 = ToAllInt(item_A.課金単位) Then
                '個数

                Dim str As String = ""
                If m_合計金額_Row(item_A.課金コード).ToString <> "" Then
                    str = str & "\" & Format(ToAllInt(m_合計金額_Row(item_A.課金コード).ToString), "##,##0") & Environment.NewLine
                Else
                    str = str & "\0" & Environment.NewLine
                End If

                If m_合計個数_Row(item_A.課金コード).ToString <> "" Then
                    str = str & m_合計個数_Row(item_A.課金コード).ToString & "個"
                Else
                    str = str & "0個"
                End If

                sRow(item_A.課金コード) = str


            ElseIf 1 = ToAllInt(item_A.課金単位) Then
                ' Unit 1 shows only the amount, since no count total is kept for it.
                If m_合計金額_Row(item_A.課金コード).ToString <> "" Then
                    sRow(item_A.課金コード) = "\" & Format(ToAllInt(m_合計金額_Row(item_A.課金コード).ToString), "##,##0")
                Else
                    sRow(item_A.課金コード) = "\0"
                End If


            End If

        Next


        m_sumTable.Rows.Add(sRow)

    End Sub

    ''' <summary>
    ''' GetDispData and GetDispData_名前順 are identical; both sort with cCashComparer in ascending
    ''' order.
    ''' </summary>
    Public Function GetDispData() As DataTable
        Return GetSortData(New cCashComparer(Of System.Data.DataRow)(en.ソート順.昇順), m_dList, m_DisplayTable, "")
    End Function

    Public Function GetCsvData() As DataTable
        Return GetSortData(New cCashComparer(Of System.Data.DataRow)(en.ソート順.昇順), m_CSV_List, m_DataTable, "")
    End Function


    Public Function GetDispData_名前順() As DataTable
        Return GetSortData(New cCashComparer(Of System.Data.DataRow)(en.ソート順.昇順), m_dList, m_DisplayTable, "")
    End Function
    ''' <summary>
    ''' This uses the room-number comparer, which needs the housing layout's 居室連番 column.
    ''' </summary>
    Public Function GetDispData_居室順() As DataTable
        Return GetSortData(New cソート_居室情報登録順, m_dList, m_DisplayTable, "")
    End Function

    Public Function GetCsvData_名前順() As DataTable
        Return GetSortData(New cCashComparer(Of System.Data.DataRow)(en.ソート順.昇順), m_CSV_List, m_DataTable, "")
    End Function
    Public Function GetCsvData_居室順() As DataTable
        Return GetSortData(New cソート_居室情報登録順, m_CSV_List, m_DataTable, "")
    End Function

    ''' <summary>
    ''' LST_Temp is the same list object as lst, so the member list stays sorted after this call and
    ''' the next call starts from that order. ImportRow copies each row into a clone of tb, so the
    ''' returned table is detached from the source table.
    ''' </summary>
    Private Function GetSortData(ByVal T As System.Collections.Generic.IComparer(Of System.Data.DataRow), _
                                 ByVal lst As List(Of DataRow), _
                                 ByVal tb As DataTable, _
                                 ByVal mode As String) As DataTable
        'データのソートを行う

        Dim LST_Temp As List(Of DataRow)
        Dim tb_Temp As DataTable
        Dim i As Integer

        LST_Temp = lst
        LST_Temp.Sort(T)


        tb_Temp = tb.Clone
        For i = 0 To LST_Temp.Count - 1
            tb_Temp.ImportRow(LST_Temp(i))
        Next
        Return tb_Temp
    End Function




    ''' <summary>
    ''' Callers always pass cell text obtained through ToString, so a DBNull cell arrives as an
    ''' empty string.
    ''' </summary>
    Private Function ToAllInt(ByVal str As String) As Integer
        Return fc.ToInt(str, True)
    End Function

End Class
