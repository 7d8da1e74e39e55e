' Maps rows of one database table onto objects whose public fields stand for the table's columns,
' matched by reflection. The field list is cached per derived type through mClassPool. ModifyList
' and initData build ItemList, a list of cItemData entries that bind each field to a column
' definition and, optionally, to a screen control. Loading runs ClearData, then GetRs_SelectAll,
' then LoadData_Ado, which writes each field from the current cAdo row. Data2Screen and
' Screen2Data move values between fields and controls, while saving and deleting run under an
' mLock lock with overridable hooks before and after. Rows are identified by the 更新キー column, and
' shared helpers fill ListView, ComboBox and ListBox controls from arrays of instances.
Imports System.Reflection
''' <summary>
''' GetDataClassType is the key for the field and item caches in mClassPool, so it must return the
''' type whose public fields are the table's columns.
''' </summary>
Public MustInherit Class cデータ_基本
    '継承先で必ずオーバーライド
    Public MustOverride Function GetDataClassType() As Type

    ''' <summary>
    ''' Default table for LoadData, SaveData and DeleteData, and the table ModifyList asks mSchema
    ''' about; the list builders set it on every instance they create.
    ''' </summary>
    Private mSQL_TblName As String = ""
    ''' <summary>
    ''' Condition text passed to GetRs_SelectAll by LoadData; View2Data, Combo2Data and SaveData_Ado
    ''' for a new row overwrite it with a match on 更新キー.
    ''' </summary>
    Private mSQL_Find As String = ""
    Private mSQL_Order As String = ""
    ''' <summary>
    ''' Row key; an empty value marks a record never stored, so SaveData refuses an update and
    ''' Delete削除行データ skips the row.
    ''' </summary>
    Private m更新キー As String = ""
    ''' <summary>
    ''' Filled from the レコード更新情報 column on load and from adoObj.GetObjDate after a save; ClearData
    ''' resets it to DateTime.MinValue.
    ''' </summary>
    Private m最終更新日 As DateTime = Nothing
    ''' <summary>
    ''' An empty list is the signal for ClearData, LoadData_Ado, SaveData and DeleteData to call
    ''' initData(Nothing); initData may replace it with the list that GetItemDataPool returns for
    ''' the type.
    ''' </summary>
    Private mItemList As New List(Of cItemData)

    ''' <summary>
    ''' Leaves ItemList empty, so the first load, save, delete or clear builds it through
    ''' initData(Nothing).
    ''' </summary>
    Public Sub New()
    End Sub

    '初期化済みで返すコンストラクタ
    Public Sub New(ByRef itemList As List(Of cItemData), ByVal dbTableName As String)
        ' With an empty table name nothing is prepared, and ItemList is built lazily later.
        If "" = dbTableName Then Return

        Me.SQL_TblName = dbTableName

        ' Passing itemList supplies column definitions and screen controls; passing Nothing
        ' derives entries from the class's own public fields.
        initData(itemList)
    End Sub

    '一覧編集用（書き込み専用。Base初期化イベントを呼ばない）
    Public Sub New(ByVal adoObj As cAdo)
        ' Fills this instance from adoObj's current row; unlike the table-name constructor it does
        ' not call initData here.
        adoObj.Load_1レコード(Me, Nothing)
    End Sub

    Public Property SQL_TblName() As String
        Get
            Return mSQL_TblName
        End Get
        Set(ByVal value As String)
            mSQL_TblName = value
        End Set
    End Property

    Public Property SQL_Find() As String
        Get
            Return mSQL_Find
        End Get
        Set(ByVal value As String)
            mSQL_Find = value
        End Set
    End Property

    Public Property SQL_Order() As String
        Get
            Return mSQL_Order
        End Get
        Set(ByVal value As String)
            mSQL_Order = value
        End Set
    End Property

    Public Property 更新キー() As String
        Get
            Return m更新キー
        End Get
        Set(ByVal value As String)
            m更新キー = value
        End Set
    End Property

    Public Property 最終更新日() As DateTime
        Get
            Return m最終更新日
        End Get
        Set(ByVal value As DateTime)
            m最終更新日 = value
        End Set
    End Property

    Public ReadOnly Property ItemList() As List(Of cItemData)
        Get
            Return mItemList
        End Get
    End Property

#Region "初期化"
    ''' <summary>
    ''' An empty array has UBound -1, which the code uses to detect that the field list has not been
    ''' fetched yet.
    ''' </summary>
    Private mPublicFieldList() As FieldInfo = {}

    ''' <summary>
    ''' Adds at most one cItemData for DbFieldName. It finds the first public field whose name, with
    ''' outer underscores dropped, equals the column name after symbol conversion, reads the
    ''' column's type and length from the schema, and returns at once. A column with no schema entry
    ''' is only logged, unless its name starts with "_".
    ''' </summary>
    Public Sub ModifyList(ByVal DbFieldName As String)
        Dim field As FieldInfo

        Dim [cType] As Type = GetDataClassType()

        'キャッシュ利用
        If UBound(mPublicFieldList) < 0 Then
            ' Fetched only while the array is still empty.
            mPublicFieldList = mClassPool.GetClassPool([cType])
        End If

        'DbFieldNameに該当するPublic変数を取得
        For Each field In mPublicFieldList
            If "療養_" = Mid(field.Name, 1, 3) Then
                field = field
            End If

            ' Example: column "住所〒" converts to "住所_郵番", which matches the field "住所_郵番" and also
            ' "_住所_郵番_", because both sides lose their outer underscores.
            If trimUnderLine(field.Name) = trimUnderLine(Convertフィールド名(en.フィールド名_変換モード.特殊文字からVB文字へ変換, DbFieldName)) Then
                Dim db_項目名 As String = ""
                Dim db_項目型 As String = String.Empty
                Dim db_長さ As Integer = 0

                ' The schema lookup uses the raw column name with outer underscores trimmed, not
                ' the converted spelling.
                db_項目名 = trimUnderLine(DbFieldName)
                mSchema.Schema_GetColInf(Me.SQL_TblName, db_項目名, db_項目型, db_長さ)
                ' A leading underscore admits the field even without schema info; the type is then
                ' taken from the field's type and the length stays 0.
                If db_項目型 <> "" Or Mid(DbFieldName, 1, 1) = "_" Then
                    '項目の型をチェックし、一致しなければエラーログに記録
                    If field.FieldType.Equals(GetType(String)) Then
                        ' The field's CLR type overrides the schema type: String and Boolean
                        ' become varchar and DateTime becomes datetime, while any other type
                        ' (Integer, for instance) keeps whatever the schema gave.
                        db_項目型 = "varchar"
                    ElseIf field.FieldType.Equals(GetType(Boolean)) Then
                        db_項目型 = "varchar"
                    ElseIf field.FieldType.Equals(GetType(DateTime)) Then
                        db_項目型 = "datetime"
                    End If

                    'add
                    Dim db_DataDef As String = ""
                    ' The definition has the form "name,type,length,radio" with an empty radio
                    ' part; for example, a 40-character column 氏名 gives "氏名,varchar,40,".
                    db_DataDef = String.Format("{0},{1},{2},{3}", db_項目名, db_項目型, db_長さ, "")
                    ' No control and no screen item type are given, so entries added here only
                    ' bind a field to a column.
                    cItemData.Add(mItemList, Nothing, "", db_DataDef, field)
                    Return
                Else
                    ' Names containing _表示用, _画面表示用 or _検索用 are expected to be absent from the
                    ' schema and are not logged.
                    If InStr(DbFieldName, "_表示用") > 0 Or InStr(DbFieldName, "_画面表示用") > 0 Or InStr(DbFieldName, _
                     "_検索用") > 0 Then
                    Else
                        Debug.Print("ModifyList: SQL定義体に指定のフィールドが見つからない（ただし、本当にDBに存在しないPublic変数フィールドならOK） - " & DbFieldName)

                    End If

                    If _IsDebug() Then
                    End If
                End If
            End If
        Next
        ' Reached when no field matched, or when a match had no schema info; the same suffix
        ' exemption applies.
        If InStr(DbFieldName, "_表示用") > 0 Or InStr(DbFieldName, "_画面表示用") > 0 Or InStr(DbFieldName, _
                                     "_検索用") > 0 Then
        Else
            Debug.Print("ModifyList: 項目が見つからない（ただし、本当にDBに存在しないPublic変数フィールドならOK）- " & DbFieldName)
        End If
        If _IsDebug() Then
        End If
    End Sub

    ''' <summary>
    ''' Reads a comma-separated column list from the control's Tag and cuts everything from a "/"
    ''' onward; for example, "氏名/80,住所〒" leads to ModifyList("氏名") and then ModifyList("住所〒").
    ''' </summary>
    Public Sub ModifyList_View(Of T)(ByVal ListView As T)
        ' T must be a Control, or this cast throws.
        Dim lv As Control = CType(CObj(ListView), Control)

        Dim s() As String
        Dim tmpstr As String = s文字関係.Null2String(CStr(lv.Tag))
        Dim tmp As String
        ' An empty or missing Tag adds nothing.
        If "" = tmpstr Then Return

        s = Split(tmpstr, ",")

        For Each tmp In s
            If InStr(tmp, "/") > 0 Then
                tmp = Mid(tmp, 1, InStr(tmp, "/") - 1)
            End If
            Call ModifyList(tmp)
        Next
    End Sub

    '対象項目はDB項目ではない事を示す
    Public Sub NoDBItem(ByVal publicName As String)

        Dim data As cItemData
        ' Marks the first entry whose DB_項目名 equals publicName (ignoring case, outer underscores
        ' removed, no symbol conversion) as 未定義, which LoadData_Ado then skips; unmatched names
        ' are ignored.
        For Each data In mItemList
            Dim tmp As String = trimUnderLine(publicName.ToLower)
            If tmp = data.DB_項目名.ToLower Then
                data.DB_タイプ = "未定義"
                Return
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds ItemList by one of three paths. (1) If the field cache has at most one element and
    ''' itemList is Nothing, it reuses the pooled item list for the type, or builds one with
    ''' ModifyList for each field and stores it in the pool. (2) If the cache is already filled and
    ''' itemList is Nothing, it appends a ModifyList entry for each field. (3) If itemList is given,
    ''' it adds one entry per matching field, carrying that item's control, screen type and
    ''' definition.
    ''' </summary>
    Public Sub initData(ByRef itemList As List(Of cItemData))
        Dim [cType] As Type = GetDataClassType()

        'キャッシュ利用
        If UBound(mPublicFieldList) <= 0 Then
            mPublicFieldList = mClassPool.GetClassPool([cType])
            If itemList Is Nothing Then
                ' When the pool holds a list for this type, that list becomes ItemList directly
                ' and no ModifyList calls run.
                mItemList = mClassPool.GetItemDataPool([cType])
                If mItemList Is Nothing Then
                    mItemList = New List(Of cItemData)
                    For Each field In mPublicFieldList
                        If "療養_" = Mid(field.Name, 1, 3) Then
                            field = field
                        End If
                        ' Each field name is turned back into its column spelling, for example
                        ' "住所_郵番" to "住所〒", so that ModifyList's reverse conversion matches the
                        ' same field again.
                        ModifyList(Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, field.Name))
                    Next
                    ' Stored so that later instances of the same type take path (1) without
                    ' rebuilding.
                    mClassPool.SetItemDataPool([cType], mItemList)
                End If
                Return
            End If
        End If

        ' Reached only when the cache was already filled; entries are appended to whatever
        ' ItemList already holds.
        If itemList Is Nothing = True Then

            For Each field_2 In mPublicFieldList

                ModifyList(Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, field_2.Name))

            Next
            Return
        End If

        'DbFieldNameに該当するPublic変数を取得
        Dim str_dbg As String = ""
        Dim i_dbg As Integer = 0

        ' Path (3): each given entry's column name is converted to field spelling and compared
        ' with field names stripped of outer underscores; the column side itself is not trimmed.
        For Each obj In itemList
            Dim db_項目名 As String = Convertフィールド名(en.フィールド名_変換モード.特殊文字からVB文字へ変換, obj.DB_項目名)

            ' Debug-only: collects converted names for the message boxes shown when a field is
            ' missing, switching to one name per line after the 170th.
            If _IsDebug() Then
                If InStr(nネットワーク関係.コンピュータ名(), UCase("DEVUSER")) > 0 Then
                    If i_dbg > 170 Then
                        str_dbg = str_dbg & db_項目名 & vbNewLine
                    Else
                        str_dbg = str_dbg & db_項目名 & " "
                    End If
                    i_dbg = i_dbg + 1
                End If

            End If

            Dim f_loop2 As Boolean = False
            For Each field2 In mPublicFieldList
                If trimUnderLine(field2.Name) = db_項目名 Then
                    Dim db_DataDef As String = ""
                    ' The definition carries the entry's radio value, or "反" in its place when
                    ' Is値反転 is set.
                    db_DataDef = String.Format("{0},{1},{2},{3}", obj.DB_項目名, obj.DB_タイプ, obj.DB_長さ, obj.ラジオボタン値)
                    If obj.Is値反転 Then
                        db_DataDef = String.Format("{0},{1},{2},{3}", obj.DB_項目名, obj.DB_タイプ, obj.DB_長さ, "反")
                    End If
                    ' The first matching field wins; an entry with no matching field adds nothing
                    ' and, in debug runs, shows a message and stops.
                    cItemData.Add(mItemList, obj.画面_コントロール, obj.画面_項目タイプ, db_DataDef, field2)
                    f_loop2 = True
                    Exit For
                End If
            Next
            If f_loop2 = False Then
                If _IsDebug() Then
                    If InStr(nネットワーク関係.コンピュータ名(), UCase("DEVUSER")) > 0 Then
                        MsgBox(i_dbg & "件")

                        MsgBox(str_dbg)
                    End If

                End If

                If _IsDebug() Then
                    MsgBox("フィールドが見つかりません(Public変数未定義) - " & db_項目名)
                    Stop
                End If
            End If


        Next
    End Sub

    '管理対象の項目の値をクリア
    Public Overridable Sub ClearData()
        Dim field As FieldInfo
        ' Builds ItemList first if it is empty, which also fills the field cache used below.
        If mItemList.Count = 0 Then
            initData(Nothing)
        End If
        ' Resets each field by type: String to "", Boolean to False, Integer to Integer.MinValue
        ' (not 0) and DateTime to MinValue; fields of any other type keep their values.
        For Each field In mPublicFieldList
            With field
                If .FieldType.Equals(GetType(String)) Then
                    .SetValue(Me, "")
                ElseIf .FieldType.Equals(GetType(Boolean)) Then
                    .SetValue(Me, False)
                ElseIf .FieldType.Equals(GetType(Integer)) Then
                    .SetValue(Me, Integer.MinValue)
                ElseIf .FieldType.Equals(GetType(DateTime)) Then
                    .SetValue(Me, DateTime.MinValue)
                End If
            End With
        Next
        更新キー = ""
        最終更新日 = DateTime.MinValue
    End Sub
#End Region

#Region "データ読込"

    ''' <summary>
    ''' Reads every matching row into a new T through Load_1レコード with the cached field list, without
    ''' calling initData. T must derive from cデータ_基本, or the cast throws inside the Try.
    ''' </summary>
    Public Shared Function MakeリストOf基本データ(Of T As New)(ByVal tblName As String, ByVal findStr As String, ByVal orderStr As String, Optional ByVal additionalSelectField As String = "") As List(Of T)
        Dim ret As New List(Of T)

        Dim adoObj As cAdo = AdoObj_Seq
        ' While cAdo.Isロック中 is set, reads go through AdoObj_Upd instead of AdoObj_Seq.
        If cAdo.Isロック中 Then adoObj = AdoObj_Upd


        Try

            'Adoから直接読み込み
            Dim str = orderStr
            ' "氏名" becomes " Order By 氏名", while text already containing "order" anywhere (any
            ' case), such as "Order By 氏名 Desc", passes unchanged.
            If "" <> str Then
                If 0 = InStr(LCase(str), LCase("order")) Then
                    str = " Order By " & str
                End If
            End If
            If "" = additionalSelectField Then
                Call adoObj.GetRs_SelectAll(tblName, findStr, str)
            Else
                ' Builds "Select *, extra From [tbl]", then the text from AdoMakeSqlWhere("",
                ' False), then findStr and the order text, appended as given.
                adoObj.GetRs(String.Format("Select *, " & additionalSelectField & " From [{0}] {1} {2} {3}", tblName, mAdo.AdoMakeSqlWhere("", False), findStr, str))
            End If

            Do Until adoObj.EOF
                Dim data As New T
                ' Each instance is added before it is loaded, so on an exception the partly filled
                ' list, including the failing row, is returned after the message.
                ret.Add(data)

                Dim d As cデータ_基本 = CType(CType(data, Object), cデータ_基本)

                With d
                    ' The cache is filled on the new instance first because Load_1レコード receives
                    ' the field list explicitly.
                    If UBound(.mPublicFieldList) <= 0 Then
                        Dim [cType] As Type = .GetDataClassType()
                        .mPublicFieldList = mClassPool.GetClassPool([cType])
                    End If

                    .SQL_TblName = tblName
                    adoObj.Load_1レコード(d, .mPublicFieldList)

                End With

                adoObj.MoveNext()
            Loop

            Return ret

        Catch ex As Exception
            MsgBox("データベース関連のエラーです。cデータ_基本.MakeリストOf基本データ() - " + ex.Message + _
                   vbCr + vbCr + ex.StackTrace)
            If _IsDebug() Then
                Stop
            End If

        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Array version of the list builder: each row goes through initData and LoadData_Ado. The
    ''' array grows 100 slots at a time, is trimmed to the row count, and reading stops after
    ''' 1,000,000 rows.
    ''' </summary>
    Public Shared Function MakeList(Of T As New)(ByVal tblName As String, ByVal findStr As String, ByVal orderStr As String, Optional ByVal additionalSelectField As String = "") As T()
        ' Starts with 101 slots, indices 0 to 100.
        Dim ret(100) As T

        Dim adoObj As cAdo = AdoObj_Seq
        ' Switching to the locked connection happens only when mMaintenance.IsCalledMaintenance is
        ' set.
        If mMaintenance.IsCalledMaintenance Then
            If cAdo.Isロック中 Then adoObj = AdoObj_Upd
        End If


        Try

            'Adoから直接読み込み
            Dim str = orderStr
            If "" <> str Then
                If 0 = InStr(LCase(str), LCase("order")) Then
                    str = " Order By " & str
                End If
            End If
            If "" = additionalSelectField Then
                Call adoObj.GetRs_SelectAll(tblName, findStr, str)
            Else
                adoObj.GetRs(String.Format("Select *, " & additionalSelectField & " From [{0}] {1} {2} {3}", tblName, mAdo.AdoMakeSqlWhere("", False), findStr, str))
            End If
            Dim k As Integer = 0
            Do Until adoObj.EOF
                'キャッシュを100件確保しながら
                If UBound(ret) < k Then
                    ReDim Preserve ret(k + 100)
                End If
                'データをセット
                ret(k) = New T

                Dim d As cデータ_基本 = CType(CType(ret(k), Object), cデータ_基本)


                ' The table name is set before initData because ModifyList's schema lookup reads
                ' it.
                d.SQL_TblName = tblName
                d.initData(Nothing)
                For Each item In d.ItemList
                    d.ModifyList(item.DB_項目名)
                Next
                'データの読込みは最速で行う
                d.LoadData_Ado(adoObj)

                adoObj.MoveNext()
                k = k + 1
                ' After the 1,000,000th row, k becomes 1000000, which exceeds 999999, and the loop
                ' ends.
                If 999999 < k Then
                    Exit Do
                End If
            Loop

            'ここでキャッシュの件数を切り詰め
            ReDim Preserve ret(k - 1)

            ' The returned array holds exactly k elements; with no rows, resizing to upper bound
            ' -1 gives an empty array.
            Return ret

        Catch ex As Exception
            MsgBox("データベース関連のエラーです。MakeList() - " + ex.Message + _
                   vbCr + vbCr + ex.StackTrace)
            If _IsDebug() Then
                Stop
            End If
        End Try
        ' The error result is one element holding T's default, Nothing for a class, which
        ' List2View and List2Combo treat as the end of data.
        ReDim ret(0)
        Return ret
    End Function
