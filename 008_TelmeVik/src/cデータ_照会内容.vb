''' <summary>
''' Keeps one inquiry record of a care plan (a header row), its detail rows and a queue of detail
''' rows to delete, and lays the record out as a printed form. LoadData reads the header through the
''' base class, then replaces the detail rows with those whose user, plan key and header sequence
''' number match. A new record takes its plan key, plan number and name from 新規_データ_計画書_計画書1, its
''' next header sequence number from the database, and its user from the selected user. SaveData
''' writes the header first, then runs the delete queue and stamps each detail row with the header's
''' keys before saving it. PrintKeikakusyo wraps each detail row into six text columns, splits the
''' rows into pages and builds each page from the header, body and footer helpers, which share a
''' running top coordinate, RefTop.
''' </summary>
Public Class cデータ_照会内容
    Inherits Abstractデータ_サービス計画_居宅サービス計画_4_5_6

    ''' <summary>
    ''' Plan key that links this record to its plan. LoadData and DeleteData_Ado filter detail rows
    ''' by it, SaveData copies it into every detail row, and FK計画Keyフィールド returns it.
    ''' </summary>
    Public FK_計画_基準 As Integer
    ''' <summary>
    ''' Set from the selected user key in SaveData_Ado when the record is new, and copied into each
    ''' detail row on save.
    ''' </summary>
    Public FK_利用者 As String
    ''' <summary>
    ''' Returned as 関連計画書1_計画書番号 and printed as two digits in the combo text; taken from
    ''' 新規_データ_計画書_計画書1 on a new save.
    ''' </summary>
    Public 計画書番号 As Integer
    Public 作成年月日 As Date

    ''' <summary>
    ''' Numbers headers within one user and plan. It is assigned once on the first save and is the
    ''' third key in the detail-row load filter and the delete filter.
    ''' </summary>
    Public 基本seq番号 As Integer
    Public 姓名 As String
    ''' <summary>
    ''' Meeting count and meeting details. They appear in the combo text and in the printed header,
    ''' where only a count above zero is shown.
    ''' </summary>
    Public 計画書4回数 As Integer
    Public 計画書4開催日 As Date
    Public 計画書4場所 As String
    Public 計画書4開始時間 As Date
    Public 計画書4終了時間 As Date
    ''' <summary>
    ''' Printed in the reason box on the first page, wrapped at 45 and cut to three lines.
    ''' </summary>
    Public 理由 As String

    ''' <summary>
    ''' Returns a fresh, empty instance of this class. Its constructor sets the header table name
    ''' and the field list.
    ''' </summary>
    Public Overrides Function Creareインスタンス() As Abstractデータ_サービス計画_居宅サービス計画_4_5_6
        Return New cデータ_照会内容
    End Function
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Source record for a new save. SaveData_Lock直後 reads it whenever isNew is True, so it must be
    ''' set before a new record is saved.
    ''' </summary>
    Private m新規_データ_計画書_計画書1 As cデータ_計画書_計画書1
    ''' <summary>
    ''' The Nothing check in the getter returns the same value as the plain return, so the getter
    ''' just exposes the field.
    ''' </summary>
    Public Property 新規_データ_計画書_計画書1 As cデータ_計画書_計画書1
        Get
            If m新規_データ_計画書_計画書1 Is Nothing Then Return Nothing
            Return m新規_データ_計画書_計画書1
        End Get
        Set(ByVal value As cデータ_計画書_計画書1)
            m新規_データ_計画書_計画書1 = value
        End Set
    End Property
    ''' <summary>
    ''' Detail rows of this header. ClearData fills it with three empty rows, LoadData replaces it
    ''' with the stored rows, and both SaveData and PrintKeikakusyo walk it in order.
    ''' </summary>
    Public Property 詳細行データ() As cデータ_照会内容_詳細()
        Get
            Return _詳細行データ
        End Get
        Set(ByVal value As cデータ_照会内容_詳細())
            _詳細行データ = value
        End Set
    End Property
    ''' <summary>
    ''' Detail rows queued for removal. SaveData deletes them only for an existing header.
    ''' </summary>
    Public Property 削除行データ() As List(Of cデータ_基本)
        Get
            Return _削除行データ
        End Get
        Set(ByVal value As List(Of cデータ_基本))
            _削除行データ = value
        End Set
    End Property

    Dim _詳細行データ As cデータ_照会内容_詳細()
    Dim _削除行データ As List(Of cデータ_基本)

#Region "オーバーライド_Propertyなど"


    ''' <summary>
    ''' Starts with no item list, bound to the header table.
    ''' </summary>
    Sub New()
        Me.New(Nothing, "T_サービス計画_居宅_照会内容_01基本")
    End Sub
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        '_行データは、必要に応じて別処理で・・

        ModifyList("FK_利用者")
        ModifyList("FK_計画_基準")
        ModifyList("計画書番号")
        ModifyList("基本seq番号")
        ModifyList("姓名")
        ModifyList("計画書4回数")
        ModifyList("計画書4開催日")
        ModifyList("計画書4場所")
        ModifyList("計画書4開始時間")
        ModifyList("計画書4終了時間")
    End Sub
    ''' <summary>
    ''' Plan key exposed to the base class; it is the same value as FK_計画_基準.
    ''' </summary>
    Public Overrides ReadOnly Property FK計画Keyフィールド As Integer
        Get
            Return FK_計画_基準
        End Get
    End Property
    ''' <summary>
    ''' Builds the list entry for this record, keyed by 更新キー. Example: prefix P, plan number 3,
    ''' meeting count 2, times 10:00 and 11:30 give "P03-02 &lt;date&gt; 10:00～11:30". With plan
    ''' number 0 the text is "P00-※担当者会議未選択", and the meeting details are left out.
    ''' </summary>
    Public Overrides Function InvokeComboDataBy計画書毎() As cComboData
        Dim Txt = ""

        Dim StrDate As String = ""
        ' An empty meeting date shows as a blank era date with spaces where year, month and day
        ' go, so the entry keeps its layout.
        If isNullDate(Me.計画書4開催日) Then
            StrDate = "平成  年  月  日"
        Else
            StrDate = fc.d日付関係.和暦YMD(Me.計画書4開催日, False)
        End If

        ' The branch tests the plan number, not the meeting fields, so a record with a plan number
        ' but no meeting still gets the full format.
        If Null2Int(関連計画書1_計画書番号) <> 0 Then
            Txt = Get小規模多機能で作成() & Format(Null2Int(Me.関連計画書1_計画書番号), "0#") & "-" & Format(Null2Int(Me.計画書4回数), "0#") & " " & StrDate & " " & Format(Me.計画書4開始時間, "HH:mm") & "～" & Format(Me.計画書4終了時間, "HH:mm")
        Else
            Txt = Get小規模多機能で作成() & Format(Null2Int(Me.関連計画書1_計画書番号), "0#") & "-※担当者会議未選択"
        End If
        Return New cComboData(Txt, 更新キー)

    End Function

    ''' <summary>
    ''' Reports this record's own plan number as the related plan number.
    ''' </summary>
    Public Overrides ReadOnly Property 関連計画書1_計画書番号() As Integer
        Get
            Return 計画書番号
        End Get
    End Property
    ''' <summary>
    ''' After the base clear, the loop runs for i = 0, 1 and 2, growing the array with ReDim
    ''' Preserve each time. A cleared record therefore always holds exactly three blank detail rows.
    ''' </summary>
    Public Overrides Sub ClearData()
        MyBase.ClearData()
        '単一行データ（3行以上)の場合=========================
        Dim i = 0
        Do
            ReDim Preserve Me._詳細行データ(i)
            Me._詳細行データ(i) = New cデータ_照会内容_詳細
            i += 1

        Loop While i <= 2
        '=====================================================

    End Sub
    ''' <summary>
    ''' Returns only the base header result; loading the detail rows does not change the return
    ''' value.
    ''' </summary>
    Overrides Function LoadData(Optional defaultTblName As String = "", Optional defaultFindStr As String = "", Optional defaultOrderStr As String = "") As Boolean

        '基本データ読込
        Dim ret = MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr)
        'つづいて、行データを読込んでセット=================
        '--------------------------------------------------------------------------
        _詳細行データ = cデータ_基本.MakeList(Of cデータ_照会内容_詳細)("T_サービス計画_居宅_照会内容_02詳細",
                                               String.Format("[FK_利用者] = '{0}' And [FK_計画_基準]='{1}' And [基本seq番号]='{2}'", mFirstCare_共通情報.Selected利用者Key, Me.FK_計画_基準, Me.基本seq番号), "[詳細seq番号]", "")


        '--------------------------------------------------------------------------

        Return ret
    End Function
    ''' <summary>
    ''' Runs only for a new record and always returns True. It copies the plan key, plan number and
    ''' user name from 新規_データ_計画書_計画書1, then takes the next header sequence number within the
    ''' selected user and this plan through the same adoObj.
    ''' </summary>
    Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            Me.FK_計画_基準 = Me.m新規_データ_計画書_計画書1.FK_計画_基準
            Me.計画書番号 = Me.m新規_データ_計画書_計画書1.計画書番号
            Me.姓名 = Me.m新規_データ_計画書_計画書1.利用者_氏名
            ' The filter uses the plan key copied on the line above, so this step must come after
            ' that copy.
            Me.基本seq番号 = Get最大_計画基準番号_改(adoObj, "T_サービス計画_居宅_照会内容_01基本", "基本seq番号", True, String.Format("[FK_利用者] = '{0}' And [FK_計画_基準] ='{1}'", mFirstCare_共通情報.Selected利用者Key, Me.FK_計画_基準))
        End If
        Return True
    End Function

    ''' <summary>
    ''' A new record gets the selected user key before the base write, so the row is stored under
    ''' that user. If the base write fails, the method returns False and skips the management-info
    ''' update.
    ''' </summary>
    Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False
        ' After a successful write, refreshes the user's management information through
        ' mCashManager using the same adoObj.
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)

        Return True
    End Function

    ''' <summary>
    ''' Order matters: the header save assigns the keys, the delete queue runs next, and only then
    ''' are the detail rows saved. A header failure returns at once and leaves every row untouched.
    ''' </summary>
    Public Overrides Function SaveData(isNew As Boolean, Optional defaultTblName As String = "", Optional defaultUniqueKey As String = "") As Boolean
        Dim ret = MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)
        If Not ret Then Return False
        '-----------------------------------------------
        '単一行データ（３行以上）の保存処理(新方式optionは新規登録のみなのでほぼ全て上書き登録をする)
        '------------------------------
        If Not Me._削除行データ Is Nothing Then
            ' A new header has no stored rows of its own, so any keys belong to another one and
            ' the queue is only emptied. Rows whose delete failed stay queued for the next save.
            If isNew Then
                Me._削除行データ.Clear()
            ElseIf Not Delete削除行データ(Me._削除行データ) Then ' ここでは項目スルーにしてもよい
                ret = False
            End If
        End If

        ' Every row gets this header's name and keys, so LoadData's user, plan and sequence filter
        ' finds it again. A failing row sets ret to False, but the loop goes on to the remaining
        ' rows.
        For Each 行データ In Me.詳細行データ
            行データ.姓名 = Me.姓名
            行データ.FK_計画_基準 = Me.FK_計画_基準
            行データ.FK_利用者 = Me.FK_利用者
            行データ.基本seq番号 = Me.基本seq番号

            ' A new header blanks each row's 更新キー, so every row is inserted instead of updating a
            ' row that belongs to some other header.
            If isNew Then 行データ.更新キー = ""

            'オプション選択的に既存の更新キーを残して置きそこにマージするかどうか・・
            If 行データ.更新キー <> "" Then
                ' A row with an update key is saved as an update (False); a row without one is
                ' saved as an insert (True).
                If 行データ.SaveData(False) = False Then ret = False
            Else
                If 行データ.SaveData(True) = False Then ret = False
            End If
        Next
        ' Returns False when the header, a row save or a row delete failed.
        Return ret
    End Function

    ''' <summary>
    ''' Deletes the header through the base class, refreshes the user's management information, then
    ''' deletes the detail rows that match the plan key and header sequence number. The return value
    ''' is the result of that detail delete.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(adoObj As cAdo) As Boolean
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)
        ' The detail delete runs only after the header delete succeeds, because the earlier return
        ' skips it on failure.
        Dim ret = adoObj.ReflectDeleteToDB("T_サービス計画_居宅_照会内容_02詳細", String.Format("[FK_計画_基準] ='{0}' And [基本seq番号] = '{1}'", Me.FK_計画_基準, Me.基本seq番号))
        Return ret
    End Function

#End Region
    '----------------------------------------------------------------------------------

    Public Sub PrintKeikakusyo(printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), K1Data As cデータ_計画書_計画書1)
        ' Output shape: PrintDataListOfList gets one list of cells per page. The caller's list
        ' must already exist, since pages are added to it.
        Dim PrintDatalist As List(Of c印刷_Cell)
        Dim WorkStrListOfList As List(Of List(Of List(Of m印刷処理.c複数行)))
        '一旦全部文字列データにする
        Dim WorkStrList As New List(Of List(Of m印刷処理.c複数行))
        Dim DataLine As m印刷処理.c複数行
        DataLine = New m印刷処理.c複数行

        Dim CyklStr As List(Of m印刷処理.c複数行)
        Dim ShukeiStr As List(Of List(Of m印刷処理.c複数行))

        '一旦全てPrintDataListOfListに文字列を溜める
        Dim bytecount(7) As Integer
        ' kisyoBodyMaxByte holds the tallest column of the current row. The body prints 本文
        ' elements 1 to Length-1, so this is the row's printed line count plus one.
        Dim kisyoBodyMaxByte As Integer
        kisyoBodyMaxByte = 0

        ' Rows are printed in the order of 詳細行データ. The counters are reset for each row by the
        ' ReDim and the zero assignment below.
        For Each NitEach As cデータ_照会内容_詳細 In Me._詳細行データ
            CyklStr = New List(Of m印刷処理.c複数行)
            ReDim bytecount(7)
            kisyoBodyMaxByte = 0
            '内容をセットする

            DataLine = New m印刷処理.c複数行
            DataLine.本文 = m印刷処理.MakeSentence(NitEach.照会先, 10, vbCrLf, False)
            ' The destination column counts two more than its length, so every row is at least two
            ' elements taller than its destination text.
            bytecount(0) = DataLine.本文.Length + 2
            CyklStr.Add(DataLine)
            '---------------------
            DataLine = New m印刷処理.c複数行
            DataLine.本文 = m印刷処理.MakeSentence(NitEach.照会年月日ver3, 8, vbCrLf, False)
            bytecount(1) = DataLine.本文.Length
            CyklStr.Add(DataLine)
            '---------------------
            DataLine = New m印刷処理.c複数行
            DataLine.本文 = m印刷処理.MakeSentence(NitEach.照会内容, 17, vbCrLf, False)
            bytecount(2) = DataLine.本文.Length
            CyklStr.Add(DataLine)
            '---------------------
            DataLine = New m印刷処理.c複数行
            DataLine.本文 = m印刷処理.MakeSentence(NitEach.回答者氏名, 8, vbCrLf, False)
            bytecount(3) = DataLine.本文.Length
            CyklStr.Add(DataLine)
            '---------------------
            DataLine = New m印刷処理.c複数行
            DataLine.本文 = m印刷処理.MakeSentence(NitEach.回答年月日ver3, 8, vbCrLf, False)
            bytecount(4) = DataLine.本文.Length
            CyklStr.Add(DataLine)
            '---------------------
            DataLine = New m印刷処理.c複数行
            DataLine.本文 = m印刷処理.MakeSentence(NitEach.回答内容, 19, vbCrLf, False)
            bytecount(5) = DataLine.本文.Length
            CyklStr.Add(DataLine)
            '---------------------
            For Each wcount In bytecount
                ' Elements 6 and 7 stay zero and never raise the maximum. Example: lengths 4+2, 3,
                ' 6, 2, 3 and 5 give a maximum of 6.
                If kisyoBodyMaxByte < wcount Then kisyoBodyMaxByte = wcount
            Next
            For Each personalLine In CyklStr
                ' Every column in the row gets the same line count, the maximum minus one. In the
                ' example that is 5.
                personalLine.行数 = kisyoBodyMaxByte - 1
            Next

            For Each personalLine In CyklStr
                ' Padding all six arrays to the same size makes all six cells of a row the same
                ' height when PrintKeikakusyo5Body draws them. In the example each array gets six
                ' elements.
                ReDim Preserve personalLine.見出し(kisyoBodyMaxByte - 1)
                ReDim Preserve personalLine.本文(kisyoBodyMaxByte - 1)
            Next

            '１セル(１項目分)保存
            WorkStrList.Add(CyklStr)

        Next
        ' Splits the list of rows into per-page lists; each inner list becomes one printed page
        ' below.
        WorkStrListOfList = m印刷処理.ChangePageList(WorkStrList, 24, 30, True)

        Dim PrintWidth As Short = m印刷処理.PrintableSize.Width
        PrintDatalist = New List(Of c印刷_Cell)
        Dim RefTop As Integer = 0
        Dim PageCount As Integer = 0
        ' The printable width read above is replaced by a fixed 2770, and every column width in
        ' the body is derived from it.
        PrintWidth = 2770
        ' Each page starts a fresh cell list. The header sets RefTop again at its end, so the rows
        ' of each page begin below that page's header.
        For Each ShukeiStr In WorkStrListOfList
            PageCount += 1
            PrintDatalist = New List(Of c印刷_Cell)
            PrintKeikakusyo5Header(printType, K1Data, PrintDatalist, RefTop, PrintWidth)

            ' BodyCount restarts on every page, so each page's first row draws the column headings
            ' again.
            Dim BodyCount As Integer = 0
            For Each CyklStr In ShukeiStr
                BodyCount += 1
                PrintKeikakusyo5Body(printType, PrintDatalist, RefTop, CyklStr, BodyCount, PageCount, PrintWidth)
            Next
            ' The signature footer goes only on the first page.
            If PageCount = 1 Then
                printKeikakusyo5Footer(printType, PrintDatalist, K1Data, RefTop, PrintWidth)
            End If

            PrintDataListOfList.Add(PrintDatalist)
        Next

    End Sub

    ''' <summary>
    ''' Draws the form number, title, creation date, user name, planner name, meeting date and
    ''' meeting count at fixed coordinates. Each value sits in a copy of its label cell and has an
    ''' underline cell below it. RefTop ends at the bottom of the last underline.
    ''' </summary>
    Private Sub PrintKeikakusyo5Header(printType As Integer, kd1 As cデータ_計画書_計画書1, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, printWidth As Integer)
        Const LeftMargin As Integer = 10
        Dim strTmp As String
        Dim startx As Integer
        Dim curColor As Long
        Dim tmpTop As Integer
        Dim tmpHeight As Integer
        Dim StrData() As String
        ReDim StrData(0)
        tmpTop = 30
        curColor = RGB(212, 212, 212) '網掛け用

        'ページの幅を取得する
        printWidth = 2770

        'まずＣｅｌｌオブジェクトを作成
        Dim p1stCell As New c印刷_Cell
        pdList.Add(p1stCell)
        With p1stCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False

            .Text1 = "第５表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 0
            .top = 30
            .height = 60
            .width = 190
        End With

        '次のセル
        p1stCell = New c印刷_Cell
        pdList.Add(p1stCell)
        With p1stCell '見出しタイトル
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True

            .Text1 = "サービス担当者に対する照会（依頼）内容"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .top = 50 '
            .height = 0
            .width = printWidth '
        End With

        '作成年月日
        サービス計画_共通_印刷Cell.Create印刷Cell_枠外作成年月日(pdList, p1stCell, 0, printWidth - 570, 570, 50)


        '次の見出しセル
        p1stCell = New c印刷_Cell
        pdList.Add(p1stCell)
        With p1stCell
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "利用者名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 50
            .top = 150 '
            .width = 630 '
            ' startx keeps the left edge for the second label row. tmpHeight keeps this row's top,
            ' which the planner label and the underline cells reuse.
            startx = .left
            tmpTop = .width
            tmpHeight = .top
        End With

        '利用者名データボックス作成
        Dim p1stCell2 As c印刷_Cell = p1stCell
        ' The user's name is looked up in mCashManager by FK_利用者 and passed through
        ' ConvertSecretString together with the print-suppression option for plans.
        strTmp = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(FK_利用者).simei, 0)
        p1stCell = p1stCell.CellCopy(p1stCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With p1stCell
            .Fontsize = 11
            .Text1 = strTmp
            Dim findKey As Integer
            ' Names longer than 8 characters split onto two lines. Example: "ABCDE FGHIJ" has its
            ' space at 6, giving Text1 "ABCDE " and Text2 "FGHIJ". A 10-character name without a
            ' space splits after the 8th character.
            If Len(strTmp) > 8 Then
                If InStr(strTmp, " ") > 0 Then
                    findKey = InStr(strTmp, " ")
                Else
                    findKey = 8
                End If

                .Text1 = Mid(strTmp, 1, findKey)
                .Text2 = Mid(strTmp, findKey + 1)

            End If

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            ' The name starts 240 to the right of the label's left edge, at 290.
            .left = .left + 240 '
            .width = 0 '
        End With
        ' 「様」
        p1stCell = p1stCell.CellCopy(p1stCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With p1stCell '
            .Fontsize = 11
            .FontBold = False
            .Text1 = "様"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            ' The honorific goes 330 to the right of the name cell, at 620.
            .left = .left + 330
        End With

        ' The underline copies the label cell, gets zero height, and sits 6 below the row top (150
        ' + 6 = 156).
        p1stCell = p1stCell.CellCopy(p1stCell2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With p1stCell
            .AttrLine = True
            .FrameBold = 4
            .top = tmpHeight + 6
            .height = 0
        End With

        '次の見出しセル
        p1stCell = New c印刷_Cell
        pdList.Add(p1stCell)
        With p1stCell
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .Text1 = "居宅サービス計画作成者（担当者）氏名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            ' The planner label shares the user row's top and starts 740 right of startx, at 790.
            .left = startx + 740
            .width = 1200 '
            .top = tmpHeight '
        End With

        '手動で生成のため、見出し欄のボックスをコピーして内容のみ書き換える
        p1stCell2 = p1stCell
        p1stCell = p1stCell.CellCopy(p1stCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With p1stCell
            .Fontsize = 11
            Dim kojinZ As cデータ_ログイン

            ' Takes the first valid staff entry whose code equals the plan's 計画作成者コード and joins
            ' family and given name with two spaces. Nothing entries are skipped, and without a
            ' match Text1 is not set here.
            For Each kojinZ In mCashManager.mSyokuinJoho
                If kojinZ Is Nothing Then Continue For
                If kojinZ.IsYuko Then
                    If kd1.計画作成者コード = kojinZ.SyokuinCode Then
                        .Text1 = kojinZ.Sei & "  " & kojinZ.Mei
                        Exit For
                    End If
                End If
            Next
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = .left + 700
            .width = 0 '
        End With
        p1stCell = p1stCell.CellCopy(p1stCell2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With p1stCell
            .AttrLine = True
            .FrameBold = 4
            .top = tmpHeight + 6
            .height = 0
        End With

        '次の見出しセル
        p1stCell = New c印刷_Cell
        pdList.Add(p1stCell)

        With p1stCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "開催日"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = startx
            ' The second label row sits 70 below the first (150 + 70 = 220). tmpHeight moves to it
            ' so the following cells use the new row.
            .top = tmpHeight + 70
            .width = 630 '
            tmpHeight = .top
        End With
        '開催日データボックス作成
        p1stCell2 = p1stCell
        p1stCell = p1stCell.CellCopy(p1stCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With p1stCell
            .Fontsize = 10
            ' An empty meeting date sets no text here.
            If Not isNullDate(計画書4開催日) Then
                .Text1 = fc.d日付関係.和暦YMD(計画書4開催日, False)
            End If
            .left = .left + 240 '
            .width = 0 '
        End With

        p1stCell = p1stCell.CellCopy(p1stCell2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With p1stCell
            .AttrLine = True
            .FrameBold = 4
            .top = tmpHeight + 6
            .height = 0
        End With

        '次の見出しセル
        p1stCell = New c印刷_Cell
        pdList.Add(p1stCell)
        With p1stCell ' 
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "開催回数"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            ' The count label lines up with the planner label above it, at 790.
            .left = startx + 740
            .width = 350 '
            .top = tmpHeight '
        End With

        '開催回目データボックス
        p1stCell2 = p1stCell
        p1stCell = p1stCell.CellCopy(p1stCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With p1stCell
            .Fontsize = 10
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Only a positive count prints. For example, 2 prints as "2 回目".
            If 計画書4回数 > 0 Then .Text1 = CStr(計画書4回数) & " 回目"
            .left = .left + 200 '
            .width = 0 '
        End With

        p1stCell = p1stCell.CellCopy(p1stCell2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With p1stCell
            .AttrLine = True
            .FrameBold = 4
            .top = tmpHeight + 6
            .height = 0
        End With

        ' With the fixed layout, RefTop becomes 220 + 6 + 0 = 226.
        RefTop = p1stCell.top + p1stCell.height

    End Sub

    ''' <summary>
    ''' Draws one detail row as six side-by-side columns below RefTop, then moves RefTop to the
    ''' row's bottom. GyoKaisu is the row's position on the page and PNo is the page number. They
    ''' decide whether the reason box and the column headings are drawn first.
    ''' </summary>
    Private Sub PrintKeikakusyo5Body(printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, StrList As List(Of m印刷処理.c複数行), GyoKaisu As Integer, PNo As Integer, printWidth As Integer)
        Dim tmpStartHeight As Integer
        Dim p1stCell As c印刷_Cell
        Dim p1stCell2 As c印刷_Cell
        Dim ChangeLine As Integer

        ChangeLine = 0
        Dim curColor As Long
        Dim tekiyoutmp As Integer
        Dim line_width As Integer
        tekiyoutmp = 0
        tekiyoutmp = 0
        tmpStartHeight = 30
        line_width = 10

        '網掛け用
        curColor = RGB(212, 212, 212) '網掛け用

        Dim yomi1 As Integer = 440
        Dim yomi2 As Integer = 380
        Dim yomi3 As Integer = 620
        Dim yomi4 As Integer = 300
        Dim yomi5 As Integer = 300
        ' With printWidth 2770 this is 2770 - 30 - 2040 = 700. The six columns then run from 30 to
        ' 2770.
        Dim yomi6 As Integer = printWidth - 30 - (yomi1 + yomi2 + yomi3 + yomi4 + yomi5) '300
        Dim nittei As Integer = 35

        ' The reason box is drawn only once, above the first row of the first page, at top 260 and
        ' 150 high.
        If GyoKaisu = 1 And PNo = 1 Then
            'まずＣｅｌｌオブジェクトを作成
            Dim pp22 As New c印刷_Cell
            pdList.Add(pp22)
            With pp22
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .Text1 = "　　サービス担当者会議を開催しない理由"
                .Text2 = "　ないし会議に出席できない理由"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .FrameBold = 4
                .left = 30
                .width = 750
                .top = 260
                .height = 150
                ChangeLine = .height
                tmpStartHeight = .top
                tekiyoutmp = .left
            End With

            Dim pp31 As c印刷_Cell
            pp31 = pp22
            pp22 = pp22.CellCopy(pp22, pdList, en.印刷セル_コピー方向.右, 1)
            ' 内容のdummy
            With pp22
                .width = printWidth - .left
            End With
            pp22 = pp22.CellCopy(pp22, pdList, en.印刷セル_コピー方向.同位置, 1)

            Dim arr1 As String()
            ' The reason is wrapped at 45 and the array is resized to four elements, so elements 1
            ' to 3 always exist. Any lines after the third are dropped.
            arr1 = m印刷処理.MakeSentence(理由, 45, vbCrLf, False)
            ReDim Preserve arr1(3)
            With pp22
                ' The three reason lines start 10 below the box top and step down 45 each.
                .top = .top + line_width
                .NoFrame = True
                .height = 45
                .Text1 = arr1(1)
            End With
            pp22 = pp22.CellCopy(pp22, pdList, en.印刷セル_コピー方向.下, 1)
            pp22.Text1 = arr1(2)

            pp22 = pp22.CellCopy(pp22, pdList, en.印刷セル_コピー方向.下, 1)
            pp22.Text1 = arr1(3)
        End If

        '内容部分
        If GyoKaisu = 1 Then


            '表の発行記号など
            'まずＣｅｌｌオブジェクトを作成
            Dim pp22_Base As New c印刷_Cell
            pdList.Add(pp22_Base)

            ' Headings sit at top 410, right below the reason box's 260 + 150, on every page,
            ' including pages where the box is not drawn.
            With pp22_Base
                .FontName = "ＭＳ ゴシック"
                .NoFrame = True
                .Fontsize = 10
                .FrameBold = 4
                .left = 30
                .width = 750
                .top = 410
                .height = 150
                ChangeLine = .height
                tmpStartHeight = .top
                tekiyoutmp = .left
            End With

            Dim ppCyouhyou As c印刷_Cell
            ppCyouhyou = pp22_Base.CellCopy(pp22_Base, pdList, en.印刷セル_コピー方向.下, 1)

            '　見出しの設定
            With ppCyouhyou
                .NoFrame = False
                .top = pp22_Base.top
                .height = 50
                .width = yomi1 '150

                .Text1 = "照会（依頼）先"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .NoTextalignV = False
                .FrameBold = 1
            End With

            pp22_Base = ppCyouhyou
            ' Each heading is copied to the right of the previous one, with widths yomi1 to yomi6,
            ' matching the body columns below.
            ppCyouhyou = ppCyouhyou.CellCopy(pp22_Base, pdList, en.印刷セル_コピー方向.右, 1)
            With ppCyouhyou
                .width = yomi2

                .Text1 = "照会（依頼）年月日"
            End With

            ppCyouhyou = ppCyouhyou.CellCopy(ppCyouhyou, pdList, en.印刷セル_コピー方向.右, 1)
            With ppCyouhyou
                .width = yomi3
                .Text1 = "照会（依頼）内容"
            End With

            ppCyouhyou = ppCyouhyou.CellCopy(ppCyouhyou, pdList, en.印刷セル_コピー方向.右, 1)
            With ppCyouhyou
                .width = yomi4
                .Text1 = "回答者氏名"
            End With

            ppCyouhyou = ppCyouhyou.CellCopy(ppCyouhyou, pdList, en.印刷セル_コピー方向.右, 1)
            With ppCyouhyou
                .width = yomi5
                .Text1 = "回答年月日"
            End With

            ppCyouhyou = ppCyouhyou.CellCopy(ppCyouhyou, pdList, en.印刷セル_コピー方向.右, 1)
            With ppCyouhyou
                .width = yomi6
                .Text1 = "回答内容"
            End With
            ppCyouhyou = ppCyouhyou.CellCopy(ppCyouhyou, pdList, en.印刷セル_コピー方向.右, 1)
            With ppCyouhyou
                ' The last copy spans the whole heading row from left 30 with a heavier frame.
                .left = pp22_Base.left
                .width = printWidth - .left
                .FrameBold = 4
            End With

            ' RefTop = 410 + 50 = 460, so the first row on every page starts there.
            RefTop = ppCyouhyou.top + ppCyouhyou.height


            '内容のセットは後ほど
        End If

        Dim CyklArr() As String
        '３－４　（１）１行目　照会先の内容
        CyklArr = StrList(0).本文


        ' A column with no printed lines is padded to six elements, giving five blank lines.
        If CyklArr.Length <= 1 Then
            ReDim Preserve CyklArr(5)
        End If
        p1stCell = New c印刷_Cell
        '最初のセル
        pdList.Add(p1stCell)
        With p1stCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If printType = 1 Then
                .top = RefTop
            Else
                .top = RefTop
            End If

            .left = 30
            ' Frame height is the printed line count times 40 plus 10. Example: 5 lines give 5 *
            ' 40 + 10 = 210.
            .height = (CyklArr.Length - 1) * 40 + 10 '全体で１を割る数(9)
            .width = yomi1 '150
        End With

        ' Keeps the column frame so the next column is copied to the right of the frame, not of
        ' its last text line.
        p1stCell2 = p1stCell

        p1stCell = p1stCell.CellCopy(p1stCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With p1stCell
            .Fontsize = 10
            .FontBold = False
            .NoFrame = True
            .Text1 = CyklArr(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Text lines start 10 inside the frame and are 40 high, so the last line ends exactly
            ' at the frame bottom.
            .top = .top + line_width
            .left = .left + 1
            .height = 40 '全体で１を割る数(6)

        End With

        ' Each further line is copied downward from the previous line cell.
        For j As Integer = 2 To CyklArr.Length - 1
            '新規作成　サービス項目行＆開始時間
            p1stCell = p1stCell.CellCopy(p1stCell, pdList, en.印刷セル_コピー方向.下, 1)
            p1stCell.Text1 = CyklArr(j)
        Next

        ' The remaining five columns repeat the same steps with their own widths.
        CyklArr = StrList(1).本文

        If CyklArr.Length <= 1 Then
            ReDim Preserve CyklArr(5)
        End If
        p1stCell = p1stCell.CellCopy(p1stCell2, pdList, en.印刷セル_コピー方向.右, 1)
        With p1stCell
            .width = yomi2
        End With
        p1stCell2 = p1stCell

        p1stCell = p1stCell.CellCopy(p1stCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With p1stCell
            .Fontsize = 10
            .FontBold = False
            .NoFrame = True
            .Text1 = CyklArr(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + line_width
            .left = .left + 1
            .height = 40 '全体で１を割る数(6)

        End With
        For j As Integer = 2 To CyklArr.Length - 1
            '新規作成　サービス項目行＆開始時間
            p1stCell = p1stCell.CellCopy(p1stCell, pdList, en.印刷セル_コピー方向.下, 1)
            p1stCell.Text1 = CyklArr(j)
        Next

        CyklArr = StrList(2).本文

        If CyklArr.Length <= 1 Then
            ReDim Preserve CyklArr(5)
        End If

        p1stCell = p1stCell.CellCopy(p1stCell2, pdList, en.印刷セル_コピー方向.右, 1)

        With p1stCell
            .width = yomi3
        End With
        p1stCell2 = p1stCell

        p1stCell = p1stCell.CellCopy(p1stCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With p1stCell
            .Fontsize = 10
            .FontBold = False
            .NoFrame = True
            .Text1 = CyklArr(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + line_width
            .left = .left + 1
            .height = 40 '全体で１を割る数(6)
        End With
        For j As Integer = 2 To CyklArr.Length - 1
            '新規作成　サービス項目行＆開始時間
            p1stCell = p1stCell.CellCopy(p1stCell, pdList, en.印刷セル_コピー方向.下, 1)
            p1stCell.Text1 = CyklArr(j)
        Next

        CyklArr = StrList(3).本文

        If CyklArr.Length <= 1 Then
            ReDim Preserve CyklArr(5)
        End If

        p1stCell = p1stCell.CellCopy(p1stCell2, pdList, en.印刷セル_コピー方向.右, 1)

        With p1stCell
            .width = yomi4
        End With
        p1stCell2 = p1stCell

        p1stCell = p1stCell.CellCopy(p1stCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With p1stCell
            .Fontsize = 10
            .FontBold = False
            .NoFrame = True
            .Text1 = CyklArr(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + line_width
            .left = .left + 1
            .height = 40 '全体で１を割る数(6)
        End With
        For j As Integer = 2 To CyklArr.Length - 1
            '新規作成　サービス項目行＆開始時間
            p1stCell = p1stCell.CellCopy(p1stCell, pdList, en.印刷セル_コピー方向.下, 1)
            p1stCell.Text1 = CyklArr(j)
        Next

        CyklArr = StrList(4).本文

        If CyklArr.Length <= 1 Then
            ReDim Preserve CyklArr(5)
        End If
        p1stCell = p1stCell.CellCopy(p1stCell2, pdList, en.印刷セル_コピー方向.右, 1)

        With p1stCell
            .width = yomi5
        End With
        p1stCell2 = p1stCell

        p1stCell = p1stCell.CellCopy(p1stCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With p1stCell
            .Fontsize = 10
            .FontBold = False
            .NoFrame = True
            .Text1 = CyklArr(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + line_width
            .left = .left + 1
            .height = 40 '全体で１を割る数(6)
        End With
        For j As Integer = 2 To CyklArr.Length - 1
            '新規作成　サービス項目行＆開始時間
            p1stCell = p1stCell.CellCopy(p1stCell, pdList, en.印刷セル_コピー方向.下, 1)
            p1stCell.Text1 = CyklArr(j)
        Next

        CyklArr = StrList(5).本文

        If CyklArr.Length <= 1 Then
            ReDim Preserve CyklArr(5)
        End If
        p1stCell = p1stCell.CellCopy(p1stCell2, pdList, en.印刷セル_コピー方向.右, 1)

        With p1stCell
            .width = yomi6
        End With
        p1stCell2 = p1stCell

        p1stCell = p1stCell.CellCopy(p1stCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With p1stCell
            .Fontsize = 10
            .FontBold = False
            .NoFrame = True
            .Text1 = CyklArr(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + line_width
            .left = .left + 1
            .height = 40 '全体で１を割る数(6)

        End With

        For j As Integer = 2 To CyklArr.Length - 1
            '新規作成　サービス項目行＆開始時間
            p1stCell = p1stCell.CellCopy(p1stCell, pdList, en.印刷セル_コピー方向.下, 1)
            p1stCell.Text1 = CyklArr(j)
        Next

        ' The text bottom equals the frame bottom. Example: RefTop 460 with 5 lines gives 460 + 10
        ' + 5 * 40 = 670, where the next row starts.
        RefTop = p1stCell.top + p1stCell.height
    End Sub
    ''' <summary>
    ''' Draws the signature area at fixed positions from about 1555 to 1790. The support office line
    ''' is always drawn. PropIni.計画書_居宅_署名欄 selects the rest: 3 draws nothing more, 2 the consent
    ''' block, 1 the delivery block, and 0 both.
    ''' </summary>
    Private Sub printKeikakusyo5Footer(ByVal printType As Integer, pdList As List(Of c印刷_Cell), kd1 As cデータ_計画書_計画書1, ByRef RefTop As Integer, printWidth As Integer)
        Dim JoutyoAlis As Integer '項目欄の左マージン
        Dim curColor As Long '網掛け
        Dim temp() As String
        Dim pCell As c印刷_Cell
        Dim pCell2 As c印刷_Cell
        ReDim temp(0)

        curColor = RGB(212, 212, 212) '網掛け用
        temp = m印刷処理.MakeSentence(PropRes.Dlg計画書_利用者同意欄の文章, 18, vbCrLf, False)
        ReDim Preserve temp(2)

        '署名部分
        '=================================================================================
        JoutyoAlis = 0

        'Ｃｅｌｌオブジェクトを作成
        pCell = New c印刷_Cell
        pdList.Add(pCell)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = JoutyoAlis + 20
            .width = 0
            .top = 1620
            .height = 0 '1780
        End With

        pCell = New c印刷_Cell
        pdList.Add(pCell)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True

            .Text1 = "居宅介護支援事業者："
            ' Appends the name of the first office entry that has a key, handles this service
            ' kind, and matches the plan's office number.
            For Each jig In mCashManager.mJigyosyoJoho_V2

                If jig Is Nothing Then Continue For

                If jig.PK_サービス事業者 <> "" Then
                    If jig.GetTantoService(EnumサービスKind.居宅介護支援) Then
                        If kd1.支援事業所_番号 = jig.事業所番号 Then
                            .Text1 = .Text1 & jig.GetKobetuMeisyo(EnumサービスKind.居宅介護支援)
                            Exit For
                        End If
                    End If

                End If

            Next
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

            .left = JoutyoAlis + 20
            .width = 0
            .top = 1790
            .height = 0 '1780

        End With

        If PropIni.計画書_居宅_署名欄 <> 3 Then
            If (PropIni.計画書_居宅_署名欄 = 2) Or (PropIni.計画書_居宅_署名欄 = 0) Then
                pCell = New c印刷_Cell
                pdList.Add(pCell)
                With pCell
                    .left = JoutyoAlis + 200
                    .width = printWidth - .left
                    .top = 1635
                    ' The outer frame is 110 high (1635 to 1745); the copy below is inset by 10 on
                    ' every side.
                    .height = 1635 + 110 - .top
                End With

                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With pCell
                    .left = .left + 10
                    .width = .width - 20
                    .top = .top + 10
                    .height = .height - 20
                End With

                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With pCell
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .FontBold = False
                    .Text1 = temp(1)
                    .Text2 = temp(2)
                    ' The consent text takes the first 860 of the inset row. The date, signature
                    ' and seal cells follow to its right, and the last cell stretches to
                    ' printWidth - 10.
                    .width = 860
                End With
                '説明・同意日
                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
                With pCell
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .Text1 = "説明・同意日"
                    .width = 250
                End With
                pCell2 = pCell
                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
                With pCell
                    .Text1 = "　平成" & "　　　年　　月　　日"
                    .width = 440
                End With

                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
                With pCell
                    .Text1 = "利用者署名・捺印"
                    .width = 320
                End With

                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
                With pCell
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .Text1 = "印" & " "
                    .width = printWidth - 10 - .left
                End With
            End If
            '　　交付・同意欄
            If (PropIni.計画書_居宅_署名欄 = 1) Or (PropIni.計画書_居宅_署名欄 = 0) Then
                ' leftCell is only a position template and is never added to pdList. Its copy
                ' lands at left 1220 and moves up 90, to top 1555 with height 65, above the
                ' consent frame.
                Dim leftCell = New c印刷_Cell
                With leftCell
                    .left = 1220
                    .top = 1645
                    .width = 250
                End With

                pCell = pCell.CellCopy(leftCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With pCell
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .Text1 = "交付日"
                    .top = .top - 90
                    .height = 65
                End With
                pCell2 = pCell
                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
                With pCell
                    .Text1 = "　平成" & "　　　年　　月　　日"
                    .width = 440
                End With

                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
                With pCell
                    .Text1 = "交付者署名・捺印"
                    .width = 320
                End With

                pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
                With pCell
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .Text1 = "印" & " "
                    ' As in the consent block, the seal cell stretches to 10 short of the print
                    ' width.
                    .width = printWidth - 10 - .left
                End With
            End If

        End If
        '=================================================================================

    End Sub

End Class
