''' <summary>
''' Base class for record objects whose public fields mirror the columns of one database table. By
''' reflection it builds a list of cItemData entries, pairing each field with a schema column while
''' ignoring leading and trailing underscores. It then loads a cAdo row into those fields, saves or
''' deletes a row found by its 更新キー column while the DB lock is held, and fills ListView, ComboBox
''' and ListBox controls whose Tag lists field names. The field array and item list come from
''' mClassPool per concrete type. initData runs directly or lazily from ClearData, LoadData_Ado,
''' SaveData and DeleteData before either list is used. Selecting a row in a control copies that
''' record into this instance and points SQL_Find at its key, so later LoadData or SaveData calls
''' target the same row.
''' </summary>
Public MustInherit Class cデータ_基本
  Dim mSQL_TblName As String = ""
  Dim mSQL_Find As String = ""
  Dim mSQL_Order As String = ""
#Region " テーブル項目定義 "
  Dim m更新キー As String = ""
  Dim m最終更新日 As Date = Nothing
#End Region

  MustOverride Function GetDataClassType() As System.Type
  Dim mItemList As New List(Of cItemData)

  ''' <summary>
  ''' Public fields of the concrete type, from mClassPool.GetClassPool. Empty means not fetched yet,
  ''' and every routine that needs it checks Length = 0 first.
  ''' </summary>
  Dim mPublicFieldList() As System.Reflection.FieldInfo = {}

  Public Sub New()
  End Sub
  ''' <summary>
  ''' Stores the table name before initData, because ModifyList asks the schema about columns of
  ''' SQL_TblName.
  ''' </summary>
  Public Sub New(ByRef itemList As List(Of cItemData), dbTableName As String)
    SQL_TblName = dbTableName
    initData(itemList)
  End Sub

#Region " テーブル項目定義 - 公開プロパティ "
  Public Property SQL_TblName() As String
    Get
      Return mSQL_TblName
    End Get
    Set(ByVal Value As String)
      mSQL_TblName = Value
    End Set
  End Property
  Public Property SQL_Find() As String
    Get
      Return mSQL_Find
    End Get
    Set(ByVal Value As String)
      mSQL_Find = Value
    End Set
  End Property
  Public Property SQL_Order() As String
    Get
      Return mSQL_Order
    End Get
    Set(ByVal Value As String)
      mSQL_Order = Value
    End Set
  End Property
  Public Property 更新キー() As String
    Get
      Return m更新キー
    End Get
    Set(ByVal Value As String)
      m更新キー = Value
    End Set
  End Property
  Public Property 最終更新日() As Date
    Get
      Return m最終更新日
    End Get
    Set(ByVal Value As Date)
      m最終更新日 = Value
    End Set
  End Property
#End Region

  Public ReadOnly Property ItemList As System.Collections.Generic.List(Of cItemData)
    Get
      Return mItemList
    End Get
  End Property

  ''' <summary>
  ''' Finds the public field whose name matches DbFieldName once leading and trailing underscores
  ''' are ignored, asks the schema for that column's type and length, and appends one item to
  ''' mItemList. The type is replaced for String and Boolean fields (varchar) and Date fields
  ''' (datetime); other field types keep the schema type. The item's definition string has the form
  ''' "name,type,length,".
  ''' </summary>
  Sub ModifyList(DbFieldName As String)
    Dim type = GetDataClassType()
    ' Lazily loads the field list, so the method also works before initData has run.
    If mPublicFieldList.Length = 0 Then mPublicFieldList = mClassPool.GetClassPool(type)

    Dim publicField As System.Reflection.FieldInfo, defineStr As String
    Dim sqlFieldName As String, sqlType As String, length As Integer
    Dim sql_cs_s As String

    For Each publicField In mPublicFieldList
      ' Comparison example: a field named "_備考" matches DbFieldName "備考" and vice versa, since
      ' both trim to "備考".
      If trimUnderLine(publicField.Name) = trimUnderLine(DbFieldName) Then

        sqlFieldName = "" : sqlType = "" : length = 0

        sqlFieldName = trimUnderLine(DbFieldName)
        Call mSchema.Schema_GetColInf(SQL_TblName, sqlFieldName, sqlType, length)

        ' A name beginning with "_" is accepted even when the schema returns no type. The item is
        ' still created, with an empty or field-derived type and length 0.
        If sqlType <> "" Or Mid(DbFieldName, 1, 1) = "_" Then
          '　ＤＢスキーマ定義体に存在するフィールド、又は、DBに存在しないPublic変数フィールドなら
          If publicField.FieldType.Equals(GetType(String)) Then
            sqlType = "varchar"
          ElseIf publicField.FieldType.Equals(GetType(Boolean)) Then       '  Boolean型は特別に「Byte型のBit0」と同じ条件とする
            sqlType = "varchar"
          ElseIf publicField.FieldType.Equals(GetType(Date)) Then
            sqlType = "datetime"
          End If
          defineStr = ""
          sql_cs_s = "{0},{1},{2},{3}"
          defineStr = String.Format(sql_cs_s, sqlFieldName, sqlType, length, "")

          Call cItemData.Add(mItemList, Nothing, "", defineStr, publicField)
          ' Leaving at the first match means at most one item is added per call, and the warning
          ' after the loop is skipped.
          Exit Sub
        Else
          If InStr(DbFieldName, "_表示用") > 0 Or InStr(DbFieldName, "_画面表示用") > 0 Or InStr(DbFieldName, "_検索用") > 0 Then
            '画面用Public変数フィールドは警告を出さない
          Else
            ' 上記以外で「DBに存在しないPublic変数フィールド」が存在したら警告を出す
            Debug.Print("ModifyList: SQL定義体に指定のフィールドが見つからない（ただし、本当にDBに存在しないPublic変数フィールドならOK） - " & DbFieldName)
          End If
          If _IsDebug() Then
          End If
        End If
      End If
    Next
    ' This point is reached both when no field matched and when a field matched but had no schema
    ' column. In the second case a warning has already been printed inside the loop.
    If InStr(DbFieldName, "_表示用") > 0 Or InStr(DbFieldName, "_画面表示用") > 0 Or InStr(DbFieldName, "_検索用") > 0 Then
      '画面用Public変数フィールドは警告を出さない
    Else
      Debug.Print("ModifyList: 項目が見つからない（ただし、本当にDBに存在しないPublic変数フィールドならOK）- " & DbFieldName)
    End If
    If _IsDebug() Then
    End If
  End Sub
  ''' <summary>
  ''' Adds one item per field named in the control's Tag. Example: Tag "氏名/100,住所" calls
  ''' ModifyList("氏名") and then ModifyList("住所"); the text from "/" onward is dropped.
  ''' </summary>
  Public Sub ModifyList_View(Of T As Control)(ListView As T)
    Dim v = CType(ListView, Control)
    Dim tag As String
    Dim item() As String
    Dim fldname As String

    tag = s文字関係.Null2String(v.Tag)
    ' A control without a Tag adds nothing.
    If tag = "" Then Exit Sub

    item = Split(tag, ",")
    For Each fldname In item
      If InStr(fldname, "/") > 0 Then
        fldname = Mid(fldname, 1, InStr(fldname, "/") - 1)
      End If

      ModifyList(fldname)
    Next
  End Sub
  ''' <summary>
  ''' Marks the first item whose DB name matches publicName (underscores trimmed, case ignored) as
  ''' "未定義". LoadData_Ado then leaves that field untouched. With no match nothing changes.
  ''' </summary>
  Sub NoDBItem(publicName As String)
    Dim item As cItemData

    For Each item In mItemList
      If trimUnderLine(publicName.ToLower()) = item.DB_項目名.ToLower() Then
        item.DB_タイプ = "未定義"
        Exit Sub
      End If
    Next
  End Sub
  ''' <summary>
  ''' Builds mItemList. If the field list is empty and itemList is Nothing, it takes the list pooled
  ''' for this type, or builds one by running ModifyList on every public field and pools it. If
  ''' itemList is given, each supplied item is paired with the field of the same name, keeping its
  ''' control and screen type.
  ''' </summary>
  Sub initData(ByRef itemList As List(Of cItemData))
    Dim defineStr As String
    Dim publicField As System.Reflection.FieldInfo, fldname As String, find As Boolean, item As cItemData
    Dim sql_cs_s As String
    Dim type = GetDataClassType()

    If mPublicFieldList.Length = 0 Then
      mPublicFieldList = mClassPool.GetClassPool(type)
      ' First-use path. The pooled list is reused for the type, and ModifyList is only run when
      ' the pool has none.
      If itemList Is Nothing Then
        '　初回時
        mItemList = mClassPool.GetItemDataPool(type)
        If mItemList Is Nothing Then
          mItemList = New List(Of cItemData)
          For Each publicField In mPublicFieldList
            ModifyList(publicField.Name)
          Next
          Call mClassPool.SetItemDataPool(type, mItemList)
        End If
        Exit Sub
      End If
    End If

    ' The field list was already loaded, so the pool is bypassed and ModifyList runs for every
    ' field, appending to the current mItemList.
    If itemList Is Nothing Then
      For Each publicField In mPublicFieldList
        ModifyList(publicField.Name)
      Next
      Exit Sub
    End If

    For Each item In itemList
      fldname = item.DB_項目名
      ' Item names containing "〒" are matched against fields spelled with "郵便番号" instead. Example:
      ' "〒" becomes "郵便番号".
      If InStr(fldname, "〒") > 0 Then
        fldname = Replace(fldname, "〒", "郵便番号")
      End If

      find = False
      For Each publicField In mPublicFieldList
        If trimUnderLine(publicField.Name) = fldname Then
          '　対応するPublic変数を見つけたら
          defineStr = ""
          sql_cs_s = "{0},{1},{2},{3}"
          ' Unlike ModifyList, the definition here comes from the supplied item (its DB name,
          ' type, length and radio-button value), not from the schema.
          defineStr = String.Format(sql_cs_s, item.DB_項目名, item.DB_タイプ, item.DB_長さ, item.ラジオボタン値)

          Call cItemData.Add(mItemList, item.画面_コントロール, item.画面_項目タイプ, defineStr, publicField)
          find = True
          Exit For
        End If
      Next
      ' Unmatched items are dropped from mItemList. Only debug builds report them.
      If Not find Then
        '　対応するPublic変数が見つからなかった場合
        If _IsDebug() Then
          MsgBox("フィールドが見つかりません(Public変数未定義) - " & fldname)
          System.Diagnostics.Debugger.Break()
        End If
      End If
    Next
  End Sub

  ' データ用領域を初期化する
  Public Overridable Sub ClearData()
    Dim publicField As System.Reflection.FieldInfo

    If mItemList.Count = 0 Then
      initData(Nothing)
    End If

    For Each publicField In mPublicFieldList
      With publicField
        If .FieldType.Equals(GetType(String)) Then
          .SetValue(Me, "")
        ElseIf .FieldType.Equals(GetType(Boolean)) Then       '  Boolean型は特別に「Byte型のBit0」と同じ条件とする
          .SetValue(Me, False)
        ElseIf .FieldType.Equals(GetType(Integer)) Then
          .SetValue(Me, Integer.MinValue)
        ElseIf .FieldType.Equals(GetType(Date)) Then
          .SetValue(Me, Date.MinValue)
        End If
      End With
    Next
    更新キー = ""
    最終更新日 = Date.MinValue
  End Sub

  ' 「テーブル内容を一括で読み込み、配列リストを作成」システム
  Public Shared Function MakeList(Of T As {cデータ_基本, New})(ByVal tblName As String, ByVal findStr As String, ByVal orderStr As String, Optional ByVal additionalSelectField As String = "") As T()
    '　V1.9726 追加フィールドを含めての抽出を可能とする
    Dim comboList(100) As T
    Dim combo As cデータ_基本
    Dim item As cItemData
    Dim i As Integer

    Dim adoObj As cAdo
    adoObj = fc.AdoObj_Seq
    Try
      If additionalSelectField = "" Then
        adoObj.GetRs(String.Format("Select * From [{0}] {1} {2} {3}", _
             tblName, mAdo.AdoMakeSqlWhere(), findStr, orderStr))
      Else
        adoObj.GetRs(String.Format("Select *, " & additionalSelectField & " From [{0}] {1} {2} {3}", _
             tblName, mAdo.AdoMakeSqlWhere(), findStr, orderStr))
      End If

      ' The loop allows at most 100000 rows.
      For i = 0 To 99999
        If adoObj.EOF Then Exit For
        ' The array grows in steps of about 100 slots. The initial 101 slots (0..100) are used
        ' before the first resize.
        If UBound(comboList) < i Then ReDim Preserve comboList(i + 100)
        comboList(i) = New T

        combo = comboList(i)
        With combo
          .SQL_TblName = tblName
          .initData(Nothing)         ' -> mItemList set.
          For Each item In combo.ItemList
            .ModifyList(item.DB_項目名)
          Next
          'comboを読み込み
          .LoadData_Ado(adoObj)
        End With

        adoObj.MoveNext()
      Next i

      ' Trims the array to the rows read. Example: 3 rows leave i = 3, giving comboList(2) with
      ' three elements. Zero rows give comboList(-1), an empty array.
      ReDim Preserve comboList(i - 1)
      Return comboList
    Catch ex As Exception
      MsgBox("データベース関連のエラーです。LoadList() - " & ex.Message & vbCr & vbCr & ex.StackTrace)
      If _IsDebug() Then Stop
      GoTo Err0
    End Try
    Exit Function       ' 以下は「エラー時」への転送
