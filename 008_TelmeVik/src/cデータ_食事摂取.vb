''' <summary>
''' Holds one meal, snack or fluid intake record for a user and maps its public fields, read by
''' reflection, to rows of T_日常業務_食事摂取記録. Shared helpers run in a cycle: Loadデータ fills a list from
''' the table, Add利用者 merges entries into that list keyed on user, date and 区分, and Saveデータ writes
''' the list back. Saveデータ updates rows that already carry a 更新キー and appends keyless records under
''' a new GUID key. The ComboData tables pair display texts with the string keys stored in the
''' amount fields, and Sum水分摂取量 adds those keys as integers.
''' </summary>
Public Class cデータ_食事摂取
    Inherits cデータ_基本
    Public 設定画面ID As String
    Public FK_利用者 As String
    Public 利用者名 As String
    Public 食事摂取_時刻 As DateTime
    Public 食事摂取_区分 As String
    Public 対象年月日 As DateTime
    Public 食事_主食 As String
    Public 食事_副食 As String
    Public 食事_汁物 As String
    Public 食事_お茶類 As String
    Public おやつ_おやつ As String
    Public おやつ_飲み物 As String
    Public その他水分摂取_時刻 As DateTime
    Public その他水分摂取_水分 As String
    Public その他水分摂取_内容 As String
    Public メモ As String
    Public 職員コード As String
    Public 職員名 As String
    Public サービス種類 As String

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    Public ReadOnly Property 本人_氏名() As String
        Get
            ' The user cache is queried on every read and nothing is stored here, so addSub copies
            ' the result into 利用者名 once, when a record is created.
            Dim obj As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
            Return obj.simei
        End Get
    End Property
    Public ReadOnly Property 本人_フリガナ() As String
        Get
            Dim obj As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
            Return obj.simeiKana
        End Get
    End Property

    Public Sub New()
        ' The parameterless form is the one used by Loadデータ, addSub and MyPublicFieldList, so
        ' every record built by the shared helpers targets this table with no item list.
        Me.New(Nothing, "T_日常業務_食事摂取記録")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ' 食事摂取_時刻, 対象年月日, その他水分摂取_時刻, その他水分摂取_内容 and メモ are the public fields not passed to
        ' ModifyList here.
        Me.ModifyList("サービス種類")
        Me.ModifyList("食事摂取_区分")
        Me.ModifyList("設定画面ID")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者名")
        Me.ModifyList("食事_主食")
        Me.ModifyList("食事_副食")
        Me.ModifyList("食事_汁物")
        Me.ModifyList("食事_お茶類")
        Me.ModifyList("おやつ_おやつ")
        Me.ModifyList("おやつ_飲み物")
        Me.ModifyList("その他水分摂取_水分")
        Me.ModifyList("職員コード")
        Me.ModifyList("職員名")
    End Sub

    ''' <summary>
    ''' Returns "" when nothing is selected. With direct input enabled and a valid index, it returns
    ''' the selected item's own key. Otherwise it matches the first display text against each entry
    ''' of comboList and returns the first match's key, or "" if none matches. For example, "1／2" in
    ''' ComboData_食事_主食 gives "50".
    ''' </summary>
    Public Function Get表示文字列から内部キー値(ByVal iボタン As MyComboButton, ByVal comboList() As cComboData) As String
        If iボタン.SelectedItem Is Nothing Then Return ""
        If iボタン.Is直接値入力あり AndAlso 0 <= iボタン.SelectedIndex Then Return iボタン.SelectedItem.内部キー

        For Each aCombo As cComboData In comboList
            If iボタン.SelectedItem.表示テキスト情報(0).表示テキスト = aCombo.表示テキスト情報(0).表示テキスト Then
                Return aCombo.内部キー
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Each entry pairs a display text with its key string. For percentage rows the key is the
    ''' percentage, so "80%" stores "80". "○" stores "100", "×" stores "0", and "二口" and "一口" store
    ''' "5" and "2".
    ''' </summary>
    Public Shared ComboData_食事_主食() As cComboData = New cComboData() _
           {New cComboData("○", "100"), New cComboData("90%", "90"), _
            New cComboData("80%", "80"), New cComboData("70%", "70"), _
            New cComboData("60%", "60"), New cComboData("1／2", "50"), _
            New cComboData("40%", "40"), New cComboData("30%", "30"), _
            New cComboData("20%", "20"), New cComboData("10%", "10"), _
            New cComboData("二口", "5"), New cComboData("一口", "2"), _
            New cComboData("×", "0")}
    Public Shared ComboData_食事_副食() As cComboData = New cComboData() _
           {New cComboData("○", "100"), New cComboData("90%", "90"), _
            New cComboData("80%", "80"), New cComboData("70%", "70"), _
            New cComboData("60%", "60"), New cComboData("1／2", "50"), _
            New cComboData("40%", "40"), New cComboData("30%", "30"), _
            New cComboData("20%", "20"), New cComboData("10%", "10"), _
            New cComboData("二口", "5"), New cComboData("一口", "2"), _
            New cComboData("×", "0")}
    ''' <summary>
    ''' Display texts under 100 ml carry a leading space for alignment, but the key is the bare
    ''' number, so " 80 ml" stores "80". Only this table has a 75 ml row.
    ''' </summary>
    Public Shared ComboData_食事_汁物() As cComboData = New cComboData() _
           {New cComboData("300 ml", "300"), New cComboData("250 ml", "250"), _
            New cComboData("200 ml", "200"), New cComboData("180 ml", "180"), _
            New cComboData("160 ml", "160"), New cComboData("150 ml", "150"), _
            New cComboData("140 ml", "140"), New cComboData("120 ml", "120"), _
            New cComboData("100 ml", "100"), New cComboData(" 80 ml", "80"), _
            New cComboData(" 75 ml", "75"), New cComboData(" 60 ml", "60"), _
            New cComboData(" 40 ml", "40"), New cComboData(" 20 ml", "20"), _
            New cComboData("×", "0")}
    Public Shared ComboData_食事_お茶類() As cComboData = New cComboData() _
           {New cComboData("300 ml", "300"), New cComboData("250 ml", "250"), _
            New cComboData("200 ml", "200"), New cComboData("180 ml", "180"), _
            New cComboData("160 ml", "160"), New cComboData("150 ml", "150"), _
            New cComboData("140 ml", "140"), New cComboData("120 ml", "120"), _
            New cComboData("100 ml", "100"), New cComboData(" 80 ml", "80"), _
            New cComboData(" 60 ml", "60"), New cComboData(" 40 ml", "40"), _
            New cComboData(" 20 ml", "20"), New cComboData("×", "0")}
    ''' <summary>
    ''' This table has fewer steps than the meal tables: there is no 70% or 30% row and no 二口 or 一口
    ''' row.
    ''' </summary>
    Public Shared ComboData_おやつ_おやつ() As cComboData = New cComboData() _
           {New cComboData("○", "100"), New cComboData("90%", "90"), _
            New cComboData("80%", "80"), New cComboData("60%", "60"), _
            New cComboData("1／2", "50"), New cComboData("40%", "40"), _
            New cComboData("20%", "20"), New cComboData("10%", "10"), _
            New cComboData("×", "0")}
    Public Shared ComboData_おやつ_飲み物() As cComboData = New cComboData() _
           {New cComboData("300 ml", "300"), New cComboData("250 ml", "250"), _
            New cComboData("200 ml", "200"), New cComboData("180 ml", "180"), _
            New cComboData("160 ml", "160"), New cComboData("150 ml", "150"), _
            New cComboData("140 ml", "140"), New cComboData("120 ml", "120"), _
            New cComboData("100 ml", "100"), New cComboData(" 80 ml", "80"), _
            New cComboData(" 60 ml", "60"), New cComboData(" 40 ml", "40"), _
            New cComboData(" 20 ml", "20"), New cComboData("×", "0")}
    ''' <summary>
    ''' These entries match ComboData_食事_お茶類 and ComboData_おやつ_飲み物, so all three fields store keys
    ''' on the same ml scale that Sum水分摂取量 adds together.
    ''' </summary>
    Public Shared ComboData_その他_水分摂取() As cComboData = New cComboData() _
           {New cComboData("300 ml", "300"), New cComboData("250 ml", "250"), _
            New cComboData("200 ml", "200"), New cComboData("180 ml", "180"), _
            New cComboData("160 ml", "160"), New cComboData("150 ml", "150"), _
            New cComboData("140 ml", "140"), New cComboData("120 ml", "120"), _
            New cComboData("100 ml", "100"), New cComboData(" 80 ml", "80"), _
            New cComboData(" 60 ml", "60"), New cComboData(" 40 ml", "40"), _
            New cComboData(" 20 ml", "20"), New cComboData("×", "0")}

    Public Enum enConvertタイプ
        文字から数値
        数値から文字
    End Enum

    ''' <summary>
    ''' Is更新あり is set True when addSub overwrites an existing record and False when addSub creates
    ''' one. Reset更新あり and each record write in Saveデータ also set it False.
    ''' </summary>
    Private mIs更新あり As Boolean
    Public Property Is更新あり() As Boolean
        Get
            Return mIs更新あり
        End Get
        Set(ByVal value As Boolean)
            mIs更新あり = value
        End Set
    End Property

    Public Shared Sub Add利用者(ByVal ioリスト As List(Of cデータ_食事摂取), ByVal i更新キー As String, _
                                                   ByVal iFK_利用者 As String, ByVal i対象年月日 As Date, ByVal i食事_区分 As String, ByVal i主食摂取率 As String, _
                                                   ByVal i副食摂取率 As String, _
                                                   ByVal i汁物摂取量 As String, ByVal iお茶等摂取量 As String)
        ' This is the meal overload. It blanks both おやつ fields, so merging it into an existing
        ' record clears any snack values held there.
        addSub(ioリスト, i更新キー, iFK_利用者, i対象年月日, i食事_区分, i主食摂取率, i副食摂取率, i汁物摂取量, iお茶等摂取量, "", "")
    End Sub
    Public Shared Sub Add利用者(ByVal ioリスト As List(Of cデータ_食事摂取), ByVal i更新キー As String, _
                                            ByVal iFK_利用者 As String, ByVal i対象年月日 As Date, ByVal iおやつ_区分 As String, ByVal iおやつ摂取率 As String, _
                                            ByVal i飲み物摂取量 As String)
        ' This is the snack overload. The seven-argument signature tells it apart from the meal
        ' form, and it blanks all four meal fields.
        addSub(ioリスト, i更新キー, iFK_利用者, i対象年月日, iおやつ_区分, "", "", "", "", iおやつ摂取率, i飲み物摂取量)
    End Sub
    Private Shared Sub addSub(ByVal ioリスト As List(Of cデータ_食事摂取), ByVal i更新キー As String, _
                                            ByVal iFK_利用者 As String, ByVal i対象年月日 As Date, ByVal i食事_おやつ_区分 As String _
                                            , ByVal i食事_主食 As String _
                                            , ByVal i食事_副食 As String _
                                            , ByVal i食事_汁物 As String _
                                            , ByVal i食事_お茶類 As String _
                                            , ByVal iおやつ_おやつ As String _
                                            , ByVal iおやつ_飲み物 As String _
                                            )

        ' A match overwrites all six amount fields, including the blanked ones, and a miss appends
        ' a new record. Repeated calls for the same user, date and 区分 therefore leave a single
        ' record in the list.
        Dim aデータ As cデータ_食事摂取 = Find利用者(ioリスト, iFK_利用者, i対象年月日, i食事_おやつ_区分)
        If aデータ IsNot Nothing Then
            With aデータ
                ' An empty key leaves the existing 更新キー in place, so the record stays linked to
                ' its table row for the update pass in Saveデータ.
                If "" <> i更新キー Then
                    .更新キー = i更新キー
                End If
                .食事_主食 = i食事_主食
                .食事_副食 = i食事_副食
                .食事_汁物 = i食事_汁物
                .食事_お茶類 = i食事_お茶類
                .おやつ_おやつ = iおやつ_おやつ
                .おやつ_飲み物 = iおやつ_飲み物
                .Is更新あり = True
            End With
        Else
            aデータ = New cデータ_食事摂取()
            With aデータ
                .FK_利用者 = iFK_利用者
                .利用者名 = .本人_氏名
                .対象年月日 = i対象年月日
                .食事摂取_区分 = i食事_おやつ_区分
                ' A new record may get an empty key here, and Saveデータ then appends it as a new
                ' row.
                .更新キー = i更新キー
                .食事_主食 = i食事_主食
                .食事_副食 = i食事_副食
                .食事_汁物 = i食事_汁物
                .食事_お茶類 = i食事_お茶類
                .おやつ_おやつ = iおやつ_おやつ
                .おやつ_飲み物 = iおやつ_飲み物
                .Is更新あり = False
            End With
            ioリスト.Add(aデータ)
        End If
    End Sub

    Public Shared Sub Reset更新あり(ByVal iリスト As List(Of cデータ_食事摂取))
        For Each aデータ As cデータ_食事摂取 In iリスト
            aデータ.Is更新あり = False
        Next
    End Sub
    Public Shared Function Find利用者(ByVal iリスト As List(Of cデータ_食事摂取), ByVal iFK_利用者 As String, ByVal i対象年月日 As Date, ByVal i食事_おやつ_区分 As String) As cデータ_食事摂取
        ' This is a linear scan that returns the first match. Date.Compare must return 0, so the
        ' time parts of the dates must also be equal.
        For Each aデータ As cデータ_食事摂取 In iリスト
            With aデータ
                If iFK_利用者 = .FK_利用者 _
                                AndAlso 0 = Date.Compare(i対象年月日, .対象年月日) _
                                AndAlso i食事_おやつ_区分 = .食事摂取_区分 Then
                    Return aデータ
                End If
            End With
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' The list is only read. Each record for the user and date adds one field, chosen by the text
    ''' in 食事摂取_区分: "おやつ" selects おやつ_飲み物, then "水分" selects その他水分摂取_水分, and anything else selects
    ''' 食事_お茶類. 食事_汁物 is never added. For example, a meal with お茶類 "200" plus a snack with 飲み物 "150"
    ''' gives 350.
    ''' </summary>
    Public Shared Function Sum水分摂取量(ByVal ioリスト As List(Of cデータ_食事摂取), ByVal iFK_利用者 As String, ByVal i対象年月日 As Date) As Integer
        Dim totalWater As Integer = 0
        For Each aデータ As cデータ_食事摂取 In ioリスト
            With aデータ
                If .FK_利用者 <> iFK_利用者 OrElse .対象年月日 <> i対象年月日 Then Continue For
                If 0 < InStr(.食事摂取_区分, "おやつ") Then
                    totalWater += fc.ToInt(.おやつ_飲み物, False)
                ElseIf 0 < InStr(.食事摂取_区分, "水分") Then
                    totalWater += fc.ToInt(.その他水分摂取_水分, False)
                Else
                    totalWater += fc.ToInt(.食事_お茶類, False)
                End If
            End With
        Next
        Return totalWater
    End Function

    Public Shared Sub Loadデータ(ByRef ioリスト As List(Of cデータ_食事摂取), ByVal iFK_利用者 As String)
        ' The list is passed ByRef, so a list created here reaches the caller. Rows are appended
        ' to any existing content without clearing it, in 対象年月日 order.
        If ioリスト Is Nothing Then
            ioリスト = New List(Of cデータ_食事摂取)
        End If

        For Each aAdo As cAdo In New SelectAll("T_日常業務_食事摂取記録", mV4_Ado.SQL_検索_FK_利用者(iFK_利用者, False), "[対象年月日]", Nothing)
            Dim aObj As New cデータ_食事摂取
            aAdo.Load_1レコード(aObj, MyPublicFieldList)
            ioリスト.Add(aObj)
        Next
    End Sub
    Public Shared Sub Loadデータ(ByRef ioリスト As List(Of cデータ_食事摂取), ByVal i対象年月日 As Date)
        If ioリスト Is Nothing Then
            ioリスト = New List(Of cデータ_食事摂取)
        End If

        ' The date is formatted by fc.d日付関係.西暦YMD before filtering, and rows arrive in FK_利用者
        ' order.
        For Each aAdo As cAdo In New SelectAll("T_日常業務_食事摂取記録", mV4_Ado.SQL_検索_任意のキー("対象年月日", fc.d日付関係.西暦YMD(i対象年月日), False), "[FK_利用者]", Nothing)
            Dim aObj As New cデータ_食事摂取
            aAdo.Load_1レコード(aObj, MyPublicFieldList)
            ioリスト.Add(aObj)
        Next
    End Sub
    Public Shared Sub Saveデータ(ByVal adoObj As cAdo, ByVal iリスト As List(Of cデータ_食事摂取))
        Dim aW As New cSqlString()
        Dim TBL名 As String = ""
        ' Only records with a key join the update filter, and the update pass runs only when there
        ' is one. TBL名 is set by any record, so the append pass runs even when every record is new.
        For Each aデータ As cデータ_食事摂取 In iリスト
            TBL名 = aデータ.SQL_TblName
            If "" <> aデータ.更新キー Then
                aW.Add(aデータ.更新キー, True, "'", ",", "")
            End If
        Next
        If Not aW.IsEmpty Then
            ' For each table row returned for the collected keys, the first list record with the
            ' same key is saved. Exit For leaves only the inner loop. A record whose non-empty key
            ' matches no row is written by neither pass.
            For Each aAdo As cAdo In New SelectUpdate(TBL名, aW.Text("更新キー", False, False), adoObj)
                For Each aデータ As cデータ_食事摂取 In iリスト
                    If aデータ.更新キー = aAdo.GetString("[更新キー]") Then
                        aAdo.Save_1レコード(aデータ, MyPublicFieldList)
                        aデータ.Is更新あり = False
                        Exit For
                    End If
                Next
            Next
        End If
        If "" <> TBL名 Then
            ' The recordset is opened on rows with a null key. A GUID is assigned before Append
            ' and Save_1レコード so the new row carries its key, and a later Saveデータ call updates the
            ' row instead of appending it again.
            adoObj.GetRs_Update(TBL名, "[更新キー] Is Null")
            For Each aデータ As cデータ_食事摂取 In iリスト
                If "" = aデータ.更新キー Then
                    aデータ.更新キー = Guid.NewGuid.ToString
                    adoObj.Append()
                    adoObj.Save_1レコード(aデータ, MyPublicFieldList)
                    aデータ.Is更新あり = False
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' The empty array acts as an unfilled marker: UBound returns -1, so the first read fills the
    ''' cache. GetFields() with no arguments returns public fields, including shared ones such as
    ''' the ComboData arrays.
    ''' </summary>
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = New System.Reflection.FieldInfo() {}
    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = (New cデータ_食事摂取).GetType.GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property

    ''' <summary>
    ''' Only public fields pass through the loop, so the private mIs更新あり is not copied. 更新キー is
    ''' assigned explicitly afterwards.
    ''' </summary>
    Public Sub Clone(ByVal iOrgデータ As cデータ_食事摂取)
        For Each aItem As Reflection.FieldInfo In MyPublicFieldList
            aItem.SetValue(Me, aItem.GetValue(iOrgデータ))
        Next
        Me.更新キー = iOrgデータ.更新キー
    End Sub