#End Region

#Region "リスト操作系"

    ''' <summary>
    ''' Fills the ListView from the Tag's column list: the first column's value starts a row and the
    ''' others become sub-items. Tag entries are compared exactly with field names stripped of outer
    ''' underscores, with no "/" cutting or symbol conversion, and a missing field gives an empty
    ''' cell.
    ''' </summary>
    Public Shared Function List2View(Of T)(ByVal dataList() As T, ByVal ListView As ListView) As Boolean
        Dim b As Boolean = Nothing

        With ListView
            Dim viewColList() As String = Split(.Tag, ",")

            .Items.Clear()
            For Each cbdt In dataList
                Dim dt As cデータ_基本 = CType(CType(cbdt, Object), cデータ_基本)
                If dt Is Nothing Then
                    Exit For
                End If

                For col As Integer = 0 To viewColList.Length - 1
                    Dim is発見 As Boolean = False
                    Dim fi As FieldInfo = Nothing
                    ' fi is left on the last field when nothing matches, so only is発見 decides
                    ' whether it is read.
                    For Each fi In dt.mPublicFieldList
                        If viewColList(col) = trimUnderLine(fi.Name) Then
                            is発見 = True
                            Exit For
                        End If
                    Next
                    Dim tmp As String = ""
                    If is発見 Then
                        tmp = CStr(fi.GetValue(dt))
                    End If

                    If col = 0 Then
                        .Items.Add(tmp)
                    Else
                        With .Items(.Items.Count - 1).SubItems
                            Dim viewSubItem As New ListViewItem.ListViewSubItem
                            viewSubItem.Text = tmp
                            .Add(viewSubItem)
                        End With
                    End If
                Next
            Next
        End With

        Return b
    End Function

    ''' <summary>
    ''' Copies the element at the first selected row's index into Me, so viewList must be in the
    ''' same order as the ListView rows, as List2View produces them. SQL_Find then targets that
    ''' row's 更新キー for a later LoadData.
    ''' </summary>
    Public Overridable Sub View2Data(ByVal lv As ListView, ByVal viewList() As cデータ_基本)
        If lv.SelectedIndices.Count = 0 Then
            If _IsDebug() Then
                MsgBox("cデータ_基本:View2Data() : 行が未選択")
                Stop
            End If
            Exit Sub
        End If
        CopyTo(viewList(lv.SelectedIndices(0)), Me)

        'キー検出条件の更新
        SQL_Find = String.Format("[{0}] = '{1}'", "更新キー", 更新キー)


    End Sub

    ''' <summary>
    ''' Row text comes from List2Combo_1行編集 when an override returns True. Otherwise the Tag columns
    ''' found in ItemList are joined with spaces. The loop stops at the first Nothing element, such
    ''' as MakeList's error result. A row with no text still gets a (blank) entry, so Combo2Data's
    ''' SelectedIndex lines up with the array. When several rows share the selected key, the last
    ''' one stays selected.
    ''' </summary>
    Public Shared Function List2Combo(Of T)(ByVal dataList() As T, ByVal Combo As ComboBox, ByVal selecting更新キー As String) As Boolean
        Dim b As Boolean = Nothing

        With Combo
            ' Tag columns are matched only against ItemList entries, so a field without an
            ' ItemList entry never appears in the text.
            Dim viewColList() As String = Split(.Tag, ",")

            .Items.Clear()
            For Each row In dataList
                Dim d As cデータ_基本 = CType(CType(row, Object), cデータ_基本)

                If d Is Nothing Then
                    Exit For
                End If

                Dim tmp As New Text.StringBuilder
                If d.List2Combo_1行編集(tmp) = True Then

                Else
                    For col As Integer = 0 To viewColList.Length - 1
                        Dim is発見 As Boolean = False
                        Dim viewField As cItemData = Nothing
                        For Each fi In d.ItemList
                            If viewColList(col) = trimUnderLine(fi.FI_項目.Name) Then
                                is発見 = True
                                viewField = fi
                                Exit For
                            End If
                        Next

                        If is発見 Then
                            If tmp.Length > 0 Then
                                tmp.Append(" ")
                            End If
                            tmp.Append(CStr(viewField.FI_項目.GetValue(d)))
                        End If
                    Next
                End If

                ' Each item pairs the display text with the row's 更新キー.
                Dim add As New cComboData(tmp.ToString, d.更新キー)
                .Items.Add(add)

                If d.更新キー = selecting更新キー Then
                    .SelectedIndex = .Items.Count - 1
                End If
            Next
        End With

        Return b
    End Function

    ''' <summary>
    ''' Same steps as the ComboBox overload, applied to a ListBox; the ListBox overload of
    ''' Combo2Data reads the selection back.
    ''' </summary>
    Public Shared Function List2Combo(Of T)(ByVal dataList() As T, ByVal ListBox1 As ListBox, ByVal selecting更新キー As String) As Boolean
        Dim b As Boolean = Nothing

        With ListBox1
            Dim viewColList() As String = Split(.Tag, ",")

            .Items.Clear()
            For Each row In dataList
                Dim d As cデータ_基本 = CType(CType(row, Object), cデータ_基本)

                If d Is Nothing Then
                    Exit For
                End If

                Dim tmp As New Text.StringBuilder
                If d.List2Combo_1行編集(tmp) = True Then

                Else
                    For col As Integer = 0 To viewColList.Length - 1
                        Dim is発見 As Boolean = False
                        Dim viewField As cItemData = Nothing
                        For Each fi In d.ItemList
                            If viewColList(col) = trimUnderLine(fi.FI_項目.Name) Then
                                is発見 = True
                                viewField = fi
                                Exit For
                            End If
                        Next

                        If is発見 Then
                            If tmp.Length > 0 Then
                                tmp.Append(" ")
                            End If
                            tmp.Append(CStr(viewField.FI_項目.GetValue(d)))
                        End If
                    Next
                End If

                Dim add As New cComboData(tmp.ToString, d.更新キー)
                .Items.Add(add)

                If d.更新キー = selecting更新キー Then
                    .SelectedIndex = .Items.Count - 1
                End If
            Next
        End With

        Return b
    End Function

    ''' <summary>
    ''' An override writes a row's own text into editLine and returns True; the base returns False,
    ''' so the Tag columns are used.
    ''' </summary>
    Public Overridable Function List2Combo_1行編集(ByVal editLine As System.Text.StringBuilder) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' comboList must be the same array passed to List2Combo, because SelectedIndex indexes it
    ''' directly.
    ''' </summary>
    Public Overridable Sub Combo2Data(ByVal combo As ComboBox, ByVal comboList() As cデータ_基本)
        If combo.SelectedIndex < 0 Then
            If _IsDebug() Then
                MsgBox("cデータ_基本:Combo2Data() : 行が未選択")
                Stop
            End If
            Exit Sub
        End If
        CopyTo(comboList(combo.SelectedIndex), Me)

        'キー検出条件の更新
        SQL_Find = String.Format("[{0}] = '{1}'", "更新キー", 更新キー)
    End Sub

    Public Overridable Sub Combo2Data(ByVal ListBox1 As ListBox, ByVal comboList() As cデータ_基本)
        If ListBox1.SelectedIndex < 0 Then
            If _IsDebug() Then
                MsgBox("cデータ_基本:Combo2Data() : 行が未選択")
                Stop
            End If
            Exit Sub
        End If
        CopyTo(comboList(ListBox1.SelectedIndex), Me)

        'キー検出条件の更新
        SQL_Find = String.Format("[{0}] = '{1}'", "更新キー", 更新キー)
    End Sub

