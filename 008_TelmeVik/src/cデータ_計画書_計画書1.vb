''' <summary>
''' Holds one care-plan header record bound to T_サービス計画_居宅_計画書1, together with its detail rows from
''' T_サービス計画_居宅_計画書2, and lays out the two printed plan forms as lists of c印刷_Cell. LoadData reads
''' the header through the base class and then the detail rows, keyed by the selected user and
''' FK_計画_基準. SaveData saves the header first and then pushes its keys into every detail row before
''' saving each one. DeleteData_Ado removes dependent rows in nine plan tables by the same FK_計画_基準.
''' On the print side, each public Print method wraps text into line arrays, splits them into pages,
''' and calls private helpers that pass the running vertical position back through a ByRef RefTop
''' argument.
''' </summary>
Public Class cデータ_計画書_計画書1
    Inherits cデータ_基本

    ''' <summary>
    ''' User key for this plan. SaveData_Ado sets it from mFirstCare_共通情報.Selected利用者Key on a new
    ''' save, and SaveData copies it into every detail row.
    ''' </summary>
    Public FK_利用者 As String
    ''' <summary>
    ''' Plan key shared by the header, its detail rows and the nine dependent tables that
    ''' DeleteData_Ado clears. It is assigned only when a new header is saved.
    ''' </summary>
    Public FK_計画_基準 As Integer

    ''' <summary>
    ''' Per-user plan number. It is assigned only for new records, using a lookup filtered to the
    ''' selected user's rows.
    ''' </summary>
    Public 計画書番号 As Integer
    Public 計画基準日 As Date

    Public 保険者番号 As String
    Public 被保険者番号 As String
    Public 利用者_氏名 As String
    Public 利用者_性別 As String
    Public 利用者_生年月日 As Date
    Public 利用者_住所 As String
    Public 計画作成者コード As String
    Public 計画作成者_職種 As String

    Public 支援事業所_番号 As String
    Public 支援事業所_住所 As String
    Public 支援事業所_電話番号 As String
    Public 支援事業所_FAX As String

    Public 有効アセスメント方式 As String

    Public アセスメント作成更新日 As Date
    Public MDSアセスメント作成更新日 As Date
    Public 全社協アセスメント作成更新日 As Date
    Public 標準アセスメント作成更新日 As Date

    Public 姓名 As String

    ''' <summary>
    ''' The three usage-status flags print as independent ■/□ boxes, so any combination of them can
    ''' appear checked.
    ''' </summary>
    Public 介護利用状況_初回 As Boolean
    Public 介護利用状況_紹介 As Boolean
    Public 介護利用状況_継続 As Boolean
    ''' <summary>
    ''' PrintKeikakusyo1rd marks "認定済" when this text contains "認定" anywhere, and marks "申請中" in
    ''' every other case, including an empty value.
    ''' </summary>
    Public 区分認定状況 As String
    Public 認定日 As Date
    Public 有効FROM As Date
    Public 有効TO As Date
    Public 初回計画作成日 As Date
    Public S計画変更日 As Date
    ''' <summary>
    ''' Matched exactly against strings such as "要介護３" to choose the filled circle on form 1. A
    ''' value containing "要支援" also prefixes the small-multifunction titles with "介護予防".
    ''' </summary>
    Public 介護区分 As String
    Public 意向 As String
    Public 意見 As String
    Public 方針 As String
    Public ケアマネ特記 As String
    ''' <summary>
    ''' Read with Val, so "1" to "3" tick the matching box in PrintKeikakusyo1SanteiRiyu. Any other
    ''' text evaluates to 0 and leaves all boxes empty.
    ''' </summary>
    Public 生活援助中心 As String
    Public 生活援助中心その他 As String

    Public Property 複写フラグ As Boolean

    ''' <summary>
    ''' Switches the form titles and chooses the eight-option care-level row, which includes 要支援,
    ''' instead of the six-option row.
    ''' </summary>
    Public Is小規模多機能計画 As Boolean

    ''' <summary>
    ''' The postcode, prefecture and city parts are concatenated in front of 利用者_住所 when the address
    ''' is printed.
    ''' </summary>
    Public 利用者_郵便番号 As String
    Public 利用者住所_都道府県 As String
    Public 利用者住所_市区町村 As String

    ''' <summary>
    ''' These are concatenated with 支援事業所_住所 in the same way for the support office address on form
    ''' 1.
    ''' </summary>
    Public 支援事業所_郵便番号 As String
    Public 支援事業所_都道府県 As String
    Public 支援事業所_市区町村 As String

    ''' <summary>
    ''' Detail rows of form 2. They are filled by Load計画書2_詳細行データ, reset to four blank rows by
    ''' ClearData, saved one by one in SaveData, and printed as one block each by PrintKeikakusyo2.
    ''' </summary>
    Private _計画書2_詳細行データ() As cデータ_計画書2_詳細
    Public Property 計画書2_詳細行データ() As cデータ_計画書2_詳細()
        Get
            Return _計画書2_詳細行データ
        End Get
        Set(ByVal value As cデータ_計画書2_詳細())
            _計画書2_詳細行データ = value
        End Set
    End Property

    ''' <summary>
    ''' Queue of rows to remove. It is processed only when an existing header is saved, and it is
    ''' ignored while 計画書2_詳細行データ is Nothing.
    ''' </summary>
    Private _削除行データ As List(Of cデータ_基本)
    Public Property 削除行データ() As List(Of cデータ_基本)
        Get
            Return _削除行データ
        End Get
        Set(ByVal value As List(Of cデータ_基本))
            _削除行データ = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the runtime type of the instance, so a derived class reports its own type and not
    ''' this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    ''' <summary>
    ''' The parameterless constructor binds the object to the header table with no item list.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_サービス計画_居宅_計画書1")
    End Sub
    ''' <summary>
    ''' The detail rows are loaded whether or not the header load succeeded. The returned flag
    ''' reflects only the header load, and the detail query uses whatever FK_計画_基準 the header load
    ''' left.
    ''' </summary>
    Public Overrides Function LoadData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultFindStr As String = "", Optional ByVal defaultOrderStr As String = "") As Boolean
        Dim isOk As Boolean = MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr)
        Load計画書2_詳細行データ()
        Return isOk
    End Function
    ''' <summary>
    ''' The detail query uses the globally selected user key, not Me.FK_利用者, and doubles single
    ''' quotes so the key fits inside the SQL string literal. Rows come back ordered by 計画書2番号.
    ''' </summary>
    Public Sub Load計画書2_詳細行データ()

        '詳細データを利用者と計画基準をキーにロード
        Me._計画書2_詳細行データ = MakeList(Of cデータ_計画書2_詳細)( _
            "T_サービス計画_居宅_計画書2", _
            String.Format("[FK_利用者] = '{0}' And [FK_計画_基準]='{1}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"), Me.FK_計画_基準), _
            "[計画書2番号]", "")

    End Sub

    ''' <summary>
    ''' Passes each of these column names to ModifyList after the base class has been built with the
    ''' item list and table name.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        Me.ModifyList("FK_計画_基準")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("姓名")
        Me.ModifyList("計画基準日")
        Me.ModifyList("計画書番号")

        Me.ModifyList("保険者番号")
        Me.ModifyList("計画作成者コード")
        Me.ModifyList("支援事業所_番号")
        Me.ModifyList("支援事業所_住所")
        Me.ModifyList("支援事業所_電話番号")
        Me.ModifyList("支援事業所_FAX")
    End Sub
    ''' <summary>
    ''' Leaves exactly four fresh detail rows. At i = 0 the array is cut down (or created from
    ''' Nothing) to one element, and each later pass grows it by one. For example, a plan with 7
    ''' loaded rows ends with indexes 0 to 3, each a new cデータ_計画書2_詳細.
    ''' </summary>
    Public Overrides Sub ClearData()
        MyBase.ClearData()
        For i As Integer = 0 To 3
            ReDim Preserve Me._計画書2_詳細行データ(i)
            Me._計画書2_詳細行データ(i) = New cデータ_計画書2_詳細
        Next
    End Sub
    ''' <summary>
    ''' For new records only, both numbers come from Get最大_計画基準番号_改. FK_計画_基準 is looked up across
    ''' the whole table, and 計画書番号 only among the selected user's rows. Existing records keep their
    ''' numbers, and the method always returns True.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            Me.FK_計画_基準 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_居宅_計画書1", "FK_計画_基準", True, "")
            Me.計画書番号 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_居宅_計画書1", "計画書番号", False, String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")))
        End If
        Return True
    End Function
    ''' <summary>
    ''' A new record takes the selected user key before the base save writes it. The user management
    ''' information is refreshed only after the base save succeeds.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False

        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)

        Return True
    End Function
    ''' <summary>
    ''' Always reports an update and success, whatever the input.
    ''' </summary>
    Public Overrides Function SaveData_Extra(ByVal adoObj As cAdo, ByRef isUpdate As Boolean) As Boolean
        isUpdate = True
        Return True
    End Function
    ''' <summary>
    ''' Details are saved only after the header save succeeded. A failed detail save or delete
    ''' makes the result False.
    ''' </summary>
    Public Overrides Function SaveData(ByVal isNew As Boolean, Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean
        ' The header is saved first so that a new record already has its FK_計画_基準 and FK_利用者 when
        ' those keys are copied into the detail rows below.
        Dim isOk As Boolean = MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)
        If isOk Then

            ' When there is no detail array, neither the deletion queue nor any detail row is
            ' processed.
            If Me._計画書2_詳細行データ IsNot Nothing Then
                If Me._削除行データ IsNot Nothing Then
                    ' A new header has no stored rows of its own, so any keys belong to another plan
                    ' and the queue is only emptied. Rows whose delete failed stay queued for the next save.
                    If isNew Then
                        Me._削除行データ.Clear()
                    ElseIf Not Delete削除行データ(Me._削除行データ) Then
                        isOk = False
                    End If
                End If

                Dim idx As Integer = 0
                Dim subItem As cデータ_計画書2_詳細
                ' Every row receives the header's name and keys, so a newly numbered plan's
                ' FK_計画_基準 reaches all of its rows before they are written.
                For Each subItem In Me._計画書2_詳細行データ
                    subItem.姓名 = Me.姓名
                    subItem.FK_計画_基準 = Me.FK_計画_基準
                    subItem.FK_利用者 = Me.FK_利用者
                    ' For a new header, clearing 更新キー forces every row to be inserted rather than
                    ' updating whichever stored row it was loaded from.
                    If isNew Then subItem.更新キー = ""
                    ' A non-empty 更新キー means the row already exists and is updated. An empty key
                    ' inserts it. A failing row sets isOk to False but does not stop the remaining
                    ' rows from saving.
                    If subItem.更新キー <> "" Then
                        If subItem.SaveData(False) = False Then isOk = False
                    Else
                        If subItem.SaveData(True) = False Then isOk = False

                    End If

                Next
            End If
        End If

        Return isOk

    End Function

    ''' <summary>
    ''' The dependent rows are removed only after the base delete succeeds and the user management
    ''' information has been refreshed.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False

        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)

        Dim tblName As String
        ' Tables are cleared in this order. The first failing table ends the method with False,
        ' and the tables cleared before it are not restored here.
        For Each tblName In New String() {"T_サービス計画_居宅_計画書2", _
                                     "T_サービス計画_居宅_週間計画表_01基本", _
                                     "T_サービス計画_居宅_週間計画表_02スケジュール", _
                                     "T_サービス計画_居宅_担当者会議", _
                                     "T_サービス計画_居宅_照会内容_01基本", _
                                     "T_サービス計画_居宅_照会内容_02詳細", _
                                     "T_サービス計画_居宅_モニタリング評価_01基本", _
                                     "T_サービス計画_居宅_モニタリング評価_02サービス詳細", _
                                     "T_サービス計画_居宅_モニタリング評価_03評価詳細"}

            ' The integer plan key is quoted as a string literal inside the filter.
            If Not adoObj.ReflectDeleteToDB(tblName, String.Format("FK_計画_基準 = '{0}'", Me.FK_計画_基準)) Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' One printable section of form 1: a heading and its wrapped body lines.
    ''' </summary>
    Private Class c計画書1_印刷用データ
        Public 本文() As String
        Public 見出し As String
    End Class
    ''' <summary>
    ''' printType 1 builds six sections (three texts, each followed by a spacer), and printType 2
    ''' builds eight by adding ケアマネ特記事項. Each section becomes a one-item list, and the lists are
    ''' split into pages by ChangePageList. Page 1 also gets the header and the plan-information
    ''' block. The 算定理由 and signature sections follow the last page, or each starts a new page when
    ''' the position is too low.
    ''' </summary>
    Public Sub PrintKeikakusyo1(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)))
        'printType 1 利用者用　0  事業所用

        Dim DataListList As New List(Of List(Of m印刷処理.c複数行))
        Dim DataList As New List(Of m印刷処理.c複数行)
        Dim dItem As New m印刷処理.c複数行
        Dim idx As Integer
        Dim j As Integer
        Dim s As Integer

        Dim GyoData() As String
        Dim maxMaxRow As Integer
        Dim maxRow() As Integer
        Dim k As Integer
        Dim 印刷用データ() As c計画書1_印刷用データ
        Dim startRefTop As Integer

        ' Spacer section body used between the text sections. Like every MakeSentence result here,
        ' it is read from index 1 onward by PrintKeikakusyo1Body.
        GyoData = m印刷処理.MakeSentence(vbCr, 63, vbCrLf, False)
        印刷用データ = New c計画書1_印刷用データ(0) {}
        If printType = 1 Then
            印刷用データ = New c計画書1_印刷用データ(5) {}
            Dim キーNo As Integer
            印刷用データ(0) = New c計画書1_印刷用データ
            キーNo = 0
            印刷用データ(キーNo).見出し = "利用者及び家族の生活に対する意向"
            印刷用データ(キーNo).本文 = m印刷処理.MakeSentence( _
                                Me.意向, 63, vbCrLf, False)
            ' Pads short texts so each section keeps a minimum height: 意向 to indexes 1 to 4, 意見 to
            ' 1 to 3, and 方針 to 1 to 7. For example, a 意向 wrapped into two lines has length 3 and
            ' is extended to length 5, with the extra lines left as Nothing and printed blank.
            If 印刷用データ(キーNo).本文.Length < 5 Then
                ReDim Preserve 印刷用データ(キーNo).本文(4)
            End If
            印刷用データ(1) = New c計画書1_印刷用データ
            キーNo = 1
            印刷用データ(キーNo).見出し = ""
            印刷用データ(キーNo).本文 = GyoData

            印刷用データ(2) = New c計画書1_印刷用データ
            キーNo = 2
            印刷用データ(キーNo).見出し = "介護認定審査会の意見及びサービスの種類"
            印刷用データ(キーNo).本文 = m印刷処理.MakeSentence( _
                                Me.意見, 63, vbCrLf, False)
            If 印刷用データ(キーNo).本文.Length < 4 Then
                ReDim Preserve 印刷用データ(キーNo).本文(3)
            End If
            印刷用データ(3) = New c計画書1_印刷用データ
            キーNo = 3
            印刷用データ(キーNo).見出し = ""
            印刷用データ(キーNo).本文 = GyoData

            印刷用データ(4) = New c計画書1_印刷用データ
            キーNo = 4
            印刷用データ(キーNo).見出し = "総合的な援助の　方針"
            印刷用データ(キーNo).本文 = m印刷処理.MakeSentence( _
                                Me.方針, 63, vbCrLf, False)
            If 印刷用データ(キーNo).本文.Length < 8 Then
                ReDim Preserve 印刷用データ(キーNo).本文(7)
            End If
            印刷用データ(5) = New c計画書1_印刷用データ
            キーNo = 5
            印刷用データ(キーNo).見出し = ""
            印刷用データ(キーNo).本文 = GyoData
        ElseIf printType = 2 Then
            印刷用データ = New c計画書1_印刷用データ(7) {}
            Dim キーNo As Integer
            印刷用データ(0) = New c計画書1_印刷用データ
            キーNo = 0
            印刷用データ(キーNo).見出し = "利用者及び家族の生活に対する意向"
            印刷用データ(キーNo).本文 = m印刷処理.MakeSentence( _
                                Me.意向, 63, vbCrLf, False)
            ' Same minimum-line padding as the printType 1 branch. In this branch the spacer
            ' headings are vbCr and not "".
            If 印刷用データ(キーNo).本文.Length < 5 Then
                ReDim Preserve 印刷用データ(キーNo).本文(4)
            End If
            印刷用データ(1) = New c計画書1_印刷用データ
            キーNo = 1
            印刷用データ(キーNo).見出し = vbCr
            印刷用データ(キーNo).本文 = GyoData

            印刷用データ(2) = New c計画書1_印刷用データ
            キーNo = 2
            印刷用データ(キーNo).見出し = "介護認定審査会の意見及びサービスの種類"
            印刷用データ(キーNo).本文 = m印刷処理.MakeSentence( _
                                Me.意見, 63, vbCrLf, False)
            If 印刷用データ(キーNo).本文.Length < 4 Then
                ReDim Preserve 印刷用データ(キーNo).本文(3)
            End If
            印刷用データ(3) = New c計画書1_印刷用データ
            キーNo = 3
            印刷用データ(キーNo).見出し = vbCr
            印刷用データ(キーNo).本文 = GyoData

            印刷用データ(4) = New c計画書1_印刷用データ
            キーNo = 4
            印刷用データ(キーNo).見出し = "総合的な援助の　方針"
            印刷用データ(キーNo).本文 = m印刷処理.MakeSentence( _
                                Me.方針, 63, vbCrLf, False)
            If 印刷用データ(キーNo).本文.Length < 8 Then
                ReDim Preserve 印刷用データ(キーNo).本文(7)
            End If
            印刷用データ(5) = New c計画書1_印刷用データ
            キーNo = 5
            印刷用データ(キーNo).見出し = vbCr
            印刷用データ(キーNo).本文 = GyoData

            印刷用データ(6) = New c計画書1_印刷用データ
            キーNo = 6
            印刷用データ(キーNo).見出し = "ケアマネ特記事項"
            印刷用データ(キーNo).本文 = m印刷処理.MakeSentence( _
                                Me.ケアマネ特記, 63, vbCrLf, False)
            ' The care manager notes are padded to indexes 1 to 5, which guarantees at least five
            ' printed lines.
            If 印刷用データ(キーNo).本文.Length < 6 Then
                ReDim Preserve 印刷用データ(キーNo).本文(5)
            End If
            印刷用データ(7) = New c計画書1_印刷用データ
            キーNo = 7
            印刷用データ(キーNo).見出し = vbCr
            印刷用データ(キーNo).本文 = GyoData

        End If

        ' Each section gets its own list holding one c複数行. maxRow has a single entry, so maxMaxRow
        ' is simply the body length.
        For Each sItem As c計画書1_印刷用データ In 印刷用データ
            DataList = New List(Of m印刷処理.c複数行)
            ReDim maxRow(0)
            maxMaxRow = 0
            idx = 0

            dItem = New m印刷処理.c複数行
            ' The heading is wrapped at 8 so it fits the narrow left label column.
            dItem.見出し = m印刷処理.MakeSentence(sItem.見出し, 8, vbCrLf, False)
            dItem.本文 = sItem.本文
            maxRow(0) = dItem.本文.Length
            DataList.Add(dItem)

            For Each s In maxRow
                If s > maxMaxRow Then maxMaxRow = s
            Next

            ' 行数 is the body length minus the unused index 0. For example, a body of length 8
            ' gives 行数 7.
            For Each r As m印刷処理.c複数行 In DataList
                r.行数 = maxMaxRow - 1
            Next

            For Each itemStr As m印刷処理.c複数行 In DataList
                ' The heading is forced to the body's length, so a heading with more lines than
                ' the body is truncated, and a shorter one is padded with Nothing.
                ReDim Preserve itemStr.見出し(maxMaxRow - 1)
                ReDim Preserve itemStr.本文(maxMaxRow - 1)
            Next
            DataListList.Add(DataList)
        Next

        ' Turns the section list into pages, each holding the sections placed on it.
        Dim NewList As List(Of List(Of List(Of m印刷処理.c複数行))) = m印刷処理.ChangePageList(DataListList, 25, 40, True)
        Dim PageNo As Integer
        ' Despite its name, this value is passed as the printWidth argument to the header, body
        ' and 算定理由 helpers. The body's right edge therefore ends at x = 2640.
        Dim RefTop1 As Integer = 2640
        Dim PrintData As New List(Of c印刷_Cell)
        idx = 0
        For Each PageList As List(Of List(Of m印刷処理.c複数行)) In NewList
            idx += 1
            ' startRefTop starts at 0 for page 1 and is then set by the header helpers. Each later
            ' page starts its body at y = 200.
            If idx <> 1 Then startRefTop = 200
            PrintData = New List(Of c印刷_Cell)
            If idx = 1 Then
                Me.PrintKeikakusyo1Header(RefTop1, printType, PrintData, startRefTop)
                ' PrintKeikakusyo1rd leaves startRefTop at the bottom of the care-level row, and
                ' the extra 40 leaves a gap before the first section.
                Me.PrintKeikakusyo1rd(RefTop1, printType, PrintData, startRefTop)
                startRefTop += 40
            End If
            PageNo = 0
            For Each bnp複数行 As List(Of m印刷処理.c複数行) In PageList
                PageNo += 1
                ' Body receives the page index and the in-page counter, but positions its cells
                ' only from startRefTop, which it advances by each section's height.
                Me.PrintKeikakusyo1Body(printType, idx, PrintData, startRefTop, bnp複数行, PageNo, RefTop1)
            Next

            ' After the loop, PrintData still refers to the last page's list, so the sections
            ' appended below land on that page.
            PrintDataListOfList.Add(PrintData)
        Next
        ' The 算定理由 section is appended to the last page only while the position is above 1580.
        ' Otherwise a new page is started at 200.
        If startRefTop < 1580 Then
            Me.PrintKeikakusyo1SanteiRiyu(RefTop1, printType, PrintData, startRefTop)
        Else
            PrintData = New List(Of c印刷_Cell)
            startRefTop = 200
            Me.PrintKeikakusyo1SanteiRiyu(RefTop1, printType, PrintData, startRefTop)
            PrintDataListOfList.Add(PrintData)
        End If

        ' The signature threshold is checked against the position that the 算定理由 section left
        ' behind. If that section moved to a new page, PrintData now points at that page.
        If startRefTop < 1660 Then
            Me.PrintKeikakusyo1SyomeiKofu(RefTop1, printType, PrintData, startRefTop)
        Else
            PrintData = New List(Of c印刷_Cell)
            startRefTop = 200
            Me.PrintKeikakusyo1SyomeiKofu(RefTop1, printType, PrintData, startRefTop)
            PrintDataListOfList.Add(PrintData)
        End If

    End Sub

    ''' <summary>
    ''' Draws one form-1 section: a framed label box at x = 200, width 360, and a body box from its
    ''' right edge to printWidth. Each line goes into its own frameless cell stepped downward.
    ''' RefTop advances by the box height, which is (lines − 1) × row height + 10. For example, 5
    ''' elements at 35 per row give 4 × 35 + 10 = 150.
    ''' </summary>
    Private Sub PrintKeikakusyo1Body(ByVal printType As Integer, _
                                    ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, _
                                    ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, _
                                    ByVal printWidth As Integer)

        Dim ImamawariTableWidth As Integer = 35
        Dim startRow As Integer = 0
        Dim j As Integer

        '表見出し
        Dim refTop2 As Integer = RefTop
        Dim sBuf() As String = StrList(0).見出し
        ' Pads an empty or one-element array so index 1, the first printed line, always exists.
        If sBuf.Length <= 1 Then
            ReDim Preserve sBuf(1)
        End If
        ' A first heading line containing vbCr marks a spacer section, and its rows shrink to 10
        ' units.
        If InStr(sBuf(1), vbCr) > 0 Then ImamawariTableWidth = 10
        Dim smpcell As c印刷_Cell
        Dim smpcell2 As c印刷_Cell
        smpcell = New c印刷_Cell
        pdList.Add(smpcell)
        With smpcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If printType = 1 Then
                .top = RefTop
            Else
                .top = RefTop
            End If
            .left = 200
            .height = (sBuf.Length - 1) * ImamawariTableWidth + 10
            .width = 360
        End With
        RefTop = smpcell.top + smpcell.height
        ' The first heading line is placed inside the box, 10 below and 1 right of the box's own
        ' origin. The following lines are copied downward one by one.
        smpcell2 = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With smpcell2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = sBuf(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 1
            .height = ImamawariTableWidth
        End With
        For j = 2 To sBuf.Length - 1
            smpcell2 = smpcell2.CellCopy(smpcell2, pdList, en.印刷セル_コピー方向.下, 1)
            smpcell2.Text1 = sBuf(j)
        Next

        '表本文
        sBuf = StrList(0).本文
        If sBuf.Length <= 1 Then
            ReDim Preserve sBuf(1)
        End If
        ' The body box is copied to the right of the label box and then widened so its right edge
        ' falls exactly at printWidth.
        smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.右, 1)
        ' A spacer body, detected by vbCr in its first line, is drawn without a frame. Normal text
        ' sections keep the frame.
        If InStr(sBuf(1), vbCr) > 0 Then
            smpcell.NoFrame = True
        Else
            smpcell.NoFrame = False
        End If
        With smpcell
            .width = printWidth - .left
        End With
        smpcell2 = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With smpcell2
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = sBuf(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Body lines start 5 below the box top, while heading lines start 10 below.
            .top = .top + 5
            .height = ImamawariTableWidth
        End With

        For j = 2 To sBuf.Length - 1
            smpcell2 = smpcell2.CellCopy(smpcell2, pdList, en.印刷セル_コピー方向.下, 1)
            smpcell2.Text1 = sBuf(j)
        Next
    End Sub

    ''' <summary>
    ''' Draws the form-1 title area: the "第１表" tag, the copy label, the centred title, and the
    ''' creation-date cell placed by Create印刷Cell_枠外作成年月日 at printWidth − 570. RefTop ends at the
    ''' title's top of 100, because the title cell has height 0.
    ''' </summary>
    Private Sub PrintKeikakusyo1Header(ByVal printWidth As Integer, ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        '小サイズのセクション（小見出しセル）を作成
        Dim tBox As c印刷_Cell

        Dim doubleTate As Integer = 10
        Dim Width As Integer = 30
        Dim sHeader() As String
        Dim col色 As Long = RGB(&HD4, &HD4, &HD4) '背景色

        ReDim sHeader(0)
        '上位
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "第１表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 0
            .top = 30
            .height = 60
            .width = 190
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)

        With tBox
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = False
            ' The copy label appears only when the PropIni.計画書_居宅_事業所用 option is on. printType 1
            ' prints "利用者控", and every other value prints "事業所控".
            If PropIni.計画書_居宅_事業所用 Then
                If printType = 1 Then
                    .Text1 = "利用者控"
                Else
                    .Text1 = "事業所控"
                End If
            Else
                .Text1 = ""
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 240
            .top = 90
            .height = 0
            .width = 0
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            If Me.Is小規模多機能計画 Then
                .Text1 = "小規模多機能型居宅介護サービス計画書（１）"
                ' Only small-multifunction plans receive the "介護予防" prefix, and only when 介護区分
                ' contains "要支援".
                If InStr(Me.介護区分, "要支援") > 0 Then .Text1 = "介護予防" & .Text1
            Else
                .Text1 = "居宅サービス計画書（１）"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .top = 100
            .height = 0
            .width = printWidth

        End With

        サービス計画_共通_印刷Cell.Create印刷Cell_枠外作成年月日(pdList, tBox, 0, printWidth - 570, 570, 50)

        RefTop = tBox.top + tBox.height

    End Sub
    ''' <summary>
    ''' Lays out the plan-information block of form 1: usage-status and certification marks, name,
    ''' birth date, address, creator, office, dates and care-level options. Fixed row tops differ by
    ''' printType, and each row is underlined by a rule cell at its top + 6. RefTop is returned as
    ''' the bottom of the care-level option row.
    ''' </summary>
    Private Sub PrintKeikakusyo1rd(ByVal printWidth As Integer, ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        '小サイズのセクション（小見出しセル）を作成
        Dim tBox As c印刷_Cell

        Dim doubleTate As Integer = 10
        Dim Width As Integer = 30
        Dim wkWidth As Integer
        Dim sHeader() As String
        Dim sBuf As String
        Dim ksangyosyo As cCashJigyosyo
        Dim pos As Integer

        Dim rPos As Integer
        Dim col色 As Long = RGB(&HD4, &HD4, &HD4) '背景色

        ReDim sHeader(0)
        '上位
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            ' Each flag adds a filled or empty box in front of its label, giving a string such as
            ' "■ 初回  □ 紹介  □ 継続".
            If Me.介護利用状況_初回 Then
                .Text1 = .Text1 & "■"
            Else
                .Text1 = .Text1 & "□"
            End If
            .Text1 = .Text1 & " 初回  "
            If Me.介護利用状況_紹介 Then
                .Text1 = .Text1 & "■"
            Else
                .Text1 = .Text1 & "□"
            End If

            .Text1 = .Text1 & " 紹介  "
            If Me.介護利用状況_継続 Then
                .Text1 = .Text1 & "■"
            Else
                .Text1 = .Text1 & "□"
            End If

            .Text1 = .Text1 & " 継続"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 1700
            .top = 170
            .height = 40
            .width = 490
        End With
        ' The certification cell is copied to the right of the status cell, then repositioned to x
        ' = 2250 with width 400.
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.右, 1)
        With tBox
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False

            If InStr(Me.区分認定状況, "認定") > 0 Then
                .Text1 = .Text1 & "● 認定済  ○ 申請中"
            Else
                .Text1 = .Text1 & "○ 認定済  ● 申請中"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 2250
            .width = 400
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "利用者名　　　　　　　　　　　　　　　　様"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 200
            .width = 580
            .top = 280            '上端を固定して高さを変えられるようにしておく
            ' From here, doubleTate holds the left margin (200) and Width holds the current row
            ' top. The rule lines and later labels reuse both values.
            doubleTate = .left
            wkWidth = .width

            Width = .top            '左枠に関し上端固定
        End With
        ' A zero width offset, so every rPos below equals its label's left edge.
        Const 利用者ワイド幅 As Integer = 0
        ' The user name is passed through ConvertSecretString together with the
        ' personal-information print option before it is printed.
        sBuf = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(Me.FK_利用者).simei, 0)
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Fontsize = 11
            .FontBold = False
            .Text1 = sBuf
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .left = 400
            .width = 0
            If Len(sBuf) > 8 Then
                .top = .top + .height
                .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                If InStr(sBuf, " ") > 0 Then
                    pos = InStr(sBuf, " ")
                Else
                    pos = 8
                End If
                .Text1 = Mid(sBuf, 1, pos)
                .Text2 = Mid(sBuf, pos + 1)
            End If
        End With

        '枠
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .AttrLine = True
            .FrameBold = 5
            .left = doubleTate
            .top = Width + 6
            .height = 0
            .width = printWidth - doubleTate
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "生年月日"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 860
            rPos = .left + 利用者ワイド幅
            .width = 500
            wkWidth = .width
            .top = Width
        End With
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Fontsize = 11
            .FontBold = False
            .Text1 = ""
            ' The birth date prints only when mAdo.isNullDate rejects it as null, formatted
            ' through fc.d日付関係.和暦YMD. Otherwise the cell stays empty.
            If Not mAdo.isNullDate(Me.利用者_生年月日) Then .Text1 = fc.d日付関係.和暦YMD(Me.利用者_生年月日, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 860 + 180
            .width = 0
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "住所"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 1400
            rPos = .left + 利用者ワイド幅
            .width = printWidth - rPos
            wkWidth = .width
            .top = Width
        End With
        ' "〒 " is prepended unless the street part already contains "〒". Only the text after it
        ' goes through ConvertSecretString.
        sBuf = (IIf(InStr(Me.利用者_住所, "〒") > 0, "", "〒 "))
        sBuf = sBuf & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 利用者_郵便番号 & " " & 利用者住所_都道府県 & 利用者住所_市区町村 & 利用者_住所, 0)
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .FontName = "ＭＳ ゴシック"
            If Len(sBuf) > 28 Then
                .Fontsize = 8
                sHeader = m印刷処理.MakeSentence(sBuf, 39, vbCrLf, False)
                ReDim Preserve sHeader(2)
                .Text1 = sHeader(1)
                .Text2 = sHeader(2)
            Else
                .Fontsize = 11
                .Text1 = sBuf
            End If
            .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 1510
            .width = 0
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "居宅サービス計画作成者氏名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = doubleTate
            .width = printWidth - doubleTate
            wkWidth = .width
            ' The user copy (printType 1) spaces rows further apart: 365, 440, 510 and 580 instead
            ' of 350, 410, 470 and 540.
            If printType = 1 Then
                .top = 365
            Else
                .top = 350
            End If
            Width = .top
        End With
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Fontsize = 11
            .FontBold = False
            ' The creator's name comes from the staff cache keyed by 計画作成者コード.
            .Text1 = mCashManager.Get職員情報(Me.計画作成者コード).氏名
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 700
            .width = 0
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .AttrLine = True
            .FrameBold = 1
            .left = doubleTate
            .top = Width + 6
            .height = 0
            .width = printWidth - doubleTate
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "被保険者番号："
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 1280
            .width = 0
            .top = Width
        End With
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Fontsize = 13
            .FontBold = False
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Me.被保険者番号, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 1550
            .width = 0
        End With

        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "居宅介護支援事業者・事業所及び所在地"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = doubleTate
            .width = printWidth - doubleTate
            wkWidth = .width
            If printType = 1 Then
                .top = 440
            Else
                .top = 410
            End If

            Width = .top
        End With

        Dim SANGYOUSYOMEI_CRLF() As String
        Dim ZyusyoCRLF() As String
        Dim sanjosyo_番号 As String = ""
        Dim SANGYOUSYOMEI_n As String = ""
        Dim kobetuMeisyo As String
        ' sanjosyo_番号, passed into this office lookup by 支援事業所_番号, is then used as the key for the
        ' PK lookup on the next line.
        mCashManager.Get_サービス事業所情報_JigyosyoNo(EnumサービスKind.居宅介護支援, 支援事業所_番号, sanjosyo_番号, SANGYOUSYOMEI_n, False, "", "")
        ksangyosyo = mCashManager.Get_サービス事業所情報_PK_Key(sanjosyo_番号)
        ' The service-specific office name is preferred. An empty one falls back to 名称, and
        ' Nothing becomes "" so that the Length checks below work.
        kobetuMeisyo = ksangyosyo.KobetuMeisyo(EnumサービスKind.居宅介護支援)
        If kobetuMeisyo = "" Then
            kobetuMeisyo = ksangyosyo.名称
        End If
        If kobetuMeisyo Is Nothing Then kobetuMeisyo = ""
        ' Names over 20 characters wrap at 25, and others at 20. Only the first two lines are
        ' printed.
        If kobetuMeisyo.Length > 20 Then
            SANGYOUSYOMEI_CRLF = m印刷処理.MakeSentence(kobetuMeisyo, 25, vbCrLf, False)
        Else
            SANGYOUSYOMEI_CRLF = m印刷処理.MakeSentence(kobetuMeisyo, 20, vbCrLf, False)
        End If
        ReDim Preserve SANGYOUSYOMEI_CRLF(2)
        Dim 事業所住所 As String = (IIf(InStr(支援事業所_住所, "〒") > 0, "", "〒 ")) & _
            支援事業所_郵便番号 & " " & 支援事業所_都道府県 & 支援事業所_市区町村 & 支援事業所_住所
        If 事業所住所.Length > 20 Then
            ZyusyoCRLF = m印刷処理.MakeSentence(事業所住所, 25, vbCrLf, False)
        Else
            ZyusyoCRLF = m印刷処理.MakeSentence(事業所住所, 20, vbCrLf, False)
        End If
        ReDim Preserve ZyusyoCRLF(2)

        Dim rfpos As Integer

        rfpos = tBox.top
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .FontName = "ＭＳ ゴシック"
            ' Long names drop to size 9, and names over 25 characters (two lines) move down 10.
            ' For example, a 23-character name prints on one line at size 9 at the row top, while
            ' a 30-character name wraps onto two lines shifted down 10.
            If kobetuMeisyo.Length > 20 Then
                .Fontsize = 9
                If kobetuMeisyo.Length > 25 Then
                    .top = rfpos + 10
                Else
                    .top = rfpos
                End If
            Else
                .Fontsize = 12
                .top = rfpos
            End If
            .FontBold = False
            .Text1 = SANGYOUSYOMEI_CRLF(1)
            .Text2 = SANGYOUSYOMEI_CRLF(2)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 860 + 0
            .width = 0
        End With

        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .FontName = "ＭＳ ゴシック"
            ' The office address uses the same thresholds and shifts as the office name.
            If 事業所住所.Length > 20 Then
                .Fontsize = 9
                If 事業所住所.Length > 25 Then
                    .top = rfpos + 10
                Else
                    .top = rfpos
                End If
            Else
                .Fontsize = 12
                .top = rfpos
            End If
            .Text1 = ZyusyoCRLF(1)
            .Text2 = ZyusyoCRLF(2)
            ' The address cell is offset 880 from the name cell's left edge of 860, giving x =
            ' 1740.
            .left = .left + 880
        End With

        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .AttrLine = True
            .FrameBold = 1
            .left = doubleTate
            .top = Width + 6
            .height = 0
            .width = printWidth - doubleTate
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "居宅サービス計画作成（変更）日"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = doubleTate
            .width = 970
            wkWidth = .width
            If printType = 1 Then
                .top = 510
            Else
                .top = 470
            End If
            Width = .top
        End With
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Fontsize = 11
            .FontBold = False
            .Text1 = ""
            If Not mAdo.isNullDate(Me.S計画変更日) Then .Text1 = fc.d日付関係.和暦YMD(Me.S計画変更日, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 800
            .width = 0
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .AttrLine = True
            .FrameBold = 1
            .left = doubleTate
            .top = Width + 6
            .height = 0
            .width = printWidth - doubleTate
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "初回居宅サービス計画作成日"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 1230
            rPos = .left + 利用者ワイド幅
            ' Reuses wkWidth, which still holds 970 from the 作成（変更）日 label.
            .width = wkWidth
            .top = Width
        End With
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Fontsize = 11
            .FontBold = False
            .Text1 = ""
            If Not mAdo.isNullDate(Me.初回計画作成日) Then .Text1 = fc.d日付関係.和暦YMD(Me.初回計画作成日, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 1750
            .width = 0
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "認定日"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = doubleTate
            .width = 600
            wkWidth = .width
            If printType = 1 Then
                .top = 580
            Else
                .top = 540
            End If
            Width = .top
        End With
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Fontsize = 11
            .FontBold = False
            .Text1 = ""
            If Not mAdo.isNullDate(Me.認定日) Then .Text1 = fc.d日付関係.和暦YMD(Me.認定日, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 380
            .width = 0
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .AttrLine = True
            .FrameBold = 1
            .left = doubleTate
            .top = Width + 6
            .height = 0
            .width = printWidth - doubleTate
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "認定の有効期間"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 870
            rPos = .left + 利用者ワイド幅
            .width = 1100
            wkWidth = .width
            .top = Width
        End With
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Fontsize = 11
            .FontBold = False
            .Text1 = ""
            If Not mAdo.isNullDate(Me.有効FROM) Then .Text1 = fc.d日付関係.和暦YMD(Me.有効FROM, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 1200
            .width = 0
        End With
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Fontsize = 11
            .FontBold = False
            .Text1 = ""
            If Not mAdo.isNullDate(Me.有効TO) Then .Text1 = fc.d日付関係.和暦YMD(Me.有効TO, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 1650
            .width = 0
        End With
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Fontsize = 11
            .FontBold = True
            .Text1 = "～"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' "～" sits at x = 1530, between the 有効FROM date at 1200 and the 有効TO date at 1650.
            .left = 1530
            .width = 0
        End With

        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "要介護状態区分"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = doubleTate
            .width = 360
            ' The care-level row is 110 high on the user copy and 65 high otherwise, so on the
            ' user copy it ends at 620 + 110 = 730.
            If printType = 1 Then
                .top = 620
                .height = 110
            Else
                .top = 585
                .height = 65
            End If

        End With

        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.右, 1)
        With tBox
            .FontBold = False
            .NoFrame = False
            .Text1 = ""
            ' 介護区分 is compared exactly. A value that matches no option, such as an empty string,
            ' prints every circle hollow.
            If Me.Is小規模多機能計画 Then
                .Fontsize = 12
                If Me.介護区分 = "要支援１" Then
                    .Text1 = "● 要支援１　○ 要支援２　○ 経過介護　○ 要介護１　○ 要介護２　○ 要介護３　○ 要介護４　○ 要介護５"
                ElseIf Me.介護区分 = "要支援２" Then
                    .Text1 = "○ 要支援１　● 要支援２　○ 経過介護　○ 要介護１　○ 要介護２　○ 要介護３　○ 要介護４　○ 要介護５"
                ElseIf Me.介護区分 = "経過介護" Then
                    .Text1 = "○ 要支援１　○ 要支援２　● 経過介護　○ 要介護１　○ 要介護２　○ 要介護３　○ 要介護４　○ 要介護５"
                ElseIf Me.介護区分 = "要介護１" Then
                    .Text1 = "○ 要支援１　○ 要支援２　○ 経過介護　● 要介護１　○ 要介護２　○ 要介護３　○ 要介護４　○ 要介護５"
                ElseIf Me.介護区分 = "要介護２" Then
                    .Text1 = "○ 要支援１　○ 要支援２　○ 経過介護　○ 要介護１　● 要介護２　○ 要介護３　○ 要介護４　○ 要介護５"
                ElseIf Me.介護区分 = "要介護３" Then
                    .Text1 = "○ 要支援１　○ 要支援２　○ 経過介護　○ 要介護１　○ 要介護２　● 要介護３　○ 要介護４　○ 要介護５"
                ElseIf Me.介護区分 = "要介護４" Then
                    .Text1 = "○ 要支援１　○ 要支援２　○ 経過介護　○ 要介護１　○ 要介護２　○ 要介護３　● 要介護４　○ 要介護５"
                ElseIf Me.介護区分 = "要介護５" Then
                    .Text1 = "○ 要支援１　○ 要支援２　○ 経過介護　○ 要介護１　○ 要介護２　○ 要介護３　○ 要介護４　● 要介護５"
                Else
                    .Text1 = "○ 要支援１　○ 要支援２　○ 経過介護　○ 要介護１　○ 要介護２　○ 要介護３　○ 要介護４　○ 要介護５"
                End If
            Else
                .Fontsize = 13
                If Me.介護区分 = "経過介護" Then
                    .Text1 = "● 経過介護　○ 要介護１　○ 要介護２　○ 要介護３　○ 要介護４　○ 要介護５"
                ElseIf Me.介護区分 = "要介護１" Then
                    .Text1 = "○ 経過介護　● 要介護１　○ 要介護２　○ 要介護３　○ 要介護４　○ 要介護５"
                ElseIf Me.介護区分 = "要介護２" Then
                    .Text1 = "○ 経過介護　○ 要介護１　● 要介護２　○ 要介護３　○ 要介護４　○ 要介護５"
                ElseIf Me.介護区分 = "要介護３" Then
                    .Text1 = "○ 経過介護　○ 要介護１　○ 要介護２　● 要介護３　○ 要介護４　○ 要介護５"
                ElseIf Me.介護区分 = "要介護４" Then
                    .Text1 = "○ 経過介護　○ 要介護１　○ 要介護２　○ 要介護３　● 要介護４　○ 要介護５"
                ElseIf Me.介護区分 = "要介護５" Then
                    .Text1 = "○ 経過介護　○ 要介護１　○ 要介護２　○ 要介護３　○ 要介護４　● 要介護５"
                Else
                    .Text1 = "○ 経過介護　○ 要介護１　○ 要介護２　○ 要介護３　○ 要介護４　○ 要介護５"
                End If
            End If
            ' Two full-width spaces indent the options inside the framed cell.
            .Text1 = "　　" & .Text1
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = printWidth - .left
        End With

        ' The caller adds 40 to this bottom edge before the first text section.
        RefTop = tBox.top + tBox.height

    End Sub

    ''' <summary>
    ''' Prints the 生活援助中心型 reason row below RefTop, offset by 20 for the user copy and 10 otherwise.
    ''' It moves RefTop to the row's bottom edge.
    ''' </summary>
    Private Sub PrintKeikakusyo1SanteiRiyu(ByVal printWidth As Integer, ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        '小サイズのセクション（小見出しセル）を作成
        Dim tBox As c印刷_Cell
        Dim tBox2 As c印刷_Cell
        Dim doubleTate As Integer = 10
        Dim Width As Integer = 30
        Dim sHeader() As String
        Dim sHeader2() As String
        Dim sHeader3() As String

        Dim sBuf As String
        Dim col色 As Long = RGB(&HD4, &HD4, &HD4) '背景色

        ReDim sHeader(0)
        ReDim sHeader2(0)
        ReDim sHeader3(0)
        '上位
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "生活援助中心型"
            .Text2 = "の算定理由"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If printType = 1 Then
                .top = RefTop + 20
                .height = 110
            Else
                .top = RefTop + 10
                .height = 90
            End If
            .left = 200
            .width = 360
        End With
        tBox2 = tBox
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.右, 1)
        With tBox
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .NoFrame = False
            .Text1 = "　"
            ' Exactly one box is filled for Val values 1 to 3. For example, "2" fills the second
            ' box only.
            If Val(Me.生活援助中心) = 1 Then
                .Text1 = .Text1 & "■"
            Else
                .Text1 = .Text1 & "□"
            End If
            .Text1 = .Text1 & " １．一人暮らし　"
            If Val(Me.生活援助中心) = 2 Then
                .Text1 = .Text1 & "■"
            Else
                .Text1 = .Text1 & "□"
            End If
            .Text1 = .Text1 & " ２．家族等の傷害、疾病　"
            If Val(Me.生活援助中心) = 3 Then
                .Text1 = .Text1 & "■"
            Else
                .Text1 = .Text1 & "□"
            End If
            .Text1 = .Text1 & " ３．その他　"
            ' Only option 3 appends the free text in parentheses, and an empty free text prints
            ' "（）".
            If Val(Me.生活援助中心) = 3 Then
                .Text1 = .Text1 & "（" & Me.生活援助中心その他 & "）"
            End If
            .width = printWidth - .left
        End With

        RefTop = tBox.top + tBox.height

    End Sub
    ''' <summary>
    ''' Draws the consent and issuing section, 30 below RefTop, in a 160-high outer box with an
    ''' inner box inset by 10. PropIni.計画書_居宅_署名欄 chooses the layout: 0 prints both blocks, 1 the
    ''' issuing block only, 2 the consent block only, and 3 nothing. RefTop advances only by the
    ''' initial 30.
    ''' </summary>
    Private Sub PrintKeikakusyo1SyomeiKofu(ByVal printWidth As Integer, ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        '小サイズのセクション（小見出しセル）を作成
        Dim tBox As c印刷_Cell
        Dim tBox2 As c印刷_Cell
        Dim tBox3 As c印刷_Cell
        Dim doubleTate As Integer = 200
        Dim Width As Integer = 30
        Dim sHeader() As String
        Dim sHeader2() As String
        Dim sHeader3() As String

        Dim sBuf() As String
        Dim sBuf2 As String
        Dim sBuf3 As String
        Dim col色 As Long = RGB(&HD4, &HD4, &HD4) '背景色

        ReDim sHeader(0)
        ReDim sHeader2(0)
        ReDim sHeader3(0)
        ReDim sBuf(0)

        RefTop += 30
        sBuf = m印刷処理.MakeSentence(PropRes.Dlg計画書_利用者同意欄の文章, 18, vbCrLf, False)
        ReDim Preserve sBuf(2)

        '上位
        Select Case PropIni.計画書_居宅_署名欄
            Case 0

                tBox = New c印刷_Cell
                pdList.Add(tBox)
                With tBox
                    .left = doubleTate
                    .width = printWidth - doubleTate
                    .top = RefTop
                    .height = 160
                End With
                tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                With tBox
                    .left = .left + 10
                    .width = .width - 20
                    .top = RefTop + 10
                    .height = .height - 20
                End With
                tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                With tBox
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .Text1 = sBuf(1)
                    .Text2 = sBuf(2)
                    .width = 700
                End With
                tBox2 = tBox
                tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.右, 1)
                With tBox
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .Text1 = "交付日"
                    .width = 310
                    ' Halving the 140-high inner box (160 − 20) gives two 70-high rows, so 交付日
                    ' sits above 交付者署名・捺印.
                    .height = .height / 2
                End With
                tBox3 = tBox
                tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.下, 1)
                With tBox
                    .Text1 = "交付者署名・捺印"
                End With
                ' The date cell is copied to the right of the saved 交付日 cell (tBox3), not to the
                ' right of the signature cell.
                tBox = tBox.CellCopy(tBox3, pdList, en.印刷セル_コピー方向.右, 1)
                With tBox
                    .Text1 = "　平成　　　年　　月　　日"
                    .width = 500
                End With
                tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.下, 1)
                With tBox
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .Text1 = "印 "
                End With
                ' The consent block is placed 1520 right of the consent-text cell, at x = 210 +
                ' 1520 = 1730.
                tBox = tBox.CellCopy(tBox2, pdList, en.印刷セル_コピー方向.同位置, 1)
                With tBox
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .Text1 = "説明・同意日"
                    .left = .left + 1520
                    .width = 310
                    .height = .height / 2
                End With
                tBox2 = tBox
                tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.下, 1)
                With tBox
                    .Text1 = "利用者署名・捺印"
                End With
                tBox = tBox.CellCopy(tBox2, pdList, en.印刷セル_コピー方向.右, 1)
                With tBox
                    .Text1 = "　平成　　　年　　月　　日"
                    ' printWidth − 10 matches the inner box's right edge. With printWidth 2640,
                    ' the inner box spans 210 to 2630.
                    .width = printWidth - 10 - .left
                End With
                tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.下, 1)
                With tBox
                    .NoFrame = True
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .Text1 = "印 "
                End With

            Case 1

                tBox = New c印刷_Cell
                pdList.Add(tBox)
                With tBox
                    .left = doubleTate
                    .width = printWidth - doubleTate
                    .top = RefTop
                    .height = 160
                End With
                tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                With tBox
                    .left = .left + 10
                    .width = .width - 20
                    .top = RefTop + 10
                    .height = .height - 20

                End With
                tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                With tBox
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .Text1 = sBuf(1)
                    .Text2 = sBuf(2)
                    .width = 1620
                End With
                tBox2 = tBox
                tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.右, 1)
                With tBox
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .Text1 = "交付日"
                    .width = 300
                    .height = .height / 2
                End With
                ' tBox2 now tracks 交付日, so the date cell lines up to its right.
                tBox2 = tBox
                tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.下, 1)
                With tBox
                    .Text1 = "交付者署名・捺印"
                End With
                tBox = tBox.CellCopy(tBox2, pdList, en.印刷セル_コピー方向.右, 1)
                With tBox
                    .Text1 = "　平成　　　年　　月　　日"
                    .width = 500
                End With
                tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.下, 1)
                With tBox
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .Text1 = "印 "
                End With

            Case 2

                tBox = New c印刷_Cell
                pdList.Add(tBox)
                With tBox
                    .left = doubleTate
                    .width = printWidth - doubleTate
                    .top = RefTop
                    .height = 160
                End With
                tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                With tBox
                    .left = .left + 10
                    .width = .width - 20
                    .top = RefTop + 10
                    .height = .height - 20
                End With
                tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                With tBox
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .Text1 = sBuf(1)
                    .Text2 = sBuf(2)
                    .width = 1530
                End With
                tBox2 = tBox
                ' In this layout the consent block starts right after the 1530-wide text cell, at
                ' its left + 1530.
                tBox = tBox.CellCopy(tBox2, pdList, en.印刷セル_コピー方向.同位置, 1)
                With tBox
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .Text1 = "説明・同意日"
                    .left = .left + 1530
                    .width = 310
                    .height = .height / 2
                End With
                tBox2 = tBox
                tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.下, 1)
                With tBox
                    .Text1 = "利用者署名・捺印"
                End With
                tBox = tBox.CellCopy(tBox2, pdList, en.印刷セル_コピー方向.右, 1)
                With tBox
                    .Text1 = "　平成　　　年　　月　　日"
                    .width = printWidth - 10 - .left
                End With
                tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.下, 1)
                With tBox
                    .NoFrame = True
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .Text1 = "印 "
                End With
            Case 3              '署名欄印刷しない
        End Select

    End Sub

    ''' <summary>
    ''' Each detail row becomes an eight-column block whose columns share one line count. The blocks
    ''' are split into pages either by a whole-row rule (when PropIni.計画書_計画書2行中改ページしない is set) or
    ''' by ChangePageList. Footers with page numbers are added only afterwards, once the total page
    ''' count is known.
    ''' </summary>
    Public Sub PrintKeikakusyo2(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)))
        'printType 1 利用者用　0  事業所用
        Dim DataListList As New List(Of List(Of m印刷処理.c複数行))
        Dim DataList As New List(Of m印刷処理.c複数行)
        Dim dItem As New m印刷処理.c複数行
        Dim idx As Integer
        Dim j As Integer
        Dim s As Integer

        Dim Gyo() As String
        Dim maxMaxRow As Integer
        Dim maxRow() As Integer
        Dim k As Integer
        Dim PrintData2 As New List(Of List(Of c印刷_Cell))
        Dim PrintData As New List(Of c印刷_Cell)
        Dim refTop As Integer
        Dim pageNo As Integer = 0

        For Each sitem As cデータ_計画書2_詳細 In Me.計画書2_詳細行データ
            DataList = New List(Of m印刷処理.c複数行)
            ReDim maxRow(7)
            maxMaxRow = 0
            idx = 0
            'まず本文（その他の見出しは印刷しない）(見出しは別のものを使用)
            dItem = New m印刷処理.c複数行
            ' The needs column prints 課題_見出し, a blank line and then 課題, wrapped at 14.
            dItem.本文 = m印刷処理.MakeSentence( _
                                sitem.課題_見出し & vbCrLf & vbCrLf & sitem.課題, 14, vbCrLf, False)
            ' The two goal columns also reserve 2 extra lines, where their period text is written
            ' below. The needs column gets the same 2 lines.
            maxRow(0) = dItem.本文.Length + 2
            DataList.Add(dItem)

            dItem = New m印刷処理.c複数行
            dItem.本文 = m印刷処理.MakeSentence( _
                                sitem.長期目標, 13, vbCrLf, False)
            maxRow(1) = dItem.本文.Length + 2
            DataList.Add(dItem)

            dItem = New m印刷処理.c複数行
            dItem.本文 = m印刷処理.MakeSentence( _
                                sitem.短期目標, 13, vbCrLf, False)
            maxRow(2) = dItem.本文.Length + 2
            DataList.Add(dItem)

            dItem = New m印刷処理.c複数行
            dItem.本文 = m印刷処理.MakeSentence( _
                                sitem.サービス内容, 15, vbCrLf, False)
            maxRow(3) = dItem.本文.Length
            DataList.Add(dItem)

            dItem = New m印刷処理.c複数行
            dItem.本文 = m印刷処理.MakeSentence( _
                                sitem.サービス種別, 8, vbCrLf, False)
            maxRow(4) = dItem.本文.Length
            DataList.Add(dItem)

            dItem = New m印刷処理.c複数行
            dItem.本文 = m印刷処理.MakeSentence( _
                                sitem.提供事業所, 8, vbCrLf, False)
            maxRow(5) = dItem.本文.Length
            DataList.Add(dItem)

            dItem = New m印刷処理.c複数行
            dItem.本文 = m印刷処理.MakeSentence( _
                                sitem.頻度, 3, vbCrLf, False)
            maxRow(6) = dItem.本文.Length
            DataList.Add(dItem)

            dItem = New m印刷処理.c複数行
            dItem.本文 = m印刷処理.MakeSentence( _
                                sitem.期間, 3, vbCrLf, False)
            maxRow(7) = dItem.本文.Length
            DataList.Add(dItem)

            ' The tallest column sets the block height. For example, column lengths of 4, 5 and 3
            ' make maxMaxRow 5, and every column is resized to 5 elements.
            For Each s In maxRow
                If s > maxMaxRow Then maxMaxRow = s
            Next

            For Each r As m印刷処理.c複数行 In DataList
                r.行数 = maxMaxRow - 1
            Next
            For Each itemStr As m印刷処理.c複数行 In DataList

                ReDim Preserve itemStr.見出し(maxMaxRow - 1)

                ReDim Preserve itemStr.本文(maxMaxRow - 1)
                ' idx counts columns within the block, so 1 is the long-term goal and 2 is the
                ' short-term goal. Their last two lines are replaced by the wrapped period.
                If idx = 1 Then '長期目標
                    Dim gyaa() As String = m印刷処理.MakeSentence(sitem.長期目標_期間, 13, vbCrLf, False)
                    ReDim Preserve gyaa(3)
                    ' The vbCr prefix tells PrintKeikakusyo2Body to draw a horizontal rule at that
                    ' line, separating the goal from its period.
                    itemStr.本文(maxMaxRow - 2) = vbCr & gyaa(1)
                    itemStr.本文(maxMaxRow - 1) = gyaa(2)
                ElseIf idx = 2 Then '短期目標
                    Dim gyaa() As String = m印刷処理.MakeSentence(sitem.短期目標_期間, 13, vbCrLf, False)
                    ReDim Preserve gyaa(2)
                    itemStr.本文(maxMaxRow - 2) = vbCr & gyaa(1)
                    itemStr.本文(maxMaxRow - 1) = gyaa(2)
                End If
                idx += 1

            Next


            DataListList.Add(DataList)

        Next

        ' Passed as printWidth to the body and footer. The header sets its own width to the same
        ' value, 2770.
        Dim startTop As Integer = 2770
        Dim NewList As List(Of List(Of List(Of m印刷処理.c複数行)))
        PrintData = New List(Of c印刷_Cell)
        PrintData2 = New List(Of List(Of c印刷_Cell))
        Dim count As Integer = 0
        If PropIni.計画書_計画書2行中改ページしない Then
            Dim rowLength As Integer = 0
            For Each pList As List(Of m印刷処理.c複数行) In DataListList
                ' A row that would bring the page total to 30 or more lines starts a new page. For
                ' example, a total of 22 plus a row of 9 gives 31, so a new page begins. Rows are
                ' never split.
                If 30 <= rowLength + pList(0).行数 Then
                    pageNo = 0
                    rowLength = 0
                End If
                ' Each new page gets a header and is added both to the caller's list and to
                ' PrintData2. PrintData2 holds only this form's pages for footer numbering.
                If rowLength = 0 Then
                    PrintData = New List(Of c印刷_Cell)
                    Call PrintKeikakusyo2Header(printType, PrintData, refTop, startTop)
                    PrintDataListOfList.Add(PrintData)
                    PrintData2.Add(PrintData)
                End If
                ' pageNo counts rows on the current page, and 1 tells PrintKeikakusyo2Body to draw
                ' the column headings.
                pageNo += 1
                Call PrintKeikakusyo2Body(printType, PrintData, refTop, pList, pageNo, startTop)
                rowLength += pList(0).行数
            Next
        Else '旧来ロジック
            NewList = m印刷処理.ChangePageList(DataListList, 29, 29, True)

            For Each PageList As List(Of List(Of m印刷処理.c複数行)) In NewList
                count += 1
                PrintData = New List(Of c印刷_Cell)
                Call PrintKeikakusyo2Header(printType, PrintData, refTop, startTop)

                pageNo = 0
                For Each bnp複数行 As List(Of m印刷処理.c複数行) In PageList
                    pageNo += 1
                    Call PrintKeikakusyo2Body(printType, PrintData, refTop, bnp複数行, pageNo, startTop)
                Next

                PrintDataListOfList.Add(PrintData)
                PrintData2.Add(PrintData)
            Next
        End If
        ' Footers are numbered 1 to PrintData2.Count in page order.
        count = 1

        For Each PageListA As List(Of c印刷_Cell) In PrintData2
            Call printKeikakusyo2Footer(printType, PageListA, refTop, startTop, count, PrintData2.Count)
            count += 1

        Next
    End Sub
    ''' <summary>
    ''' Draws the form-2 page heading: the tags, title, date cell, user name, insurer number,
    ''' certification period, creator and dates. RefTop ends at the bottom rule, 200 + 6 = 206. The
    ''' printWidth argument is overridden to the full width of 2770.
    ''' </summary>
    Private Sub PrintKeikakusyo2Header(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        '小サイズのセクション（小見出しセル）を作成
        Dim tBox As c印刷_Cell
        Dim doubleTate As Integer = 10
        Dim Width As Integer = 30
        Dim sHeader() As String
        Dim sBuf As String
        Dim rPos As Integer
        Dim col色 As Long = RGB(&HD4, &HD4, &HD4) '背景色

        ReDim sHeader(0)
        Dim ret1 As Integer

        printWidth = 2770        '用紙全幅

        '上位
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "第２表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 0
            .top = 30
            .height = 60
            .width = 190
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = False
            If PropIni.計画書_居宅_事業所用 Then
                If printType = 1 Then
                    .Text1 = "利用者控"
                Else
                    .Text1 = "事業所控"
                End If
            Else
                .Text1 = ""
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 240
            .top = 90
            .height = 0
            .width = 0
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            If Me.Is小規模多機能計画 Then
                .Text1 = "小規模多機能型居宅介護サービス計画書（２）"
                If InStr(Me.介護区分, "要支援") > 0 Then .Text1 = "介護予防" & .Text1
            Else
                .Text1 = "居宅サービス計画書（２）"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .top = 50
            .height = 0
            .width = printWidth
        End With
        サービス計画_共通_印刷Cell.Create印刷Cell_枠外作成年月日(pdList, tBox, 0, printWidth - 570, 570, 50)

        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "利用者名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 50
            .top = 140
            doubleTate = .left
            ret1 = .width

            Width = .top            '左枠に関し上端固定
        End With
        sBuf = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(Me.FK_利用者).simei, 0)

        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            ' Names longer than 8 characters drop to size 8 so they fit before "様" at x = 600.
            If Len(sBuf) > 8 Then
                .Fontsize = 8
                .FontBold = False
            Else
                .Fontsize = 10
                .FontBold = False
            End If
            .Text1 = sBuf
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 250
            .width = 0
        End With
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Fontsize = 9
            .FontBold = False
            .Text1 = "様"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 600
        End With

        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .AttrLine = True
            .FrameBold = 4
            .left = 0
            .top = Width + 6
            .height = 0
            .width = printWidth
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "被保険者番号："
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 720
            .width = 0
            .top = Width
        End With
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Fontsize = 11
            .FontBold = False
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Me.被保険者番号, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 970
            .width = 0
        End With

        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "認定の有効期間"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 1400
            .top = Width
        End With
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Fontsize = 10
            .FontBold = False
            .Text1 = ""
            If Not mAdo.isNullDate(Me.有効FROM) Then .Text1 = fc.d日付関係.和暦YMD(Me.有効FROM, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 1710
            .width = 0
        End With
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Text1 = ""
            If Not mAdo.isNullDate(Me.有効TO) Then .Text1 = fc.d日付関係.和暦YMD(Me.有効TO, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 2210
            .width = 0
        End With
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Fontsize = 10
            .FontBold = True
            .Text1 = "～"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 2050
            .width = 0
        End With

        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "居宅サービス計画作成者："
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 20
            .top = 200
            Width = .top
        End With
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Fontsize = 10
            .FontBold = False
            ' The creator name is taken from the first valid staff entry whose code matches. If
            ' none matches, the cell stays blank.
            For Each sJoho As cデータ_ログイン In mCashManager.mSyokuinJoho
                If sJoho Is Nothing = False Then
                    If sJoho.IsYuko Then
                        If Me.計画作成者コード = sJoho.SyokuinCode Then
                            .Text1 = sJoho.Sei & "  " & sJoho.Mei
                            Exit For
                        End If
                    End If
                End If
            Next
            .left = 430
            .width = 0
        End With

        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "居宅サービス計画作成日："
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 880
            .top = Width
        End With
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Fontsize = 10
            .FontBold = False
            .Text1 = ""
            If Not mAdo.isNullDate(Me.S計画変更日) Then .Text1 = fc.d日付関係.和暦YMD(Me.S計画変更日, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 1300
            .width = 0
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "初回サービス計画作成日："
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 1680
            rPos = .left
            .width = ret1
            .top = Width
        End With
        tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
        With tBox
            .Fontsize = 10
            .FontBold = False
            .Text1 = ""
            If Not mAdo.isNullDate(Me.初回計画作成日) Then .Text1 = fc.d日付関係.和暦YMD(Me.初回計画作成日, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 2150
            .width = 0
        End With
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .AttrLine = True
            .FrameBold = 4
            .left = 0
            .top = Width + 6
            .height = 0
            .width = printWidth
        End With
        RefTop = tBox.top + tBox.height

    End Sub

    ''' <summary>
    ''' Draws one detail row as eight framed column boxes of equal height, with one frameless cell
    ''' per line. When GyoKaisu is 1, it first draws the two-level column headings at y = 250. The
    ''' column widths 480 + 455 + 455 + 560 + 285 + 270 + 135 + 130 sum to 2770, the full page
    ''' width.
    ''' </summary>
    Private Sub PrintKeikakusyo2Body(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        Dim sBuf() As String
        Dim pd2 As c印刷_Cell

        Dim k As Integer
        Dim j As Integer
        Dim top As Integer = 30
        Dim fontsize As Integer = 9
        Dim col色 As Long = RGB(&HD4, &HD4, &HD4) '背景色
        Dim naiyou1 As Integer = 240
        Dim naiyoutanniTop As Integer
        naiyoutanniTop = CInt(naiyou1 / 4)
        Dim naiyou2 As Integer = 480
        Dim naiyouTop2 As Integer = 455
        Dim naiyou3 As Integer = 455
        Dim service_naiyou As Integer = 560
        Dim service_shubetu As Integer = 285
        Dim jigyosya As Integer = 270
        Dim hindo As Integer = 135
        Dim kikan As Integer = 130
        Dim PrintCell2 As c印刷_Cell
        Dim smpcell As c印刷_Cell

        j = 0
        ' Only the first row on a page gets headings. They span 250 to 340, with the lower
        ' half-row cells ending at 295 + 45 = 340, where the first row begins.
        If GyoKaisu = 1 Then
            smpcell = New c印刷_Cell
            pdList.Add(smpcell)
            With smpcell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .Text1 = "生活全般の解決す"
                .Text2 = "べき課題(ニーズ)"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = j
                .width = naiyou2
                .top = 250
                .height = 90
                top = .top + .height
            End With
            smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.右, 1)
            pdList.Add(smpcell)
            With smpcell
                .Text1 = "援助目標"
                .width = naiyouTop2 + naiyou3
                .height = .height / 2
            End With
            smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.同位置, 1)
            pdList.Add(smpcell)
            With smpcell
                .Text1 = "長期目標・期間"
                .width = naiyouTop2
                .top = .top + .height
            End With
            smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.右, 1)
            pdList.Add(smpcell)
            With smpcell
                .Text1 = "短期目標・期間"
                .width = naiyou3
            End With
            smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.右, 1)
            pdList.Add(smpcell)
            With smpcell
                .Text1 = "援助内容"
                .width = service_naiyou + service_shubetu + jigyosya + hindo + kikan
                .top = .top - .height
            End With
            smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.同位置, 1)
            pdList.Add(smpcell)
            With smpcell
                .Text1 = "サービス内容"
                .width = service_naiyou
                .top = .top + .height
            End With

            smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.右, 1)
            pdList.Add(smpcell)
            With smpcell
                .Text1 = "サービス種別※1"
                .width = service_shubetu
            End With
            smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.右, 1)
            pdList.Add(smpcell)
            With smpcell
                .Text1 = "サービス事業者"
                .width = jigyosya
            End With
            smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.右, 1)
            pdList.Add(smpcell)
            With smpcell
                .Text1 = "頻度"
                .width = hindo
            End With
            smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.右, 1)
            pdList.Add(smpcell)
            With smpcell
                .Text1 = "期間"
                .width = kikan
            End With
            RefTop = smpcell.top + smpcell.height

        End If

        '表本文

        sBuf = StrList(0).本文
        If sBuf.Length <= 1 Then
            ReDim Preserve sBuf(1)
        End If
        smpcell = New c印刷_Cell
        pdList.Add(smpcell)
        With smpcell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = fontsize
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If printType = 1 Then
                .top = RefTop
            Else
                .top = RefTop
            End If
            .left = 0
            ' All columns were resized to the same length, so the needs column's height serves
            ' every column. For example, length 6 gives 5 × 40 + 10 = 210.
            .height = (sBuf.Length - 1) * 40 + 10
            .width = naiyou2
        End With
        pd2 = smpcell
        smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With smpcell
            .Fontsize = fontsize
            .FontBold = False
            .NoFrame = True
            .Text1 = sBuf(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 1
            .height = 40 '1行の高さ
        End With
        For k = 2 To sBuf.Length - 1
            smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.下, 1)
            smpcell.Text1 = sBuf(k)
        Next

        '長期目標

        sBuf = StrList(1).本文
        If sBuf.Length <= 1 Then
            ReDim Preserve sBuf(1)
        End If
        ' Each column box is copied to the right of the previous box (pd2), not of its last line
        ' cell, so all boxes share the same top.
        smpcell = smpcell.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
        With smpcell
            .width = naiyouTop2
        End With
        pd2 = smpcell
        smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With smpcell
            .Fontsize = fontsize
            .FontBold = False
            .NoFrame = True
            .Text1 = sBuf(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 1
            .height = 40 '1行の高さ
        End With

        ' A line carrying the vbCr marker gets an extra zero-height line cell at its position,
        ' which draws the rule above the goal period.
        If InStr(sBuf(1), vbCr) > 0 Then
            PrintCell2 = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With PrintCell2
                .AttrLine = True
                .height = 0
            End With
        End If

        For k = 2 To sBuf.Length - 1
            smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.下, 1)
            smpcell.Text1 = sBuf(k)
            If InStr(sBuf(k), vbCr) > 0 Then
                PrintCell2 = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With PrintCell2
                    .AttrLine = True
                    .height = 0
                End With
            End If
        Next

        '短期目標
        sBuf = StrList(2).本文
        If sBuf.Length <= 1 Then
            ReDim Preserve sBuf(1)
        End If
        smpcell = smpcell.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
        With smpcell
            .width = naiyou3
        End With
        pd2 = smpcell
        smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With smpcell
            .Fontsize = fontsize
            .FontBold = False
            .NoFrame = True
            .Text1 = sBuf(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 1
            .height = 40 '1行の高さ
        End With
        If InStr(sBuf(1), vbCr) > 0 Then
            PrintCell2 = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With PrintCell2
                .AttrLine = True
                .height = 0
            End With
        End If

        For k = 2 To sBuf.Length - 1
            smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.下, 1)
            smpcell.Text1 = sBuf(k)
            If InStr(sBuf(k), vbCr) > 0 Then
                PrintCell2 = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With PrintCell2
                    .AttrLine = True
                    .height = 0
                End With
            End If
        Next

        'サービス内容
        sBuf = StrList(3).本文
        If sBuf.Length <= 1 Then
            ReDim Preserve sBuf(1)
        End If
        smpcell = smpcell.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
        With smpcell
            .width = service_naiyou
        End With
        pd2 = smpcell
        smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With smpcell
            .Fontsize = fontsize
            .FontBold = False
            .NoFrame = True
            .Text1 = sBuf(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 1
            .height = 40 '1行の高さ
        End With

        For k = 2 To sBuf.Length - 1
            smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.下, 1)
            smpcell.Text1 = sBuf(k)
        Next

        'サービス種別
        sBuf = StrList(4).本文
        If sBuf.Length <= 1 Then
            ReDim Preserve sBuf(1)
        End If
        smpcell = smpcell.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
        With smpcell
            .width = service_shubetu
        End With
        pd2 = smpcell
        smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With smpcell
            .Fontsize = fontsize
            .FontBold = False
            .NoFrame = True
            .Text1 = sBuf(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 1
            .height = 40 '1行の高さ
        End With

        For k = 2 To sBuf.Length - 1
            smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.下, 1)
            smpcell.Text1 = sBuf(k)
        Next

        'サービス事業者
        sBuf = StrList(5).本文
        If sBuf.Length <= 1 Then
            ReDim Preserve sBuf(1)
        End If
        smpcell = smpcell.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
        With smpcell
            .width = jigyosya
        End With
        pd2 = smpcell
        smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With smpcell
            .Fontsize = fontsize
            .FontBold = False
            .NoFrame = True
            .Text1 = sBuf(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 1
            .height = 40 '1行の高さ
        End With

        For k = 2 To sBuf.Length - 1
            smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.下, 1)
            smpcell.Text1 = sBuf(k)
        Next

        'サービス頻度
        sBuf = StrList(6).本文
        If sBuf.Length <= 1 Then
            ReDim Preserve sBuf(1)
        End If
        smpcell = smpcell.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
        With smpcell
            .width = hindo
        End With
        pd2 = smpcell
        smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With smpcell
            .Fontsize = fontsize
            .FontBold = False
            .NoFrame = True
            .Text1 = sBuf(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 1
            .height = 40 '1行の高さ
        End With

        For k = 2 To sBuf.Length - 1
            smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.下, 1)
            smpcell.Text1 = sBuf(k)
        Next

        'サービス期間
        sBuf = StrList(7).本文
        If sBuf.Length <= 1 Then
            ReDim Preserve sBuf(1)
        End If
        smpcell = smpcell.CellCopy(pd2, pdList, en.印刷セル_コピー方向.右, 1)
        With smpcell
            .width = kikan
        End With
        pd2 = smpcell
        smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With smpcell
            .Fontsize = fontsize
            .FontBold = False
            .NoFrame = True
            .Text1 = sBuf(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 1
            .height = 40 '1行の高さ
        End With

        For k = 2 To sBuf.Length - 1
            smpcell = smpcell.CellCopy(smpcell, pdList, en.印刷セル_コピー方向.下, 1)
            smpcell.Text1 = sBuf(k)
        Next

        ' The last line cell ends at top + 10 + (n − 1) × 40, which is the box bottom. For
        ' example, 6 elements end 210 below the row top, and the next row starts there.
        RefTop = smpcell.top + smpcell.height
    End Sub
    ''' <summary>
    ''' Adds the footnote, the support-office line and, when there are several pages, an "n / N"
    ''' marker to one page. On the last page it also adds the signature blocks chosen by
    ''' PropIni.計画書_居宅_署名欄. doubleTate is never assigned, so left edges are based on 0.
    ''' </summary>
    Private Sub printKeikakusyo2Footer(ByVal printType As Integer, ByVal pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer, ByVal PageNo As Integer, ByVal MaxPage As Integer)
        Dim tBox As c印刷_Cell
        Dim doubleTate As Integer
        Dim sBuf() As String
        Dim pdSignature As c印刷_Cell
        Dim col色 As Long = RGB(&HD4, &HD4, &HD4) '背景色
        Dim ksangyosyo As cCashJigyosyo

        ReDim sBuf(0)

        ''令EXCELには存在しないがWordでは存在のテキスト
        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .Text1 = "※1　「保険給付対象か否かの区分」について、保険給付対象内サービスについては○印を付す。"
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = doubleTate + 20
            .width = 0
            .top = 1620
            .height = 0
        End With

        tBox = New c印刷_Cell
        pdList.Add(tBox)
        With tBox
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .Text1 = "居宅介護支援事業者："
            ' Scans the office cache for the entry that provides 居宅介護支援 and whose 事業所番号 matches
            ' 支援事業所_番号. If none matches, only the label prints.
            For Each ksangyosyo In mCashManager.mJigyosyoJoho_V2
                If ksangyosyo Is Nothing = False Then
                    If ksangyosyo.PK_サービス事業者 <> "" Then
                        If ksangyosyo.GetTantoService(EnumサービスKind.居宅介護支援) Then
                            If 支援事業所_番号 = ksangyosyo.事業所番号 Then
                                .Text1 = .Text1 & ksangyosyo.GetKobetuMeisyo(EnumサービスKind.居宅介護支援)
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = doubleTate + 20
            .width = 0
            .top = 1790
            .height = 0
        End With
        ' The page marker is placed 200 from the right edge and only appears when there are two or
        ' more pages.
        If MaxPage > 1 Then
            tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
            With tBox
                .FontBold = False
                .Text1 = CStr(PageNo) & " / " & CStr(MaxPage)
                .left = printWidth - 200
            End With
        End If

        If PageNo = MaxPage Then
            If PropIni.計画書_居宅_署名欄 <> 3 Then
                ' Settings 0 and 2 print the consent block. It is a 110-high box at y = 1635 whose
                ' inner cells run left to right: text, date label, date, signature label and seal.
                If PropIni.計画書_居宅_署名欄 = 2 _
                Or PropIni.計画書_居宅_署名欄 = 0 Then

                    tBox = New c印刷_Cell
                    pdList.Add(tBox)
                    With tBox
                        .left = doubleTate + 200
                        .width = printWidth - .left
                        .top = 1635
                        .height = 110
                    End With
                    tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With tBox
                        .left = .left + 10
                        .width = .width - 20
                        .top = .top + 10
                        .height = .height - 20
                    End With
                    '説明を受け、同意するひとの欄
                    sBuf = m印刷処理.MakeSentence(PropRes.Dlg計画書_利用者同意欄の文章, 18, vbCrLf, False)
                    ReDim Preserve sBuf(2)
                    tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With tBox
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 9
                        .FontBold = False
                        .Text1 = sBuf(1)
                        .Text2 = sBuf(2)
                        .width = 860
                    End With
                    tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.右, 1)
                    With tBox
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .Text1 = "説明・同意日"
                        .width = 250
                    End With
                    pdSignature = tBox
                    tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.右, 1)
                    With tBox
                        .Text1 = "　平成　　　年　　月　　日"
                        .width = 440
                    End With
                    tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.右, 1)
                    With tBox
                        .Text1 = "利用者署名・捺印"
                        .width = 320
                    End With
                    tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.右, 1)
                    With tBox
                        .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        .Text1 = "印 "
                        .width = printWidth - 10 - .left
                    End With
                End If
                ' Settings 0 and 1 print the issuing row. It is built from pdSignature2, a
                ' template that is not itself added to pdList, and placed 90 above it at y = 1555
                ' with height 65, above the consent box.
                If PropIni.計画書_居宅_署名欄 = 1 _
                Or PropIni.計画書_居宅_署名欄 = 0 Then
                    Dim pdSignature2 As c印刷_Cell
                    pdSignature2 = New c印刷_Cell
                    With pdSignature2
                        .left = 1220
                        .top = 1645
                        .width = 250
                    End With

                    tBox = tBox.CellCopy(pdSignature2, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With tBox
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .Text1 = "交付日"
                        .top = .top - 90
                        .height = 65
                    End With
                    pdSignature = tBox
                    tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.右, 1)
                    With tBox
                        .Text1 = "　平成　　　年　　月　　日"
                        .width = 440
                    End With
                    tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.右, 1)
                    With tBox
                        .Text1 = "交付者署名・捺印"
                        .width = 320
                    End With
                    tBox = tBox.CellCopy(tBox, pdList, en.印刷セル_コピー方向.右, 1)
                    With tBox
                        .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                        .Text1 = "印 "
                        .width = printWidth - 10 - .left
                    End With
                End If
            End If
        End If

    End Sub

End Class