#Region "並び替え"
    ''' <summary>
    ''' Sorts groups of records by the 本人_フリガナ of each group's first record, using the VB string
    ''' operators. An empty group sorts before any non-empty one, and two empty groups compare
    ''' equal. Each comparison of non-empty groups makes fresh cache lookups through 本人_フリガナ.
    ''' </summary>
    Public Class cソート_食事管理_利用者_あかさたな順
        Implements IComparer(Of List(Of cデータ_食事摂取))
        Public Function Compare(ByVal x As List(Of cデータ_食事摂取), ByVal y As List(Of cデータ_食事摂取)) As Integer Implements System.Collections.Generic.IComparer(Of System.Collections.Generic.List(Of cデータ_食事摂取)).Compare
            If 0 = x.Count AndAlso 0 = y.Count Then
                Return 0
            ElseIf 0 = x.Count AndAlso 0 < y.Count Then
                Return -1
            ElseIf 0 < x.Count AndAlso 0 = y.Count Then
                Return 1
            ElseIf x(0).本人_フリガナ < y(0).本人_フリガナ Then
                Return -1
            ElseIf x(0).本人_フリガナ > y(0).本人_フリガナ Then
                Return 1
            Else
                Return 0
            End If

        End Function
    End Class
    ''' <summary>
    ''' List.Sort reorders the given list in place, and the returned list is that same instance
    ''' rather than a copy.
    ''' </summary>
    Public Shared Function Sort食事管理_利用者_あかさたな順(ByVal iリスト As List(Of List(Of cデータ_食事摂取))) As List(Of List(Of cデータ_食事摂取))
        iリスト.Sort(New cソート_食事管理_利用者_あかさたな順())
        Return iリスト
    End Function
#End Region

End Class