Err0:
    ReDim comboList(0)
    Return comboList
  End Function
  ' 一括読み込んだデータを、ListViewに表示する
  Public Shared Function List2View(Of T)(ByVal dataList() As T, ByVal ListView As System.Windows.Forms.ListView) As Boolean
    Dim viewTagArr() As String
    With ListView
      ' ViewのTagより、フィールド配列を用意
      viewTagArr = Split(.Tag, ",")
      With .Items
        .Clear()
        For Each data As T In dataList
          Dim view As cデータ_基本 = CType(CType(data, Object), cデータ_基本)
          If view Is Nothing Then Exit For
          For i As Integer = 0 To viewTagArr.Length - 1
            Dim isFind As Boolean = False
            Dim item As System.Reflection.FieldInfo = Nothing
            For Each publicField In view.mPublicFieldList
              If viewTagArr(i) = trimUnderLine(publicField.Name) Then
                isFind = True
                item = publicField
                Exit For
              End If
            Next
            Dim str As String = ""
            If isFind Then
              ' The field value is converted with CType to String. An Integer field reset by
              ' ClearData therefore shows as "-2147483648".
              str = CType(item.GetValue(view), String)
            End If
            If i = 0 Then
              .Add(str)
            Else
              With .Item(.Count - 1).SubItems
                Dim cs As New ListViewItem.ListViewSubItem
                cs.Text = str
                .Add(cs)
              End With
            End If
          Next
        Next
      End With
    End With
  End Function
  ' View選択時にデータ取得
  Public Overridable Sub View2Data(lv As ListView, viewList() As cデータ_基本)
    If lv.SelectedIndices.Count = 0 Then
      If _IsDebug() Then MsgBox("cデータ_基本:View2Data() : 行が未選択") : Stop
      Exit Sub
    End If
    ' Relies on the ListView rows being in the same order as viewList, which List2View guarantees
    ' by adding one row per record in sequence.
    CopyTo(viewList(lv.SelectedIndices(0)), Me)
    SQL_Find = String.Format("[{0}] = '{1}'", "更新キー", 更新キー)
  End Sub

  ' 一括読み込んだデータを、Comboに表示する
  Public Shared Function List2Combo(Of T)(ByVal dataList() As T, ByVal Combo As System.Windows.Forms.ComboBox,
                                          ByVal selecting更新キー As String) As Boolean
    Dim comboTagArr() As String
    With Combo
      ' ComboのTagより、フィールド配列を用意
      comboTagArr = Split(.Tag, ",")
      With .Items
        .Clear()
        For Each data As T In dataList
          Dim view As cデータ_基本 = CType(CType(data, Object), cデータ_基本)
          If view Is Nothing Then Exit For
          Dim workStr As New System.Text.StringBuilder
          For i As Integer = 0 To comboTagArr.Length - 1
            Dim isFind As Boolean = False
            Dim item As cItemData = Nothing
            For Each i2 In view.ItemList
              If comboTagArr(i) = trimUnderLine(i2.FI_項目.Name) Then
                isFind = True
                item = i2
                Exit For
              End If
            Next
            If isFind Then
              ' Found field values are joined with single spaces. A record with no text still gets
              ' a (blank) entry, so entries line up with the list, and the last entry whose key
              ' matches becomes selected.
              If workStr.Length > 0 Then workStr.Append(" ")
              workStr.Append(CStr(item.FI_項目.GetValue(view)))
            End If
          Next
          Dim v As New cComboData(workStr.ToString, view.更新キー)
          .Add(v)
          If view.更新キー = selecting更新キー Then
            ' Setting SelectedIndex while filling can raise the control's selection-changed event
            ' before the remaining records are added.
            Combo.SelectedIndex = .Count - 1
          End If
        Next
      End With
    End With
  End Function
  ''' <summary>
  ''' ListBox overload with the same lookup, text joining and key-based selection as the ComboBox
  ''' version.
  ''' </summary>
  Public Shared Function List2Combo(Of T)(ByVal dataList() As T, ByVal ListBox1 As System.Windows.Forms.ListBox,
                                          ByVal selecting更新キー As String) As Boolean
    Dim comboTagArr() As String
    With ListBox1
      ' ComboのTagより、フィールド配列を用意
      comboTagArr = Split(.Tag, ",")
      With .Items
        .Clear()
        For Each data As T In dataList
          Dim view As cデータ_基本 = CType(CType(data, Object), cデータ_基本)
          If view Is Nothing Then Exit For
          Dim workStr As New System.Text.StringBuilder
          For i As Integer = 0 To comboTagArr.Length - 1
            Dim isFind As Boolean = False
            Dim item As cItemData = Nothing
            For Each i2 In view.ItemList
              If comboTagArr(i) = trimUnderLine(i2.FI_項目.Name) Then
                isFind = True
                item = i2
                Exit For
              End If
            Next
            If isFind Then
              ' Found field values are joined with single spaces. A record with no text still gets
              ' a (blank) entry, so entries line up with the list, and the last entry whose key
              ' matches becomes selected.
              If workStr.Length > 0 Then workStr.Append(" ")
              workStr.Append(CStr(item.FI_項目.GetValue(view)))
            End If
          Next
          Dim v As New cComboData(workStr.ToString, view.更新キー)
          .Add(v)
          If view.更新キー = selecting更新キー Then
            ListBox1.SelectedIndex = .Count - 1
          End If
        Next
      End With
    End With
  End Function
  ' Combo選択時にデータ取得
  Public Overridable Sub Combo2Data(combo As System.Windows.Forms.ComboBox, comboList() As cデータ_基本)
    If combo.SelectedIndex < 0 Then
      If _IsDebug() Then MsgBox("cデータ_基本:Combo2Data() : 行が未選択") : Stop
      Exit Sub
    End If
    CopyTo(comboList(combo.SelectedIndex), Me)
    SQL_Find = String.Format("[{0}] = '{1}'", "更新キー", 更新キー)
  End Sub
  Public Overridable Sub Combo2Data(ListBox1 As System.Windows.Forms.ListBox, comboList() As cデータ_基本)
    If ListBox1.SelectedIndex < 0 Then
      If _IsDebug() Then MsgBox("cデータ_基本:Combo2Data() : 行が未選択") : Stop
      Exit Sub
    End If
    CopyTo(comboList(ListBox1.SelectedIndex), Me)
    SQL_Find = String.Format("[{0}] = '{1}'", "更新キー", 更新キー)
  End Sub
  ''' <summary>
  ''' Copies every public field value by reflection, using the source's field list, then copies the
  ''' key and last-update date. The target must be an instance on which the source's fields can be
  ''' set.
  ''' </summary>
  Shared Sub CopyTo(fromInstance As cデータ_基本, toInstance As cデータ_基本)
    For Each publicField In fromInstance.mPublicFieldList
      publicField.SetValue(toInstance, publicField.GetValue(fromInstance))
    Next
    toInstance.更新キー = fromInstance.更新キー
    toInstance.最終更新日 = fromInstance.最終更新日
  End Sub

  '------------------------------------------------------------------------
  '   Combo,Viewの構成項目に対し、Refresh/Saveするメソッド（ 対象はコントロールのタグに記述しておく ）
  '      （ 引数のテーブル名は実際に操作したいテーブル、条件・順序・更新キーはテーブル出力対象を選択するもの ）
  '
  ' データ読み込み
  Public Overridable Function LoadData(Optional ByVal defaultTblName As String = "", _
                                       Optional ByVal defaultFindStr As String = "", _
                                       Optional ByVal defaultOrderStr As String = "") As Boolean
    If defaultTblName = "" Then defaultTblName = SQL_TblName
    If defaultFindStr <> "" Then
      SQL_Find = defaultFindStr
    Else
      defaultFindStr = SQL_Find
    End If
    If defaultFindStr = "" Then
      If _IsDebug() Then MsgBox("LoadData():条件指定なし！") : Stop
    End If
    If defaultTblName = "" Then
      If _IsDebug() Then MsgBox("LoadData():テーブル名指定なし！") : Stop
    End If
    If defaultOrderStr <> "" Then
      SQL_Order = defaultOrderStr
    Else
      defaultOrderStr = SQL_Order
    End If

    ' Fields are cleared before the query. When no row matches, the method returns True with all
    ' fields reset, so callers cannot tell "not found" from the return value.
    Call ClearData()

    Dim adoObj As cAdo
    adoObj = fc.AdoObj_Seq
    '  検索を実行
    adoObj.GetRs(String.Format("Select * From [{0}] {1} {2} {3}", _
            defaultTblName, mAdo.AdoMakeSqlWhere(), defaultFindStr, defaultOrderStr))
    If adoObj.EOF Then        '  EOFならデータなし
      Return True
    End If

    ' Only the first row of the result is loaded.
    Return LoadData_Ado(adoObj)
  End Function
  ''' <summary>
  ''' Loads the row whose 更新キー equals the argument, or this instance's current key when none is
  ''' given. Single quotes are doubled before the key is placed in the SQL text.
  ''' </summary>
  Public Function LoadDataBy更新キー(Optional p更新キー As String = "") As Boolean
    If p更新キー = "" Then p更新キー = 更新キー

    Call ClearData()

    Dim adoObj As cAdo
    adoObj = fc.AdoObj_Seq
    '  検索を実行
    adoObj.GetRs(String.Format("Select * From [{0}] {1} [更新キー] = '{2}'",
            SQL_TblName, mAdo.AdoMakeSqlWhere(), Replace(p更新キー, "'", "''")))
    If adoObj.EOF Then        '  EOFならデータなし
      Return True
    End If

    Return LoadData_Ado(adoObj)
  End Function
  ''' <summary>
  ''' Reads the current row into the fields. The key comes from the 更新キー column and the last-update
  ''' date from レコード更新情報. Each item is then read from the column named by its field with underscores
  ''' trimmed, using a reader chosen by the field's type.
  ''' </summary>
  Public Overridable Function LoadData_Ado(adoObj As cAdo) As Boolean
    If mItemList.Count = 0 Then
      initData(Nothing)
    End If

    更新キー = adoObj.GetString("更新キー")
    最終更新日 = adoObj.GetDate("レコード更新情報")

    For Each item In mItemList
      With item
        Dim val As String = ""
        ' Items marked "未定義" by NoDBItem, and items with no field, are skipped.
        If .DB_タイプ <> "未定義" And .FI_項目 IsNot Nothing Then
          Dim fldname As String = trimUnderLine(.FI_項目.Name)
          If .FI_項目.FieldType.Equals(GetType(String)) Then
            val = adoObj.GetDecodeString(fldname)
            .FI_項目.SetValue(Me, val)
          ElseIf .FI_項目.FieldType.Equals(GetType(Boolean)) Then       '  Boolean型は特別に「Byte型のBit0」と同じ条件とする
            .FI_項目.SetValue(Me, adoObj.GetBoolean(fldname))
          ElseIf .FI_項目.FieldType.Equals(GetType(Integer)) Then
            .FI_項目.SetValue(Me, adoObj.GetInt(fldname))
          ElseIf .FI_項目.FieldType.Equals(GetType(Date)) Then
            .FI_項目.SetValue(Me, adoObj.GetDate(fldname))
          End If
        End If
      End With
    Next
    Return True
  End Function
  ' データ保存
  Public Overridable Function SaveData(isNew As Boolean, _
                                         Optional ByVal defaultTblName As String = "", _
                                         Optional ByVal defaultUniqueKey As String = "") As Boolean
    Dim result As Boolean = True

    If mItemList.Count = 0 Then
      initData(Nothing)
    End If

    Debug.Print("Base >>>>>>SaveData()")
    If "" = defaultTblName Then defaultTblName = SQL_TblName
    If "" = defaultUniqueKey Then defaultUniqueKey = 更新キー
    If Not isNew And ("" = defaultTblName Or "" = defaultUniqueKey) Then
      If _IsDebug() Then
        MsgBox("SaveData():テーブル名かUniqueKeyが空文字列")
        System.Diagnostics.Debugger.Break()
      End If
      Return False
    End If

    Dim adoObj As cAdo
    adoObj = mLock.LockDB(mLock.LOCK_TYPE.LOCK_RIYOSYA)
    Try
      If isNew Then
        adoObj.GetRs_Update(defaultTblName, String.Format("[{0}] Is Null", "更新キー"))  '新規追加
      Else
        adoObj.GetRs_Update(defaultTblName, String.Format("[{0}] = '{1}'", "更新キー", Replace(defaultUniqueKey, "'", "''")))  '更新時抽出
      End If

      result = SaveData_Ado(adoObj, isNew)
      Return result
    Catch ex As Exception
      MsgBox("データ保存時エラー：" & ex.Message & vbCr & vbCr & ex.StackTrace)
      adoObj.ErrResetTransaction()
      result = False
      Return result
    Finally
      ' The lock is released on every path. After a successful save, each item whose screen type
      ' is "MyHistoryCombo" passes its field value to that control's _Myデータ保存.
      mLock.UnLockDB(adoObj, "", Nothing)
      If result Then
        For Each i In ItemList
          With i
            If "MyHistoryCombo" = .画面_項目タイプ Then
              Call TryCast(.画面_コントロール, MyHistoryCombo)._Myデータ保存(.FI_項目.GetValue(Me))
            End If
          End With
        Next
      End If
    End Try
  End Function
  ''' <summary>
  ''' Appends a row when none was found and isNew is set, and fails with a message when an existing
  ''' record is missing. Otherwise it writes every item whose field name has no leading or trailing
  ''' underscore. Example: "_備考" trims to "備考", which differs from the name, so it is not written.
  ''' </summary>
  Public Overridable Function SaveData_Ado(adoObj As cAdo, isNew As Boolean) As Boolean
    Dim saved = False

    If adoObj.EOF Then
      '  該当レコードがない場合、isNew=Trueなら追加
      If isNew Then
        adoObj.Append()
        saved = True
      Else
        MsgBox("データ保存時エラー：レコードが存在しません")
        Return False
      End If
    End If

    For Each item In mItemList
      With item
        If .FI_項目.Name = trimUnderLine(.FI_項目.Name) Then
          '  アンダーラインの入っていない項目は登録する
          Debug.Print("Save item[" & .DB_項目名 & "]")
          cItemData.SaveVal(adoObj, item, Me)
          saved = True
        Else
          '  アンダーラインの入った項目は登録しない
          Debug.Print("SaveData_Ado() : アンダーラインが含まれる項目名なので更新せず！ - " & .FI_項目.Name)
        End If
      End With
    Next

    ' Update runs only if a row was appended or at least one item was written. For an existing
    ' record with no writable items it is skipped, yet True is still returned.
    If saved Then
      adoObj.Update()
      ' A new record takes its key from adoObj.GuidKey, and SQL_Find is pointed at it so later
      ' loads find the same row.
      If isNew Then
        更新キー = adoObj.GuidKey
        SQL_Find = String.Format("[更新キー] = '{0}'", 更新キー)
      End If
      最終更新日 = adoObj.GetObjDate()
    End If

    '  終了
    Return True
  End Function

  ' データ削除
  Public Overridable Function DeleteData(Optional ByVal defaultTblName As String = "", _
                                         Optional ByVal defaultUniqueKey As String = "") As Boolean
    If mItemList.Count = 0 Then
      initData(Nothing)
    End If

    Debug.Print("Base >>>>>>DeleteData()")
    If "" = defaultTblName Then defaultTblName = SQL_TblName
    If "" = defaultUniqueKey Then defaultUniqueKey = 更新キー
    If "" = defaultTblName Or "" = defaultUniqueKey Then
      If _IsDebug() Then MsgBox("DeleteData():テーブル名かUniqueKeyが空文字列") : Stop
      Return False
    End If


    Dim adoObj As cAdo
    adoObj = mLock.LockDB(mLock.LOCK_TYPE.LOCK_RIYOSYA)
    Try
      '　uniqueKey
      adoObj.GetRs_Update(defaultTblName, String.Format("[{0}] = '{1}'", "更新キー", Replace(defaultUniqueKey, "'", "''")))  '更新時抽出

      Return DeleteData_Ado(adoObj)
    Catch ex As Exception
      MsgBox("データ削除時エラー：" & ex.Message & vbCr & vbCr & ex.StackTrace)
      adoObj.ErrResetTransaction()
      Return False
    Finally
      mLock.UnLockDB(adoObj, "", Nothing)
    End Try
  End Function
  ''' <summary>
  ''' Deletes only the current row of the recordset. When the filter found nothing, it reports the
  ''' problem and returns False.
  ''' </summary>
  Public Overridable Function DeleteData_Ado(adoObj As cAdo) As Boolean
    If adoObj.EOF Then
      MsgBox("データ削除時エラー：レコードが存在しません")
      Return False
    Else
      adoObj.Delete()
      adoObj.Update()
    End If

    '  終了
    Return True
  End Function
  ''' <summary>
  ''' Does nothing and returns True unless a derived class overrides it.
  ''' </summary>
  Public Overridable Function PrintData(Optional ByVal defaultTblName As String = "", _
                                       Optional ByVal defaultUniqueKey As String = "") As Boolean
    Return True
  End Function

  ''' <summary>
  ''' Replaces underscores at the start and end with spaces, then trims. Example: "__名前_" becomes "
  ''' 名前 " and then "名前". Inner underscores stay, as in "氏名_表示用", and "" returns "".
  ''' </summary>
  Private Shared Function trimUnderLine(value As String) As String
    Dim buf As New System.Text.StringBuilder(value)

    Dim i = 0
    Dim c As Char
    For Each c In value
      If c = "_" Then
        buf(i) = " "
      Else
        Exit For
      End If
      i += 1
    Next

    For i = buf.Length - 1 To 0 Step -1
      Dim c2 = buf(i)
      If c2 = "_" Then
        buf(i) = " "
      Else
        Exit For
      End If
    Next

    Return Trim(buf.ToString)
  End Function
End Class
