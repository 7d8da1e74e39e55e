''' <summary>
''' Holds one vital-sign record for a 利用者 and reads and writes such records in the T_日常業務_バイタル table
''' by reflecting over its public fields. Shared helpers keep a list keyed by FK_利用者, 記録日時 and
''' 設定画面ID: Add利用者 merges input into the list through Find利用者, and Is更新あり marks which entries need
''' saving. Loadデータ and f_Load1Data fill objects from the table. Saveデータ and Saveデータ_SpeciFyTBL
''' update rows that match an existing key and append the rest, then reset the entry's flags. Weight
''' is normalised with Val on load and formatted as "000.0" on save.
''' </summary>
Public Class  cデータ_バイタル
  Inherits cデータ_基本

  Public FK_利用者 As String
  Public 氏名 As String
  Public 設定画面ID As String
  Public 記録日時 As DateTime

  Public 脈拍 As String
  Public 呼吸 As String
  Public 血圧_高 As String
  Public 血圧_低 As String
  Public 体温 As String
  Public 酸素 As String

  Public 体重 As String
  Public コメント As String

  Public 職員コード As String
  Public 職員名 As String

  Public 連絡メール_グループ名 As String

  Public サービス種類 As String

  Public 訪問看護記録書Ⅱキー As String

  Private m本人_フリガナ As String
  Private mIs登録状況反映済み As Boolean
  Private mIs支援経過にも登録 As Boolean
  Private mIs注意事項にも登録 As Boolean

  Private m支援経過など_分類 As String

  Private m支援経過など_報告者 As String
  Private m支援経過など_報告連絡内容 As String

  Private mIs連絡メールにも通知 As Boolean
  Private m連絡メール_グループ As String


  Private mIs更新あり As Boolean

  Private mIs施設在所中でない As Boolean

  Private m入所区分 As String
  Private m建物区分 As String

  Private Shared mPublicFieldList() As Reflection.FieldInfo = {}

  Public Overrides Function GetDataClassType() As System.Type
    Return Me.GetType
  End Function

  Public ReadOnly Property 本人_氏名() As String
    Get
      ' VB compares Nothing as equal to "", so a fresh object with no name set also takes the
      ' cache lookup, and later calls reuse the stored name.
      If "" = 氏名 Then
        Dim iCash As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
        氏名 = iCash.simei
      End If
      Return 氏名
    End Get
  End Property

  Public ReadOnly Property 本人_フリガナ() As String
    Get
      If "" = m本人_フリガナ Then
        Dim iCash As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
        m本人_フリガナ = iCash.simeiKana
      End If

      Return m本人_フリガナ
    End Get
  End Property

  Sub New()
    Me.New(Nothing, "T_日常業務_バイタル")
  End Sub

  Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
    MyBase.New(itemList, tblName)

    Me.ModifyList("サービス種類")
    Me.ModifyList("FK_利用者")
    Me.ModifyList("氏名")
    Me.ModifyList("設定画面ID")
    Me.ModifyList("記録日時")
    Me.ModifyList("脈拍")
    Me.ModifyList("呼吸")
    Me.ModifyList("血圧_高")
    Me.ModifyList("血圧_低")
    Me.ModifyList("体温")

    Me.ModifyList("酸素")
    Me.ModifyList("コメント")

    Me.ModifyList("職員コード")
    Me.ModifyList("職員名")

    Me.ModifyList("連絡メール_グループ名")

    'vvvvvvvvvv  2015/04/23 手書きから入力へ変更 vvvvvvvvvv
    Me.ModifyList("体重")
    '^^^^^^^^^^  2015/04/23 手書きから入力へ変更 ^^^^^^^^^^

    Me.ModifyList("PK_バイタル")

  End Sub

  Public Property Is登録状況反映済み() As Boolean
    Get
      Return mIs登録状況反映済み
    End Get
    Set(ByVal Value As Boolean)
      mIs登録状況反映済み = Value
    End Set
  End Property

  Public Property Is支援経過にも登録() As Boolean
    Get
      Return mIs支援経過にも登録
    End Get
    Set(ByVal Value As Boolean)
      mIs支援経過にも登録 = Value
    End Set
  End Property

  Public Property Is注意事項にも登録() As Boolean
    Get
      Return mIs注意事項にも登録
    End Get
    Set(ByVal Value As Boolean)
      mIs注意事項にも登録 = Value
    End Set
  End Property

  Public Property 支援経過など_分類() As String
    Get
      Return m支援経過など_分類
    End Get
    Set(ByVal Value As String)
      m支援経過など_分類 = Value
    End Set
  End Property

  Public Property 支援経過など_報告者() As String
    Get
      Return m支援経過など_報告者
    End Get
    Set(ByVal Value As String)
      m支援経過など_報告者 = Value
    End Set
  End Property

  Public Property 支援経過など_報告連絡内容() As String
    Get
      Return m支援経過など_報告連絡内容
    End Get
    Set(ByVal Value As String)
      m支援経過など_報告連絡内容 = Value
    End Set
  End Property

  Public Property Is連絡メールにも通知() As Boolean
    Get
      Return mIs連絡メールにも通知
    End Get
    Set(ByVal Value As Boolean)
      mIs連絡メールにも通知 = Value
    End Set
  End Property

  Public Property 連絡メール_グループ() As String
    Get
      Return m連絡メール_グループ
    End Get
    Set(ByVal Value As String)
      m連絡メール_グループ = Value
    End Set
  End Property

  Public Property Is更新あり() As Boolean
    Get
      If Me.mIs更新あり = False Then Return False

      ' A row that already has a 更新キー exists in the table, so only the flag decides whether it is
      ' saved.
      If "" <> Me.更新キー Then Return Me.mIs更新あり

      ' A row without a key counts as changed only if at least one of these values is non-empty;
      ' 体重 is not among the fields checked.
      If "" = Me.脈拍 AndAlso "" = Me.呼吸 AndAlso "" = Me.血圧_高 AndAlso "" = Me.血圧_低 AndAlso _
         "" = Me.体温 AndAlso "" = Me.酸素 AndAlso "" = Me.コメント Then

        Return False
      End If

      Return True
    End Get
    Set(ByVal Value As Boolean)
      mIs更新あり = Value
    End Set
  End Property

  Public Property Is施設在所中でない() As Boolean
    Get
      Return mIs施設在所中でない
    End Get
    Set(ByVal Value As Boolean)
      mIs施設在所中でない = Value
    End Set
  End Property

  Public Shared Sub Add利用者(ByVal ioリスト As List(Of cデータ_バイタル), _
                              ByVal i更新キー As String, _
                              ByVal iFK_利用者 As String, _
                              ByVal i記録日時 As DateTime, _
                              ByVal i設定画面ID As String, _
                              ByVal i体重 As String, _
                              ByVal i脈拍 As String, _
                              ByVal i呼吸 As String, _
                              ByVal i血圧_高 As String, _
                              ByVal i血圧_低 As String, _
                              ByVal i体温 As String, _
                              ByVal i酸素 As String, _
                              ByVal iコメント As String)

    Dim cData As cデータ_バイタル

    ' Entries are matched on the three-part key, so the same 利用者 at another 記録日時 or 設定画面ID becomes
    ' a separate entry.
    cData = cデータ_バイタル.Find利用者(ioリスト, iFK_利用者, i記録日時, i設定画面ID)
    If (cData Is Nothing) = False Then

      With cData
        ' An empty incoming key keeps the key already stored, so a loaded row is not turned into a
        ' new insert.
        If "" <> i更新キー Then
          .更新キー = i更新キー
        End If
        .脈拍 = i脈拍
        .呼吸 = i呼吸
        .血圧_高 = i血圧_高
        .血圧_低 = i血圧_低
        .体温 = i体温
        .酸素 = i酸素
        .コメント = iコメント

        .体重 = i体重
        ' Existing entries are flagged as changed; new entries start unflagged, and Is更新あり then
        ' also reports False for them unless they carry a key.
        .Is更新あり = True

      End With

    Else
      cData = New cデータ_バイタル

      With cData
        .FK_利用者 = iFK_利用者
        ' Reading 本人_氏名 while 氏名 is still empty fetches the name from the 利用者 cache for iFK_利用者.
        .氏名 = .本人_氏名
        .記録日時 = i記録日時

        .設定画面ID = i設定画面ID

        .更新キー = i更新キー
        .脈拍 = i脈拍
        .呼吸 = i呼吸
        .血圧_高 = i血圧_高
        .血圧_低 = i血圧_低
        .体温 = i体温
        .酸素 = i酸素
        .コメント = iコメント

        .体重 = i体重

        .Is更新あり = False

      End With

      ioリスト.Add(cData)

    End If

  End Sub

  Public Shared Sub Reset更新あり(ByVal iリスト As List(Of cデータ_バイタル))
    ' Clears the change and notification flags and the reporter on every entry, for example after
    ' the list has been saved.
    For Each i As cデータ_バイタル In iリスト
      With i
        .Is更新あり = False
        .Is支援経過にも登録 = False
        .Is注意事項にも登録 = False

        .Is連絡メールにも通知 = False
        .支援経過など_報告者 = ""

      End With
    Next

  End Sub

  Public Shared Function Find利用者(ByVal iリスト As List(Of cデータ_バイタル), _
                ByVal iFK_利用者 As String, _
                ByVal i記録日時 As DateTime, _
                ByVal i設定画面ID As String) As cデータ_バイタル
    Dim cData As cデータ_バイタル

    ' Linear scan that returns the first match, so with duplicate keys later entries are never
    ' found; Nothing means no match.
    For Each cData In iリスト

      With cData
        If iFK_利用者 = .FK_利用者 AndAlso _
           i記録日時 = .記録日時 AndAlso _
           i設定画面ID = .設定画面ID Then

          Return cData
        End If
      End With
    Next

    Return Nothing

  End Function


  Public Shared Sub Loadデータ(ByRef ioリスト As List(Of cデータ_バイタル), ByVal iKey As String)

    ' ByRef lets a caller pass Nothing and receive a new list; an existing list is emptied so
    ' results never mix with earlier loads.
    If ioリスト Is Nothing Then
      ioリスト = New List(Of cデータ_バイタル)
    Else
      ioリスト.Clear()

    End If

    Dim cData As cデータ_バイタル
    Dim cAdo As cAdo

    For Each cAdo In New SelectAll("T_日常業務_バイタル", mV4_Ado.SQL_検索_任意のキー("訪問看護記録書Ⅱキー", iKey))

      cData = New cデータ_バイタル
      cAdo.Load_1レコード(cData, MyPublicFieldList)
      ' Val turns the stored text into a number that is written back as text, so "065.5" becomes
      ' "65.5" and an empty value becomes "0".
      cData.体重 = Val(cData.体重)
      ioリスト.Add(cData)

    Next

  End Sub


  Public Shared Function f_Load1Data(ByVal iKey As String) As cデータ_バイタル

    Dim cData As cデータ_バイタル
    Dim cAdo As cAdo

    For Each cAdo In New SelectAll("T_日常業務_バイタル", mV4_Ado.SQL_検索_任意のキー("訪問看護記録書Ⅱキー", iKey))

      cData = New cデータ_バイタル
      cAdo.Load_1レコード(cData, MyPublicFieldList)
      cData.体重 = Val(cData.体重)
      Return cData

    Next
    ' When no row matches, an empty object is returned instead of Nothing.
    Return New cデータ_バイタル

  End Function

  Public Shared Sub Loadデータ(ByRef ioリスト As List(Of cデータ_バイタル), _
                               ByVal i設定画面ID As String, _
                               ByVal i記録日時 As DateTime _
                              )

    If ioリスト Is Nothing Then
      ioリスト = New List(Of cデータ_バイタル)
    Else
      ioリスト.Clear()
    End If

    Dim cData As cデータ_バイタル
    Dim cAdo As cAdo

    ' Both conditions must match; 記録日時 is formatted with 西暦YMDHM so the comparison uses the same
    ' form the save methods store.
    For Each cAdo In New SelectAll("T_日常業務_バイタル", _
                                                 mV4_Ado.SQL_検索_任意のキー("設定画面ID", i設定画面ID) & _
                                                 " And " & _
                                                 mV4_Ado.SQL_検索_任意のキー("記録日時", fc.d日付関係.西暦YMDHM(i記録日時)), _
                                                "[FK_利用者]" _
                                                  )

      cData = New cデータ_バイタル
      cAdo.Load_1レコード(cData, MyPublicFieldList)

      cData.体重 = Val(cData.体重)
      ioリスト.Add(cData)

    Next

  End Sub

  'vvvvvvvvvv  2015/05/13 手書きから入力へ変更 vvvvvvvvvv

  Public Overloads Shared Sub Saveデータ_SpeciFyTBL(ByVal adoObj As cAdo, _
                                                    ByRef iリスト As List(Of cデータ_バイタル), _
                                                    ByRef iTBLName As String)

    Dim sqlStr As String = ""
    Dim cData As cデータ_バイタル

    For Each cData In iリスト
      If "" <> cData.訪問看護記録書Ⅱキー Then
        ' Single quotes in the key are doubled so the value stays inside the SQL string literal.
        sqlStr = String.Format("[訪問看護記録書Ⅱキー] = '{0}'", cData.訪問看護記録書Ⅱキー.Replace("'", "''"))

        '日常業務/内容/日常業務1
        'CM内容/訪問記録/看護過程⇒看護記録デイケア記録書 
        'に訪問看護記録書Ⅱから複写する場合の処理
        '訪問看護記録書Ⅱ上でのUpdate時 同じデータを一件づつ振り分ける
        '（履歴書複数にまたがる）
        For Each cAdo As cAdo In New SelectUpdate(iTBLName, sqlStr, adoObj)
          ' Format pads the weight, so "65.5" is saved as "065.5" and an empty weight as "000.0".
          cData.体重 = Format(Val(cData.体重), "000.0")

          ' Every row with this key in iTBLName is written from the same object; if no row
          ' matches, nothing is saved and the entry's flags stay as they were.
          cAdo.Save_1レコード(cData, MyPublicFieldList)

          cData.支援経過など_報告者 = ""
          cData.Is更新あり = False
        Next

      Else
        ' Entries without a 訪問看護記録書Ⅱキー are new: a GUID becomes 更新キー, and the new key is FK_利用者,
        ' "_" and that GUID, for example "U01_" followed by the GUID.
        cData.更新キー = System.Guid.NewGuid.ToString
        cData.記録日時 = fc.d日付関係.西暦YMDHM(cData.記録日時)
        cData.訪問看護記録書Ⅱキー = cData.FK_利用者 & "_" & cData.更新キー

        cData.体重 = Format(Val(cData.体重), "000.0")

        ' The recordset is opened on rows with a null 更新キー, then Append adds a blank row for
        ' Save_1レコード to fill.
        adoObj.GetRs_Update(iTBLName, "[更新キー] Is Null")
        adoObj.Append()

        adoObj.Save_1レコード(cData, MyPublicFieldList)

        cData.支援経過など_報告者 = ""
        cData.Is更新あり = False

      End If

    Next

  End Sub

  Public Overloads Shared Sub Saveデータ(ByVal adoObj As cAdo, ByVal iリスト As List(Of cデータ_バイタル))

    Dim sqlString As New cSqlString
    Dim tblName As String = ""

    ' The table name is taken from the entries, so it comes from the last one; an empty list
    ' leaves it "" and both passes are skipped.
    For Each cData In iリスト
      tblName = cData.SQL_TblName
      If "" <> cData.更新キー Then
        sqlString.Add(cData.更新キー, True)

      End If
    Next

    If Not sqlString.IsEmpty Then
      ' The update pass runs before new keys are assigned, so only rows that already had a 更新キー
      ' are read back and overwritten.
      For Each cAdo As cAdo In New SelectUpdate(tblName, sqlString.Text("更新キー", False), adoObj)

        For Each cData In iリスト
          ' For each row read, the first entry with the same 更新キー is saved and the search stops.
          If cData.更新キー = cAdo.GetString("[更新キー]") Then
            cData.体重 = Format(Val(cData.体重), "000.0")

            cAdo.Save_1レコード(cData, MyPublicFieldList)

            cData.支援経過など_報告者 = ""

            cData.Is更新あり = False
            Exit For
          End If
        Next

      Next
    End If

    If "" <> tblName Then
      adoObj.GetRs_Update(tblName, "[更新キー] Is Null")
      For Each cData In iリスト
        ' Entries that still have no key get a GUID, a rounded 記録日時 and a newly appended row.
        If "" = cData.更新キー Then
          cData.更新キー = System.Guid.NewGuid.ToString
          cData.記録日時 = fc.d日付関係.西暦YMDHM(cData.記録日時)
          adoObj.Append()

          cData.体重 = Format(Val(cData.体重), "000.0")
          adoObj.Save_1レコード(cData, MyPublicFieldList)

          cData.支援経過など_報告者 = ""

          cData.Is更新あり = False

        End If
      Next

    End If

  End Sub

  Public Shared ReadOnly Property MyPublicFieldList() As Reflection.FieldInfo()
    Get
      ' The array starts empty, so UBound returns -1 and the field list is read once per process
      ' and then shared by all loads, saves and Clone.
      If UBound(mPublicFieldList) < 0 Then
        ' GetFields returns only public fields, so private members such as the flags, 入所区分 and
        ' 建物区分 are never loaded, saved or cloned.
        mPublicFieldList = (New cデータ_バイタル).GetType.GetFields
      End If
      Return mPublicFieldList
    End Get
  End Property

  Public Sub Clone(ByVal iOrgデータ As cデータ_バイタル)
    For Each cInfo As Reflection.FieldInfo In MyPublicFieldList
      cInfo.SetValue(Me, cInfo.GetValue(iOrgデータ))
    Next

    ' After the public fields are copied by reflection, 更新キー is assigned on its own so the copy
    ' keeps the same row identity.
    Me.更新キー = iOrgデータ.更新キー
  End Sub

  Public Property 入所区分() As String
    Get
      Return m入所区分
    End Get
    Set(ByVal Value As String)
      m入所区分 = Value
    End Set
  End Property

  Public Property 建物区分() As String
    Get
      Return m建物区分
    End Get
    Set(ByVal Value As String)
      m建物区分 = Value
    End Set
  End Property

End Class