#End Region

    ''' <summary>
    ''' Copies every field in the source's field cache by reflection, plus the key and update date.
    ''' ItemList, the SQL strings and the table name are not copied, and FieldInfo.SetValue throws
    ''' if toInstance is not of a compatible type.
    ''' </summary>
    Public Shared Sub CopyTo(ByVal fromInstance As cデータ_基本, ByVal toInstance As cデータ_基本)
        For Each field In fromInstance.mPublicFieldList
            field.SetValue(toInstance, field.GetValue(fromInstance))
        Next
        toInstance.更新キー = fromInstance.更新キー
        toInstance.最終更新日 = fromInstance.最終更新日
    End Sub

#Region "データ操作系"
    ''' <summary>
    ''' DBから1レコードを読込む
    ''' </summary>
    ''' <returns>TRUE=成功</returns>
    ''' <remarks></remarks>
    Public Overridable Function LoadData(Optional ByVal defaultTblName As String = "", _
                                         Optional ByVal defaultFindStr As String = "", _
                                         Optional ByVal defaultOrderStr As String = "" _
                                         ) As Boolean

        ' Arguments also overwrite SQL_Find and SQL_Order, so a later call without arguments
        ' reuses them; the table name is not stored.
        If "" = defaultTblName Then defaultTblName = SQL_TblName
        If "" <> defaultFindStr Then
            SQL_Find = defaultFindStr
        Else
            defaultFindStr = SQL_Find
        End If
        ' A missing condition or table only raises a message in debug runs, and execution
        ' continues.
        If "" = defaultFindStr Then
            If _IsDebug() Then
                MsgBox("LoadData():条件指定なし！")
                Stop
            End If
        End If
        If "" = defaultTblName Then
            If _IsDebug() Then
                MsgBox("LoadData():テーブル名指定なし！")
                Stop
            End If
        End If

        If "" <> defaultOrderStr Then
            SQL_Order = defaultOrderStr
        Else
            defaultOrderStr = SQL_Order
        End If

        'データクリア
        Call ClearData()

        Dim adoObj As cAdo = AdoObj_Seq

        '2015/03/18 Add.
        Call PropLog.Debugログ出力("Select * From " & defaultTblName & " Where " & defaultFindStr & " Order By " & defaultOrderStr)

        adoObj.GetRs_SelectAll(defaultTblName, defaultFindStr, defaultOrderStr)

        ' With no row found, fields stay as ClearData left them and 更新キー is empty, yet True is
        ' still returned.
        If Not adoObj.EOF Then
            Return LoadData_Ado(adoObj)
        End If

        Return True
    End Function

    Public Function LoadDataBy更新キー(Optional ByVal p更新キー As String = "") As Boolean
        ' The key is captured before ClearData resets 更新キー; SQL_Find is not changed, and quotes
        ' are doubled, so "ab'c" becomes [更新キー] = 'ab''c'.
        If p更新キー = "" Then p更新キー = 更新キー

        'データクリア
        Call ClearData()

        Dim adoObj As cAdo = AdoObj_Seq
        Call adoObj.GetRs_SelectAll(SQL_TblName, String.Format("[更新キー] = '{0}'", Replace(p更新キー, "'", "''")), "")
        If Not adoObj.EOF Then
            Return LoadData_Ado(adoObj)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Reads the first row of M_初期値情報 through a dedicated connection without clearing first, so
    ''' fields stay unchanged when the table is empty.
    ''' </summary>
    Public Sub LoadDataキャッシュ専用()
        Dim adoObj As cAdo = __キャッシュ読込み専用_AdoObj

        With adoObj
            Call .GetRs_SelectAll("M_初期値情報", "", "")

            If Not .EOF Then
                Call LoadData_Ado(adoObj)
            End If

        End With
    End Sub
    ''' <summary>
    ''' Hook run at the end of every LoadData_Ado, after all fields are set.
    ''' </summary>
    Public Overridable Sub LoadData_直後の処理()

    End Sub

    ''' <summary>
    ''' Adoからデータ読込み
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        If mItemList.Count = 0 Then
            initData(Nothing)
        End If

        更新キー = adoObj.GetString("更新キー")
        最終更新日 = adoObj.GetDate("レコード更新情報")

        ' Each field is set from the column named by its own name, with outer underscores trimmed
        ' and symbols restored, so the field "住所_郵番" reads the column "住所〒". Entries marked 未定義 or
        ' lacking a FieldInfo are skipped, strings pass through GetDecodeString, and only String,
        ' Boolean, Integer and DateTime fields are read.
        For Each data As cItemData In mItemList
            With data
                Dim text As String = ""

                If .DB_タイプ = "未定義" Or .FI_項目 Is Nothing = True Then
                Else
                    Dim strDB項目 As String = Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, trimUnderLine(.FI_項目.Name))

                    If .FI_項目.FieldType.Equals(GetType(String)) Then
                        text = adoObj.GetDecodeString(strDB項目)

                        .FI_項目.SetValue(Me, text)
                    ElseIf .FI_項目.FieldType.Equals(GetType(Boolean)) Then
                        If InStr(strDB項目, "看護体制加算_デフォルト値") > 0 Then
                            strDB項目 = strDB項目
                        End If
                        .FI_項目.SetValue(Me, adoObj.GetBoolean(strDB項目))
                    ElseIf .FI_項目.FieldType.Equals(GetType(Integer)) Then
                        .FI_項目.SetValue(Me, adoObj.GetInt(strDB項目))
                    ElseIf .FI_項目.FieldType.Equals(GetType(DateTime)) Then
                        .FI_項目.SetValue(Me, adoObj.GetDate(strDB項目))
                    End If

                End If
            End With
        Next
        LoadData_直後の処理()
        Return True
    End Function

    ''' <summary>
    ''' 読込み済みのデータを各項目に設定・表示
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub Data2Screen()
        ' DispVal shows each entry's value in its control, and a MyHistoryCombo also loads its
        ' history list.
        For Each data As cItemData In ItemList
            cItemData.DispVal(data, Me)
            If TypeOf data.画面_コントロール Is MyHistoryCombo Then
                '自動的にヒストリの読込みを実施
                With CType(data.画面_コントロール, MyHistoryCombo)
                    ._Myデータ読込み(._Myヒストリ項目名)
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' 管理対象の各項目から値を吸い上げる
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Function Screen2Data() As Boolean
        Debug.Print("Base >>>>>>Screen2Data()")
        ' This reset loop finishes before any ReadVal call, so a radio-bound Boolean or String
        ' field read in the second loop starts from False or "" rather than its previous value.
        For Each data As cItemData In ItemList
            If TypeOf data.画面_コントロール Is RadioButton Then
                If data.FI_項目.FieldType.Equals(GetType(Boolean)) Then
                    '全てFalse
                    data.FI_項目.SetValue(Me, False)
                ElseIf data.FI_項目.FieldType.Equals(GetType(String)) Then
                    '全て空文字列にする
                    data.FI_項目.SetValue(Me, "")
                End If
            End If
        Next

        'Public変数の型を調べ、値を設定
        For Each data As cItemData In ItemList
            cItemData.ReadVal(data, Me)
        Next

        Return True

    End Function

    ''' <summary>
    ''' Hook; the base reports that no confirmation is needed and clears the message.
    ''' </summary>
    Public Overridable Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        oMsgInf = ""
        Return False
    End Function

    ''' <summary>
    ''' モデル（M_）をDBへ保存
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Function SaveData(ByVal isNew As Boolean, _
                                         Optional ByVal defaultTblName As String = "", _
                                         Optional ByVal defaultUniqueKey As String = "" _
                                         ) As Boolean
        If mItemList.Count = 0 Then
            initData(Nothing)
        End If

        Dim adoObj As cAdo
        Dim strFind As String
        Dim retSaveData As Boolean = False
        Debug.Print("Base >>>>>>SaveData()")
        If "" = defaultTblName Then
            defaultTblName = SQL_TblName
        End If

        If "" = defaultUniqueKey Then
            defaultUniqueKey = 更新キー
        End If

        ' An update needs both a table and a key; a new row skips this check.
        If Not isNew And ("" = defaultTblName Or "" = defaultUniqueKey) Then
            If _IsDebug() Then
                MsgBox("SaveData():テーブル名かUniqueKeyが空文字列")
                Stop
            End If
            Return False
        End If

        ' The marker stays in the failure log when the lock or the hook step fails before a
        ' condition is built.
        strFind = "<Lock直前>"
        ' From here on, every path passes through Finally, which unlocks on success and cancels
        ' the lock otherwise.
        adoObj = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Try
            ' A hook returning False ends the save with False, and Finally cancels the lock and
            ' logs.
            If SaveData_Lock直後(adoObj, isNew) = False Then
                Return retSaveData
            End If

            If isNew Then
                ' Opens rows whose 更新キー is null; on EOF SaveData_Ado appends, and if such a row
                ' exists it is written into instead.
                strFind = String.Format("[{0}] Is Null", "更新キー")
                '新規レコード作成
                adoObj.GetRs_Update(defaultTblName, strFind)
            Else
                strFind = String.Format("[{0}] = '{1}'", "更新キー", Replace(defaultUniqueKey, "'", "''"))
                '既存レコード表示

                '// 対象レコードを見つける
                adoObj.GetRs_Update(defaultTblName, strFind)
            End If

            retSaveData = SaveData_Ado(adoObj, isNew)

            Return retSaveData

        Catch ex As Exception
            ' retSaveData stays False, so Finally cancels the lock and the last line returns
            ' False.
            PropLog.ErrCatchMsg = "データ保存時エラー：" + ex.Message + vbCr + vbCr + ex.StackTrace

        Finally
            ' Only after success is the lock released and each history combo given the current
            ' field value to save.
            If retSaveData Then
                mLock.UnLockDB(adoObj, "", DateTime.MinValue)
                For Each data As cItemData In ItemList
                    With data
                        Select Case .画面_項目タイプ
                            Case "MyHistoryCombo"
                                'ヒストリ読込み＆自動保存
                                Dim wHistory As MyHistoryCombo = TryCast(.画面_コントロール, MyHistoryCombo)
                                wHistory._Myデータ保存(CStr(.FI_項目.GetValue(Me)))
                        End Select
                    End With
                Next

            Else '←「mLock.UnLockDB(adoObj)」が呼ばれなかったために...
                mLock.CancelLockDB(adoObj)
                PropLog.ExceptionLog("cデータ基本.SaveData() TBL=" & defaultTblName & ",Find=" & strFind & " ：")
            End If

        End Try

        Return retSaveData
    End Function

    Public Overridable Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    Public Overridable Sub SaveData_直前の処理()

    End Sub

    Public Overridable Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        Dim isNeedUpdate As Boolean = False

        '// 空レコードの場合の対応 2011.06.03
        SaveData_直前の処理()

        ' If not EOF, the current row is edited; EOF for an update is an error.
        If adoObj.EOF Then
            If isNew Then
                adoObj.Append()
                isNeedUpdate = True
            Else
                MsgBox("データ保存時エラー：レコードが存在しません")
                Return False
            End If
        End If

        '// 入力されている内容をDBに反映
        For Each data As cItemData In mItemList
            With data
                ' Fields with a leading or trailing underscore, for example "_表示名", are never
                ' written.
                If .FI_項目.Name = trimUnderLine(.FI_項目.Name) Then
                    cItemData.SaveVal(adoObj, data, Me)
                    isNeedUpdate = True
                Else
                    Debug.Print("SaveData_Ado() : アンダーラインが含まれる項目名なので更新せず！ - " & .FI_項目.Name)
                End If
            End With
        Next
        ' SaveData_Extra can veto the save (False skips Update), and through ByRef it can turn the
        ' Update on or off.
        If SaveData_Extra(adoObj, isNeedUpdate) = False Then
            Return False
        End If

        ' After Update, a new row takes 更新キー from GuidKey and SQL_Find points at it so LoadData
        ' can reload that row.
        If isNeedUpdate Then
            adoObj.Update()
            If isNew Then
                更新キー = adoObj.GuidKey
                SQL_Find = String.Format("[更新キー] = '{0}'", 更新キー)
            End If

            最終更新日 = adoObj.GetObjDate(False)
        End If

        Return True
    End Function

    ''' <summary>
    ''' Hook for writing extra columns before Update; the base accepts without changes.
    ''' </summary>
    Public Overridable Function SaveData_Extra(ByVal adoObj As cAdo, ByRef isUpdate As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' モデル（M_）をDBから削除
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Function DeleteData(Optional ByVal defaultTblName As String = "", _
                                           Optional ByVal defaultUniqueKey As String = "" _
                                           ) As Boolean
        If mItemList.Count = 0 Then
            initData(Nothing)
        End If

        Dim adoObj As cAdo
        Dim strFind As String
        Dim retSaveData As Boolean = False
        Debug.Print("Base >>>>>>DeleteData()")

        If "" = defaultTblName Then
            defaultTblName = SQL_TblName
        End If

        If "" = defaultUniqueKey Then
            defaultUniqueKey = 更新キー
        End If

        ' Deleting needs both a table and a key; otherwise it returns False without locking.
        If "" = defaultTblName Or "" = defaultUniqueKey Then
            If _IsDebug() Then
                PropLog.ErrCatchMsg = "DeleteData():テーブル名かUniqueKeyが空文字列"
                Stop
            End If
            Return False
        End If

        strFind = String.Format("[{0}] = '{1}'", "更新キー", Replace(defaultUniqueKey, "'", "''"))
        ' The lock is released or cancelled in Finally, as in SaveData.
        adoObj = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Try
            '// 対象レコードを見つける
            adoObj.GetRs_Update(defaultTblName, strFind)

            retSaveData = DeleteData_Ado(adoObj)

            Return retSaveData

        Catch ex As Exception
            PropLog.ErrCatchMsg = "データ削除時エラー：" + ex.Message + vbCr + vbCr + ex.StackTrace

        Finally
            If retSaveData Then
                mLock.UnLockDB(adoObj, "", DateTime.MinValue)
            Else
                mLock.CancelLockDB(adoObj)
                PropLog.ExceptionLog("cデータ基本.DeleteData() TBL=" & defaultTblName & ",Find=" & strFind & " ：")
            End If

        End Try

        Return retSaveData
    End Function

    ''' <summary>
    ''' Deletes the current row and commits with Update; an empty result shows a message and returns
    ''' False.
    ''' </summary>
    Public Overridable Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If adoObj.EOF Then
            MsgBox("データ削除時エラー：レコードが存在しません")
            Return False
        End If

        adoObj.Delete()
        adoObj.Update()
        Return True
    End Function

    ''' <summary>
    ''' Deletes the stored rows (those with a 更新キー) of a sheet's queue of removed rows. The queue
    ''' then keeps only the rows whose delete failed, for the next save; rows never stored are
    ''' dropped. Returns False when a delete failed.
    ''' </summary>
    Protected Shared Function Delete削除行データ(ByVal 削除行データ As List(Of cデータ_基本)) As Boolean
        Dim 削除失敗行 As New List(Of cデータ_基本)
        For Each d As cデータ_基本 In 削除行データ
            ' AndAlso keeps rows with an empty key from calling DeleteData at all.
            If d.更新キー <> "" AndAlso d.DeleteData() = False Then 削除失敗行.Add(d)
        Next
        削除行データ.Clear()
        削除行データ.AddRange(削除失敗行)
        ' Example: three queued rows, one never stored and one failing, leave the failed row in
        ' the queue and return False.
        Return 削除失敗行.Count = 0
    End Function
