''' <summary>
''' Support-plan sheet of a care-prevention plan: one base row, three detail arrays (assessment,
''' goal, support point) and three delete queues. SaveData writes the base row, then every
''' detail row, then the queued deletes. Each print method builds one List(Of c印刷_Cell) per page
''' and appends it to the caller's list.
''' </summary>
Public Class cデータ_予防計画書_支援計画表
    Inherits cデータ_基本
    ''' <summary>
    ''' Key of the base row. LoadData filters every detail table by it, and SaveData copies it
    ''' onto each detail row.
    ''' </summary>
    Public FK_計画_基準 As Integer
    ''' <summary>
    ''' 計画書番号, 計画変更日 and the other key and identity fields above and below are the names handed to
    ''' ModifyList in the constructor. The print routines do not read this field; they take the plan
    ''' number they show from the K1Data object passed to them.
    ''' </summary>
    Public 計画書番号 As Integer
    Public 計画変更日 As Date
    ''' <summary>
    ''' SaveData copies this value onto every assessment, goal and point row before saving it,
    ''' together with 姓名 and FK_利用者. Each saved detail row therefore carries the base row's number
    ''' as it stood at that save.
    ''' </summary>
    Public 基本_詳細番号 As Integer
    ''' <summary>
    ''' After a successful base save or base delete, this key is passed to Update管理情報_利用者基本.
    ''' SaveData also copies it onto each detail row. The printed user name is looked up from
    ''' kd1.FK_利用者 instead.
    ''' </summary>
    Public FK_利用者 As String
    ''' <summary>
    ''' Copied onto every detail row by SaveData. No print routine reads it; names on the sheet come
    ''' from Get個人情報保護用_利用者名, keyed by the K1Data object's FK_利用者.
    ''' </summary>
    Public 姓名 As String
    Public 文字サイズ As String

    'Key情報
    Public 予防給付または地域支援事業 As String
    ''' <summary>
    ''' Each flag circles the matching checklist result in the footer. Their order here matches
    ''' the printed column order.
    ''' </summary>
    Public 生活管理 As Boolean
    Public 運動不足 As Boolean
    Public 栄養改善 As Boolean
    Public 口腔内ケア As Boolean
    Public 閉じこもり予防 As Boolean
    Public 物忘れ予防 As Boolean
    Public うつ予防 As Boolean

    '個別項目
    Public 健康状態 As String
    ''' <summary>
    ''' Printed in the 1日 box on the first page. PrintAssessHeader wraps it at 41 and
    ''' PrintA4Doulbe_First_Header at 50. Both keep only elements 1 and 2, so text past the second
    ''' wrapped line does not print.
    ''' </summary>
    Public 目標生活_1日 As String
    ''' <summary>
    ''' Printed in the 1年 box. PrintMokuhyoHeader wraps it at 41 and PrintA4Doulbe_Second_Header at
    ''' 50. Both keep elements 1 and 2 only, the same treatment as the one-day goal.
    ''' </summary>
    Public 目標生活_1年 As String
    ''' <summary>
    ''' Drawn in the box under 【本来行うべき支援が実施できない場合】. PrintMokuhyoFooter wraps it at 50 and
    ''' PrintA4Doulbe_Second_Footer at 40. Both layouts draw elements 1 to 3 only, so a fourth
    ''' wrapped line is lost.
    ''' </summary>
    Public 今後の方針 As String
    ''' <summary>
    ''' Wrapped at 20 in both footer layouts that show it. Elements 1 to 3 are drawn under the 【意見】
    ''' label; the array is padded to index 4, but element 4 is not drawn.
    ''' </summary>
    Public 包括_意見 As String
    ''' <summary>
    ''' Wrapped at 40 in PrintPointFooter and PrintA4Doulbe_Second_Footer. Elements 1 to 4 are drawn
    ''' in the framed box under the 総合的な方針 title, one cell per line.
    ''' </summary>
    Public 総合的な方針 As String
    ''' <summary>
    ''' Read only by PrintA4Doulbe_Second_Footer, which moves and widens its block when this is
    ''' set.
    ''' </summary>
    Public Property isA3印刷 As Boolean

    ''' <summary>
    ''' Filled by LoadData. The print routines read every entry, and several of them resize
    ''' these arrays in place.
    ''' </summary>
    Private _詳細_アセスメント行データ As cデータ_予防支援計画_アセスメント行()
    ''' <summary>
    ''' The getter returns the field itself. Print routines that ReDim Preserve the field replace it
    ''' with a longer array whose added slots are Nothing, and this property then returns that
    ''' longer array to any later caller.
    ''' </summary>
    Public Property 詳細_アセスメント行データ() As cデータ_予防支援計画_アセスメント行()
        Get
            Return _詳細_アセスメント行データ
        End Get
        Set(ByVal value As cデータ_予防支援計画_アセスメント行())
            _詳細_アセスメント行データ = value
        End Set
    End Property
    Private _詳細_目標行データ As cデータ_予防支援計画_目標行()
    ''' <summary>
    ''' Goal rows. PrintA4Doulbe_First, PrintA4Doulbe_Second and PrintA3_各行を揃えて印刷 can lengthen this
    ''' field to match the other arrays. The added slots hold Nothing, and the field keeps the new
    ''' length after printing.
    ''' </summary>
    Public Property 詳細_目標行データ() As cデータ_予防支援計画_目標行()
        Get
            Return _詳細_目標行データ
        End Get
        Set(ByVal value As cデータ_予防支援計画_目標行())
            _詳細_目標行データ = value
        End Set
    End Property
    Private _詳細_ポイント行データ As cデータ_予防支援計画_ポイント行()
    ''' <summary>
    ''' Point rows. PrintA4Doulbe_Second and PrintA3_各行を揃えて印刷 lengthen this field to the goal count
    ''' or to the longest array when it is shorter. The added slots hold Nothing.
    ''' </summary>
    Public Property 詳細_ポイント行データ() As cデータ_予防支援計画_ポイント行()
        Get
            Return _詳細_ポイント行データ
        End Get
        Set(ByVal value As cデータ_予防支援計画_ポイント行())
            _詳細_ポイント行データ = value
        End Set
    End Property

    ''' <summary>
    ''' Rows queued for removal on the next SaveData. Only entries with a 更新キー are deleted, and
    ''' each queue is emptied afterwards.
    ''' </summary>
    Private _削除_アセスメント評価行データ As System.Collections.Generic.List(Of cデータ_基本)
    ''' <summary>
    ''' SaveData checks each queue for Nothing before passing it on, so a caller with nothing to
    ''' delete may leave a queue unset. Entries are typed as cデータ_基本, so the list type does not
    ''' restrict which kind of row is queued.
    ''' </summary>
    Public Property 削除_アセスメント評価行行データ() As System.Collections.Generic.List(Of cデータ_基本)
        Get
            Return _削除_アセスメント評価行データ
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of cデータ_基本))
            _削除_アセスメント評価行データ = value
        End Set
    End Property
    Private _削除_目標行データ As System.Collections.Generic.List(Of cデータ_基本)
    ''' <summary>
    ''' Goal-row queue. SaveData processes it after the assessment queue and before the point queue,
    ''' and only once every detail row has been saved.
    ''' </summary>
    Public Property 削除_目標行データ() As System.Collections.Generic.List(Of cデータ_基本)
        Get
            Return _削除_目標行データ
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of cデータ_基本))
            _削除_目標行データ = value
        End Set
    End Property
    Private _削除_ポイント行データ As System.Collections.Generic.List(Of cデータ_基本)
    ''' <summary>
    ''' Point-row queue, the last step of SaveData. A failure here still turns the result to False,
    ''' even when the base row and every detail row were saved.
    ''' </summary>
    Public Property 削除_ポイント行データ() As System.Collections.Generic.List(Of cデータ_基本)
        Get
            Return _削除_ポイント行データ
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of cデータ_基本))
            _削除_ポイント行データ = value
        End Set
    End Property

    '印刷列幅
    Private AsesuWidthDbl As Integer = 440
    ''' <summary>
    ''' Together with AsesuWidthDbl these are the column widths shared by the A4 two-page and
    ''' both A3 layouts. The five first-block widths add up to 1815, the left edge of the second
    ''' block on A3.
    ''' </summary>
    Private IyokuWidthDbl As Integer = 335
    ''' <summary>
    ''' The first-block widths are read by PrintA4Doulbe_First_Header, PrintA4Doulbe_First_Body,
    ''' Print_A3_アセスメント and printA3_枠印刷. Changing one here moves header cells, row cells and A3
    ''' frames together.
    ''' </summary>
    Private RyouikiWidthDbl As Integer = 370
    Private kadaiWidthDbl As Integer = 270
    Private MokuhyoWidthDbl As Integer = 400
    ''' <summary>
    ''' IkouDblWid through KikanDblWid are the eight second-block widths, in the order Second_Body's
    ''' Items array uses them: 310 + 225 + 225 + 225 + 230 + 200 + 200 + 200 = 1815, the same total
    ''' as the first block.
    ''' </summary>
    Private IkouDblWid As Integer = 310
    ''' <summary>
    ''' PrintA3_通常 builds its goal block from kadaiWidthDbl, MokuhyoWidthDbl, IkouDblWid and this
    ''' width. On A3 the goal's 意向 and 目標 columns therefore sit under the second header's first two
    ''' column headers.
    ''' </summary>
    Private MokuhyouDblWid As Integer = 225
    Private PointDblWid As Integer = 225
    Private InformalDblWid As Integer = 225
    Private SeiviceDblWid As Integer = 230
    Private SyubetuDblWid As Integer = 200
    Private JigyosyoDblWid As Integer = 200
    Private KikanDblWid As Integer = 200

    ' 新規登録用　初期化処理
    Public Sub New()
        ' A new record targets the base table of the support-plan sheet.
        Me.New(Nothing, "T_サービス計画_予防_支援計画表01_基本")
    End Sub
    ''' <summary>
    ''' Returns the runtime type of the instance. An object of a derived class reports that class
    ''' rather than this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' New() chains here with Nothing and the base-table name. The ModifyList calls below run for
    ''' every instance, whatever table name the caller passes.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), _
                   ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ModifyList("FK_計画_基準")
        ModifyList("FK_利用者")
        ModifyList("姓名")
        ModifyList("計画書番号")
        ModifyList("計画変更日")
        ModifyList("基本_詳細番号")

    End Sub

    ''' <summary>
    ''' Only delegates to the base class. The three detail arrays and the three delete queues are
    ''' not reset here, so they keep their contents across a ClearData call.
    ''' </summary>
    Public Overrides Sub ClearData()
        MyBase.ClearData()
    End Sub

    ''' <summary>
    ''' The function's value is the base load's result only. The three detail loads neither change
    ''' it nor stop on it. Each detail array is replaced by the array MakeList returns, and the
    ''' delete queues are left as they were.
    ''' </summary>
    Public Overrides Function LoadData(Optional ByVal defaultTblName As String = "", _
                                   Optional ByVal defaultFindStr As String = "", _
                                   Optional ByVal defaultOrderStr As String = "") As Boolean
        LoadData = MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr)

        ' The detail tables are filtered by FK_計画_基準, so they load after the base row. The
        ' base load result is not checked first; the detail queries run with whatever key is
        ' set. The order by 詳細番号 sets the printed row order.
        Me._詳細_アセスメント行データ = cデータ_基本.MakeList(Of cデータ_予防支援計画_アセスメント行) _
            ("T_サービス計画_予防_支援計画表02_詳細_アセスメント", _
                String.Format("[FK_計画_基準]='{0}'", Me.FK_計画_基準), "[アセスメント_詳細番号]", "")
        ' Goal rows come from table 04 and point rows from table 03. Each query depends only on
        ' FK_計画_基準, so the order of these three assignments does not matter.
        Me._詳細_目標行データ = cデータ_基本.MakeList(Of cデータ_予防支援計画_目標行) _
            ("T_サービス計画_予防_支援計画表04_詳細_目標", _
                String.Format("[FK_計画_基準]='{0}'", Me.FK_計画_基準), "[目標_詳細番号]", "")
        Me._詳細_ポイント行データ = cデータ_基本.MakeList(Of cデータ_予防支援計画_ポイント行) _
            ("T_サービス計画_予防_支援計画表03_詳細_ポイント", _
                String.Format("[FK_計画_基準]='{0}'", Me.FK_計画_基準), "[ポイント_詳細番号]", "")
    End Function

    ''' <summary>
    ''' Both branches are empty. It returns True for new and existing records alike and does no work
    ''' after the lock.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, isNew As Boolean) As Boolean
        If isNew Then
        Else
        End If
        Return True
    End Function

    ''' <summary>
    ''' The isNew branches are empty. The base class performs the write, and its result becomes this
    ''' function's value.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, isNew As Boolean) As Boolean
        If isNew Then
        Else
        End If
        '管理データの更新
        SaveData_Ado = MyBase.SaveData_Ado(adoObj, isNew)
        ' 管理情報 is updated through the same adoObj, and only after the base save succeeds.
        If SaveData_Ado = False Then
            Exit Function
        End If
        ' The refresh runs on the same adoObj as the base save. Its own return value is ignored,
        ' so SaveData_Ado reports only the base result.
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
    End Function
    Public Overrides Function SaveData_Extra(ByVal adoObj As cAdo, ByRef isUpdate As Boolean) As Boolean
        ' Always reports an update and success.
        isUpdate = True
        Return True
    End Function

    ''' <summary>
    ''' Order of work: base row, assessment rows, goal rows, point rows, then the assessment, goal
    ''' and point delete queues. After the base row, a failure does not stop later steps; it only
    ''' sets the result to False, so every remaining row is still written or deleted.
    ''' </summary>
    Public Overrides Function SaveData(ByVal isNew As Boolean, _
                                         Optional ByVal defaultTblName As String = "", _
                                         Optional ByVal defaultUniqueKey As String = "") As Boolean

        Dim dltAsesu As cデータ_予防支援計画_アセスメント行
        Dim dltMoku As cデータ_予防支援計画_目標行
        Dim dltPoint As cデータ_予防支援計画_ポイント行

        ' The base row is saved first. If that fails, no detail row is saved or deleted.
        SaveData = MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)
        If SaveData = False Then Exit Function

        ' Each detail row takes this plan's keys and name before saving, so the rows follow
        ' the parent even after those values change.
        If Me._詳細_アセスメント行データ Is Nothing = False Then
            ' Rows are saved in array order, which LoadData set by アセスメント_詳細番号.
            For Each dltAsesu In Me._詳細_アセスメント行データ
                dltAsesu.姓名 = Me.姓名
                dltAsesu.FK_計画_基準 = Me.FK_計画_基準
                dltAsesu.FK_利用者 = Me.FK_利用者
                ' The base row's detail number goes onto each row as well, so each row saved here
                ' carries the number the base row had at this save.
                dltAsesu.基本_詳細番号 = Me.基本_詳細番号
                ' Saving as new clears every row key, so all rows are inserted rather than
                ' updating the rows the keys point to.
                If isNew = True Then
                    dltAsesu.更新キー = ""
                End If
                ' An empty 更新キー means the row was never stored, so it is inserted; otherwise
                ' it is updated.
                If dltAsesu.更新キー <> "" Then
                    ' A failed detail save makes SaveData return False.
                    If dltAsesu.SaveData(False, "", "") = False Then SaveData = False
                Else
                    If dltAsesu.SaveData(True, "", "") = False Then SaveData = False
                End If
            Next
        End If

        ' Goal rows follow the same steps as assessment rows: take the parent's keys and name,
        ' clear 更新キー when saving as new, then insert on an empty key and update otherwise.
        If Me._詳細_目標行データ Is Nothing = False Then
            For Each dltMoku In Me._詳細_目標行データ
                dltMoku.姓名 = Me.姓名
                dltMoku.FK_計画_基準 = Me.FK_計画_基準
                dltMoku.FK_利用者 = Me.FK_利用者
                dltMoku.基本_詳細番号 = Me.基本_詳細番号
                If isNew = True Then
                    dltMoku.更新キー = ""
                End If
                ' Example: goal rows with keys A, B and an empty key, saved with isNew False, give
                ' two updates and one insert. Saved with isNew True, the keys are cleared first
                ' and all three are inserted.
                If dltMoku.更新キー <> "" Then
                    If dltMoku.SaveData(False, "", "") = False Then SaveData = False
                Else
                    If dltMoku.SaveData(True, "", "") = False Then SaveData = False
                End If
            Next
        End If

        ' The three loops are independent. A Nothing array for one kind only skips that kind; the
        ' other kinds are still saved.
        If Me._詳細_ポイント行データ Is Nothing = False Then
            For Each dltPoint In Me._詳細_ポイント行データ
                dltPoint.姓名 = Me.姓名
                dltPoint.FK_計画_基準 = Me.FK_計画_基準
                dltPoint.FK_利用者 = Me.FK_利用者
                dltPoint.基本_詳細番号 = Me.基本_詳細番号
                If isNew = True Then
                    dltPoint.更新キー = ""
                End If
                If dltPoint.更新キー <> "" Then
                    If dltPoint.SaveData(False, "", "") = False Then SaveData = False
                Else
                    If dltPoint.SaveData(True, "", "") = False Then SaveData = False
                End If
            Next
        End If

        '削除処理
        If Me._削除_アセスメント評価行データ Is Nothing = False Then
            ' Deletes run after the saves. A failed delete makes SaveData return False.
            If Not Delete削除行データ(Me._削除_アセスメント評価行データ) Then SaveData = False
        End If

        If Me._削除_目標行データ Is Nothing = False Then
            ' Runs even when an earlier save or delete failed, since failures only lower the
            ' result.
            If Not Delete削除行データ(Me._削除_目標行データ) Then SaveData = False
        End If

        If Me._削除_ポイント行データ Is Nothing = False Then
            If Not Delete削除行データ(Me._削除_ポイント行データ) Then SaveData = False
        End If

    End Function


    ''' <summary>
    ''' Deletes only the base row through MyBase. This override does not touch the detail arrays or
    ''' the delete queues.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        ' 管理情報 is updated only after the base delete succeeds.
        DeleteData_Ado = MyBase.DeleteData_Ado(adoObj)
        If DeleteData_Ado = False Then
            Exit Function
        End If
        '管理データの更新
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
    End Function

    ''' <summary>
    ''' Appends the assessment pages, then the goal pages, then the point pages, to the caller's
    ''' list in that order.
    ''' </summary>
    Public Sub PrintA4_三枚分割(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), ByVal K1Data As cデータ_予防計画書_基本情報1)
        ' The three calls only append to the shared PrintDataListOfList. Pages already in the list
        ' stay in front, followed by all assessment pages, then goal pages, then point pages.
        PrintAssessment(printType, PrintDataListOfList, K1Data)
        PrintMokuhyoGyo(printType, PrintDataListOfList, K1Data)
        PrintPointGyo(printType, PrintDataListOfList, K1Data)
    End Sub

    ''' <summary>
    ''' First section of the three-page sheet. Builds each assessment row's three columns,
    ''' equalizes their lengths, pages the rows, then draws header, rows and footer on each
    ''' page. The array must be set and hold no Nothing entries, since every entry's fields are
    ''' read.
    ''' </summary>
    Public Sub PrintAssessment(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), ByVal K1Data As cデータ_予防計画書_基本情報1)

        Dim RefFooterTop, GyoKaisu As Integer
        ' One entry per assessment row, each a list of three c複数行 columns. ChangePageList receives
        ' the whole list at once after the loop.
        Dim StringData As New List(Of List(Of m印刷処理.c複数行))
        Dim ChildData As New List(Of m印刷処理.c複数行)
        Dim w As New m印刷処理.c複数行
        Dim pageIndex As Integer
        Dim PrintDataListDataList As List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim pagePrintDataList As List(Of c印刷_Cell)
        Dim width As Short
        Dim RefTop As Integer
        Dim GyoByte As Integer()
        Dim chk1, chk2 As String
        Dim maxGyoKaisu As Integer = 0

        Dim dlt1 As cデータ_予防支援計画_アセスメント行
        ' Rows are built in the order LoadData set by アセスメント_詳細番号, which is also the order in
        ' which they print.
        For Each dlt1 In _詳細_アセスメント行データ
            ' A new list per row is needed: StringData keeps a reference to each list, so reusing
            ' one list would make every row share the same columns.
            ChildData = New List(Of m印刷処理.c複数行)
            ' One count per column: three columns.
            ReDim GyoByte(2)
            ' Reset for each row. Without it, a tall earlier row would set the height of every row
            ' after it.
            maxGyoKaisu = 0

            'アセスメント領域
            w = New m印刷処理.c複数行

            '先頭に改行
            w.本文 = m印刷処理.MakeSentence(vbCr & dlt1.アセスメント題名 & vbCrLf & vbCrLf & dlt1.アセスメント, _
                                          20, vbCrLf, False)
            ' Length counts every element MakeSentence returned, including index 0, which the body
            ' never draws. All comparisons in this section therefore work in elements, one more
            ' than the number of drawn lines.
            GyoByte(0) = w.本文.Length
            ChildData.Add(w)

            ' 本人・家族の意欲・意向
            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt1.意欲意向, _
                                          16, vbCrLf, False)
            ' Wrap lengths 20, 16 and 18 go with the column widths 670, 540 and 610 used by
            ' PrintAssessHeader and PrintAssessBody. Keep the three pairs in step when changing
            ' either side.
            GyoByte(1) = w.本文.Length
            ChildData.Add(w)

            ' 領域における課題（背景・原因）
            If dlt1.課題_有無 = "有" Then
                chk1 = "■有"
            Else
                chk1 = "□有"
            End If
            If dlt1.課題_有無 = "無" Then
                chk2 = "■無"
            Else
                chk2 = "□無"
            End If
            w = New m印刷処理.c複数行
            ' The checkbox line comes first, then the issue text, and both are wrapped
            ' together at 18.
            w.本文 = m印刷処理.MakeSentence(Space(2) & chk1 & Space(4) & chk2 & vbCrLf & _
                                        dlt1.課題, 18, vbCrLf, False)
            GyoByte(2) = w.本文.Length
            ChildData.Add(w)

            ' GyoByte holds the element count of each wrapped column. The largest count sets
            ' the height of the whole row.
            For Each gyobytei As Integer In GyoByte
                If gyobytei > maxGyoKaisu Then
                    maxGyoKaisu = gyobytei
                End If
            Next
            For Each w In ChildData
                ' Every column of the row is resized to the tallest column's element count, so
                ' all cells in the row are drawn equally tall and the row borders line up. 行数
                ' holds the last index, one less than the count. Example: columns that wrap to
                ' 4, 2 and 6 elements all become 6, and each cell draws 5 lines.
                w.行数 = maxGyoKaisu - 1
            Next
            For Each w In ChildData
                ' Padded elements are Nothing, so a short column gets text cells with no text
                ' below its last wrapped line, while every frame of the row reaches the same
                ' height.
                ReDim Preserve w.見出し(maxGyoKaisu - 1)
                ReDim Preserve w.本文(maxGyoKaisu - 1)
            Next
            StringData.Add(ChildData)
        Next

        ' Paging runs only after every row has been equalized, so each row arrives with one
        ' common element count for all its columns.
        PrintDataListDataList = m印刷処理.ChangePageList(StringData, 30, 56, True)

        ' Stored as a Short and passed as printWidth, which sizes the full-width title, footer and
        ' box cells.
        width = m印刷処理.PrintableSize.Width

        'pdList==真っ白なページ(Listに複数ページ)　ゼロからスタート
        pagePrintDataList = New List(Of c印刷_Cell)
        ' pageIndex is raised before each page is drawn. The first page gets 1, and the page-1
        ' tests in header and footer hold only there.
        pageIndex = 0

        Dim word As List(Of m印刷処理.c複数行)

        ' pageIndex restarts at 1 in each section. The page number in the footer therefore
        ' counts pages within this section, and the page-1 blocks appear once per section.
        For Each PagePrintDataListList As List(Of List(Of m印刷処理.c複数行)) In PrintDataListDataList
            pageIndex += 1
            'ページヘッダー印刷
            pagePrintDataList = New List(Of c印刷_Cell)
            ' The header sets RefTop to the first body row and RefFooterTop 1400 below the
            ' column header. Page 1: rows start at 570 + 100 = 670 and the footer at 2070.
            PrintAssessHeader(printType, pageIndex, K1Data, pagePrintDataList, RefTop, RefFooterTop, width)

            ' Counts rows on the current page from 1. The body routines receive it, but they place
            ' rows only by RefTop.
            GyoKaisu = 0
            For Each word In PagePrintDataListList
                GyoKaisu += 1
                ' RefTop is ByRef: each body call moves it down by the row's height, stacking
                ' the rows.
                PrintAssessBody(printType, pageIndex, pagePrintDataList, RefTop, word, GyoKaisu, width)
            Next
            'ページフッター印刷
            PrintAssessFooter(printType, pageIndex, pagePrintDataList, K1Data, RefFooterTop, width)
            ' A page's cell list is appended only after its footer is drawn, so each entry in
            ' PrintDataListOfList is a finished page.
            PrintDataListOfList.Add(pagePrintDataList)
        Next

    End Sub

    ''' <summary>
    ''' On page 1, draws the title block and the one-day goal. On every page, draws the three
    ''' column headers, 670 + 540 + 610 = 1820 wide.
    ''' </summary>
    Private Sub PrintAssessHeader(ByVal printType As Integer, ByVal PageNo As Integer, ByVal kd1 As cデータ_予防計画書_基本情報1, _
                             ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByRef FooterTop As Integer, ByVal printWidth As Integer)
        Dim pd, pdc01, pdc02 As c印刷_Cell
        Dim wid1, wid2, wid3 As Integer
        ' j is the left edge of the title block, 0 here. ind, below, is the top of its first line.
        Dim j As Integer = 0
        Dim wargment() As String
        Dim ind As Integer = 50
        Dim s1, s2 As String

        ' Only the first page carries the title block. Later pages start the column header at
        ' 50.
        If PageNo = 1 Then
            'タイトル
            pd = New c印刷_Cell
            ' Cells made with New are added to pdList here. CellCopy instead receives pdList as an
            ' argument.
            pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 10
                .FontBold = True : .WithUnderLine = 1 : .NoFrame = True
                ' The trailing spaces set how far the underline runs. The value is drawn by a
                ' frameless copy at the same spot, shifted right over that underline.
                .Text1 = "No." & Space(15)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = j : .top = ind : .height = 80 : .width = 650
            End With
            'No
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .Fontsize = 11 : .FontBold = False
                .Text1 = CStr(mAdo.Null2Int(kd1.計画書番号))
                .left = .left + 200
            End With
            '利用者名
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .WithUnderLine = 1
                .Text1 = "利用者名" & Space(25) & "様" & Space(3)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = printWidth / 2
            End With
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .Fontsize = 11 : .FontBold = False
                ' The user name comes from Get個人情報保護用_利用者名, keyed by kd1.FK_利用者, not from this
                ' object's 姓名 field.
                .Text1 = サービス計画_共通_印刷Cell.Get個人情報保護用_利用者名(kd1.FK_利用者)
                .left = .left + 250
            End With


            '認定年月日
            pdc02 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pdc02
                .FontName = "ＭＳ ゴシック" : .Fontsize = 10
                .FontBold = True : .WithUnderLine = 1 : .NoFrame = True
                .Text1 = "認定年月日" & Space(25)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With
            pdc01 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .Fontsize = 11 : .FontBold = False
                ' A null date prints an empty date form instead of a formatted date.
                If mAdo.isNullDate(kd1.認定日) Then
                    .Text1 = "平成　年　月　日"
                Else
                    .Text1 = fc.d日付関係.和暦YMD(kd1.認定日, False)
                End If
                .left = .left + 250
            End With
            '計画作成者(名前をコードから)
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .WithUnderLine = 1
                .Text1 = "計画作成者氏名" & Space(30)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = printWidth / 2 + 100
            End With
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .Fontsize = 11 : .FontBold = False
                ' Looked up from mCashManager by kd1.計画作成者コード each time the header is drawn. The
                ' record's 氏名 is printed as is.
                .Text1 = mCashManager.Get職員情報(kd1.計画作成者コード).氏名
                .left = .left + 350
            End With

            ' Each date falls back to the empty form on its own. One can print blank while the
            ' other shows a date.
            If mAdo.isNullDate(kd1.計画基準日) Then
                s1 = "平成　年　月　日"
            Else
                s1 = fc.d日付関係.和暦YMD(kd1.計画基準日, False)
            End If
            If mAdo.isNullDate(kd1.初回作成日) Then
                s2 = "平成　年　月　日"
            Else
                s2 = fc.d日付関係.和暦YMD(kd1.初回作成日, False)
            End If
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .WithUnderLine = 1
                .Text1 = "計画作成（変更日）" & Space(55)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = printWidth / 2 + 100
            End With
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .Fontsize = 11 : .FontBold = False
                .Text1 = s1 & "　（初回作成日" & s2 & "）"
                .left = .left + 370
            End With

            '目標とする生活
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "目標とする生活"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = 50
                .width = printWidth / 2 + 100
            End With

            '目標とする生活：１日
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                ' From this cell on, the boxes are framed. The label cells above are frameless
                ' with underlines.
                .NoFrame = False
                .Text1 = "１日"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .height = 100 : .width = 300
            End With
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pdc01
                .Text1 = ""
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                ' The text box takes the rest of the width, printWidth - 300, right of the
                ' 300-wide 1日 label.
                .width = printWidth - 300
            End With
            ' A frameless copy placed on the framed box carries the text. The box keeps its border
            ' while the text starts 5 in from the box's left edge.
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.同位置, 1)
            ' The one-day goal wraps at 41, and the box holds two lines. ReDim Preserve cuts
            ' off any third line and pads a shorter result, so indices 1 and 2 exist.
            wargment = m印刷処理.MakeSentence(目標生活_1日, 41, vbCrLf, False)
            ReDim Preserve wargment(2)
            With pdc01
                .Fontsize = 10 : .FontBold = False : .NoFrame = True
                .Text1 = wargment(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = .top
                .left = .left + 5
                .height = 50 : .width = printWidth - 300
            End With
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            pdc01.Text1 = wargment(2)
            ' On page 1 the column header starts at 570, below the title block.
            RefTop = 570  '目標とする生活 まで
        Else
            ' Continuation pages skip the title block. The column header moves up to 50, and the
            ' first row starts at 50 + 100 = 150.
            RefTop = 50  '継続
        End If

        '２回目以降
        wid1 = 670
        wid2 = 540
        wid3 = 610
        '項目
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .NoFrame = False
            .Text1 = "アセスメント領域と"
            .Text2 = "現在の状況"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .height = 100 : .width = wid1
            .top = RefTop
        End With
        ' Each header cell is copied right of the previous one and keeps its top and its height of
        ' 100, so the three headers form one row.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "本人・家族の"
            .Text2 = "意欲・意向"
            .width = wid2
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "領域における課題"
            .Text2 = "（背景・原因）"
            .width = wid3
        End With

        '次の開始値をセット（タテ開始位置）
        RefTop = pd.top + pd.height
        ' Footer blocks start 1400 below the bottom of the column header.
        FooterTop = pd.top + pd.height + 1400
    End Sub

    ''' <summary>
    ''' Draws one row: three framed columns 670, 540 and 610 wide from x 0, with each column's
    ''' wrapped lines stacked at 40.
    ''' </summary>
    Private Sub PrintAssessBody(ByVal printType As Integer, ByVal PageNo As Integer, _
                                ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                                ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        Dim pd1, pd2 As c印刷_Cell
        Dim wid1, wid2, wid3 As Integer
        Dim wargment() As String
        Dim reftopWk As Integer
        Dim i As Integer

        '項目
        reftopWk = RefTop
        wid1 = 670
        wid2 = 540
        wid3 = 610

        ' Drawing starts at index 1. Padding to index 1 keeps wargment(1) readable when
        ' wrapping gave zero or one element; that case draws one empty line in a cell 1 * 40 +
        ' 10 = 50 high.
        wargment = StrList(0).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(1)
        End If
        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9
            .FontBold = False
            .Text1 = "" : .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Both branches set the same top, so printType does not change where the row is
            ' placed.
            If printType = 1 Then
                .top = RefTop
            Else
                .top = RefTop
            End If
            ' Cell height follows the element count. Index 0 is never drawn, so n elements
            ' give n - 1 lines at 40 each, plus 10. Example: 6 elements give 5 * 40 + 10 =
            ' 210. All columns of the row share the count, so only this first cell moves
            ' RefTop.
            .left = 0 : .height = (wargment.Length - 1) * 40 + 10 : .width = wid1
        End With

        'RefTopを全体に書き込み
        RefTop = pd1.top + pd1.height

        '一行目の背景色処理
        Dim pd5, pdc2 As c印刷_Cell
        ' The assessment text was built with a lone vbCr before its title. The wrap separator
        ' is vbCrLf, and this test relies on that vbCr still leading the first wrapped line,
        ' which marks the title. The gray band of 90 covers the title and the blank line after
        ' it: 10 + 2 * 40.
        If Left(wargment(1), 1) = vbCr Then
            ' The gray cell is copied from the framed cell and added to pdList ahead of the text
            ' cells of this column.
            pd5 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pd5
                .height = 90 : .BackColor = xData.gグラフィック関係_Data.印刷グレー
            End With
        End If

        pdc2 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc2
            .Fontsize = 9 : .FontBold = False
            .NoFrame = True
            .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left + 1 : .height = 40
        End With
        ' Example: six elements draw indices 1 to 5. One cell is made before the loop and four
        ' copies in it, at the frame top + 10, + 50, + 90, + 130 and + 170, ending at + 210, the
        ' frame height.
        For i = 2 To wargment.Length - 1
            pdc2 = pdc2.CellCopy(pdc2, pdList, en.印刷セル_コピー方向.下, 1)
            pdc2.Text1 = wargment(i)
        Next

        wargment = StrList(1).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(1)
        End If
        ' The framed cell for the second column is copied right of the first and narrowed to wid2.
        ' It inherits the first frame's height, so all frames of the row are equally tall.
        pd2 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.右, 1)
        With pd2
            .width = wid2
        End With
        pdc2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc2
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left + 1 : .height = 40
        End With
        For i = 2 To wargment.Length - 1
            pdc2 = pdc2.CellCopy(pdc2, pdList, en.印刷セル_コピー方向.下, 1)
            pdc2.Text1 = wargment(i)
        Next

        wargment = StrList(2).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(1)
        End If
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
        With pd2
            .width = wid3
        End With
        pdc2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc2
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left + 1 : .height = 40
        End With
        For i = 2 To wargment.Length - 1
            pdc2 = pdc2.CellCopy(pdc2, pdList, en.印刷セル_コピー方向.下, 1)
            pdc2.Text1 = wargment(i)
        Next
    End Sub

    ''' <summary>
    ''' On page 1 only, draws the health note, the checklist table and its results. Every page
    ''' gets the page line.
    ''' </summary>
    Private Sub PrintAssessFooter(ByVal printType As Integer, ByVal PageNo As Integer, _
                             ByVal pdList As List(Of c印刷_Cell), ByVal kd1 As cデータ_予防計画書_基本情報1, ByRef FooterTop As Integer, ByVal printWidth As Integer)
        Dim pd, pdc01 As c印刷_Cell
        Dim wargment() As String
        Dim j As Integer
        Dim RefTopWk As Integer
        ' FooterTop is ByRef, but this routine only reads it. Every page-1 block below is placed
        ' from RefTopWk.
        j = 0 : RefTopWk = FooterTop

        If PageNo = 1 Then
            '健康状態について
            pd = New c印刷_Cell
            pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 10
                .FontBold = True : .NoFrame = True
                .Text1 = "健康状態について"
                .Text2 = "□主治医意見書、健診結果、観察結果等を踏まえた留意点"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = j
                .top = RefTopWk : .height = 100 : .width = printWidth
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .NoFrame = False
                .height = 140 : .width = 1170
            End With
            ' The health note gets three lines of 35. The box is 140 high and holds 10 + 3 *
            ' 40 = 130.
            wargment = m印刷処理.MakeSentence(健康状態, 35, vbCrLf, False)
            ReDim Preserve wargment(3)
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .Fontsize = 9 : .FontBold = False : .NoFrame = True
                .Text1 = wargment(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = .top + 10 : .left = .left + 1 : .height = 40
            End With
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            pdc01.Text1 = wargment(2)
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            pdc01.Text1 = wargment(3)

            '基本チェックリストの項目
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                ' Placed 10 below the third text line, which is the bottom of the 140 box: 10
                ' + 3 * 40 + 10.
                .NoFrame = True : .top = pdc01.top + pdc01.height + 10 : .height = 100
                .Text1 = "基本チェックリストの（該当した質問項目数）／（質問項目数）をお書き下さい"
                .Text2 = "地域支援事業の場合は必要な事業プログラムの枠内の数字に○印をつけて下さい。"
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                ' Each checklist cell is printWidth / 8 wide. The first cell of this row stays
                ' empty, so the blank cell and the seven labels span eight of those widths.
                .NoFrame = False : .width = printWidth / 8 : .height = 100
            End With
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pdc01
                .NoFrame = False
                .Text1 = "生活管理"
                ' BackColor is set once here. The six labels after it are copies of this cell that
                ' set only their text.
                .BackColor = xData.gグラフィック関係_Data.印刷グレー
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .height = 100
            End With


            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.右, 1)
            pdc01.Text1 = "運動不足"
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.右, 1)
            pdc01.Text1 = "栄養改善"
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.右, 1)
            pdc01.Text1 = "口腔内ケア"
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.右, 1)
            pdc01.Text1 = "閉じこもり"
            pdc01.Text2 = "予防"
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.右, 1)
            pdc01.Text1 = "物忘れ予防"
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.右, 1)
            pdc01.Text1 = "うつ予防"

            ' The value row is 120 high, sits below the label row, and starts with the 予防給付 / または
            ' / 地域支援事業 cell.
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .NoFrame = False : .height = 120
            End With
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .Fontsize = 9 : .FontBold = False : .NoFrame = True
                .Text1 = "予防給付"
                ' Exactly one of 予防給付 and 地域支援事業 is circled, chosen by kd1.地域支援事業.
                If Not kd1.地域支援事業 Then
                    .WithCircle = 30
                Else
                    .WithCircle = 0
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .height = 40
            End With
            ' The three labels stack 40 apart inside the 120-high cell: 3 * 40 = 120.
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            pdc01.Text1 = "または"
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            pdc01.Text1 = "地域支援事業"

            If kd1.地域支援事業 Then
                pdc01.WithCircle = 30
            Else
                pdc01.WithCircle = 0
            End If

            '基本チェックリストの結果
            Dim kbn As New cデータ_予防_基本チェックリスト
            ' The checklist is read from the database each time this footer is drawn, filtered
            ' by this plan's FK_計画_基準.
            kbn.LoadData("T_サービス計画_予防_基本チェックリスト", _
                                    String.Format("[FK_計画_基準] = '{0}'", FK_計画_基準), "")
            ' The first result is copied right of the 予防給付 cell, which has the same printWidth / 8
            ' width as the blank label cell above it. Each result therefore sits under its label.
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pdc01
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                ' Each result prints as a count over the category's fixed number of questions
                ' (5, 5, 2, 3, 2, 3, 5 in column order). The matching flag on this object adds
                ' the circle.
                .Text1 = CStr(mAdo.Null2Int(kbn.生活管理_数)) & "／5"
                If 生活管理 Then .WithCircle = 50
            End With
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.右, 1)
            pdc01.Text1 = CStr(mAdo.Null2Int(kbn.運動不足_数)) & "／5"
            If 運動不足 Then pdc01.WithCircle = 50

            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.右, 1)
            pdc01.Text1 = CStr(mAdo.Null2Int(kbn.栄養改善_数)) & "／2"
            If 栄養改善 Then pdc01.WithCircle = 50

            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.右, 1)
            pdc01.Text1 = CStr(mAdo.Null2Int(kbn.口腔内_数)) & "／3"
            If 口腔内ケア Then pdc01.WithCircle = 50

            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.右, 1)
            pdc01.Text1 = CStr(mAdo.Null2Int(kbn.閉じこもり_数)) & "／2"
            If 閉じこもり予防 Then pdc01.WithCircle = 50

            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.右, 1)
            pdc01.Text1 = CStr(mAdo.Null2Int(kbn.物忘れ_数)) & "／3"
            If 物忘れ予防 Then pdc01.WithCircle = 50

            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.右, 1)
            pdc01.Text1 = CStr(mAdo.Null2Int(kbn.うつ_数)) & "／5"
            If うつ予防 Then pdc01.WithCircle = 50

        End If

        'ページフッター
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8
            .FontBold = False : .NoFrame = True
            ' ■□□ marks the first of the three sections. The page number after it restarts in
            ' each section.
            .Text1 = "支援計画表　１／３" & "　■□□" & "　"
            .Text2 = "　　　　　　　　　　- " & CStr(PageNo) & " -"
            ' Text3 repeats the user name and kd1.計画書番号, so every page of the section identifies
            ' its plan.
            .Text3 = サービス計画_共通_印刷Cell.Get個人情報保護用_利用者名(kd1.FK_利用者) & " 様" & Space(2) & "No:" & CStr(kd1.計画書番号)
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            ' Right-aligned with zero width at x 1770, y 2730; all three sections place their
            ' page line at this spot.
            .left = 1770 : .width = 0 : .top = 2730 : .height = 50
        End With
    End Sub

    ''' <summary>
    ''' Second section: goal rows, four columns wrapped at 12, 18, 14 and 10, paged and drawn
    ''' like the assessment section.
    ''' </summary>
    Public Sub PrintMokuhyoGyo(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), ByVal K1Data As cデータ_予防計画書_基本情報1)

        Dim RefFooterTop, GyoKaisu As Integer
        Dim StringData As New List(Of List(Of m印刷処理.c複数行))
        Dim ChildData As New List(Of m印刷処理.c複数行)
        Dim w As New m印刷処理.c複数行
        Dim pageIndex As Integer
        Dim PrintDataListDataList As List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim pagePrintDataList As List(Of c印刷_Cell)
        Dim width As Short
        Dim RefTop As Integer
        Dim GyoByte As Integer()
        Dim maxGyoKaisu As Integer = 0

        ' Goal rows are taken in the order LoadData set by 目標_詳細番号. The array must be set and hold
        ' no Nothing entries, since every entry's fields are read.
        For Each dlt1 As cデータ_予防支援計画_目標行 In _詳細_目標行データ
            ChildData = New List(Of m印刷処理.c複数行)
            ' Four columns, in the order PrintMokuhyoBody draws them: 課題, 具体策, 意向, 目標.
            ReDim GyoByte(3)
            maxGyoKaisu = 0
            '項目
            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt1.課題, _
                                          12, vbCrLf, False)
            ' Wrap lengths 12, 18, 14 and 10 go with the column widths 410, 600, 470 and 340 set
            ' in PrintMokuhyoHeader and PrintMokuhyoBody.
            GyoByte(0) = w.本文.Length
            ChildData.Add(w)


            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt1.具体策, _
                                          18, vbCrLf, False)
            GyoByte(1) = w.本文.Length
            ChildData.Add(w)

            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt1.意向, _
                                          14, vbCrLf, False)
            GyoByte(2) = w.本文.Length
            ChildData.Add(w)

            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt1.目標, _
                                          10, vbCrLf, False)
            GyoByte(3) = w.本文.Length
            ChildData.Add(w)

            ' Example: columns of 3, 7, 2 and 5 elements make every column 7 long, so each cell of
            ' the row draws 6 lines and the frames are 6 * 40 + 10 = 250 high.
            For Each gyobytei As Integer In GyoByte
                If gyobytei > maxGyoKaisu Then
                    maxGyoKaisu = gyobytei
                End If
            Next
            For Each w In ChildData
                w.行数 = maxGyoKaisu - 1
            Next
            For Each w In ChildData
                ReDim Preserve w.見出し(maxGyoKaisu - 1)
                ReDim Preserve w.本文(maxGyoKaisu - 1)
            Next
            StringData.Add(ChildData)
        Next

        ' The paging arguments match the assessment section, so both sections split rows into
        ' pages by the same call.
        PrintDataListDataList = m印刷処理.ChangePageList(StringData, 30, 56, True)

        width = m印刷処理.PrintableSize.Width

        'pdList==真っ白なページ(Listに複数ページ)　ゼロからスタート
        pagePrintDataList = New List(Of c印刷_Cell)
        pageIndex = 0

        Dim word As List(Of m印刷処理.c複数行)

        For Each PagePrintDataListList As List(Of List(Of m印刷処理.c複数行)) In PrintDataListDataList
            pageIndex += 1
            'ページヘッダー印刷
            pagePrintDataList = New List(Of c印刷_Cell)
            ' The header sets RefTop and RefFooterTop fresh on each page, so no position carries
            ' over from the previous page.
            PrintMokuhyoHeader(printType, pageIndex, K1Data, pagePrintDataList, RefTop, RefFooterTop, width)

            GyoKaisu = 0
            For Each word In PagePrintDataListList
                GyoKaisu += 1
                PrintMokuhyoBody(printType, pageIndex, pagePrintDataList, RefTop, word, GyoKaisu, width)
            Next
            'ページフッター印刷
            PrintMokuhyoFooter(printType, pageIndex, pagePrintDataList, K1Data, RefFooterTop, width)
            PrintDataListOfList.Add(pagePrintDataList)
        Next
    End Sub

    ''' <summary>
    ''' On page 1, draws the validity period, the delegated office with its address, the center
    ''' and the one-year goal. On every page, draws the four column headers.
    ''' </summary>
    Private Sub PrintMokuhyoHeader(ByVal printType As Integer, ByVal PageNo As Integer, ByVal kd1 As cデータ_予防計画書_基本情報1, _
                             ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByRef FooterTop As Integer, ByVal printWidth As Integer)
        Dim pd, pdc01, pdc02 As c印刷_Cell
        Dim wid2, wid3, wid4, wid5 As Integer
        Dim j As Integer = 0
        Dim wargment() As String
        Dim ind As Integer = 50
        Dim DatimeFrom, DatimeTo As String
        Dim JK As cCashJigyosyo

        ' Only page 1 carries the validity period, office block, center name and one-year goal.
        ' Later pages start at the column header.
        If PageNo = 1 Then
            ' A null start or end of the validity period prints an empty date form.
            If mAdo.isNullDate(kd1.有効FROM) Then
                DatimeFrom = "　　　　年　月　日"
            Else
                DatimeFrom = fc.d日付関係.和暦YMD(kd1.有効FROM, False)
            End If

            If mAdo.isNullDate(kd1.有効TO) Then
                DatimeTo = "　　　　年　月　日"
            Else
                DatimeTo = fc.d日付関係.和暦YMD(kd1.有効TO, False)
            End If

            pd = New c印刷_Cell
            pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 10
                .FontBold = True : .NoFrame = True
                ' The validity-period label starts 40 lower than the assessment title, at ind + 40
                ' = 90.
                .left = j : .top = ind + 40
                .height = 80 : .width = 650
                .WithUnderLine = 1
                .Text1 = "認定の有効期間" & Space(47)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' This later width of printWidth / 2 replaces the 650 set two lines above.
                .width = printWidth / 2
            End With
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .Fontsize = 10 : .FontBold = False
                .Text1 = DatimeFrom & "　～　" & DatimeTo
                ' The dates start 300 right of the label's left edge, over the underline that the
                ' label's trailing spaces extend.
                .left = .left + 300
            End With
            '委託の場合
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .height = 160
                .Text1 = "委託の場合：計画作成事業者"
                .Text2 = "・事業所及び所在地（連絡先）："
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 600
            End With
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pdc01
                .Fontsize = 11 : .FontBold = False : .height = 40
                ' The office name is looked up by kd1.支援事業所_番号 with the 居宅介護支援 service type. The
                ' same pair feeds the address lookup below.
                .Text1 = mBrivariaModule.Get事業所名称_サービス種別(kd1.支援事業所_番号, en_ServiceSyubetu.居宅介護支援)
            End With

            ' The address parts and TEL are read from the returned object without a check, so the
            ' lookup must return an object for this number.
            JK = mBrivariaModule.Get事業所情報From番号(kd1.支援事業所_番号, en_ServiceSyubetu.居宅介護支援)
            ' The parts are joined with no separators except the full-width space after the postal
            ' code: 〒, postal code, space, prefecture, city, then the two other address fields.
            Dim honkiM() As String = New String() {"〒", JK.住所_郵便番号, "　", JK.住所_都道府県, JK.住所_市区町村, JK.住所_その他, JK.住所_その他2}
            Dim honkiMe() As String
            ' The address parts are joined and wrapped at 40. The cell shows three lines, so
            ' ReDim Preserve drops any fourth line.
            honkiMe = m印刷処理.MakeSentence(String.Concat(honkiM), 40, vbCrLf, False)
            ReDim Preserve honkiMe(3)
            ' The source passed to CellCopy is pdc01, so the address is placed below the
            ' office-name cell rather than below the 委託 label. It shows three 8-point lines in a
            ' cell 90 high.
            pdc02 = pd.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            With pdc02
                .Fontsize = 8
                .Text1 = honkiMe(1) : .Text2 = honkiMe(2) : .Text3 = honkiMe(3)
                .height = 90
            End With
            ' Copied from the address cell, so the 45-high telephone line follows the address.
            pdc02 = pd.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.下, 1)
            With pdc02
                .height = 45
                .Text1 = "電話番号:" & JK.TEL
            End With

            '線
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pdc01
                .top = .top + 10
                .AttrLine = True
                .width = 1600 : .height = 0
            End With

            '担当地域包括支援センター
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                ' Moved up 30 from the position a plain copy below the 委託 block would take.
                .top = .top - 30
                .WithUnderLine = 1
                .Text1 = "担当地域包括支援センター：" & Space(72)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = printWidth
            End With
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .Fontsize = 11 : .FontBold = False
                ' The center name is looked up by kd1.包括_名称 through Get包括名称FromKey.
                .Text1 = Get包括名称FromKey(kd1.包括_名称)
                .left = .left + 500
            End With
            ' An empty spacer 50 high below the center line. The 1年 box copied below it is raised
            ' again by 90.
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = 50 : .width = printWidth / 2 + 100
            End With

            '１年
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .top = .top - 90 : .NoFrame = False
                .Text1 = "１年" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .height = 100 : .width = 300
            End With
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pdc01
                .Text1 = "" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = printWidth - 300
            End With
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.同位置, 1)
            ' Wrapped at 41 with two lines kept, the same treatment as the 1日 goal in
            ' PrintAssessHeader.
            wargment = m印刷処理.MakeSentence(目標生活_1年, 41, vbCrLf, False)
            ReDim Preserve wargment(2)
            With pdc01
                .Fontsize = 10 : .FontBold = False : .NoFrame = True
                .Text1 = wargment(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = .top
                .left = .left + 5
                .height = 50 : .width = printWidth - 300
            End With
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            pdc01.Text1 = wargment(2)

            ' Page 1 rows start at 570, as in the assessment section.
            RefTop = 570
        Else
            RefTop = 50  '継続
        End If

        '２回目以降
        wid4 = 410
        wid2 = 600
        wid3 = 470
        wid5 = 340


        '項目
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .NoFrame = False
            .Text1 = "総合的課題"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The top is RefTop: 570 on page 1 and 50 on later pages, as in the assessment header.
            .height = 100 : .width = wid4 : .top = RefTop
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "課題に対する目標と"
            .Text2 = "具体策の提案"
            .width = wid2
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "具体策についての意向"
            .Text2 = "本人・家族"
            .width = wid3
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "目標"
            .width = wid5
        End With


        '次の開始値をセット（タテ開始位置）
        RefTop = pd.top + pd.height
        ' The body uses the same four widths in the same order: 410 + 600 + 470 + 340 = 1820.
        ' Change them in both places.
        FooterTop = pd.top + pd.height + 1400
    End Sub

    ''' <summary>
    ''' Draws one goal row: four framed columns at the header's widths, with each column's lines
    ''' stacked at 40.
    ''' </summary>
    Private Sub PrintMokuhyoBody(ByVal printType As Integer, ByVal PageNo As Integer, _
                                ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                                ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        Dim pd1, pd2, pd3 As c印刷_Cell
        Dim wid2, wid3, wid4, wid5 As Integer
        Dim wargment() As String

        Dim reftopWk As Integer
        Dim i As Integer

        '項目
        reftopWk = RefTop

        wid4 = 410
        wid2 = 600
        wid3 = 470
        wid5 = 340

        ' Column 0 is 課題. Its element count sets the height of all four frames, since the other
        ' columns share it after equalization.
        wargment = StrList(0).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(1)
        End If

        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9
            .FontBold = False
            .Text1 = "" : .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Both branches set the same top, as in the other body routines.
            If printType = 1 Then
                .top = RefTop
            Else
                .top = RefTop
            End If
            .left = 0 : .height = (wargment.Length - 1) * 40 + 10 : .width = wid4
        End With
        'RefTopを全体に書き込み
        RefTop = pd1.top + pd1.height

        ' There is no vbCr test here. Goal text is built without a leading vbCr, so goal rows get
        ' no gray band.
        pd2 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd2
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left + 1 : .height = 40
        End With
        For i = 2 To wargment.Length - 1
            pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
            pd2.Text1 = wargment(i)
        Next

        '項目
        wargment = StrList(1).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(1)
        End If
        ' The second frame is copied right of the first and narrowed to wid2, keeping the first
        ' frame's height.
        pd2 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.右, 1)
        With pd2
            .width = wid2
        End With
        pd3 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd3
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left + 1 : .height = 40
        End With
        For i = 2 To wargment.Length - 1
            pd3 = pd3.CellCopy(pd3, pdList, en.印刷セル_コピー方向.下, 1)
            pd3.Text1 = wargment(i)
        Next

        '項目
        wargment = StrList(2).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(1)
        End If
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
        With pd2
            .width = wid3
        End With
        pd3 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd3
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Text in the third column is indented 5 instead of 1.
            .top = .top + 10 : .left = .left + 5 : .height = 40
        End With
        For i = 2 To wargment.Length - 1
            pd3 = pd3.CellCopy(pd3, pdList, en.印刷セル_コピー方向.下, 1)
            pd3.Text1 = wargment(i)
        Next

        '項目
        wargment = StrList(3).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(1)
        End If
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
        With pd2
            .width = wid5
        End With
        pd3 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd3
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left + 1 : .height = 40
        End With
        For i = 2 To wargment.Length - 1
            pd3 = pd3.CellCopy(pd3, pdList, en.印刷セル_コピー方向.下, 1)
            pd3.Text1 = wargment(i)
        Next

    End Sub

    ''' <summary>
    ''' On page 1, draws the policy text, the center opinion and the stamp box. Every page gets
    ''' the page line marked □■□.
    ''' </summary>
    Private Sub PrintMokuhyoFooter(ByVal printType As Integer, ByVal PageNo As Integer, _
                             ByVal pdList As List(Of c印刷_Cell), ByVal kd1 As cデータ_予防計画書_基本情報1, ByRef FooterTop As Integer, ByVal printWidth As Integer)
        Dim pd, pdc01 As c印刷_Cell
        Dim wargment() As String
        Dim j As Integer
        Dim RefTopWk As Integer
        ' RefTopWk takes the FooterTop set by PrintMokuhyoHeader. On page 1 that is 570 + 100 +
        ' 1400 = 2070.
        j = 0 : RefTopWk = FooterTop

        If PageNo = 1 Then
            '本来行うべき支援が実施できない場合
            pd = New c印刷_Cell
            pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 10
                .FontBold = True : .NoFrame = True
                .Text1 = "【本来行うべき支援が実施できない場合】"
                .Text2 = "　妥当な支援の実施に向けた方針"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = j
                .top = RefTopWk : .height = 100 : .width = printWidth
            End With


            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .NoFrame = False
                ' A framed box 1660 wide and 150 high under the two-line title.
                .height = 150 : .width = 1660
            End With
            ' The policy wraps at 50 for three lines in a 150 box: 10 + 3 * 40 = 130.
            wargment = m印刷処理.MakeSentence(今後の方針, 50, vbCrLf, False)
            ReDim Preserve wargment(3)
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .Fontsize = 9 : .FontBold = False : .NoFrame = True
                .Text1 = wargment(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = .top + 10 : .left = .left + 1 : .height = 40
            End With
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            pdc01.Text1 = wargment(2)
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            pdc01.Text1 = wargment(3)

            '地域包括支援センター
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                ' Placed 60 below the third text line.
                .top = pdc01.top + pdc01.height + 10 + 50
                ' The center label box is 270 wide and 300 high. The opinion and stamp boxes
                ' beside it are sized to match its height.
                .height = 300 : .Text1 = "地域包括" : .Text2 = "支援センター"
                .width = 270
            End With
            '包括の意見
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                ' The opinion box is 200 high and the stamp box below it 100, together the 300 of
                ' the center label box.
                .width = 1000 : .height = 200
            End With
            '【意見】
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .NoFrame = True : .height = 50 : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "【意見】"
            End With

            ' The opinion wraps at 20, and three of its lines are drawn.
            wargment = m印刷処理.MakeSentence(包括_意見, 20, vbCrLf, False)
            ReDim Preserve wargment(4)
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            With pdc01
                .height = 40 : .NoFrame = True : .FontBold = False : .Fontsize = 9
                .Text1 = wargment(1)
            End With
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            pdc01.Text1 = wargment(2)
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            pdc01.Text1 = wargment(3)
            ' The stamp box is copied below the opinion box, keeping its 1000 width, with its
            ' height set to 100.
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .height = 100
            End With

            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .NoFrame = True
                .height = 50
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "【確認印】"
            End With

            '確認印
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            With pdc01
                ' The stamp line shows the center name unless the settings flag turns it off.
                If PropIni.予防支援計画表_確認印印刷しない = False Then
                    .Text1 = Get包括名称FromKey(kd1.包括_名称)
                End If
            End With
        End If

        'ページフッター
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8
            .FontBold = False : .NoFrame = True
            ' Same position and format as the assessment page line. Only the section label and the
            ' marker differ.
            .Text1 = "支援計画表　２／３" & "　□■□" & "　"
            .Text2 = "　　　　　　　　　　- " & CStr(PageNo) & " -"
            .Text3 = サービス計画_共通_印刷Cell.Get個人情報保護用_利用者名(kd1.FK_利用者) & " 様" & Space(2) & "No:" & CStr(kd1.計画書番号)
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .left = 1770 : .width = 0 : .top = 2730 : .height = 50
        End With
    End Sub

    ''' <summary>
    ''' Third section: support-point rows, six columns wrapped at 10, 10, 10, 8, 8 and 8.
    ''' </summary>
    Public Sub PrintPointGyo(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), ByVal K1Data As cデータ_予防計画書_基本情報1)

        Dim RefFooterTop, GyoKaisu As Integer
        Dim StringData As New List(Of List(Of m印刷処理.c複数行))
        Dim ChildData As New List(Of m印刷処理.c複数行)
        Dim w As New m印刷処理.c複数行
        Dim pageIndex As Integer
        Dim PrintDataListDataList As List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim pagePrintDataList As List(Of c印刷_Cell)
        Dim width As Short
        Dim RefTop As Integer
        Dim GyoByte As Integer()
        Dim maxGyoKaisu As Integer = 0

        ' Point rows are taken in the order LoadData set by ポイント_詳細番号. Every entry's fields are
        ' read, so the array must be set and hold no Nothing entries.
        For Each dlt1 As cデータ_予防支援計画_ポイント行 In _詳細_ポイント行データ
            ChildData = New List(Of m印刷処理.c複数行)
            ' Six columns, in the order PrintPointBody draws them: 支援ポイント, インフォーマル, 介護保険, サービス種別,
            ' 事業所, 期間.
            ReDim GyoByte(5)
            maxGyoKaisu = 0
            '項目
            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt1.支援ポイント, _
                                          10, vbCrLf, False)
            ' Wrap lengths 10, 10, 10, 8, 8 and 8 go with the widths 340, 340, 330, 275, 270 and
            ' 265 in the point header and body.
            GyoByte(0) = w.本文.Length
            ChildData.Add(w)


            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt1.インフォーマル, _
                                          10, vbCrLf, False)
            GyoByte(1) = w.本文.Length
            ChildData.Add(w)

            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt1.介護保険, _
                                          10, vbCrLf, False)
            GyoByte(2) = w.本文.Length
            ChildData.Add(w)

            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt1.サービス種別, _
                                          8, vbCrLf, False)
            GyoByte(3) = w.本文.Length
            ChildData.Add(w)

            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt1.事業所, _
                                          8, vbCrLf, False)
            GyoByte(4) = w.本文.Length
            ChildData.Add(w)

            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt1.期間, _
                                          8, vbCrLf, False)
            GyoByte(5) = w.本文.Length
            ChildData.Add(w)

            ' Example: a row whose longest column has 4 elements gets frames 3 * 40 + 10 = 130
            ' high. The three-page sections set no minimum row height.
            For Each gyobytei As Integer In GyoByte
                If gyobytei > maxGyoKaisu Then
                    maxGyoKaisu = gyobytei
                End If
            Next
            For Each w In ChildData
                w.行数 = maxGyoKaisu - 1
            Next
            For Each w In ChildData
                ReDim Preserve w.見出し(maxGyoKaisu - 1)
                ReDim Preserve w.本文(maxGyoKaisu - 1)
            Next
            StringData.Add(ChildData)
        Next

        PrintDataListDataList = m印刷処理.ChangePageList(StringData, 30, 56, True)

        width = m印刷処理.PrintableSize.Width

        'pdList==真っ白なページ(Listに複数ページ)　ゼロからスタート
        pagePrintDataList = New List(Of c印刷_Cell)
        pageIndex = 0

        Dim word As List(Of m印刷処理.c複数行)

        For Each PagePrintDataListList As List(Of List(Of m印刷処理.c複数行)) In PrintDataListDataList
            pageIndex += 1
            'ページヘッダー印刷
            pagePrintDataList = New List(Of c印刷_Cell)
            ' The point header leaves RefTop 70 below its column-header top, not 100 as in the
            ' other two sections.
            PrintPointHeader(printType, pageIndex, K1Data, pagePrintDataList, RefTop, RefFooterTop, width)

            GyoKaisu = 0
            For Each word In PagePrintDataListList
                GyoKaisu += 1
                PrintPointBody(printType, pageIndex, pagePrintDataList, RefTop, word, GyoKaisu, width)
            Next
            'ページフッター印刷
            PrintPointFooter(printType, pageIndex, pagePrintDataList, K1Data, RefFooterTop, width)
            PrintDataListOfList.Add(pagePrintDataList)
        Next
    End Sub

    ''' <summary>
    ''' On page 1, draws the circled status boxes. On every page, draws the 支援計画 band and the
    ''' six column headers: 340 + 340 + 330 + 275 + 270 + 265 = 1820.
    ''' </summary>
    Private Sub PrintPointHeader(ByVal printType As Integer, ByVal PageNo As Integer, ByVal kd1 As cデータ_予防計画書_基本情報1, _
                             ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByRef FooterTop As Integer, ByVal printWidth As Integer)

        Dim pd, pdc01, pdc02 As c印刷_Cell
        Dim wid1, wid2, wid3, wid4, wid5, wid6 As Integer
        Dim j As Integer = 0
        Dim ind As Integer = 50

        If PageNo = 1 Then
            'タイトル
            pd = New c印刷_Cell
            pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10 : .FontBold = True : .NoFrame = False
                .Text1 = ""
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                ' A 450-wide framed box for 初回・紹介・継続. The labels and dots inside it are frameless
                ' cells.
                .left = j : .top = ind : .height = 80 : .width = 450
            End With
            pdc02 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc02
                ' Labels start 20 inside the box. The dots between them are 50 wide and the labels
                ' 100.
                .left = .left + 20 : .width = 100 : .NoFrame = True : .FontBold = False
                .Text1 = "初回"
                ' 初回, 紹介 and 継続 are circled independently; more than one can be marked.
                If kd1.初回 Then
                    .WithCircle = 40
                Else
                    .WithCircle = 0
                End If
            End With
            pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.右, 1)
            With pdc02
                .width = 50
                .Text1 = "・"
            End With
            pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.右, 1)
            With pdc02
                .width = 100
                .Text1 = "紹介"
                If kd1.紹介 Then
                    .WithCircle = 40
                Else
                    .WithCircle = 0
                End If
            End With
            pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.右, 1)
            With pdc02
                .width = 50
                .Text1 = "・"
            End With
            pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.右, 1)
            With pdc02
                .width = 100
                .Text1 = "継続"
                If kd1.継続 Then
                    .WithCircle = 40
                Else
                    .WithCircle = 0
                End If
            End With
            ' The next framed box, 400 wide, holds 認定済み and 申請中.
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .width = 400
            End With

            pdc02 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc02
                .left = .left + 20 : .width = 150 : .NoFrame = True : .FontBold = False
                .Text1 = "認定済み"
                ' 申請区分 must equal the label exactly here. The two-page header uses InStr
                ' instead.
                If kd1.申請区分 = "認定済み" Then
                    .WithCircle = 40
                Else
                    .WithCircle = 0
                End If
            End With
            pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.右, 1)
            With pdc02
                .width = 50
                .Text1 = "・"
            End With
            pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.右, 1)
            With pdc02
                .width = 150
                .Text1 = "申請中"
                ' Also an exact match. A 申請区分 matching neither label circles nothing, and at most
                ' one of the two can be circled.
                If kd1.申請区分 = "申請中" Then
                    .WithCircle = 40
                Else
                    .WithCircle = 0
                End If
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                ' height += 50 makes this box 80 + 50 = 130 high, taller than the two boxes to its
                ' left.
                .height += 50 : .width = 500
            End With

            pdc02 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc02
                .left = .left + 20 : .width = 200 : .NoFrame = True : .Fontsize = 12 : .FontBold = False
                .Text1 = "要支援1"
                ' Compared against 要支援 with a full-width digit, while the printed label uses a
                ' half-width 1.
                If kd1.要介護度 = "要支援１" Then
                    .WithCircle = 50
                Else
                    .WithCircle = 0
                End If
            End With
            pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.右, 1)
            With pdc02
                .width = 50
                .Text1 = "・"
            End With
            pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.右, 1)
            With pdc02
                .width = 200
                .Text1 = "要支援2"
                If kd1.要介護度 = "要支援２" Then
                    .WithCircle = 50
                Else
                    .WithCircle = 0
                End If
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .width = 400 : .Fontsize = 12 : .FontBold = False
                .Text1 = "地域支援事業"
                ' Circled by kd1.地域支援事業, the same flag that chooses between 予防給付 and 地域支援事業 in the
                ' assessment footer.
                If kd1.地域支援事業 Then
                    .WithCircle = 50
                Else
                    .WithCircle = 0
                End If
            End With

            ' On page 1 the column header sits at 570 and the first row at 570 + 70 = 640. The
            ' 支援計画 band above the header starts at 540.
            RefTop = 570
        Else
            RefTop = 50  '継続
        End If

        '２回目以降
        wid1 = 340
        wid2 = 340
        wid3 = 330
        wid4 = 275
        wid5 = 270
        wid6 = 265


        pd = New c印刷_Cell
        '項目
        pdList.Add(pd)
        With pd
            .NoFrame = False
            .Text1 = "目標についての"
            .Text2 = "支援のポイント"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .height = 70 : .width = wid1
            .top = RefTop
        End With

        '支援計画
        pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc01
            .Text1 = "支援計画"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' A 30-high framed band directly above the column header, spanning the printable
            ' width.
            .top = .top - 30
            .height = 30 : .width = printWidth
        End With


        '項目
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = wid2
            .Text1 = ""
        End With
        ' A frameless 6-point copy starting 5 below the header top holds the two-line label. The
        ' third copied line is left empty.
        pdc02 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc02
            .Fontsize = 6 : .FontName = "ＭＳ ゴシック" : .top = .top + 5
            .NoFrame = True : .Text1 = "本人等のセルフケアや家族の支援" : .height = 30
        End With
        pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.下, 1)
        pdc02.Text1 = "・インフォーマルサービス"
        pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.下, 1)
        pdc02.Text1 = ""


        '項目
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = wid3
            .Text1 = ""
        End With
        pdc02 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc02
            .top = .top + 5 : .NoFrame = True : .Text1 = "介護保険サービス" : .height = 30
        End With
        pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.下, 1)
        pdc02.Text1 = "または地域支援事業"

        '項目
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            ' The 事業所 and 期間 headers are copied from this cell and set only their width and text.
            .Fontsize = 15
            .width = wid4
            .Text1 = "サービス種別"
        End With

        '項目
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = wid5
            .Text1 = "事業所"
        End With

        '項目
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .width = wid6
            .Text1 = "期間"
        End With

        '次の開始値をセット（タテ開始位置）
        RefTop = pd.top + pd.height
        ' The header row is 70 high here, and rows start right below it.
        FooterTop = pd.top + pd.height + 1400

    End Sub
    ''' <summary>
    ''' Draws one point row: six framed columns at the header's widths, with each column's lines
    ''' stacked at 40.
    ''' </summary>
    Private Sub PrintPointBody(ByVal printType As Integer, ByVal PageNo As Integer, _
                                ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                                ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        Dim pd1, pd2, pd3 As c印刷_Cell
        Dim wid1, wid2, wid3, wid4, wid5 As Integer
        Dim wargment() As String
        Dim wid6 As Integer
        Dim ktopi, i As Integer

        '項目
        ktopi = RefTop
        wid1 = 340
        wid2 = 340
        wid3 = 330
        wid4 = 275
        wid5 = 270
        wid6 = 265


        ' Column 0 is 支援ポイント. Its element count sets the row height, and RefTop moves by that
        ' frame.
        wargment = StrList(0).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(1)
        End If

        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9
            .FontBold = False : .Text1 = "" : .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If printType = 1 Then
                .top = RefTop
            Else
                .top = RefTop
            End If
            .left = 0 : .height = (wargment.Length - 1) * 40 + 10 : .width = wid1
        End With

        RefTop = pd1.top + pd1.height

        pd2 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd2
            .NoFrame = True : .Text1 = wargment(1)
            ' .left = .left keeps the text at the frame's left edge, with no 1-unit inset as in
            ' the other sections.
            .top = .top + 10 : .left = .left : .height = 40
        End With
        For i = 2 To wargment.Length - 1
            pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.下, 1)
            pd2.Text1 = wargment(i)
        Next

        '項目
        wargment = StrList(1).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(1)
        End If
        pd2 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.右, 1)
        With pd2
            .width = wid2
        End With
        pd3 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd3
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left : .height = 40
        End With
        For i = 2 To wargment.Length - 1
            pd3 = pd3.CellCopy(pd3, pdList, en.印刷セル_コピー方向.下, 1)
            pd3.Text1 = wargment(i)
        Next

        '項目
        wargment = StrList(2).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(1)
        End If
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
        With pd2
            .width = wid3
        End With
        pd3 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd3
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Text in the third column starts 5 left of its frame.
            .top = .top + 10 : .left = .left - 5 : .height = 40
        End With
        For i = 2 To wargment.Length - 1
            pd3 = pd3.CellCopy(pd3, pdList, en.印刷セル_コピー方向.下, 1)
            pd3.Text1 = wargment(i)
        Next

        wargment = StrList(3).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(1)
        End If
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
        With pd2
            .width = wid4
        End With
        pd3 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd3
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left : .height = 40
        End With
        For i = 2 To wargment.Length - 1
            pd3 = pd3.CellCopy(pd3, pdList, en.印刷セル_コピー方向.下, 1)
            pd3.Text1 = wargment(i)
        Next

        wargment = StrList(4).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(1)
        End If
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
        With pd2
            .width = wid5
        End With
        pd3 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd3
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left : .height = 40
        End With
        For i = 2 To wargment.Length - 1
            pd3 = pd3.CellCopy(pd3, pdList, en.印刷セル_コピー方向.下, 1)
            pd3.Text1 = wargment(i)
        Next

        ' The sixth column is the last. Except for column 2, text in this routine starts at each
        ' frame's left edge.
        wargment = StrList(5).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(1)
        End If
        pd2 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
        With pd2
            .width = wid6
        End With
        pd3 = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd3
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left : .height = 40
        End With
        For i = 2 To wargment.Length - 1
            pd3 = pd3.CellCopy(pd3, pdList, en.印刷セル_コピー方向.下, 1)
            pd3.Text1 = wargment(i)
        Next

    End Sub

    ''' <summary>
    ''' On page 1, draws the overall policy and the consent block. Every page gets the page line
    ''' marked □□■.
    ''' </summary>
    Private Sub PrintPointFooter(ByVal printType As Integer, ByVal PageNo As Integer, _
                             ByVal pdList As List(Of c印刷_Cell), ByVal kd1 As cデータ_予防計画書_基本情報1, ByRef FooterTop As Integer, ByVal printWidth As Integer)
        Dim pd, pdc01 As c印刷_Cell
        Dim wargment() As String
        Dim j As Integer
        Dim RefTopWk As Integer
        j = 0 : RefTopWk = FooterTop

        If PageNo = 1 Then
            '総合的な方針
            pd = New c印刷_Cell
            pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 10
                .FontBold = True : .NoFrame = True
                .Text1 = "総合的な方針：生活不活発病の改善・予防のポイント"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' The policy block starts 480 in from the left and runs to the printable
                ' width.
                .left = 480
                ' The block starts at x 480 and runs to printWidth.
                .top = RefTopWk : .height = 50 : .width = printWidth - 480
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .NoFrame = False
                ' A framed box 180 high under the 50-high title.
                .height = 180
            End With
            ' Four lines of 40 in a 180 box: 10 + 4 * 40 = 170.
            wargment = m印刷処理.MakeSentence(総合的な方針, 40, vbCrLf, False)
            ReDim Preserve wargment(4)
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .Fontsize = 9 : .FontBold = False : .NoFrame = True
                .Text1 = wargment(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = .top + 10 : .left = .left + 1 : .height = 40
            End With
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            pdc01.Text1 = wargment(2)
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            pdc01.Text1 = wargment(3)
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            pdc01.Text1 = wargment(4)


            '計画に関する同意
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "計画に関する同意" : .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                .NoFrame = True
                .height = 100
            End With

            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pdc01
                ' The 200-high box holds two frameless 100-high cells: the consent wording, then
                ' the signature line.
                .height = 200
                .NoFrame = False
            End With

            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .height = 100 : .NoFrame = True
                ' The consent wording comes from mCashManager.m初期値情報, not from this record or from
                ' K1Data.
                .Text1 = mCashManager.m初期値情報.予防サービス計画_支援計画表_利用者同意欄文章
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            End With
            pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            With pdc01
                .WithUnderLine = 1
                ' A blank date and signature form on an underline, filled in by hand.
                .Text1 = "平成　　年　　月　　日　　氏名" & Space(30) & "印　"
            End With

        End If

        'ページフッター
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8
            .FontBold = False : .NoFrame = True
            ' □□■ marks the third section. The page line sits at the same spot as in the other two
            ' sections.
            .Text1 = "支援計画表　３／３" & "　□□■" & "　"
            .Text2 = "　　　　　　　　　　- " & CStr(PageNo) & " -"
            .Text3 = サービス計画_共通_印刷Cell.Get個人情報保護用_利用者名(kd1.FK_利用者) & " 様" & Space(2) & "No:" & CStr(kd1.計画書番号)
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .left = 1770 : .width = 0 : .top = 2730 : .height = 50
        End With
    End Sub

    '２分割し、かつ枠もわける
    Public Sub PrintA4_二枚分割(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), ByVal K1Data As cデータ_予防計画書_基本情報1)
        ' First must run before Second. First pads goals to the assessment count, and Second
        ' then pads points and goals to the larger of that and the point count. Example: 3
        ' assessment, 2 goal and 4 point rows give a first part of 3 rows and a second part of
        ' 4.
        PrintA4Doulbe_First(printType, PrintDataListOfList, K1Data)
        ' Second draws its own header on each of its pages, so the second part repeats the
        ' validity period, office block, status boxes and 1年 goal.
        PrintA4Doulbe_Second(printType, PrintDataListOfList, K1Data)
    End Sub


    '一行づつをトップ合わせで印刷
    Public Sub PrintA3_各行を揃えて印刷(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), ByVal K1Data As cデータ_予防計画書_基本情報1)

        ' One sheet per page. Assessment, goal and point columns of the same index print on
        ' one row, so all three lists are padded to the longest.
        Dim KomokuCount(2) As Integer
        Dim w As m印刷処理.c複数行
        Dim RefFooterTop, GyoKaisu As Integer
        Dim StringDataKomoku As New List(Of List(Of m印刷処理.c複数行))
        Dim aYousi1, aYousi2, aYousi3, aYousi4, aYousi5, aYousi6, aYousi7 As Integer
        Dim aYousi8, aYousi9, aYousi10, aYousi11, aYousi12, aYousi13 As Integer
        Dim ChildData As New List(Of m印刷処理.c複数行)
        w = New m印刷処理.c複数行
        Dim pageIndex As Integer
        Dim PrintDataListDataList As List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim pagePrintDataList As List(Of c印刷_Cell)
        Dim width As Short
        Dim refStartTop, refStartTop2, RefWid, StartIndex As Integer
        Dim GyoByte As Integer()
        Dim chk1, chk2 As String
        Dim maxGyoKaisu As Integer = 0
        Dim pageOrder As Integer

        ' Pageデータの高さを揃える
        KomokuCount(0) = _詳細_アセスメント行データ.Length
        KomokuCount(1) = _詳細_目標行データ.Length
        KomokuCount(2) = _詳細_ポイント行データ.Length

        ' pageOrder ends as the largest of the three row counts.
        pageOrder = 0
        ' Example: 3, 5 and 2 rows give 5, and every array is lengthened to 5 below.
        For Each maxTotalStringColumn As Integer In KomokuCount
            If pageOrder < maxTotalStringColumn Then
                pageOrder = maxTotalStringColumn
            End If
        Next

        ' The large-font setting wraps at fewer characters, because the column widths stay the
        ' same.
        If PropIni.計画書_予防_支援計画フォント大 Then
            'アセスメント
            aYousi1 = 13
            aYousi2 = 10
            aYousi3 = 11

            '目標
            aYousi4 = 8
            aYousi5 = 12
            aYousi6 = 9
            aYousi7 = 6

            'ポイント
            aYousi8 = 6
            aYousi9 = 6
            aYousi10 = 6
            aYousi11 = 6
            aYousi12 = 6
            aYousi13 = 6
        Else
            'アセスメント
            aYousi1 = 20
            aYousi2 = 15
            aYousi3 = 17

            '目標
            aYousi4 = 12
            aYousi5 = 18
            aYousi6 = 14
            aYousi7 = 10

            'ポイント
            aYousi8 = 10
            aYousi9 = 10
            aYousi10 = 10
            aYousi11 = 9
            aYousi12 = 9
            aYousi13 = 9
        End If

        '足りない分にブランク
        ReDim Preserve _詳細_アセスメント行データ(pageOrder - 1)
        ReDim Preserve _詳細_目標行データ(pageOrder - 1)
        ReDim Preserve _詳細_ポイント行データ(pageOrder - 1)

        Dim dlt1 As cデータ_予防支援計画_アセスメント行
        Dim dlt2 As cデータ_予防支援計画_目標行
        Dim dlt3 As cデータ_予防支援計画_ポイント行

        ' Runs over pageOrder rows, since all three arrays now share that length.
        For i As Integer = 0 To _詳細_アセスメント行データ.Length - 1
            ChildData = New List(Of m印刷処理.c複数行)
            ' Thirteen columns per row, in a fixed order: 0 to 2 assessment, 3 to 6 goal (課題,
            ' 具体策, 意向, 目標), 7 to 12 support point. The body routines index StrList by these
            ' positions.
            ReDim GyoByte(12)
            maxGyoKaisu = 0
            '- - - - - - - - - - - - - - - - -
            'アセスメント
            '- - - - - - - - - - - - - - - - -
            dlt1 = _詳細_アセスメント行データ(i)
            ' A real row is wrapped column by column. A Nothing slot takes the else branch and
            ' becomes blank columns.
            If dlt1 IsNot Nothing Then
                'アセスメント領域（先頭に改行）
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(vbCr & dlt1.アセスメント題名 & vbCrLf & vbCrLf & dlt1.アセスメント, _
                                              aYousi1, vbCrLf, False)
                GyoByte(0) = w.本文.Length
                ChildData.Add(w)
                ' 本人・家族の意欲・意向
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt1.意欲意向, _
                                              aYousi2, vbCrLf, False)
                GyoByte(1) = w.本文.Length
                ChildData.Add(w)

                ' 領域における課題（背景・原因）
                If dlt1.課題_有無 = "有" Then
                    chk1 = "■有"
                Else
                    chk1 = "□有"
                End If
                If dlt1.課題_有無 = "無" Then
                    chk2 = "■無"
                Else
                    chk2 = "□無"
                End If
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(Space(2) & chk1 & Space(4) & chk2 & vbCrLf & _
                                            dlt1.課題, aYousi3, vbCrLf, False)
                GyoByte(2) = w.本文.Length
                ChildData.Add(w)
            Else
                For si As Integer = 0 To 2
                    w = New m印刷処理.c複数行
                    ' A missing row becomes six empty elements, five blank lines, so it still
                    ' fills its place in the row next to the other blocks.
                    ReDim Preserve w.本文(5)
                    GyoByte(si) = w.本文.Length
                    ChildData.Add(w)
                Next
            End If

            '- - - - - - - - - - - - - - - - -
            '目標
            '- - - - - - - - - - - - - - - - -
            dlt2 = _詳細_目標行データ(i)
            If dlt2 IsNot Nothing Then
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt2.課題, _
                                              aYousi4, vbCrLf, False)
                GyoByte(3) = w.本文.Length
                ChildData.Add(w)
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt2.具体策, _
                                              aYousi5, vbCrLf, False)
                GyoByte(4) = w.本文.Length
                ChildData.Add(w)

                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt2.意向, _
                                              aYousi6, vbCrLf, False)
                GyoByte(5) = w.本文.Length
                ChildData.Add(w)

                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt2.目標, _
                                              aYousi7, vbCrLf, False)
                GyoByte(6) = w.本文.Length
                ChildData.Add(w)
            Else
                For si As Integer = 3 To 6
                    w = New m印刷処理.c複数行
                    ReDim Preserve w.本文(5)
                    GyoByte(si) = w.本文.Length
                    ChildData.Add(w)
                Next
            End If

            '- - - - - - - - - - - - - - - - -
            'ポイント項目
            '- - - - - - - - - - - - - - - - -
            dlt3 = _詳細_ポイント行データ(i)
            If dlt3 IsNot Nothing Then
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt3.支援ポイント, _
                                              aYousi8, vbCrLf, False)
                GyoByte(7) = w.本文.Length
                ChildData.Add(w)

                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt3.インフォーマル, _
                                              aYousi9, vbCrLf, False)
                GyoByte(8) = w.本文.Length
                ChildData.Add(w)

                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt3.介護保険, _
                                              aYousi10, vbCrLf, False)
                GyoByte(9) = w.本文.Length
                ChildData.Add(w)

                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt3.サービス種別, _
                                              aYousi11, vbCrLf, False)
                GyoByte(10) = w.本文.Length
                ChildData.Add(w)

                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt3.事業所, _
                                              aYousi12, vbCrLf, False)
                GyoByte(11) = w.本文.Length
                ChildData.Add(w)

                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt3.期間, _
                                              aYousi13, vbCrLf, False)
                GyoByte(12) = w.本文.Length
                ChildData.Add(w)
            Else
                For si As Integer = 7 To 12
                    w = New m印刷処理.c複数行
                    ReDim Preserve w.本文(5)
                    GyoByte(si) = w.本文.Length
                    ChildData.Add(w)
                Next
            End If

            ' Example: assessment columns of 3, 9 and 2 elements with ten blank columns of 6 give
            ' 9, and every column of the row becomes 9 long.
            For Each gyobytei As Integer In GyoByte
                If gyobytei > maxGyoKaisu Then
                    maxGyoKaisu = gyobytei
                End If
            Next
            ' Rows of up to four elements are raised to six, so every row is at least five
            ' lines tall, including rows made only of blanks. Example with the normal font: 5
            ' * 25 + 10 = 135.
            If maxGyoKaisu <= 4 Then
                maxGyoKaisu = 6
            End If
            For Each w In ChildData
                w.行数 = maxGyoKaisu - 1
            Next
            For Each w In ChildData
                ReDim Preserve w.見出し(maxGyoKaisu - 1)
                ReDim Preserve w.本文(maxGyoKaisu - 1)
            Next
            StringDataKomoku.Add(ChildData)
        Next

        If PropIni.計画書_予防_支援計画フォント大 Then
            ' Rows are paged with 35 and 35 under the large font and 50 and 50 otherwise.
            PrintDataListDataList = m印刷処理.ChangePageList(StringDataKomoku, 35, 35, True)
        Else
            PrintDataListDataList = m印刷処理.ChangePageList(StringDataKomoku, 50, 50, True)
        End If

        width = m印刷処理.PrintableSize.Width

        'pdList==真っ白なページ(Listに複数ページ)　ゼロからスタート
        pagePrintDataList = New List(Of c印刷_Cell)
        '２つ目の枠は意向の列から
        StartIndex = 5
        pageIndex = 0

        For Each PagePrintDataListList As List(Of List(Of m印刷処理.c複数行)) In PrintDataListDataList
            pageIndex += 1
            ' RefWid is written by PrintA4Doulbe_First_Header on each page and read by
            ' PrintA4Doulbe_Second_Header, so the first header must be drawn first.
            pagePrintDataList = New List(Of c印刷_Cell)

            'ページヘッダー印刷
            PrintA4Doulbe_First_Header(printType, pageIndex, K1Data, pagePrintDataList, refStartTop, RefFooterTop, width, RefWid)
            ' Both headers write RefFooterTop. The value from this second header is the one
            ' the footers receive.
            PrintA4Doulbe_Second_Header(printType, pageIndex, K1Data, pagePrintDataList, refStartTop2, RefFooterTop, width, RefWid)

            GyoKaisu = 0
            For Each word As List(Of m印刷処理.c複数行) In PagePrintDataListList
                GyoKaisu += 1
                ' Each block keeps its own running top, refStartTop and refStartTop2. Both
                ' bodies get the same equalized row and use the same line pitch, so their
                ' heights match and the rows stay level across the sheet.
                PrintA4Doulbe_First_Body(printType, pageIndex, pagePrintDataList, refStartTop, word, GyoKaisu, width)
                PrintA4Doulbe_Second_Body(printType, pageIndex, pagePrintDataList, refStartTop2, _
                          word, GyoKaisu, width, RefWid, StartIndex)
            Next

            'ページフッター印刷
            PrintA4Doulbe_First_Footer(printType, pageIndex, pagePrintDataList, K1Data, RefFooterTop, width)
            ' Both footers place their blocks at y 2090: the first from x 0, the second from
            ' RefWid, shifted further when isA3印刷 is set.
            PrintA4Doulbe_Second_Footer(printType, pageIndex, pagePrintDataList, K1Data, RefFooterTop, width, RefWid)

            PrintDataListOfList.Add(pagePrintDataList)
        Next

    End Sub

    '第一分割　最初にアセスメント
    Public Sub PrintA4Doulbe_First(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), ByVal K1Data As cデータ_予防計画書_基本情報1)

        Dim RefFooterTop, GyoKaisu As Integer
        Dim StringData As New List(Of List(Of m印刷処理.c複数行))
        Dim aYousi1, aYousi2, aYousi3, aYousi4, aYousi5 As Integer
        Dim ChildData As New List(Of m印刷処理.c複数行)
        Dim w As New m印刷処理.c複数行
        ' Counts pages here, not rows as in the row-aligned sheet.
        Dim pageOrder As Integer
        Dim PrintDataListDataList As List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim pagePrintDataList As List(Of c印刷_Cell)
        Dim width As Short
        Dim RefTopStart As Integer
        Dim GyoByte As Integer()
        Dim chk1, chk2 As String
        Dim maxGyoKaisu As Integer = 0

        '行数を統一する必要（印刷の配分）
        '多いほうに合わせる
        If _詳細_アセスメント行データ.Length > _詳細_目標行データ.Length Then
            ' Example: 3 assessment rows and 2 goal rows lengthen the goal field to 3, its last
            ' slot Nothing. The field keeps that length after printing.
            ReDim Preserve _詳細_目標行データ(_詳細_アセスメント行データ.Length - 1)
        ElseIf _詳細_アセスメント行データ.Length < _詳細_目標行データ.Length Then
            ReDim Preserve _詳細_アセスメント行データ(_詳細_目標行データ.Length - 1)
        End If

        If PropIni.計画書_予防_支援計画フォント大 Then
            'アセスメント
            aYousi1 = 13
            aYousi2 = 10
            aYousi3 = 11

            '目標
            aYousi4 = 8
            aYousi5 = 12
        Else
            'アセスメント
            aYousi1 = 20
            aYousi2 = 15
            aYousi3 = 17

            '目標
            aYousi4 = 12
            aYousi5 = 18
        End If

        '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
        'アセスメント＋目標（課題・具体策）
        '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%

        Dim dlt1 As cデータ_予防支援計画_アセスメント行
        Dim dlt2 As cデータ_予防支援計画_目標行
        For i As Integer = 0 To _詳細_アセスメント行データ.Length - 1
            ChildData = New List(Of m印刷処理.c複数行)
            ' Columns 0 to 2 are assessment, 3 and 4 the goal's 課題 and 具体策. The goal's 意向 and
            ' 目標 print in the second part.
            ReDim GyoByte(4)
            maxGyoKaisu = 0
            dlt1 = _詳細_アセスメント行データ(i)
            If dlt1 IsNot Nothing Then
                'アセスメント領域（先頭に改行）
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(vbCr & dlt1.アセスメント題名 & vbCrLf & vbCrLf & dlt1.アセスメント, _
                                              aYousi1, vbCrLf, False)
                GyoByte(0) = w.本文.Length
                ChildData.Add(w)

                ' 本人・家族の意欲・意向
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt1.意欲意向, _
                                              aYousi2, vbCrLf, False)
                GyoByte(1) = w.本文.Length
                ChildData.Add(w)

                ' 領域における課題（背景・原因）
                If dlt1.課題_有無 = "有" Then
                    chk1 = "■有"
                Else
                    chk1 = "□有"
                End If
                If dlt1.課題_有無 = "無" Then
                    chk2 = "■無"
                Else
                    chk2 = "□無"
                End If
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(Space(2) & chk1 & Space(4) & chk2 & vbCrLf & _
                                            dlt1.課題, aYousi3, vbCrLf, False)
                GyoByte(2) = w.本文.Length
                ChildData.Add(w)
            Else
                For z As Integer = 0 To 2
                    w = New m印刷処理.c複数行
                    ReDim Preserve w.本文(5)
                    GyoByte(z) = w.本文.Length
                    ChildData.Add(w)
                Next
            End If

            dlt2 = _詳細_目標行データ(i)
            If dlt2 IsNot Nothing Then
                '項目
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt2.課題, _
                                              aYousi4, vbCrLf, False)
                GyoByte(3) = w.本文.Length
                ChildData.Add(w)
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt2.具体策, _
                                              aYousi5, vbCrLf, False)
                GyoByte(4) = w.本文.Length
                ChildData.Add(w)
            Else
                For z As Integer = 3 To 4
                    w = New m印刷処理.c複数行
                    ReDim Preserve w.本文(5)
                    GyoByte(z) = w.本文.Length
                    ChildData.Add(w)
                Next
            End If

            For Each gyobytei As Integer In GyoByte
                If gyobytei > maxGyoKaisu Then
                    maxGyoKaisu = gyobytei
                End If
            Next
            ' With the normal font six elements give 5 * 25 + 10 = 135. With the large font the
            ' same row is 5 * 35 + 10 = 185 high.
            If maxGyoKaisu <= 4 Then
                maxGyoKaisu = 6
            End If
            For Each w In ChildData
                w.行数 = maxGyoKaisu - 1
            Next
            For Each w In ChildData
                ReDim Preserve w.見出し(maxGyoKaisu - 1)
                ReDim Preserve w.本文(maxGyoKaisu - 1)
            Next
            StringData.Add(ChildData)
        Next

        If PropIni.計画書_予防_支援計画フォント大 Then
            PrintDataListDataList = m印刷処理.ChangePageList(StringData, 35, 35, True)
        Else
            PrintDataListDataList = m印刷処理.ChangePageList(StringData, 50, 50, True)
        End If

        width = m印刷処理.PrintableSize.Width

        pagePrintDataList = New List(Of c印刷_Cell)
        pageOrder = 0
        For Each PagePrintDataListList As List(Of List(Of m印刷処理.c複数行)) In PrintDataListDataList

            pageOrder = pageOrder + 1
            pagePrintDataList = New List(Of c印刷_Cell)

            ' Called without RefWid. The right edge the header computes is not needed on the A4
            ' first part.
            PrintA4Doulbe_First_Header(printType, pageOrder, K1Data, pagePrintDataList, RefTopStart, RefFooterTop, width)
            GyoKaisu = 0

            For Each word As List(Of m印刷処理.c複数行) In PagePrintDataListList
                GyoKaisu += 1
                PrintA4Doulbe_First_Body(printType, pageOrder, pagePrintDataList, RefTopStart, word, GyoKaisu, width)
            Next

            'ページフッター印刷
            If pageOrder = 1 Then
                PrintA4Doulbe_First_Footer(printType, pageOrder, pagePrintDataList, K1Data, RefFooterTop, width)
            End If
            PrintDataListOfList.Add(pagePrintDataList)

        Next

    End Sub

    Private Sub PrintA4Doulbe_First_Header(ByVal printType As Integer, ByVal PageNo As Integer, ByVal kd1 As cデータ_予防計画書_基本情報1, _
                             ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByRef FooterTop As Integer, ByVal printWidth As Integer, Optional ByRef RefWid As Integer = 0)
        Dim j As Integer = 0
        Dim pd, pdc01, pdc02 As c印刷_Cell
        ' wariInd is the base for the fixed tops of the title block below.
        Dim wariInd As Integer = 100
        Dim DateSyori, DateKotei As String
        Dim wargment() As String

        ' IsA3 adds the sheet title. The A4 two-page layout has none.
        If m印刷処理.IsA3 Then
            pd = New c印刷_Cell : pdList.Add(pd)
            With pd : .top = 50
                .FontName = "ＭＳ ゴシック" : .Fontsize = 12
                .NoFrame = True : .Text1 = "介護予防サービス・支援計画表"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .width = printWidth
            End With
        End If


        ' Callers number pages from 1, so every page repeats this block, and body rows always
        ' start below it at 570.
        If PageNo >= 1 Then

            pd = New c印刷_Cell : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 8
                .FontBold = True : .WithUnderLine = 1
                .NoFrame = True
                .Text1 = "利用者名" & Space(20) & "様" & Space(3)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' The title block's lines sit at wariInd offsets: 180 for the name, 260 for the
                ' author, 360 for the plan date, 440 for the goal title and 500 for the 1日 box.
                .left = j : .top = wariInd + 80 : .height = 80 : .width = 800
            End With
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9
                ' left += 150 puts the name after the label text. WithUnderLine 0 leaves the
                ' label's underline as the only one on that line.
                .FontBold = False : .WithUnderLine = 0 : .left += 150
                .Text1 = サービス計画_共通_印刷Cell.Get個人情報保護用_利用者名(kd1.FK_利用者)
            End With


            Dim wargmentK As String

            If mAdo.isNullDate(kd1.認定日) Then
                wargmentK = "平成　年　月　日"
            Else
                wargmentK = fc.d日付関係.和暦YMD(kd1.認定日, False)
            End If

            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pdc01
                .WithUnderLine = 1
                .Text1 = "認定年月日" & Space(26)
                ' Placed at a fixed 1270 from j, overriding the position the right copy would
                ' give.
                .left = j + 1270 : .width = 780
            End With
            pdc02 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc02
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                .Text1 = wargmentK
                .left = .left + 200
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .WithUnderLine = 1 : .Text1 = "計画作成者氏名" & Space(30)
                .left = j : .top = wariInd + 160 : .height = 100 : .width = 1580
            End With
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                ' The name is built from Sei and Mei; the three-page header prints 氏名 instead.
                .Text1 = mCashManager.Get職員情報(kd1.計画作成者コード).Sei & " " & mCashManager.Get職員情報(kd1.計画作成者コード).Mei
                .left = .left + 350
            End With

            '計画作成（変更）
            If mAdo.isNullDate(kd1.計画基準日) Then
                DateSyori = "平成　年　月　日"
            Else
                DateSyori = fc.d日付関係.和暦YMD(kd1.計画基準日, False)
            End If
            '計画作成
            If mAdo.isNullDate(kd1.初回作成日) Then
                DateKotei = "平成　年　月　日"
            Else
                DateKotei = fc.d日付関係.和暦YMD(kd1.初回作成日, False)
            End If
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .WithUnderLine = 1 : .Text1 = "計画作成（変更日）" & Space(60)
                .left = j : .top = wariInd + 260 : .height = 100 : .width = 1580
            End With
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
                .Text1 = DateSyori & "　（初回作成日" & DateKotei & "）"
                .left = .left + 330
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10 : .Text1 = "目標とする生活"
                .left = j : .top = wariInd + 340 : .height = 80
                .width = 300
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd : .NoFrame = False : .Text1 = "１日" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = j : .top = wariInd + 400 : .height = 100
                .width = 300
            End With
            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            ' The 1日 box is 1480 wide, so label and box together span 300 + 1480 = 1780.
            With pdc01 : .Text1 = "" : .width = 1480 : End With
            ' The one-day goal wraps at 50, and two lines are kept.
            wargment = m印刷処理.MakeSentence(目標生活_1日, 50, vbCrLf, False)
            ReDim Preserve wargment(2)
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8 : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .FontBold = False : .NoFrame = True
                .Text1 = wargment(1)
                ' Two 30-high lines at 520 and 550 sit inside the 100-high box that starts at 500.
                .top = wariInd + 420 : .left = j + 300 : .height = 30
            End With
            pdc02 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pdc02
                .Text1 = wargment(2)
            End With

            '枠指定用 Top値
            RefTop = 570
        Else
            ' Reached only for page numbers below 1.
            RefTop = 50 '継続
        End If

        ' Column headers are placed on every page, under the title block.
        pd = New c印刷_Cell : pdList.Add(pd)
        With pd
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "アセスメント領域と"
            .Text2 = "現在の状況"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .height = 100 : .width = AsesuWidthDbl
            ' The column header sits 50 below RefTop: from 620 to 720 on every page.
            .left = j : .top = RefTop + 50
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "本人・家族の"
            .Text2 = "意欲・意向"
            .width = IyokuWidthDbl
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "領域における課題"
            .Text2 = "（背景・原因）"
            .width = RyouikiWidthDbl
        End With
        '総合的な課題
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "総合的課題"
            .width = kadaiWidthDbl
        End With
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "　課題に対する目標と"
            .Text2 = "　　具体策の提案"
            .width = MokuhyoWidthDbl
            ' RefWid receives this column's right edge. With the columns placed side by side
            ' from 0, that is 440 + 335 + 370 + 270 + 400 = 1815, and the A3 layouts start the
            ' second block there.
            RefWid = .left + .width
        End With
        '次の開始値をセット（タテ開始位置）
        RefTop = pd.top + pd.height
        ' FooterTop is set 1400 below the header row, but the footers of these layouts place
        ' themselves at a fixed 2090 and do not follow it.
        FooterTop = pd.top + pd.height + 1400

    End Sub

    Private Sub PrintA4Doulbe_First_Body(ByVal printType As Integer, ByVal PageNo As Integer, _
                              ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                              ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        Dim i As Integer
        Dim wargment() As String
        Dim kabenTop As Integer = RefTop

        '項目
        Dim i01, i02, i03 As c印刷_Cell
        Dim HonkiWid As Integer

        ' Line pitch is 35 with the large font and 25 otherwise. Second_Body uses the same
        ' pitch, so rows in the two blocks are equally tall.
        If PropIni.計画書_予防_支援計画フォント大 Then
            HonkiWid = 35
        Else
            HonkiWid = 25
        End If

        ' Only columns 0 to 4 are read. The 13-column rows of the row-aligned A3 sheet can be
        ' passed here as well as the 5-column rows of the A4 first part.
        wargment = StrList(0).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(1)
        End If

        i01 = New c印刷_Cell
        pdList.Add(i01)
        With i01
            .FontName = "ＭＳ ゴシック"
            ' The large font prints at 9 points with a pitch of 35, the normal font at 6 points
            ' with a pitch of 25.
            If PropIni.計画書_予防_支援計画フォント大 Then
                .Fontsize = 9
            Else
                .Fontsize = 6
            End If
            .FontBold = False
            .Text1 = "" : .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            ' Height is n - 1 lines at the pitch, plus 10. Example with the normal font and 6
            ' elements: 5 * 25 + 10 = 135.
            .left = 0 : .height = (wargment.Length - 1) * HonkiWid + 10 : .width = AsesuWidthDbl
        End With

        RefTop = i01.top + i01.height

        '一行目の背景色処理
        If Left(wargment(1), 1) = vbCr Then
            i03 = i01.CellCopy(i01, pdList, en.印刷セル_コピー方向.同位置, 1)
            With i03
                ' The gray band covers the title and the blank line after it: 2 * pitch + 5.
                .height = HonkiWid * 2 + 5 : .BackColor = xData.gグラフィック関係_Data.印刷グレー
            End With
        End If

        i02 = i01.CellCopy(i01, pdList, en.印刷セル_コピー方向.同位置, 1)
        With i02
            .FontBold = False : .NoFrame = True : .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left : .height = HonkiWid
        End With
        For i = 2 To wargment.Length - 1
            i02 = i02.CellCopy(i02, pdList, en.印刷セル_コピー方向.下, 1)
            i02.Text1 = wargment(i)
        Next

        ' Set again to the same value; i01 has not changed since RefTop was last set.
        RefTop = i01.top + i01.height
        '項目
        wargment = StrList(1).本文
        If wargment.Length <= 1 Then
            ' Padding here does not change the row height; only column 0 sets it, and all
            ' columns already share one element count.
            ReDim Preserve wargment(4)
        End If
        ' Each further frame is copied right of the previous one and takes the first frame's
        ' height.
        i01 = i01.CellCopy(i01, pdList, en.印刷セル_コピー方向.右, 1)
        With i01
            .width = IyokuWidthDbl
        End With

        i02 = i01.CellCopy(i01, pdList, en.印刷セル_コピー方向.同位置, 1)
        With i02
            .FontBold = False : .NoFrame = True : .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left + 1 : .height = HonkiWid
        End With
        For i = 2 To wargment.Length - 1
            i02 = i02.CellCopy(i02, pdList, en.印刷セル_コピー方向.下, 1)
            i02.Text1 = wargment(i)
        Next

        '項目
        wargment = StrList(2).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(4)
        End If
        i01 = i01.CellCopy(i01, pdList, en.印刷セル_コピー方向.右, 1)
        With i01
            .width = RyouikiWidthDbl
        End With
        i02 = i01.CellCopy(i01, pdList, en.印刷セル_コピー方向.同位置, 1)
        With i02
            .FontBold = False : .NoFrame = True : .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Text in the third column starts 5 left of its frame, as in the three-page point
            ' rows.
            .top = .top + 10 : .left = .left - 5 : .height = HonkiWid
        End With
        For i = 2 To wargment.Length - 1
            i02 = i02.CellCopy(i02, pdList, en.印刷セル_コピー方向.下, 1)
            i02.Text1 = wargment(i)
        Next

        '項目
        wargment = StrList(3).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(4)
        End If
        i01 = i01.CellCopy(i01, pdList, en.印刷セル_コピー方向.右, 1)
        With i01
            .width = kadaiWidthDbl
        End With
        i02 = i01.CellCopy(i01, pdList, en.印刷セル_コピー方向.同位置, 1)
        With i02
            .FontBold = False : .NoFrame = True : .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left + 1 : .height = HonkiWid
        End With
        For i = 2 To wargment.Length - 1
            i02 = i02.CellCopy(i02, pdList, en.印刷セル_コピー方向.下, 1)
            i02.Text1 = wargment(i)
        Next

        '項目
        wargment = StrList(4).本文
        ' The fifth column pads to index 1 only, where columns 1 to 3 pad to index 4.
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(1)
        End If
        i01 = i01.CellCopy(i01, pdList, en.印刷セル_コピー方向.右, 1)
        With i01
            .width = MokuhyoWidthDbl
        End With

        i02 = i01.CellCopy(i01, pdList, en.印刷セル_コピー方向.同位置, 1)
        With i02
            .FontBold = False : .NoFrame = True : .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left + 1 : .height = HonkiWid
        End With
        For i = 2 To wargment.Length - 1
            i02 = i02.CellCopy(i02, pdList, en.印刷セル_コピー方向.下, 1)
            i02.Text1 = wargment(i)
        Next

    End Sub
    Private Sub PrintA4Doulbe_First_Footer(ByVal printType As Integer, ByVal PageNo As Integer, _
                              ByVal pdList As List(Of c印刷_Cell), ByVal kd1 As cデータ_予防計画書_基本情報1, ByRef FooterTop As Integer, ByVal printWidth As Integer)
        '基本チェックリスト
        Dim pd, pdc01, pdc02, pdc03 As c印刷_Cell
        Dim wargment(), Items(), Results() As String
        Dim jkbn As cデータ_予防_基本チェックリスト
        Dim pointSet() As Boolean
        Dim j As Integer = 0
        Dim RefTopWk As Integer
        RefTopWk = FooterTop
        ' pointSetCnt pins the footer block at y 2090. RefTopWk is overwritten with that value
        ' below, so the block does not follow the header height.
        Dim pointSetCnt As Integer = 2090

        ' The health title is 100 high at 2090. The health box starts under it.
        pdc01 = New c印刷_Cell : pdList.Add(pdc01)
        With pdc01
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9
            .FontBold = True : .NoFrame = True
            .Text1 = "健康状態について"
            .Text2 = "□主治医意見書、健診結果、観察結果等を踏まえた留意点"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = j : .top = pointSetCnt : RefTopWk = .top
            .height = 100 : .width = 300
        End With

        '健康状態について
        pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
        pdList.Add(pdc01)
        With pdc01
            ' The text box is 1170 wide and 100 high, under the title.
            .NoFrame = False : .top = .top : .height = 100 : .width = 1170
        End With

        wargment = m印刷処理.MakeSentence(健康状態, 35, vbCrLf, False)
        ReDim Preserve wargment(3)
        pdc03 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc03
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Three 30-high lines from the box top + 10 end at 10 + 3 * 30 = 100, the box height.
            .top = .top + 10 : .height = 30
        End With
        For n As Integer = 2 To 3
            pdc03 = pdc03.CellCopy(pdc03, pdList, en.印刷セル_コピー方向.下, 1)
            pdc03.Text1 = wargment(n)
        Next

        ' 項目
        pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
        With pdc01
            .Fontsize = 9
            .FontBold = True
            .NoFrame = True
            .Text1 = "基本チェックリストの（該当した質問項目数）／（質問項目数）をお書きください"
            .Text2 = "地域支援事業の場合は必要な事業プログラムの枠内の数字に○印をつけて下さい。"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' 200 below the block start: the 100-high title plus the 100-high text box.
            .top = RefTopWk + 200
            .height = 100 : .width = 300
        End With

        pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
        With pdc01
            .NoFrame = False : .Text1 = "" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top
            ' The first cell of the label row is an empty 180-wide frame, as wide as the 予防給付 cell
            ' below it.
            .height = 100 : .width = 180
        End With

        ' Same order as Results and pointSet below; index k pairs all three.
        Items = New String() _
                {"生活管理", "運動不足", "栄養改善", "口腔内　　ケア", _
                    "閉じこもり予防", "物忘れ予防", "うつ予防"}

        pdc02 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.右, 1)
        With pdc02
            ' Each label is wrapped at 5, and only elements 1 and 2 are shown, as Text1 and Text2.
            wargment = m印刷処理.MakeSentence(Items(0), 5, vbCrLf, False)
            ReDim Preserve wargment(2)
            .Text1 = wargment(1) : .Text2 = wargment(2)
            .BackColor = xData.gグラフィック関係_Data.印刷グレー
        End With

        ' Labels 1 to 6 are each copied right of the previous label and get their own text and
        ' gray fill.
        For k As Integer = 1 To 6
            pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.右, 1)
            wargment = m印刷処理.MakeSentence(Items(k), 5, vbCrLf, False)
            ReDim Preserve wargment(2)
            pdc02.Text1 = wargment(1) : pdc02.Text2 = wargment(2)
            pdc02.BackColor = xData.gグラフィック関係_Data.印刷グレー
        Next

        '予防給付又は地域支援事業
        pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
        With pdc01
            .Fontsize = 10 : .FontBold = True : .NoFrame = False : .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The 予防給付 cell is 150 high, and its three 50-high lines fill it.
            .left = j : .height = 150 : .width = 180
        End With
        pdc03 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc03
            .Fontsize = 8 : .FontBold = False : .NoFrame = True
            .Text1 = "予防給付"
            If Not kd1.地域支援事業 Then
                .WithCircle = 25
            Else
                .WithCircle = 0
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = .left - 5 : .height = 50
        End With
        pdc03 = pdc03.CellCopy(pdc03, pdList, en.印刷セル_コピー方向.下, 1)
        pdc03.Text1 = "または"
        pdc03 = pdc03.CellCopy(pdc03, pdList, en.印刷セル_コピー方向.下, 1)
        pdc03.Text1 = "地域支援事業"

        If kd1.地域支援事業 Then
            pdc03.WithCircle = 25
        Else
            pdc03.WithCircle = 0
        End If

        '基本チェックリスト結果表示
        jkbn = New cデータ_予防_基本チェックリスト
        jkbn.LoadData("T_サービス計画_予防_基本チェックリスト", _
                                String.Format("[FK_計画_基準] = '{0}'", FK_計画_基準), "")
        Results = New String() _
                    {CStr(mAdo.Null2Int(jkbn.生活管理_数)) & "／5", CStr(mAdo.Null2Int(jkbn.運動不足_数)) & "／5", _
                     CStr(mAdo.Null2Int(jkbn.栄養改善_数)) & "／2", CStr(mAdo.Null2Int(jkbn.口腔内_数)) & "／3", _
                     CStr(mAdo.Null2Int(jkbn.閉じこもり_数)) & "／2", CStr(mAdo.Null2Int(jkbn.物忘れ_数)) & "／3", _
                     CStr(mAdo.Null2Int(jkbn.うつ_数)) & "／5"}
        ' The flags are read at print time, in the same order as Items and Results.
        pointSet = New Boolean() {生活管理, 運動不足, 栄養改善, 口腔内ケア, 閉じこもり予防, 物忘れ予防, うつ予防}
        ' k = 0 starts right of the 予防給付 cell; later cells chain to the right of the previous
        ' one.
        For k As Integer = 0 To 6
            If k = 0 Then
                pdc02 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.右, 1)
            Else
                pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.右, 1)
            End If
            pdc02.Text1 = Results(k)
            ' Each result cell's circle is set or cleared here from its own flag.
            If pointSet(k) Then
                pdc02.WithCircle = 50
            Else
                pdc02.WithCircle = 0
            End If
        Next

        ' The page line is drawn only off A3; A3 pages carry none.
        If Not m印刷処理.IsA3 Then
            pd = New c印刷_Cell : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 8
                .FontBold = True : .NoFrame = True
                .Text1 = "支援計画表　１／２" _
         & Space(2) & サービス計画_共通_印刷Cell.Get個人情報保護用_利用者名(kd1.FK_利用者) & " 様" & Space(2) & "No:" & CStr(kd1.計画書番号)
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .left = 1770 : .width = 0 : .top = 2730 : .height = 50
            End With
        End If
    End Sub
    '第二分割　次にポイント項目
    Public Sub PrintA4Doulbe_Second(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), ByVal K1Data As cデータ_予防計画書_基本情報1)

        Dim RefFooterTop, GyoKaisu As Integer
        Dim StringData As New List(Of List(Of m印刷処理.c複数行))
        Dim aYousi4, aYousi5, aYousi6, aYousi7, aYousi8, aYousi9, aYousi10, aYousi11 As Integer
        Dim ChildData As New List(Of m印刷処理.c複数行)
        Dim w As New m印刷処理.c複数行
        Dim pageIndex As Integer
        Dim PrintDataListDataList As List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim pagePrintDataList As List(Of c印刷_Cell)
        Dim width As Short
        Dim RefTop As Integer
        Dim GyoByte As Integer()
        Dim maxGyoKaisu As Integer = 0

        '行数を統一する必要（印刷の配分）
        '多いほうに合わせる
        If _詳細_ポイント行データ.Length > _詳細_目標行データ.Length Then
            ' Example: 4 point rows and 3 goal rows lengthen the goal field to 4. If First already
            ' lengthened the goal field to match the assessments, that longer length is the one
            ' compared here.
            ReDim Preserve _詳細_目標行データ(_詳細_ポイント行データ.Length - 1)
        ElseIf _詳細_ポイント行データ.Length < _詳細_目標行データ.Length Then
            ReDim Preserve _詳細_ポイント行データ(_詳細_目標行データ.Length - 1)
        End If
        If PropIni.計画書_予防_支援計画フォント大 Then
            '目標
            aYousi4 = 9
            aYousi5 = 6

            'ポイント
            aYousi6 = 6
            aYousi7 = 6
            aYousi8 = 6
            aYousi9 = 6
            aYousi10 = 6
            aYousi11 = 6
        Else
            '目標
            aYousi4 = 14
            aYousi5 = 10

            'ポイント
            aYousi6 = 10
            aYousi7 = 10
            aYousi8 = 10
            aYousi9 = 9
            aYousi10 = 9
            aYousi11 = 9
        End If


        '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
        '目標（意向・目標）＋ポイント
        '%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%

        Dim dlt1 As cデータ_予防支援計画_目標行
        Dim dlt2 As cデータ_予防支援計画_ポイント行
        ' Runs over the point array, which after the padding above is as long as the goal array.
        For i As Integer = 0 To _詳細_ポイント行データ.Length - 1
            ChildData = New List(Of m印刷処理.c複数行)
            ' Eight columns: goal 意向, goal 目標, then the six point columns. They match
            ' Second_Body's eight widths with StartIndex 0.
            ReDim GyoByte(7)
            maxGyoKaisu = 0
            dlt1 = _詳細_目標行データ(i)
            If dlt1 IsNot Nothing Then
                '項目
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt1.意向, _
                                              aYousi4, vbCrLf, False)
                GyoByte(0) = w.本文.Length
                ChildData.Add(w)
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt1.目標, _
                                              aYousi5, vbCrLf, False)
                GyoByte(1) = w.本文.Length
                ChildData.Add(w)
            Else
                For z As Integer = 0 To 1
                    w = New m印刷処理.c複数行
                    ReDim Preserve w.本文(5)
                    GyoByte(z) = w.本文.Length
                    ChildData.Add(w)
                Next
            End If

            '項目
            dlt2 = _詳細_ポイント行データ(i)
            If dlt2 IsNot Nothing Then
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt2.支援ポイント, _
                                              aYousi6, vbCrLf, False)
                GyoByte(2) = w.本文.Length
                ChildData.Add(w)
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt2.インフォーマル, _
                                              aYousi7, vbCrLf, False)
                GyoByte(3) = w.本文.Length
                ChildData.Add(w)
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt2.介護保険, _
                                              aYousi8, vbCrLf, False)
                GyoByte(4) = w.本文.Length
                ChildData.Add(w)
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt2.サービス種別, _
                                              aYousi9, vbCrLf, False)
                GyoByte(5) = w.本文.Length
                ChildData.Add(w)
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt2.事業所, _
                                              aYousi10, vbCrLf, False)
                GyoByte(6) = w.本文.Length
                ChildData.Add(w)
                w = New m印刷処理.c複数行
                w.本文 = m印刷処理.MakeSentence(dlt2.期間, _
                                              aYousi11, vbCrLf, False)
                GyoByte(7) = w.本文.Length
                ChildData.Add(w)
            Else
                For z As Integer = 2 To 7
                    w = New m印刷処理.c複数行
                    ReDim Preserve w.本文(5)
                    GyoByte(z) = w.本文.Length
                    ChildData.Add(w)
                Next
            End If

            '@@@@@@@@@@@@@@@@
            '行数を揃えるため
            '@@@@@@@@@@@@@@@@
            For Each gyobytei As Integer In GyoByte
                If gyobytei > maxGyoKaisu Then
                    maxGyoKaisu = gyobytei
                End If
            Next
            ' Same minimum of six elements as the first part, so rows in both parts follow one
            ' height rule.
            If maxGyoKaisu <= 4 Then
                maxGyoKaisu = 6
            End If
            For Each w In ChildData
                w.行数 = maxGyoKaisu - 1
            Next
            For Each w In ChildData
                ReDim Preserve w.見出し(maxGyoKaisu - 1)
                ReDim Preserve w.本文(maxGyoKaisu - 1)
            Next
            StringData.Add(ChildData)
        Next

        If PropIni.計画書_予防_支援計画フォント大 Then
            ' Paged with the same arguments as the first part.
            PrintDataListDataList = m印刷処理.ChangePageList(StringData, 35, 35, True)
        Else
            PrintDataListDataList = m印刷処理.ChangePageList(StringData, 50, 50, True)
        End If

        width = m印刷処理.PrintableSize.Width

        'pdList==真っ白なページ(Listに複数ページ)　ゼロからスタート
        pagePrintDataList = New List(Of c印刷_Cell)
        pageIndex = 0
        For Each PagePrintDataListList As List(Of List(Of m印刷処理.c複数行)) In PrintDataListDataList
            pageIndex += 1
            'ページヘッダー印刷
            pagePrintDataList = New List(Of c印刷_Cell)

            ' RefWid 0: on its own pages the second part starts at the left edge.
            PrintA4Doulbe_Second_Header(printType, pageIndex, K1Data, pagePrintDataList, RefTop, RefFooterTop, width, 0)

            GyoKaisu = 0
            '行印刷...pagePrintDataListに１行分を印刷
            For Each word As List(Of m印刷処理.c複数行) In PagePrintDataListList
                GyoKaisu += 1

                ' RefWid 0 and StartIndex 0: the block starts at the left edge and reads columns 0
                ' to 7 of each row.
                PrintA4Doulbe_Second_Body(printType, pageIndex, pagePrintDataList, RefTop, _
                        word, GyoKaisu, width, 0, 0)
            Next

            'ページフッター印刷
            PrintA4Doulbe_Second_Footer(printType, pageIndex, pagePrintDataList, K1Data, RefFooterTop, width, 0)

            PrintDataListOfList.Add(pagePrintDataList)
        Next

    End Sub

    Private Sub PrintA4Doulbe_Second_Header(ByVal printType As Integer, ByVal PageNo As Integer, ByVal kd1 As cデータ_予防計画書_基本情報1, _
                             ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByRef FooterTop As Integer, ByVal printWidth As Integer, Optional ByVal RefWid As Integer = 0)
        ' j is the horizontal offset of the whole block: 0 on the A4 second part, RefWid on
        ' A3.
        Dim j As Integer = RefWid
        Dim pd, pdc, pdc01, pdc02 As c印刷_Cell
        Dim wargment(), honkiM() As String
        Dim wariInd As Integer = 100
        Dim JK As cCashJigyosyo
        Dim OzaliX As Integer
        Dim DatimeFrom, DatimeTo, DatimeBlank As String

        If PageNo >= 1 Then
            ' The empty form used for either end of the validity period when that date is null.
            DatimeBlank = "　　　年　月　日"
            If mAdo.isNullDate(kd1.有効FROM) Then
                DatimeFrom = DatimeBlank
            Else
                DatimeFrom = fc.d日付関係.和暦YMD(kd1.有効FROM, False)
            End If

            If mAdo.isNullDate(kd1.有効TO) Then
                DatimeTo = DatimeBlank
            Else
                DatimeTo = fc.d日付関係.和暦YMD(kd1.有効TO, False)
            End If
            pd = New c印刷_Cell : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8 : .FontBold = True : .WithUnderLine = 1
                .NoFrame = True
                .Text1 = "認定の有効期間" & Space(45)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' The validity label sits at 180 and is 780 wide, like the 認定年月日 label of the
                ' first header.
                .left = j : .top = wariInd + 80 : .height = 80 : .width = 780
            End With

            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01 : .Fontsize = 9 : .FontBold = False
                ' The dates start 220 right of the label's left edge.
                .Text1 = DatimeFrom & " ～ " & DatimeTo : .left = .left + 220
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pd
                .Text1 = "委託の場合：計画作成事業者"
                .Text2 = "・事業所及び所在地(連絡先):"
                ' The 委託 block is indented 50 from j and starts at 260.
                .left = j + 50 : .top = wariInd + 160
                .height = 150
                .width = 420
            End With

            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pdc01
                ' The office name is raised 20 above the 委託 label's top.
                .top = .top - 20
                .Fontsize = 9 : .FontBold = False
                .Text1 = mBrivariaModule.Get事業所名称_サービス種別(kd1.支援事業所_番号, en_ServiceSyubetu.居宅介護支援)
                .height = 40
            End With

            JK = mBrivariaModule.Get事業所情報From番号(kd1.支援事業所_番号, en_ServiceSyubetu.居宅介護支援)
            honkiM = New String() {"〒", JK.住所_郵便番号, "　", JK.住所_都道府県, JK.住所_市区町村, JK.住所_その他, JK.住所_その他2}
            wargment = m印刷処理.MakeSentence(String.Concat(honkiM), 40, vbCrLf, False)
            ReDim Preserve wargment(3)

            ' The address is copied from the office-name cell, pdc01, so it follows that cell
            ' rather than the 委託 label.
            pdc = pd.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
            With pdc
                .Fontsize = 8
                .Text1 = wargment(1)
                .Text2 = wargment(2)
                .Text3 = wargment(3)
                .height = 90
            End With
            pdc = pd.CellCopy(pdc, pdList, en.印刷セル_コピー方向.下, 1)
            With pdc
                .height = 30
                .Text1 = "電話番号:" & JK.TEL
            End With
            '線
            pdc = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            With pdc
                .top = .top + 10
                .AttrLine = True
                .width = 1600 : .height = 0
            End With


            ' The center label sits at 400, 50 in from j, across 1580.
            pd = New c印刷_Cell : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8 : .FontBold = True : .NoFrame = True
                .Text1 = "担当地域包括支援センター：" & Space(78)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                '左、上、長、幅
                .left = j + 50 : .top = wariInd + 300 : .height = 100
                .width = 1580
            End With

            ' A second rule, copied below the first and lowered a further 45.
            pdc = pdc.CellCopy(pdc, pdList, en.印刷セル_コピー方向.下, 1)
            With pdc
                .top = .top + 45
                .AttrLine = True
                .width = 1600 : .height = 0
            End With

            pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc01
                .Fontsize = 9 : .FontBold = False
                .Text1 = Get包括名称FromKey(kd1.包括_名称)
                .left = .left + 500
            End With

            ' Status frames start 935 from j and are 200, 200, 300 and 180 wide. The labels
            ' below sit at 935, 1140, 1355 and 1665 from j, one group inside each frame.
            OzaliX = 935

            '初回、紹介、継続の枠
            pd = New c印刷_Cell : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10 : .FontBold = True : .NoFrame = False : .Text1 = ""
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' The frames sit at 160. The first two are 80 high and 200 wide; the last two are
                ' 100 high.
                .left = j + OzaliX : .top = wariInd + 60 : .height = 80 : .width = 200
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .Text1 = ""
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .Text1 = ""
                .width = 300 : .height = 100
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .Text1 = ""
                .width = 180
            End With

            '初回、紹介、継続
            pd = New c印刷_Cell : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7 : .FontBold = True : .NoFrame = True
                .Text1 = "初回"
                If kd1.初回 Then
                    .WithCircle = 20
                Else
                    .WithCircle = 0
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                ' The 60-wide labels and 10-wide dots chain right from the first frame's left
                ' edge.
                .left = j + OzaliX : .top = wariInd + 60 : .height = 80 : .width = 60
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd : .Text1 = "・" : .width = 10 : End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd : .Text1 = "紹介" : .width = 60
                If kd1.紹介 Then
                    .WithCircle = 20
                Else
                    .WithCircle = 0
                End If
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd : .Text1 = "・" : .width = 10 : End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd : .Text1 = "継続" : .width = 60
                If kd1.継続 Then
                    .WithCircle = 20
                Else
                    .WithCircle = 0
                End If
            End With

            '認定済み、申請中
            pd = New c印刷_Cell : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7 : .FontBold = True : .NoFrame = True
                .Text1 = "認定済"
                ' InStr accepts any 申請区分 that contains the text, such as 認定済み.
                If InStr(kd1.申請区分, "認定済") > 0 Then
                    .WithCircle = 30
                Else
                    .WithCircle = 0
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = j + OzaliX + 205 : .top = wariInd + 60 : .height = 80 : .width = 90
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd : .Text1 = "・" : .width = 20 : End With


            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd : .Text1 = "申請中" : .width = 90
                If InStr(kd1.申請区分, "申請中") > 0 Then
                    .WithCircle = 30
                Else
                    .WithCircle = 0
                End If
            End With
            '要支援１、要支援2、地域支援事業
            pd = New c印刷_Cell : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9 : .FontBold = True : .NoFrame = True
                .Text1 = "要支援1"
                ' Full-width digits. A 要介護度 written with a half-width 1 or 2 is not circled.
                If InStr(kd1.要介護度, "支援１") > 0 Then
                    .WithCircle = 30
                Else
                    .WithCircle = 0
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = j + OzaliX + 205 + 215 : .top = wariInd + 60 : .height = 100 : .width = 120
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd : .Text1 = "・" : .width = 30 : End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd : .Text1 = "要支援2" : .width = 120
                If InStr(kd1.要介護度, "支援２") > 0 Then
                    .WithCircle = 30
                Else
                    .WithCircle = 0
                End If
            End With

            pd = New c印刷_Cell : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7 : .FontBold = True : .NoFrame = True
                .Text1 = "地域支援事業"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = j + OzaliX + 205 + 215 + 310 : .top = wariInd + 60 : .height = 100 : .width = 120
                If kd1.地域支援事業 Then
                    .WithCircle = 30
                Else
                    .WithCircle = 0
                End If
            End With

            '１年
            pd = New c印刷_Cell : pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10 : .FontBold = True : .NoFrame = False
                .Text1 = "１年"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                ' The 1年 label box sits at 500, 300 wide and 100 high.
                .left = j : .top = wariInd + 400 : .height = 100 : .width = 300
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                ' 300 + 1515 = 1815, the same total as the eight second-block column widths.
                .Text1 = "" : .width = 1515
            End With
            wargment = m印刷処理.MakeSentence(目標生活_1年, 50, vbCrLf, False)
            ReDim Preserve wargment(2)
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .FontBold = False : .NoFrame = True
                .Text1 = wargment(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' Two 30-high lines at 520 and 550, like the 1日 goal in the first header.
                .top = wariInd + 420 : .left = j + 300 : .height = 30
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            pd.Text1 = wargment(2)
            ' The condition holds for every page numbered from 1. Rows therefore start at 570 + 50
            ' + 100 = 720 on every page, level with the first header.
            RefTop = 570  '目標とする生活 まで
        Else
            RefTop = 50  '継続
        End If

        pd = New c印刷_Cell : pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7 : .FontBold = False : .NoFrame = False
            ' RefTop + 50, the same as First_Header, so both header rows are level.
            .top = RefTop + 50
            .left = j
            .Text1 = "具体策についての意向"
            .Text2 = "本人・家族"
            .width = IkouDblWid : .height = 100
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        '目標
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd : .Fontsize = 8
            .Text1 = "目標" : .width = MokuhyouDblWid
        End With

        '支援計画
        pdc02 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pdc02
            .Text1 = "支援計画"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The band spans the six point columns: 225 + 225 + 230 + 200 + 200 + 200 = 1280.
            .height = 30 : .width = PointDblWid + InformalDblWid + SeiviceDblWid + SyubetuDblWid + JigyosyoDblWid + KikanDblWid
        End With


        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Text1 = "目標についての"
            .Text2 = "支援のポイント"
            ' Point headers start 30 lower and are 70 high, leaving room for the band. Their
            ' bottom equals the other headers': top + 30 + 70 = top + 100, so RefTop ends at
            ' the same y as in First_Header.
            .top = .top + 30 : .height = 70
            .width = PointDblWid
        End With


        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd : .width = InformalDblWid : End With

        ' Three 5-point lines, 23 high each, starting 5 below the header top.
        pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc01
            .top = .top + 5 : .NoFrame = True : .Fontsize = 5 : .Text1 = "本人等のセルフケア"
            .height = 23
        End With

        pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
        pdc01.Text1 = "や家族の支援・イン"

        pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
        pdc01.Text1 = "フォーマルサービス"

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd : .width = SeiviceDblWid : End With

        pdc01 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc01
            .top = .top + 5 : .Fontsize = 5 : .NoFrame = True : .Text1 = "介護保険サービス"
            .height = 23
        End With
        pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
        pdc01.Text1 = "または"

        pdc01 = pdc01.CellCopy(pdc01, pdList, en.印刷セル_コピー方向.下, 1)
        pdc01.Text1 = "地域支援事業"

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .Fontsize = 8 : .width = SyubetuDblWid : .Text1 = "サービス種別"
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd : .width = JigyosyoDblWid : .Text1 = "事業所" : End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd : .width = KikanDblWid : .Text1 = "期間" : End With


        '次の開始値をセット（タテ開始位置）
        RefTop = pd.top + pd.height
        FooterTop = pd.top + pd.height + 1400
    End Sub

    Private Sub PrintA4Doulbe_Second_Body(ByVal printType As Integer, ByVal PageNo As Integer, _
                                ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                                ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer, Optional ByVal RefWid As Integer = 0, Optional ByVal StartIndex As Integer = 0)
        ' w here is the line pitch, 35 or 25, not a c複数行.
        Dim w, i As Integer
        ' cnt_m is the left edge of the block.
        Dim cnt_m As Integer = RefWid
        Dim Items() As Integer
        Dim i01, i02 As c印刷_Cell
        Dim wargment() As String
        Dim kabenTop As Integer = RefTop
        Dim i1 As Integer

        '列幅
        Items = New Integer() _
                    {IkouDblWid, MokuhyouDblWid, PointDblWid, InformalDblWid, SeiviceDblWid, _
                     SyubetuDblWid, JigyosyoDblWid, KikanDblWid}

        If PropIni.計画書_予防_支援計画フォント大 Then
            w = 35
        Else
            w = 25
        End If
        ' StrList needs at least StartIndex + 8 entries, in this order: goal 意向, goal 目標, then
        ' the six point columns. StartIndex is 5 on the row-aligned A3 sheet and 0 on the A4
        ' second part.
        wargment = StrList(StartIndex).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(1)
        End If

        i01 = New c印刷_Cell : pdList.Add(i01)
        With i01
            .FontName = "ＭＳ ゴシック"
            If PropIni.計画書_予防_支援計画フォント大 Then
                .Fontsize = 9
            Else
                .Fontsize = 6
            End If
            .FontBold = False
            .Text1 = "" : .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            ' Only this first cell's height moves RefTop. The other columns have the same
            ' element count, so their cells end at the same height.
            .left = cnt_m : .height = (wargment.Length - 1) * w + 10 : .width = Items(0)
        End With

        ' Text cells start 10 below the frame top at the frame's left edge, one per element from
        ' index 1.
        i02 = i01.CellCopy(i01, pdList, en.印刷セル_コピー方向.同位置, 1)
        With i02
            .FontBold = False : .NoFrame = True : .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left : .height = w
        End With
        For i = 2 To wargment.Length - 1
            i02 = i02.CellCopy(i02, pdList, en.印刷セル_コピー方向.下, 1)
            i02.Text1 = wargment(i)
        Next

        'RefTopを全体に書き込み
        RefTop = i01.top + i01.height

        ' i1 - StartIndex maps the shifted index back to 1 to 7, which pairs each column with
        ' its width in Items.
        For i1 = 1 + StartIndex To 7 + StartIndex
            '項目
            wargment = StrList(i1).本文
            If wargment.Length <= 1 Then
                ' Short results in the other columns are padded to five elements. This does
                ' not change the row height, which only the first column sets.
                ReDim Preserve wargment(4)
            End If
            ' Each column's frame is copied right of the previous frame and keeps the first
            ' frame's height.
            i01 = i01.CellCopy(i01, pdList, en.印刷セル_コピー方向.右, 1)
            With i01
                ' Example with StartIndex 5: i1 runs 6 to 12, and the widths Items(1) to Items(7)
                ' are used, MokuhyouDblWid first and KikanDblWid last.
                .width = Items(i1 - StartIndex)
            End With
            i02 = i01.CellCopy(i01, pdList, en.印刷セル_コピー方向.同位置, 1)
            With i02
                .FontBold = False : .NoFrame = True : .Text1 = wargment(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = .top + 10
                .left = .left : .height = w
            End With
            For i = 2 To wargment.Length - 1
                i02 = i02.CellCopy(i02, pdList, en.印刷セル_コピー方向.下, 1)
                i02.Text1 = wargment(i)
            Next

        Next

    End Sub
    Private Sub PrintA4Doulbe_Second_Footer(ByVal printType As Integer, ByVal PageNo As Integer, _
                             ByVal pdList As List(Of c印刷_Cell), ByVal kd1 As cデータ_予防計画書_基本情報1, ByRef FooterTop As Integer, ByVal printWidth As Integer, Optional ByVal RefWid As Integer = 0)
        ' HeightBig, HeightKomoku and HeightSyori are used below as font sizes. GyoHeightAdd
        ' adds to each text line's height.
        Dim HeightBig, HeightKomoku, HeightSyori, HoushinHeight, GyoHeightAdd, SougouLeft, SougouHeight As Integer
        ' Nhidari, the block's left edge, starts at RefWid.
        Dim Nhidari As Integer = RefWid
        Dim pdc02, pdc03, pdc04 As c印刷_Cell
        Dim wargment() As String
        Dim RefTopWk As Integer = FooterTop
        Dim pointSetCnt As Integer

        ' Both footer blocks sit at the fixed y 2090; FooterTop is not read.
        pointSetCnt = 2090
        HeightBig = 6
        HeightKomoku = 7
        HeightSyori = 7
        HoushinHeight = 100
        Dim IkenWid As Integer
        ' pointWid, IkenWid and SougouWid are the A4 widths of the policy, opinion and
        ' overall-policy boxes. The A3 branch below widens each.
        Dim pointWid As Integer = 900
        GyoHeightAdd = 0
        SougouLeft = 930
        SougouHeight = 140
        Dim SougouWid As Integer = 890
        IkenWid = 650

        ' isA3印刷 is this object's own flag, set by the caller. The title and the page line
        ' follow m印刷処理.IsA3 instead. On A3 the block moves 330 left of RefWid and widens; with
        ' RefWid 1815 it starts at 1485.
        If isA3印刷 Then
            ' Example on A3 with RefWid 1815: the block starts at 1485, and the 1200-wide policy
            ' box ends at 2685, before the overall-policy block at 2705.
            Nhidari = Nhidari - 330
            HeightBig = 8
            HeightKomoku = 9
            HeightSyori = 8
            HoushinHeight = HoushinHeight + 20
            pointWid = 1200
            IkenWid = 950
            GyoHeightAdd = GyoHeightAdd + 5
            SougouLeft = SougouLeft + 290
            SougouHeight = SougouHeight + 20
            SougouWid = SougouWid + 280
        End If

        '@@@@@@@@@@@@@@@@@@@@@@@@@@@
        '本来行うべき支援が実施できない場合
        pdc02 = New c印刷_Cell : pdList.Add(pdc02)
        With pdc02
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9
            .FontBold = True : .NoFrame = True
            .Text1 = "【本来行うべき支援が実施できない場合】"
            .Text2 = " 妥当な支援の実施に向けた方針"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = Nhidari
            ' The title is 90 high at 2090, and the policy box is copied below it.
            .top = pointSetCnt : .height = 90 : .width = 300
        End With


        pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.下, 1)
        With pdc02
            .NoFrame = False : .height = HoushinHeight : .width = pointWid
        End With

        wargment = m印刷処理.MakeSentence(今後の方針, 40, vbCrLf, False)
        ReDim Preserve wargment(3)
        pdc04 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' pdc04, copied just before this, keeps the frame of the box. pdc02 itself becomes the
        ' first text line, and later lines chain down from it.
        With pdc02
            .Fontsize = HeightBig : .FontBold = False : .NoFrame = True
            .top = .top + 5
            .Text1 = wargment(1)
            ' .left = Nhidari resets the left edge. Each text line is 30 high, or 35 on A3.
            .left = Nhidari : .height = 30 + GyoHeightAdd
        End With

        pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.下, 1)
        pdc02.Text1 = wargment(2)
        pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.下, 1)
        pdc02.Text1 = wargment(3)

        '地域包括支援センター
        pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.下, 1)
        With pdc02
            .Fontsize = 9
            .NoFrame = False
            .Text1 = "地域包括" : .Text2 = "支援センター"
            ' The center box is placed 40 below the third text line of the policy box.
            .top = .top + 40 : .height = 310 : .width = 250
        End With

        '包括の意見
        pdc03 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.右, 1)
        With pdc03
            ' The opinion box is 210 high and the stamp box below it 100: together 310, the height
            ' of the center label box.
            .width = IkenWid : .height = 210
        End With

        '意見　header
        pdc04 = pdc03.CellCopy(pdc03, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc04
            .Fontsize = 9
            .Text1 = "【意見】"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .height = 50
        End With

        wargment = m印刷処理.MakeSentence(包括_意見, 20, vbCrLf, False)
        ReDim Preserve wargment(4)
        pdc04 = pdc04.CellCopy(pdc04, pdList, en.印刷セル_コピー方向.下, 1)
        With pdc04
            .height = 30 + GyoHeightAdd
            .NoFrame = True : .FontBold = False : .Fontsize = HeightKomoku
            .Text1 = wargment(1)
        End With
        pdc04 = pdc04.CellCopy(pdc04, pdList, en.印刷セル_コピー方向.下, 1)
        pdc04.Text1 = wargment(2)
        pdc04 = pdc04.CellCopy(pdc04, pdList, en.印刷セル_コピー方向.下, 1)
        pdc04.Text1 = wargment(3)

        pdc03 = pdc03.CellCopy(pdc03, pdList, en.印刷セル_コピー方向.下, 1)
        With pdc03
            .width = IkenWid : .height = 100
        End With

        '確認印
        pdc03 = pdc03.CellCopy(pdc03, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc03
            .NoFrame = True
            .Fontsize = 7
            .Text1 = "【確認印】"
            .height = 50
        End With

        '確認印
        pdc03 = pdc03.CellCopy(pdc03, pdList, en.印刷セル_コピー方向.下, 1)
        With pdc03
            If PropIni.予防支援計画表_確認印印刷しない = False Then
                .Text1 = Get包括名称FromKey(kd1.包括_名称)
                .Fontsize = HeightSyori
            End If
        End With

        '－－－－－－－－－－－－－－－－－－－－－－－－
        '総合的な方針：生活不活発病の改善・予防のポイント
        '－－－－－－－－－－－－－－－－－－－－－－－－
        pdc02 = New c印刷_Cell : pdList.Add(pdc02)
        With pdc02
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9
            .FontBold = True : .NoFrame = True
            .Text1 = "総合的な方針：生活不活発病の改善・予防のポイント"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The policy block starts 930 right of the footer's left edge: at 930 on the A4
            ' second part, and at 1485 + 1220 = 2705 on A3.
            .left = Nhidari + SougouLeft
            .top = pointSetCnt : .height = 50 : .width = 300
        End With

        pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.下, 1)
        With pdc02
            ' Only this box in the file gets a bold frame.
            .NoFrame = False : .FrameBold = 5
            .Text1 = "" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .height = SougouHeight : .width = SougouWid
        End With

        wargment = m印刷処理.MakeSentence(総合的な方針, 40, vbCrLf, False)
        ReDim Preserve wargment(4)
        pdc04 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc04
            .Fontsize = HeightBig : .FontBold = False : .NoFrame = True
            .Text1 = wargment(1)
            .top = .top + 10
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Four lines of 30 from the top + 10 fill 130 of the 140 box on A4. On A3, four lines
            ' of 35 fill 150 of 160.
            .height = 30 + GyoHeightAdd
        End With
        For n As Integer = 2 To 4
            pdc04 = pdc04.CellCopy(pdc04, pdList, en.印刷セル_コピー方向.下, 1)
            pdc04.Text1 = wargment(n)
        Next

        '計画に関する同意
        pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.下, 1)
        With pdc02
            .Fontsize = 9 : .FontBold = True : .NoFrame = True
            .Text1 = "計画に関する同意" : .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .height = 60
            .width = 300
        End With

        pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.下, 1)
        With pdc02
            .Fontsize = 10 : .FontBold = True : .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The consent box is 280 high and 870 wide.
            .height = 280 : .width = 870
        End With

        pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc02
            .Fontsize = 8 : .FontBold = True : .NoFrame = True
            .Text1 = mCashManager.m初期値情報.予防サービス計画_支援計画表_利用者同意欄文章
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = .left + 10
            .top = .top + 50
            .height = 60 : .width = 870
        End With

        pdc02 = pdc02.CellCopy(pdc02, pdList, en.印刷セル_コピー方向.下, 1)
        With pdc02
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7 : .FontBold = True : .WithUnderLine = 1 : .NoFrame = True
            .Text1 = "平成　　年　　月　　日　氏名" & Space(34) & "印"
            .top = .top + 50
            .height = 60 : .width = 870
        End With


        ' Drawn only off A3. A3 pages get no page line, as in the first footer.
        If Not m印刷処理.IsA3 Then
            pdc02 = New c印刷_Cell : pdList.Add(pdc02)
            With pdc02
                .FontName = "ＭＳ ゴシック" : .Fontsize = 8
                .FontBold = True : .NoFrame = True
                .Text1 = "支援計画表　２／２" & Space(2) & サービス計画_共通_印刷Cell.Get個人情報保護用_利用者名(kd1.FK_利用者) & " 様" & Space(2) & "No:" & CStr(kd1.計画書番号)
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .left = 1770 : .top = 2730 : .height = 50 : .width = 0
            End With
        End If

    End Sub


    ''' <summary>
    ''' Looks up the office by its key and returns its name for the 地域包括支援センター service type.
    ''' </summary>
    Private Function Get包括名称FromKey(ByVal Key As String) As String
        ' Get_サービス事業所情報_PK_Key must return an object for the key, since GetKobetuMeisyo is called
        ' on its result without a check.
        Dim jk As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(Key)
        Get包括名称FromKey = jk.GetKobetuMeisyo(en_ServiceSyubetu.地域包括支援センター)
    End Function

    'A3：項目ごとにページ分割し、枠を揃えて印刷
    Public Sub PrintA3_通常(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), ByVal K1Data As cデータ_予防計画書_基本情報1)

        ' Pages each block (assessment, goal, point) on its own, so rows are not aligned
        ' across blocks. The page count follows the longest block, and a block with no rows
        ' left leaves its columns empty on later pages. Column frames are still drawn down to
        ' the lowest block on every page.
        Dim LstListList_KmMbP() As List(Of List(Of m印刷処理.c複数行))
        Dim lstListList_KmMbPi() As List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim PCountMax, RefFooterTop As Integer
        Dim StringDataA, StringDataM, StringDataP As List(Of List(Of m印刷処理.c複数行))
        Dim aYousi1, aYousi2, aYousi3, aYousi4, aYousi5, aYousi6, aYousi7 As Integer
        Dim aYousi8, aYousi9, aYousi10, aYousi11, aYousi12, aYousi13 As Integer

        ' Same wrap lengths as the row-aligned sheet, for both font settings.
        If PropIni.計画書_予防_支援計画フォント大 Then
            aYousi1 = 13
            aYousi2 = 10
            aYousi3 = 11

            aYousi4 = 8
            aYousi5 = 12
            aYousi6 = 9
            aYousi7 = 6

            aYousi8 = 6
            aYousi9 = 6
            aYousi10 = 6
            aYousi11 = 6
            aYousi12 = 6
            aYousi13 = 6
        Else
            aYousi1 = 20
            aYousi2 = 15
            aYousi3 = 17

            aYousi4 = 12
            aYousi5 = 18
            aYousi6 = 14
            aYousi7 = 10

            aYousi8 = 10
            aYousi9 = 10
            aYousi10 = 10
            aYousi11 = 9
            aYousi12 = 9
            aYousi13 = 9
        End If

        StringDataA = New List(Of List(Of m印刷処理.c複数行))
        Dim KomokuTotalWid, aWid As Integer
        Dim ChildData As New List(Of m印刷処理.c複数行)
        Dim w As New m印刷処理.c複数行
        Dim pagePrintDataList As List(Of c印刷_Cell)
        Dim width As Short
        Dim RefTopA, RefTopB, RefWid As Integer
        Dim GyoByte As Integer()
        Dim chk1, chk2 As String
        Dim maxGyoKaisu As Integer = 0

        '- - - - - - - - - - - - - - - - -
        'アセスメント
        '- - - - - - - - - - - - - - - - -
        For Each dlt1 As cデータ_予防支援計画_アセスメント行 In _詳細_アセスメント行データ
            ChildData = New List(Of m印刷処理.c複数行)
            ReDim GyoByte(2)
            maxGyoKaisu = 0

            '先頭に改行
            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(vbCr & dlt1.アセスメント題名 & vbCrLf & vbCrLf & dlt1.アセスメント, _
                                          aYousi1, vbCrLf, False)
            GyoByte(0) = w.本文.Length
            ChildData.Add(w)

            ' 本人・家族の意欲・意向
            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt1.意欲意向, _
                                          aYousi2, vbCrLf, False)
            GyoByte(1) = w.本文.Length
            ChildData.Add(w)

            ' 領域における課題（背景・原因）
            If dlt1.課題_有無 = "有" Then
                chk1 = "■有"
            Else
                chk1 = "□有"
            End If
            If dlt1.課題_有無 = "無" Then
                chk2 = "■無"
            Else
                chk2 = "□無"
            End If
            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(Space(2) & chk1 & Space(4) & chk2 & vbCrLf & _
                                        dlt1.課題, aYousi3, vbCrLf, False)
            GyoByte(2) = w.本文.Length
            ChildData.Add(w)

            ' Short rows are not raised to six elements here, unlike the row-aligned sheets, so
            ' each block's rows keep their own height.
            For Each gyobytei As Integer In GyoByte
                If gyobytei > maxGyoKaisu Then
                    maxGyoKaisu = gyobytei
                End If
            Next
            For Each w In ChildData
                w.行数 = maxGyoKaisu - 1
            Next
            For Each w In ChildData
                ReDim Preserve w.見出し(maxGyoKaisu - 1)
                ReDim Preserve w.本文(maxGyoKaisu - 1)
            Next
            StringDataA.Add(ChildData)
        Next

        '- - - - - - - - - - - - - - - - -
        '目標
        '- - - - - - - - - - - - - - - - -
        StringDataM = New List(Of List(Of m印刷処理.c複数行))
        ' Each array must be set and hold no Nothing entries, since every entry's fields are read.
        For Each dlt2 As cデータ_予防支援計画_目標行 In _詳細_目標行データ
            ChildData = New List(Of m印刷処理.c複数行)
            ReDim GyoByte(3)
            maxGyoKaisu = 0
            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt2.課題, aYousi4, vbCrLf, False)
            GyoByte(0) = w.本文.Length
            ChildData.Add(w)
            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt2.具体策, aYousi5, vbCrLf, False)
            GyoByte(1) = w.本文.Length
            ChildData.Add(w)
            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt2.意向, aYousi6, vbCrLf, False)
            GyoByte(2) = w.本文.Length
            ChildData.Add(w)
            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt2.目標, aYousi7, vbCrLf, False)
            GyoByte(3) = w.本文.Length
            ChildData.Add(w)

            For Each gyobytei As Integer In GyoByte
                If gyobytei > maxGyoKaisu Then
                    maxGyoKaisu = gyobytei
                End If
            Next
            For Each w In ChildData
                w.行数 = maxGyoKaisu - 1
            Next
            For Each w In ChildData
                ReDim Preserve w.見出し(maxGyoKaisu - 1)
                ReDim Preserve w.本文(maxGyoKaisu - 1)
            Next
            StringDataM.Add(ChildData)
        Next

        '- - - - - - - - - - - - - - - - -
        'ポイント項目
        '- - - - - - - - - - - - - - - - -
        StringDataP = New List(Of List(Of m印刷処理.c複数行))
        For Each dlt3 As cデータ_予防支援計画_ポイント行 In _詳細_ポイント行データ
            ChildData = New List(Of m印刷処理.c複数行)
            ReDim GyoByte(5)
            maxGyoKaisu = 0
            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt3.支援ポイント, aYousi8, vbCrLf, False)
            GyoByte(0) = w.本文.Length
            ChildData.Add(w)
            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt3.インフォーマル, aYousi9, vbCrLf, False)
            GyoByte(1) = w.本文.Length
            ChildData.Add(w)
            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt3.介護保険, aYousi10, vbCrLf, False)
            GyoByte(2) = w.本文.Length
            ChildData.Add(w)
            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt3.サービス種別, aYousi11, vbCrLf, False)
            GyoByte(3) = w.本文.Length
            ChildData.Add(w)
            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt3.事業所, aYousi12, vbCrLf, False)
            GyoByte(4) = w.本文.Length
            ChildData.Add(w)
            w = New m印刷処理.c複数行
            w.本文 = m印刷処理.MakeSentence(dlt3.期間, aYousi13, vbCrLf, False)
            GyoByte(5) = w.本文.Length
            ChildData.Add(w)

            For Each gyobytei As Integer In GyoByte
                If gyobytei > maxGyoKaisu Then
                    maxGyoKaisu = gyobytei
                End If
            Next
            For Each w In ChildData
                w.行数 = maxGyoKaisu - 1
            Next
            For Each w In ChildData
                ReDim Preserve w.見出し(maxGyoKaisu - 1)
                ReDim Preserve w.本文(maxGyoKaisu - 1)
            Next
            StringDataP.Add(ChildData)
        Next

        '項目（アセスメント／目標／ポイント）＝３
        ReDim lstListList_KmMbPi(2)
        ' Index si below follows this order: 0 assessment, 1 goal, 2 point.
        LstListList_KmMbP = New List(Of List(Of m印刷処理.c複数行))() {StringDataA, StringDataM, StringDataP}
        ' Each block is paged on its own, with 35 and 35 under the large font and 48 and 48
        ' otherwise.
        For i0 As Integer = 0 To 2
            If PropIni.計画書_予防_支援計画フォント大 Then
                lstListList_KmMbPi(i0) = m印刷処理.ChangePageList(LstListList_KmMbP(i0), 35, 35, True)
            Else
                lstListList_KmMbPi(i0) = m印刷処理.ChangePageList(LstListList_KmMbP(i0), 48, 48, True)
            End If
        Next

        'ページ数の少ない項目の足りない分にブランクを追加
        For Each subList As List(Of List(Of List(Of m印刷処理.c複数行))) In lstListList_KmMbPi
            ' PCountMax starts at 0. If no block yields a page, the page loop below does not
            ' run and nothing is added.
            If subList.Count > PCountMax Then
                ' Example: blocks of 2, 3 and 1 pages give PCountMax 3.
                PCountMax = subList.Count
            End If
        Next
        ' Shorter blocks get Nothing pages up to PCountMax, and the loop below skips Nothing
        ' pages. Padding runs whenever any block has a page, so every block has an entry for
        ' each page.
        If PCountMax > 0 Then
            For i0 As Integer = 0 To lstListList_KmMbPi.Length - 1
                ' The page list goes through an array so that ReDim Preserve can append Nothing
                ' pages, and a new List then replaces the old one. Example: a block with 1 page
                ' among 3 gets two Nothing pages.
                Dim a7() As List(Of List(Of m印刷処理.c複数行)) = lstListList_KmMbPi(i0).ToArray
                ReDim Preserve a7(PCountMax - 1)
                lstListList_KmMbPi(i0) = New List(Of List(Of List(Of m印刷処理.c複数行)))(a7)
            Next
        End If

        width = m印刷処理.PrintableSize.Width
        pagePrintDataList = New List(Of c印刷_Cell)

        ' Left offsets of the blocks: goal at 440 + 335 + 370 = 1145, point at 1145 + 270 +
        ' 400 + 310 + 225 = 2350.
        aWid = AsesuWidthDbl + IyokuWidthDbl + RyouikiWidthDbl
        KomokuTotalWid = aWid + kadaiWidthDbl + MokuhyoWidthDbl + IkouDblWid + MokuhyouDblWid

        ' Runs PCountMax times, with pageNo counting from 1.
        For pageI As Integer = 0 To PCountMax - 1
            Dim pageNo As Integer = pageI + 1
            pagePrintDataList = New List(Of c印刷_Cell)

            ' RefWid is set by the first header and read by the second on each page.
            PrintA4Doulbe_First_Header(printType, pageNo, K1Data, pagePrintDataList, RefTopA, RefFooterTop, width, RefWid)
            PrintA4Doulbe_Second_Header(printType, pageNo, K1Data, pagePrintDataList, RefTopB, RefFooterTop, width, RefWid)

            ' Collects one bottom per block on this page. The largest value sizes every column
            ' frame.
            Dim wakuHeights As New List(Of Integer)
            For si As Integer = 0 To 2
                ' Every block starts at the same RefTopA. StartTop moves down with each row
                ' and ends at the block's bottom, which is collected for the frames.
                Dim StartTop As Integer = RefTopA
                ' GyoKaisu counts rows within the block on this page, from 1.
                Dim GyoKaisu As Integer = 1
                ' A Nothing page, added by the padding above, draws no rows, and the block's
                ' bottom stays at RefTopA.
                If lstListList_KmMbPi(si)(pageI) IsNot Nothing Then
                    For Each word As List(Of m印刷処理.c複数行) In lstListList_KmMbPi(si)(pageI)
                        Select Case si
                            Case 0
                                Print_A3_アセスメント(printType, pageNo, pagePrintDataList, StartTop, word, GyoKaisu, width)
                            Case 1
                                ' Goal rows pass True for Is目標枠なし, so their cells have no
                                ' frame. The column frames drawn by printA3_枠印刷 enclose them.
                                Print_A3_目標とポイント(printType, pageNo, pagePrintDataList, StartTop, _
                                        word, GyoKaisu, width, aWid, _
                                        New Integer() {kadaiWidthDbl, MokuhyoWidthDbl, IkouDblWid, MokuhyouDblWid}, True)
                            Case 2
                                Print_A3_目標とポイント(printType, pageNo, pagePrintDataList, StartTop, _
                                        word, GyoKaisu, width, KomokuTotalWid, _
                                        New Integer() {PointDblWid, InformalDblWid, SeiviceDblWid, SyubetuDblWid, JigyosyoDblWid, KikanDblWid}, False)
                        End Select
                        GyoKaisu += 1
                    Next
                End If
                wakuHeights.Add(StartTop)
            Next

            '枠印刷
            printA3_枠印刷(pagePrintDataList, wakuHeights, RefTopA)

            'ページフッター印刷
            PrintA4Doulbe_First_Footer(printType, pageNo, pagePrintDataList, K1Data, RefFooterTop, width)
            ' Both footers sit at 2090. This one is shifted by RefWid and by isA3印刷.
            PrintA4Doulbe_Second_Footer(printType, pageNo, pagePrintDataList, K1Data, RefFooterTop, width, RefWid)

            PrintDataListOfList.Add(pagePrintDataList)
        Next

    End Sub

    ''' <summary>
    ''' A3用アセスメント項目へ出力
    ''' </summary>
    Private Sub Print_A3_アセスメント(ByVal printType As Integer, ByVal PageNo As Integer, _
                ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        Dim i As Integer
        Dim wargment() As String
        Dim kabenTop As Integer = RefTop
        Dim pd1, pdc1, pdc2 As c印刷_Cell
        ' HonkiWid is the line pitch: 35 with the large font, 25 otherwise.
        Dim HonkiWid As Integer

        If PropIni.計画書_予防_支援計画フォント大 Then
            HonkiWid = 35
        Else
            HonkiWid = 25
        End If

        ' Same cell layout as the first three columns of PrintA4Doulbe_First_Body, starting at
        ' left 0.
        wargment = StrList(0).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(1)
        End If

        pd1 = New c印刷_Cell
        pdList.Add(pd1)
        With pd1
            .FontName = "ＭＳ ゴシック"
            If PropIni.計画書_予防_支援計画フォント大 Then
                .Fontsize = 9
            Else
                .Fontsize = 6
            End If
            .FontBold = False
            .Text1 = "" : .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            ' The height is (elements - 1) * pitch + 10, the same rule as the two-page body.
            .left = 0 : .height = (wargment.Length - 1) * HonkiWid + 10 : .width = AsesuWidthDbl
        End With

        'RefTopを全体に書き込み
        RefTop = pd1.top + pd1.height

        '一行目の背景色処理
        If Left(wargment(1), 1) = vbCr Then
            pdc1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc1
                .height = HonkiWid * 2 + 5 : .BackColor = xData.gグラフィック関係_Data.印刷グレー
            End With
        End If

        pdc2 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc2
            .FontBold = False : .NoFrame = True : .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left : .height = HonkiWid
        End With
        For i = 2 To wargment.Length - 1
            pdc2 = pdc2.CellCopy(pdc2, pdList, en.印刷セル_コピー方向.下, 1)
            pdc2.Text1 = wargment(i)
        Next

        ' Same value again; pd1 has not changed since RefTop was last set.
        RefTop = pd1.top + pd1.height

        '項目
        wargment = StrList(1).本文
        If wargment.Length <= 1 Then
            ' Columns 1 and 2 pad short results to index 4. The row height still comes from column
            ' 0 only.
            ReDim Preserve wargment(4)
        End If
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.右, 1)
        With pd1
            .width = IyokuWidthDbl
        End With
        pdc2 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc2
            .FontBold = False : .NoFrame = True : .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left + 1 : .height = HonkiWid
        End With
        For i = 2 To wargment.Length - 1
            pdc2 = pdc2.CellCopy(pdc2, pdList, en.印刷セル_コピー方向.下, 1)
            pdc2.Text1 = wargment(i)
        Next

        '項目
        wargment = StrList(2).本文
        If wargment.Length <= 1 Then
            ReDim Preserve wargment(4)
        End If
        pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.右, 1)
        With pd1
            .width = RyouikiWidthDbl
        End With
        pdc2 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pdc2
            .FontBold = False : .NoFrame = True : .Text1 = wargment(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Text in the third column starts 5 left of its frame.
            .top = .top + 10 : .left = .left - 5 : .height = HonkiWid
        End With
        For i = 2 To wargment.Length - 1
            pdc2 = pdc2.CellCopy(pdc2, pdList, en.印刷セル_コピー方向.下, 1)
            pdc2.Text1 = wargment(i)
        Next
    End Sub


    ''' <summary>
    ''' Draws one row of any number of columns, starting at iLeft. iWidth(j2) gives each
    ''' column's width, so iWidth needs at least StrList.Count entries. Only the first column
    ''' sets the row height and moves RefTop.
    ''' </summary>
    Private Sub Print_A3_目標とポイント(ByVal printType As Integer, ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), _
                                        ByRef RefTop As Integer, _
                                        ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer, _
                                        ByVal iLeft As Integer, ByVal iWidth As Integer(), _
                                        Optional ByVal Is目標枠なし As Boolean = False)
        Dim i As Integer
        Dim wargment() As String
        Dim kabenTop As Integer = RefTop
        Dim pd1, pdc2 As c印刷_Cell
        Dim HonkiWid As Integer

        If PropIni.計画書_予防_支援計画フォント大 Then
            HonkiWid = 35
        Else
            HonkiWid = 25
        End If

        ' Created before the loop. Column 0 fills it and adds it to pdList, and later columns copy
        ' from it.
        pd1 = New c印刷_Cell

        For j2 As Integer = 0 To StrList.Count - 1
            wargment = StrList(j2).本文
            ' Each column pads a result of one element or fewer to index 1, so wargment(1) can be
            ' read.
            If wargment.Length <= 1 Then
                ReDim Preserve wargment(1)
            End If

            If j2 = 0 Then
                pdList.Add(pd1)
                With pd1
                    .FontName = "ＭＳ ゴシック"
                    If PropIni.計画書_予防_支援計画フォント大 Then
                        .Fontsize = 9
                    Else
                        .Fontsize = 6
                    End If
                    .FontBold = False
                    ' The frame setting is copied to the right into every column cell of the
                    ' row.
                    .Text1 = "" : .NoFrame = Is目標枠なし
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .top = RefTop
                    ' Column 0 sets top, left and height. Later columns are copied right from it
                    ' and change only their width.
                    .left = iLeft : .height = (wargment.Length - 1) * HonkiWid + 10 : .width = iWidth(j2)
                End With

                'RefTopを全体に書き込み
                RefTop = pd1.top + pd1.height
            Else
                pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.右, 1)
                pd1.width = iWidth(j2)
            End If


            pdc2 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pdc2
                .FontBold = False : .NoFrame = True : .Text1 = wargment(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' Text cells start 10 below the frame top and 1 in from its left, one per element
                ' from index 1.
                .top = .top + 10 : .left = .left + 1 : .height = HonkiWid
            End With
            For i = 2 To wargment.Length - 1
                pdc2 = pdc2.CellCopy(pdc2, pdList, en.印刷セル_コピー方向.下, 1)
                pdc2.Text1 = wargment(i)
            Next
        Next
    End Sub


    ''' <summary>
    ''' Draws one frame for each of the 13 columns, from RefTop down to the lowest block bottom.
    ''' Example: blocks ending at 1500, 1720 and 1610 give frames 1720 - RefTop high.
    ''' </summary>
    Private Sub printA3_枠印刷(ByRef pdList As List(Of c印刷_Cell), _
                               ByVal iwakuheights As List(Of Integer), _
                               ByVal RefTop As Integer)
        ' maxht ends as the lowest block bottom passed in.
        Dim maxht As Integer = 0
        For Each eachHT As Integer In iwakuheights
            If eachHT > maxht Then
                maxht = eachHT
            End If
        Next

        ' The column frames chain right from x 0, so the thirteen frames span 1815 + 1815 = 3630.
        Dim pd1 As New c印刷_Cell
        Dim index As Integer = 0
        ' 枠の書き込み
        For Each eachwidth As Integer In New Integer() _
               {AsesuWidthDbl, IyokuWidthDbl, RyouikiWidthDbl, kadaiWidthDbl, _
                MokuhyoWidthDbl, IkouDblWid, MokuhyouDblWid, PointDblWid, _
                InformalDblWid, SeiviceDblWid, SyubetuDblWid, JigyosyoDblWid, KikanDblWid}
            If index = 0 Then
                pdList.Add(pd1)
                With pd1
                    .NoFrame = False
                    .top = RefTop
                    ' .height is computed from .top, which has just been set to RefTop.
                    .left = 0 : .height = maxht - .top : .width = eachwidth
                End With
            Else
                ' Each further frame is copied right of the previous one and sets only its own
                ' width; top and height come from the first.
                pd1 = pd1.CellCopy(pd1, pdList, en.印刷セル_コピー方向.右, 1)
                With pd1
                    .width = eachwidth
                End With
            End If
            index += 1
        Next
    End Sub

End Class
