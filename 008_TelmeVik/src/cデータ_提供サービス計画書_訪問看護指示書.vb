' Holds one home-visit nursing instruction record from table "T_サービス計画_提供_訪問看護指示書", with its list
' of drug rows, and builds the combo-box entry that identifies it. LoadData_Ado turns the stored
' 指示書区分 text into the _m指示書区分 enum, and SaveData_Ado turns the enum back into text before it
' writes the row. SaveData_Ado also fills the user key and name and copies plan data from
' _pBase基本情報, then adds, updates or deletes rows in the drug table. For new records,
' SaveData_Lock直後 numbers PK_指示書基準 and 指示書番号. DeleteData removes the record and then calls
' s_UpdateDB, which deletes the drug rows and every document tied to this instruction by FK_指示書基準
' while a lock is held.
Partial Public Class cデータ_提供サービス計画書_訪問看護指示書
    Inherits cデータ_基本
    Implements Iデータ_提供サービス計画_訪問看護指示書以降

    ''' <summary>
    ''' Primary key of the instruction. It is the FK_指示書基準 value in the WHERE clauses for drug rows
    ''' and for the linked documents, and Pk_key returns it.
    ''' </summary>
    Public PK_指示書基準 As Integer
    ''' <summary>
    ''' GetCombodata compares this with PK_計画基準 of the basic-info entries. On a new save it is
    ''' copied from _pBase基本情報.
    ''' </summary>
    Public FK_計画基準 As Integer
    Public 計画書番号 As Integer
    Public FK_利用者 As String
    Public 利用者_氏名 As String
    ''' <summary>
    ''' SaveData_Lock直後 assigns this number when the record is new. GetCombodata shows it padded to
    ''' two digits after the plan number.
    ''' </summary>
    Public 指示書番号 As Integer
    Public 作成日 As Date
    Public 作成者 As String
    ''' <summary>
    ''' GetCombodata checks this only for the normal instruction type: "医療" adds 医 to the label and
    ''' any other value, empty included, adds 介.
    ''' </summary>
    Public 保険区分 As String
    Public 指示書期間_開始 As Date
    Public 指示書期間_終了 As Date
    ''' <summary>
    ''' GetCombodata uses the drip period only when both instruction-period dates are null.
    ''' </summary>
    Public 点滴期間_開始 As Date
    Public 点滴期間_終了 As Date
    Public 指示期間_看護 As String
    Public 指示期間_点滴 As String
    Public 主たる傷病名１ As String
    Public 主たる傷病名２ As String
    Public 主たる傷病名３ As String
    Public 主たる傷病名他 As String
    Public 病状_治療状態 As String
    Public 主治医_病院名1 As String
    Public 主治医_病院名2 As String
    Public 主治医_医師名 As String
    Public 主治医住所_郵便番号 As String
    Public 主治医住所_都道府県 As String
    Public 主治医住所_市区町村 As String
    Public 主治医住所_その他 As String
    Public 主治医_TEL As String
    Public 主治医_FAX As String
    Public 寝たきり度 As String
    Public 認知障害の状況 As String
    Public 自動腹膜灌流装置 As Boolean
    Public 透析液供給装置 As Boolean
    Public 酸素療法 As Boolean
    Public 酸素療法_値 As String
    Public 酸素療法_値_範囲終了 As String
    Public 吸引器 As Boolean
    Public 中心静脈栄養 As Boolean
    Public 輸液ポンプ As Boolean
    Public 経管栄養 As Boolean
    Public 経管栄養_種類 As String
    Public 経管栄養_サイズ As String
    Public 経管栄養_交換頻度 As Integer
    Public 留置カテーテル As Boolean
    Public 留置カテーテル_サイズ As String
    Public 留置カテーテル_交換頻度 As Integer
    Public 人工呼吸器 As Boolean
    Public 人工呼吸器_種類 As String
    Public 人工呼吸器_設定 As String
    Public 気管カニューレ As Boolean
    Public 気管カニューレ_サイズ As String
    Public ドレーン As Boolean
    Public ドレーン_部位 As String
    Public 人工肛門 As Boolean
    Public 人工膀胱 As Boolean
    Public その他 As Boolean
    Public その他_内容 As String
    Public 療養生活指導上の留意事項 As String
    Public 留意事項_リハビリ As String
    Public 留意事項_褥瘡の処置 As String
    Public 留意事項_医療機器 As String
    Public 留意事項_その他 As String
    Public 在宅患者点滴指示 As String
    Public 緊急時の連絡先 As String
    Public 不在時の対応法 As String
    Public 特記すべき留意事項 As String
    Public 他のステーションへの指示 As String
    Public 他のステーションへの指示_ステーション名 As String
    Public 褥瘡の深さ As String
    Public 介護事業所への指示 As String
    Public 介護事業所への指示_事業所名 As String
    Public 特別_病状主訴 As String
    Public 特別_留意事項及び指示事項 As String
    Public 特別_点滴注射指示内容 As String
    Public 特別_緊急時の連絡先 As String
    Public 精神_病状_治療状態 As String
    Public 精神_病識 As String
    Public 精神_認知症の状況 As String
    Public 精神_治療の目標 As String
    Public 精神_留意事項_生活習慣 As String
    Public 精神_留意事項_生活技術 As String
    Public 精神_留意事項_対人関係 As String
    Public 精神_留意事項_社会資源 As String
    Public 精神_留意事項_薬物療法 As String
    Public 精神_留意事項_身体合併症 As String
    Public 精神_留意事項_その他 As String
    Public 精神_緊急時の連絡先 As String
    Public 精神_不在時の対応法 As String
    Public 精神_特記すべき留意事項 As String
    Public 精神_施設名 As String
    ''' <summary>
    ''' Text form of _m指示書区分. Only "通常指示書", "特別指示書" and "精神指示書" map to and from the enum.
    ''' </summary>
    Public 指示書区分 As String

    ''' <summary>
    ''' Looks up the basic-info entry for this plan and takes its 計画書番号, then builds the label from
    ''' the plan number, the instruction number, a period and a one-letter type suffix. The value is
    ''' 更新キー. Example: plan 3, instruction 1, normal type, 保険区分 "医療" gives "No03-01
    ''' (&lt;start&gt;～&lt;end&gt;)医".
    ''' </summary>
    Public Function GetCombodata(arrayデータ_基本情報() As cデータ_提供サービス計画書_基本情報_訪問看護, arrayデータ_指示書() As cデータ_提供サービス計画書_訪問看護指示書) As cComboData Implements Iデータ_提供サービス計画_訪問看護指示書以降.GetCombodata
        Dim sTableRowRead, sDisplayStr As String
        Dim dt計画書期間開始 As Date
        Dim iTableNumber As Integer = 0

        For Each item As cデータ_提供サービス計画書_基本情報_訪問看護 In arrayデータ_基本情報
            If Me.FK_計画基準 = item.PK_計画基準 Then
                iTableNumber = item.計画書番号
                dt計画書期間開始 = item.最終更新日
                Exit For
            End If
        Next

        sTableRowRead = "No"
        ' If no entry matched, iTableNumber stays 0 and an empty combo entry comes back. A matched
        ' plan whose number is 0 gives the same empty result.
        If iTableNumber = 0 Then
            Return New cComboData("", "")
        Else
            sDisplayStr = ""
            ' The instruction period comes first. The drip period is used only when both
            ' instruction dates are null, and " ( 指示期間未設定 )" appears when the drip start is null
            ' as well.
            If mAdo.isNullDate(指示書期間_開始) AndAlso mAdo.isNullDate(指示書期間_終了) Then
                If mAdo.isNullDate(点滴期間_開始) Then
                    sDisplayStr = " ( 指示期間未設定 )"
                Else
                    sDisplayStr = " (" & fc.d日付関係.和暦簡略Dot表示YMD(点滴期間_開始) & "～" & fc.d日付関係.和暦簡略Dot表示YMD(点滴期間_終了) & ")"
                End If
            Else
                sDisplayStr = " (" & fc.d日付関係.和暦簡略Dot表示YMD(指示書期間_開始) & "～" & fc.d日付関係.和暦簡略Dot表示YMD(指示書期間_終了) & ")"
            End If
            ' The suffix comes from the enum, not from the 指示書区分 string, so LoadData_Ado or the
            ' caller must set _m指示書区分 first. An enum value outside the three cases adds no suffix.
            If My訪問看護指示期間.en訪問看護指示書区分.精神指示書 = Me._m指示書区分 Then
                sDisplayStr += "精"
            ElseIf My訪問看護指示期間.en訪問看護指示書区分.通常指示書 = Me._m指示書区分 Then
                If "医療" = 保険区分 Then
                    sDisplayStr += "医"
                Else
                    sDisplayStr += "介"
                End If
            ElseIf My訪問看護指示期間.en訪問看護指示書区分.特別指示書 = Me._m指示書区分 Then
                sDisplayStr += "特"
            End If
            ' The "0#" format pads to at least two digits: 3 becomes "03", 12 stays "12" and 123
            ' stays "123".
            Return New cComboData(sTableRowRead & Format(mAdo.Null2Int(iTableNumber), "0#") & "-" & Format(mAdo.Null2Int(指示書番号), "0#") & sDisplayStr, Me.更新キー)
        End If
    End Function

    Public ReadOnly Property Pk_key As Integer Implements Iデータ_提供サービス計画_訪問看護指示書以降.Pk_key
        Get
            Return PK_指示書基準
        End Get
    End Property

    ''' <summary>
    ''' Used only when a new record is saved: SaveData_Lock直後 uses it to limit 指示書番号 numbering to
    ''' this plan, and SaveData_Ado copies the plan key and number from it and then sets it to
    ''' Nothing.
    ''' </summary>
    Public Property _pBase基本情報 As cデータ_提供サービス計画書_基本
    Public Property _m指示書区分 As My訪問看護指示期間.en訪問看護指示書区分
    ''' <summary>
    ''' Drug rows for this instruction. s_Load薬剤 replaces the whole list, and SaveData_Ado writes
    ''' only the items whose _IsUpdate is True.
    ''' </summary>
    Public Property _pCls薬剤リスト As List(Of cデータ_提供サービス計画書_訪問看護指示書_薬剤)
    ''' <summary>
    ''' Drug rows to remove. SaveData_Ado deletes them by 更新キー, and a key with no matching row is
    ''' skipped.
    ''' </summary>
    Public Property _pClsDELETE_薬剤リスト As List(Of cデータ_提供サービス計画書_訪問看護指示書_薬剤)

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType()
    End Function
    Sub New()
        ' The parameterless constructor binds the object to the instruction table, with Nothing as
        ' the item list.
        Me.New(Nothing, "T_サービス計画_提供_訪問看護指示書")
    End Sub
    '****************************************************
    'サブクラスのコンストラクタ
    '****************************************************
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        Call ModifyList("PK_指示書基準") '2008.09.03 add
        Call ModifyList("FK_計画基準")
        Call ModifyList("計画書番号")
        Call ModifyList("FK_利用者")
        Call ModifyList("利用者_氏名")
        Call ModifyList("指示書期間_開始")
        Call ModifyList("指示書期間_終了")
        Call ModifyList("点滴期間_開始")
        Call ModifyList("点滴期間_終了")
        Call ModifyList("指示期間_看護")
        Call ModifyList("指示期間_点滴")
        Call ModifyList("主たる傷病名１")
        Call ModifyList("主たる傷病名２")
        Call ModifyList("主たる傷病名３")
        Call ModifyList("主たる傷病名他")
        Call ModifyList("指示書区分")
        Call ModifyList("指示書番号")
        Call ModifyList("酸素療法_値")
        Call ModifyList("酸素療法_値_範囲終了")
    End Sub

    ''' <summary>
    ''' Doubles single quotes so that a string can sit inside a quoted SQL literal, and turns
    ''' Nothing into "". For example, O'Neil becomes O''Neil. Integer keys are put into WHERE
    ''' strings directly and do not pass through here.
    ''' </summary>
    Private Shared Function SqlEscape(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

    '************************************************************
    ''' <summary>
    ''' 非コレクションのクラスデータの取得処理
    ''' </summary>
    ''' <returns>取得結果を返す true:一件取得した false:取得なし</returns>
    ''' <remarks>実際に値を取り出すモジュールはここに作る</remarks>
    ''' <history>
    ''' 2008/09/28 add
    ''' </history>
    '************************************************************
    Public Overrides Function LoadData_Ado(adoObj As cAdo) As Boolean
        ' The base class fills the fields first. An unrecognised 指示書区分 text leaves _m指示書区分
        ' unchanged.
        If MyBase.LoadData_Ado(adoObj) = False Then Return False
        Select Case Me.指示書区分
            Case "通常指示書" : Me._m指示書区分 = My訪問看護指示期間.en訪問看護指示書区分.通常指示書
            Case "特別指示書" : Me._m指示書区分 = My訪問看護指示期間.en訪問看護指示書区分.特別指示書
            Case "精神指示書" : Me._m指示書区分 = My訪問看護指示期間.en訪問看護指示書区分.精神指示書
        End Select

        Return True
    End Function

    ''' <summary>
    ''' Replaces _pCls薬剤リスト with the drug rows of this instruction and user, sorted by PK_薬剤, and
    ''' decodes the four text columns with DecodeChar. Each loaded item gets _IsUpdate False, so a
    ''' later save rewrites only items that were changed.
    ''' </summary>
    Public Sub s_Load薬剤(Optional ByVal iadoobj As cAdo = Nothing)
        _pCls薬剤リスト = New List(Of cデータ_提供サービス計画書_訪問看護指示書_薬剤)
        Dim sローrowWhere As String = String.Format("[FK_指示書基準]={0} and [FK_利用者]='{1}'", PK_指示書基準, SqlEscape(FK_利用者))
        Dim sOrderBy As String = "[PK_薬剤] asc"
        Dim oClass As cデータ_提供サービス計画書_訪問看護指示書_薬剤
        For Each ado As cAdo In New SelectAll("T_サービス計画_提供_訪問看護指示書_薬剤", sローrowWhere, sOrderBy, iadoobj)
            PropLog.Debugログ出力(ado.PreviousSqlText)
            oClass = New cデータ_提供サービス計画書_訪問看護指示書_薬剤(ado.GetString("更新キー"), ado.GetString("薬剤名"), fc.s文字関係.DecodeChar(ado.GetString("薬剤_用量"), True), fc.s文字関係.DecodeChar(ado.GetString("薬剤_用法"), True), fc.s文字関係.DecodeChar(ado.GetString("薬剤_期間"), True), fc.s文字関係.DecodeChar(ado.GetString("薬剤_備考"), True), ado.GetInt("PK_薬剤"))
            oClass._IsUpdate = False
            _pCls薬剤リスト.Add(oClass)
            PropLog.Debugログ出力(oClass.ToString)
        Next
    End Sub

    '********************************************************
    ''' <summary>
    ''' 更新・追加モードで、さらにフィールドセットを考慮し、再定義します
    ''' </summary>
    ''' <history>
    ''' 2008/09/28 add
    ''' </history>
    '********************************************************
    Public Overrides Function SaveData_Ado(adoObj As cAdo, isNew As Boolean) As Boolean
        ' A new record takes its plan key and number from the attached basic info, and the
        ' reference is then dropped.
        If isNew Then
            If Me._pBase基本情報 IsNot Nothing Then
                Me.FK_計画基準 = Me._pBase基本情報.PK_計画基準
                Me.計画書番号 = Me._pBase基本情報.計画書番号
            End If
            Me._pBase基本情報 = Nothing
        End If
        ' The enum is written back to its text form so the stored column matches _m指示書区分. An
        ' unmapped enum keeps whatever text 指示書区分 already had.
        Select Case Me._m指示書区分
            Case My訪問看護指示期間.en訪問看護指示書区分.通常指示書 : Me.指示書区分 = "通常指示書"
            Case My訪問看護指示期間.en訪問看護指示書区分.特別指示書 : Me.指示書区分 = "特別指示書"
            Case My訪問看護指示期間.en訪問看護指示書区分.精神指示書 : Me.指示書区分 = "精神指示書"
        End Select

        ' The user key always comes from the currently selected user, whatever value was loaded,
        ' and the name comes from the cache.
        Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        Me.利用者_氏名 = mCashManager.Get利用者情報(Me.FK_利用者).simei

        ' The base row is saved before the drug rows, which store PK_指示書基準 as their foreign key.
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False

        Dim Sqlwhere As String = ""

        If Not _pCls薬剤リスト Is Nothing AndAlso 0 < _pCls薬剤リスト.Count Then
            Dim sSql As String
            Dim iMaxKey As Integer = 0
            ' The next PK_薬剤 is the user's current maximum plus 1. A result of Int32.MinValue is
            ' treated as "no rows" and gives 1. Example: a maximum of 7 gives 8 for the first new
            ' drug and 9 for the second. If the query returns no record, the value stays 0.
            sSql = String.Format("Select Max([PK_薬剤]) As [最大薬剤番号] From [{0}] where [FK_利用者] = '{1}'", "T_サービス計画_提供_訪問看護指示書_薬剤", SqlEscape(mFirstCare_共通情報.Selected利用者Key))
            adoObj.GetRs(sSql)
            If Not adoObj.EOF Then
                If Int32.MinValue = adoObj.GetInt("最大薬剤番号") Then
                    iMaxKey = 1
                Else
                    iMaxKey = adoObj.GetInt("最大薬剤番号") + 1
                End If
            End If
            Dim blnDone As Boolean = False
            For Each itemx As cデータ_提供サービス計画書_訪問看護指示書_薬剤 In _pCls薬剤リスト
                blnDone = False
                ' Only flagged items are written. The row with the same 更新キー is updated, and when
                ' no such row exists a new one is added.
                If itemx._IsUpdate = True Then
                    Sqlwhere = String.Format("[更新キー] = '{0}' ", SqlEscape(itemx.更新キー))
                    For Each re_adoObj As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護指示書_薬剤", Sqlwhere, adoObj)
                        re_adoObj.SetString("薬剤名", itemx.p薬剤名)
                        re_adoObj.SetString("薬剤_用量", itemx.p用量)
                        re_adoObj.SetString("薬剤_用法", itemx.p用法)
                        re_adoObj.SetString("薬剤_期間", itemx.p期間)
                        re_adoObj.SetString("薬剤_備考", itemx.p備考)
                        re_adoObj.Update()
                        blnDone = True
                        Exit For
                    Next
                    ' The new row takes the running key, and the increment below keeps each added
                    ' row unique within this save.
                    If blnDone = False Then
                        itemx.PK_薬剤 = iMaxKey
                        For Each adomember As cAdo In New SelectAppend("T_サービス計画_提供_訪問看護指示書_薬剤", adoObj)
                            adomember.Append()
                            adomember.SetString("FK_利用者", Me.FK_利用者)
                            adomember.SetInt("FK_指示書基準", Me.PK_指示書基準)
                            adomember.SetString("薬剤名", itemx.p薬剤名)
                            adomember.SetString("薬剤_用量", itemx.p用量)
                            adomember.SetString("薬剤_用法", itemx.p用法)
                            adomember.SetString("薬剤_期間", itemx.p期間)
                            adomember.SetString("薬剤_備考", itemx.p備考)
                            adomember.SetString("更新キー", itemx.更新キー)
                            adomember.SetInt("PK_薬剤", itemx.PK_薬剤)
                            adomember.Update()
                            iMaxKey += 1
                            Exit For
                        Next
                    End If
                End If

            Next
        End If

        ' Deletions run after the updates and inserts, and each one matches on 更新キー.
        If Not _pClsDELETE_薬剤リスト Is Nothing AndAlso 0 < _pClsDELETE_薬剤リスト.Count Then
            For Each itemx As cデータ_提供サービス計画書_訪問看護指示書_薬剤 In _pClsDELETE_薬剤リスト
                Sqlwhere = String.Format("[更新キー] = '{0}' ", SqlEscape(itemx.更新キー))

                For Each re_adoObj As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護指示書_薬剤", Sqlwhere, adoObj)
                    re_adoObj.Delete()
                    re_adoObj.Update()
                    Exit For
                Next
            Next
        End If

        ' Refreshes the user's management information after the instruction and drug changes.
        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)   '管理情報の更新
        Return True

    End Function
    ''' <summary>
    ''' Passes the call to the base class and returns its result.
    ''' </summary>
    Public Overrides Function SaveData(ByVal isNew As Boolean, Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean
        If MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey) = False Then Return False

        Return True
    End Function

    '********************************************************
    ''' <summary>
    '''  Lock直後に必ず実行されるモジュール
    ''' </summary>
    ''' <history>
    '''2008/09/14 add
    ''' </history>
    '********************************************************
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean

        Dim sWhere As String = ""

        sWhere = String.Format("[FK_利用者] = '{0}'", SqlEscape(mFirstCare_共通情報.Selected利用者Key))
        sWhere = ""
        ' Only new records are numbered. PK_指示書基準 is taken across the whole table because sWhere
        ' is empty at this point.
        If isNew Then
            Me.PK_指示書基準 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_提供_訪問看護指示書", "PK_指示書基準", True, sWhere)
            If Me._pBase基本情報 Is Nothing Then
            Else
                ' With basic info attached, 指示書番号 is numbered within this user and plan. Without
                ' it, sWhere stays empty and the number is taken across the whole table.
                sWhere = String.Format("[FK_利用者] = '{0}' And [FK_計画基準] ='{1}'", SqlEscape(mFirstCare_共通情報.Selected利用者Key), Me._pBase基本情報.PK_計画基準)
            End If
            Me.指示書番号 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_提供_訪問看護指示書", "指示書番号", False, sWhere)

        End If
        Return True

    End Function

    Public Sub s_UpdateDB(ByVal iFK_利用者 As String, ByVal iPK_指示書基準 As Integer)
        ' Returns without work for an empty user key and for a key of 0 or Int32.MinValue.
        If "" = iFK_利用者 OrElse Int32.MinValue = iPK_指示書基準 OrElse 0 = iPK_指示書基準 Then Return
        With fc.AdoObj_Upd

            ' The arguments are kept in fields because f_Delete関連帳票, the delegate given to
            ' LockありのDB更新, receives only a cAdo.
            mFK_利用者 = iFK_利用者
            mPK_指示書基準 = iPK_指示書基準
            .LockありのDB更新(AddressOf f_Delete関連帳票)
        End With
    End Sub

    Private m印刷_現在の状況ブロック_見出し横幅 As Integer = 40
    Private mFK_利用者 As String
    Private mPK_指示書基準 As Integer
    Private Int1ページ目書き込み行 As Integer = 0
    Private Int2ページ目以降行数 As Integer = 65
    Private m一行当たりの文字数_薬剤_薬剤名 As Integer = 10
    Private m一行当たりの文字数_薬剤_用量 As Integer = 6
    Private m一行当たりの文字数_薬剤_用法 As Integer = 6
    Private m一行当たりの文字数_薬剤_期間 As Integer = 7
    Private m一行当たりの文字数_薬剤_備考 As Integer = 7
    ''' <summary>
    ''' Deletes everything linked to one instruction, children in a fixed order: drug rows; plans,
    ''' then their 問題点解決策 rows; records I, then their 公費 rows; records II, then the バイタル rows whose
    ''' 訪問看護記録書Ⅱキー equals their FK_バイタル; then reports and information documents. Any exception shows
    ''' a message and returns False.
    ''' </summary>
    Public Function f_Delete関連帳票(ByVal adoObj As cAdo) As Boolean
        Dim cls As New cSqlString
        Try
            'この指示書に関連する帳票を削除する
            s_Load薬剤()
            If Not _pCls薬剤リスト Is Nothing AndAlso _pCls薬剤リスト.Count > 0 Then
                Dim tgt_adoObj As cAdo
                For Each item As cデータ_提供サービス計画書_訪問看護指示書_薬剤 In _pCls薬剤リスト
                    For Each tgt_adoObj In New SelectUpdate("T_サービス計画_提供_訪問看護指示書_薬剤", String.Format("[更新キー] = '{0}'", SqlEscape(item.更新キー)), Nothing)
                        tgt_adoObj.Delete()
                        tgt_adoObj.Update()
                    Next
                Next
            End If

            Dim sWhere As String
            sWhere = String.Format("[FK_利用者] = '{0}' and [FK_指示書基準] = {1}", SqlEscape(mFK_利用者), mPK_指示書基準)
            For Each tgt_ado As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護計画書", sWhere, adoObj)
                ' Each parent key is read and collected before its row is deleted, because the
                ' child rows are found by these keys afterwards.
                cls.Add(tgt_ado.GetString("PK_計画書基準"), "'", ",", "")

                tgt_ado.Delete()
                tgt_ado.Update()
            Next
            ' Child tables are queried only when at least one parent row was found.
            If cls.IsEmpty = False Then
                For Each tgt_ado As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護計画書_問題点解決策", cls.Text("FK_計画書基準", False, False), adoObj)
                    tgt_ado.Delete()
                    tgt_ado.Update()
                Next
            End If


            ' A new cSqlString is created so that keys from the previous table are not reused.
            cls = New cSqlString
            For Each tgt_ado As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護記録書Ⅰ", sWhere, adoObj)
                cls.Add(tgt_ado.GetString("PK_記録書Ⅰ基準"), "'", ",", "")

                tgt_ado.Delete()
                tgt_ado.Update()
            Next
            If cls.IsEmpty = False Then
                For Each tgt_ado As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護記録書Ⅰ_公費", cls.Text("FK_記録書Ⅰ基準", False, False), adoObj)
                    tgt_ado.Delete()
                    tgt_ado.Update()
                Next
            End If

            cls = New cSqlString
            For Each tgt_ado As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護記録書Ⅱ", sWhere, adoObj)
                cls.Add(tgt_ado.GetString("FK_バイタル"), "'", ",", "")

                tgt_ado.Delete()
                tgt_ado.Update()
            Next
            If cls.IsEmpty = False Then
                For Each tgt_ado As cAdo In New SelectUpdate("T_日常業務_バイタル", cls.Text("訪問看護記録書Ⅱキー", False, False), adoObj)
                    tgt_ado.Delete()
                    tgt_ado.Update()
                Next
            End If

            For Each tgt_ado As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護報告書", sWhere, adoObj)
                tgt_ado.Delete()
                tgt_ado.Update()
            Next

            For Each tgt_ado As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護情報提供書", sWhere, adoObj)
                tgt_ado.Delete()
                tgt_ado.Update()
            Next


        Catch ex As Exception
            MsgBox("削除した訪問看護指示書に対して作成された帳票の削除に失敗しました")
            If fc._IsDebug() Then Stop
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' The linked rows are deleted only after the base delete succeeds. If it fails, nothing else
    ''' is removed.
    ''' </summary>
    Public Overrides Function DeleteData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean

        If MyBase.DeleteData(defaultTblName, defaultUniqueKey) = False Then Return False

        Call s_UpdateDB(Me.FK_利用者, Me.PK_指示書基準)

        Return True
    End Function

    Public Overrides Function DeleteData_Ado(adoObj As cAdo) As Boolean
        ' After the base delete succeeds, the user's management information is refreshed.
        If MyBase.DeleteData_Ado(adoObj) = False Then Return False

        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)   '管理情報の更新
        Return True
    End Function
End Class