#End Region

#Region "オブジェクト操作系"
    ''' <summary>
    ''' The base prints nothing and reports success.
    ''' </summary>
    Public Overridable Function PrintData(Optional ByVal defaultTblName As String = "", _
                                          Optional ByVal defaultUniqueKey As String = "" _
                                          ) As Boolean

        Return True

    End Function
#End Region

    ''' <summary>
    ''' Turns leading and trailing underscores into spaces and trims, which also drops any original
    ''' outer spaces; for example, "__氏名_カナ_" gives "氏名_カナ" and "___" gives "".
    ''' </summary>
    Private Shared Function trimUnderLine(ByVal value As String) As String
        Dim sb As New System.Text.StringBuilder(value)

        Dim idx As Integer = 0
        For Each c As Char In value
            If c = "_"c Then
                sb.Chars(idx) = " "c
            Else
                Exit For
            End If

            idx += 1
        Next

        For idx = sb.Length - 1 To 0 Step -1
            If sb.Chars(idx) = "_"c Then
                sb.Chars(idx) = " "c
            Else
                Exit For
            End If
        Next

        Return Trim(sb.ToString)
    End Function

    ''' <summary>
    ''' Converts between column names holding the symbols 〒 ① ② ③ ● ■ ・ and field names using the
    ''' paired spellings below, e.g. "住所〒" ↔ "住所_郵番". The two arrays pair up by position, so they
    ''' must keep the same length and order. Only the first symbol found in the list is replaced; a
    ''' second, different symbol in the same name stays as it is. Names with no listed symbol come
    ''' back unchanged.
    ''' </summary>
    Public Shared Function Convertフィールド名(ByVal i変換モード As en.フィールド名_変換モード, ByVal iフィールド名 As String) As String
        ' Replace changes every occurrence of the symbol found, and "■" maps to the prefix form,
        ' so "■区分" becomes "黒四角_区分". Any mode other than 特殊文字からVB文字へ変換 converts in the reverse
        ' direction.
        Dim sp文字一覧() As String = {"〒", "①", "②", "③", "●", "■", "・"}
        Dim vb文字一覧() As String = {"_郵番", "_丸1", "_丸2", "_丸3", "_黒丸", "黒四角_", "_中黒"}

        Dim ret As String = iフィールド名
        Dim i_文字 As Integer

        If i変換モード = en.フィールド名_変換モード.特殊文字からVB文字へ変換 Then
            For i_文字 = 0 To sp文字一覧.Length - 1
                If InStr(iフィールド名, sp文字一覧(i_文字)) > 0 Then
                    ret = Replace(iフィールド名, sp文字一覧(i_文字), vb文字一覧(i_文字))
                    Exit For
                End If
            Next
        Else
            For i_文字 = 0 To vb文字一覧.Length - 1
                If InStr(iフィールド名, vb文字一覧(i_文字)) > 0 Then
                    ret = Replace(iフィールド名, vb文字一覧(i_文字), sp文字一覧(i_文字))
                    Exit For
                End If
            Next
        End If

        Return ret
    End Function

End Class
