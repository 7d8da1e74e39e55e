' Holds one visit-nursing plan record of table T_サービス計画_提供_訪問看護計画書 with two child lists
' (problem/solution rows and treatment rows), persists them, and lays the record out as positioned
' print cells. Saving writes the base row through the base class, then updates, appends or deletes
' child rows matched by 更新キー; every appended child carries this record's PK_計画書基準 and FK_利用者, so
' PK_計画書基準 must already hold its final value, which SaveData_Lock直後 assigns for new records.
' PrintKeikakusyo builds wrapped text blocks section by section, splits them into pages, draws
' them through the body helpers, adds the consent block and finally stamps a header on each page.
' The private counter Int1ページ目書き込み行 is shared by those helpers and by Int書き込み可能行数 to track the
' lines used on the current page.
Imports FcReports
Imports FcReports.m印刷処理
Imports ActiveReports.Document

''' <summary>
''' Implementing the interface lets a plan appear in a selection list, labelled by GetCombodata and
''' identified by Pk_key.
''' </summary>
Public Class cデータ_提供サービス計画書_訪問看護計画書
    Inherits cデータ_基本
    Implements Iデータ_提供サービス計画_訪問看護指示書以降

#Region " Member定義 "
    ''' <summary>
    ''' Stored column of this record; GetCombodata does not read it but takes the plan number from
    ''' the matching base-info entry instead.
    ''' </summary>
    Public 計画書番号 As Integer
    Public FK_計画基準 As Integer
    ''' <summary>
    ''' Primary key of this record. Both child tables store it as FK_計画書基準, and the load and delete
    ''' paths filter on it, so it must be set before any child row is written or read.
    ''' </summary>
    Public PK_計画書基準 As Integer

    ''' <summary>計画書管理情報</summary>
    Public Property _pBase基本情報() As cデータ_提供サービス計画書_基本
#End Region


    ''' <summary>
    ''' Third part of the "No.xx-yy-zz" label. For new records SaveData_Lock直後 assigns it,
    ''' restricted to the same user and instruction when an instruction is attached.
    ''' </summary>
    Public 計画書番号Renew As Integer
    ''' <summary>
    ''' Integer year-month of the plan; GetCombodata converts it to the first day of that month
    ''' before formatting it as an era year-month.
    ''' </summary>
    Public 対象年月_計画書 As Integer
    ''' <summary>
    ''' Links to PK_指示書基準 of an instruction. GetCombodata matches on it, and a new save copies it
    ''' from _pBase指示書情報.
    ''' </summary>
    Public FK_指示書基準 As Integer

    ''' <summary>指示書管理情報</summary>
    Public Property _pBase指示書情報() As cデータ_提供サービス計画書_訪問看護指示書
    Public 指示書番号 As Integer
    ''' <summary>
    ''' Manager name printed in the consent block; text longer than 35 bytes switches to font size 7
    ''' and is lowered by 6.
    ''' </summary>
    Public 管理者 As String
    ''' <summary>
    ''' Overwritten from the currently selected user key on every save, so a record is always saved
    ''' under the user selected at that moment. Where clauses double any single quote in it before
    ''' embedding it.
    ''' </summary>
    Public FK_利用者 As String
    ''' <summary>
    ''' Refreshed from the user cache on each save rather than taken from the edited value.
    ''' </summary>
    Public 利用者_氏名 As String
    ''' <summary>
    ''' Printed in the header as an era date; a null date prints only the label "作成日:".
    ''' </summary>
    Public 作成日 As Date
    Public 作成者 As String
    ''' <summary>
    ''' Goal text printed in the first framed section, wrapped by 行指定MakeSentence with 36 and 5 as
    ''' its arguments.
    ''' </summary>
    Public 看護リハ目標 As String
    Public 年月日 As String
    Public 問題点解決策 As String
    ''' <summary>
    ''' Remarks printed in the last framed section; the line count passed for wrapping is clamped to
    ''' between 1 and 5 by the space left on the page.
    ''' </summary>
    Public 備考 As String
    ''' <summary>問題点解決策、復元ように必要</summary>
    Public Property _pCls問題点解決策リスト() As List(Of cデータ_提供サービス計画書_訪問看護計画書_問題点解決策)
    ''' <summary>削除された問題点解決策保存用</summary>
    Public Property _pCls_DELETE_問題点解決策リスト() As List(Of cデータ_提供サービス計画書_訪問看護計画書_問題点解決策)
    ''' <summary>
    ''' When True the goal heading reads "看護の目標" instead of the nursing/rehabilitation wording.
    ''' </summary>
    Public Is精神計画書 As Boolean
    ''' <summary>20140401様式改正により"問題点と解決策"→看護・リハビリテーションの目標の下へ。1ページめに書き込める行数が少ない</summary>
    Public IsH26年度版様式 As Boolean

    ''' <summary>
    ''' Printed as circled "有" or "無" in the H26 layout. Any value containing "有" circles 有; a
    ''' non-empty value without "有" circles 無 and suppresses the treatment rows; an empty value
    ''' circles neither. Non-H26 saves blank it.
    ''' </summary>
    Public 衛生材料等が必要な処置の有無 As String
    ''' <summary>処置の内容（左下）、復元ように必要</summary>
    Public Property _pCls処置の内容リスト() As List(Of cデータ_提供サービス計画書_訪問看護計画書_処置の内容)
    ''' <summary>処置の内容　DELETE対象（左下）、復元ように必要</summary>
    Public Property _pCls_DELETE処置の内容リスト() As List(Of cデータ_提供サービス計画書_訪問看護計画書_処置の内容)

    ''' <summary>
    ''' Builds the selection-list label. It finds the instruction whose PK_指示書基準 equals FK_指示書基準,
    ''' takes its 指示書番号, then finds the base-info entry whose PK_計画基準 equals that instruction's
    ''' FK_計画基準 and takes its 計画書番号. When several entries match, the last one wins; when none match,
    ''' both numbers stay 0.
    ''' </summary>
    Public Function GetCombodata(ByVal arrayデータ_基本情報() As cデータ_提供サービス計画書_基本情報_訪問看護,
                                 ByVal arrayデータ_指示書() As cデータ_提供サービス計画書_訪問看護指示書) As cComboData _
                                 Implements Iデータ_提供サービス計画_訪問看護指示書以降.GetCombodata
        Dim _計画書No, i指示書番号 As Integer
        For Each d指示所 In arrayデータ_指示書
            If d指示所.PK_指示書基準 = Me.FK_指示書基準 Then
                i指示書番号 = d指示所.指示書番号
                For Each dArea In arrayデータ_基本情報
                    If dArea.PK_計画基準 = d指示所.FK_計画基準 Then
                        _計画書No = dArea.計画書番号
                    End If
                Next
            End If
        Next
        ' Format "0#" pads to at least two digits, so plan 3, instruction 1 and renew 12 give
        ' "No.03-01-12" followed by the era year-month in parentheses; 0 prints as "00" and 123
        ' stays "123". The list value is 更新キー.
        Return New cComboData("No." & Format(_計画書No, "0#") & "-" & Format(i指示書番号, "0#") & "-" & Format(Me.計画書番号Renew, "0#") _
                              & "(" & fc.d日付関係.和暦年号のみ簡略YM(fc.d日付関係.西暦YM_Int2Date月初(Me.対象年月_計画書)) & ")", Me.更新キー)

    End Function

    ''' <summary>
    ''' Exposes PK_計画書基準 as the interface key.
    ''' </summary>
    Public ReadOnly Property Pk_key As Integer Implements Iデータ_提供サービス計画_訪問看護指示書以降.Pk_key
        Get
            Return Me.PK_計画書基準
        End Get
    End Property

#Region " TypeTable代替MemberVariant "

    ''' <summary>
    ''' Shared reflection cache common to all instances; it starts as an empty array so UBound
    ''' returns -1 until first use.
    ''' </summary>
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = New System.Reflection.FieldInfo() {}

    '1-1:TypeTable代替関数（必要時、実装：関数名は引数なしで変更禁止）
    Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function
    '1-2:TypeTable代替プロパティ（引数の型のみ変更可）
    ReadOnly Property MyPublicFieldList As System.Reflection.FieldInfo()
        Get
            ' On first access a throwaway instance is created only to read the public fields of
            ' this class; later calls return the cached array.
            If UBound(mPublicFieldList) < 0 Then
                Dim aCls As New cデータ_提供サービス計画書_訪問看護計画書()
                mPublicFieldList = aCls.GetType.GetFields
            End If
            Return mPublicFieldList
        End Get
    End Property
#End Region

    ''' <summary>
    ''' The parameterless constructor binds the instance to the plan table with no item list.
    ''' </summary>
    Sub New()
        Me.New(Nothing, "T_サービス計画_提供_訪問看護計画書")
    End Sub

    ''' <summary>
    ''' After the base constructor, each named field is passed to ModifyList, then both child lists
    ''' are created empty so printing and saving can read Count without a null check; the two DELETE
    ''' lists are not created here and stay Nothing until assigned, which SaveData_Ado tolerates.
    ''' </summary>
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("PK_計画書基準")
        Me.ModifyList("FK_指示書基準")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者_氏名")
        Me.ModifyList("年月日")
        Me.ModifyList("問題点解決策")
        Me.ModifyList("計画書番号Renew")
        Me.ModifyList("対象年月_計画書")
        Me.ModifyList("計画書番号")
        Me.ModifyList("FK_計画基準")
        Me.ModifyList("IsH26年度版様式")


        Me._pCls問題点解決策リスト = New List(Of cデータ_提供サービス計画書_訪問看護計画書_問題点解決策)
        Me._pCls処置の内容リスト = New List(Of cデータ_提供サービス計画書_訪問看護計画書_処置の内容)

    End Sub

    ''' <summary>
    ''' Only delegates to the base load; child rows are not read here but through s_Load問題点解決策 and
    ''' s_Load処置の内容, which printing calls when a list is empty.
    ''' </summary>
    Public Overrides Function LoadData_Ado(adoObj As cAdo) As Boolean
        If MyBase.LoadData_Ado(adoObj) = False Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Replaces the problem/solution list with the rows stored for this plan and user, ordered by
    ''' PK_問題点解決策. Text columns are decoded with DecodeChar, and each row's _IsUpdate is set False
    ''' so a following save does not rewrite unchanged rows.
    ''' </summary>
    Public Sub s_Load問題点解決策()
        Me._pCls問題点解決策リスト = New List(Of cデータ_提供サービス計画書_訪問看護計画書_問題点解決策)
        Dim strWhere As String
        ' Single quotes in the user key are doubled so the value stays inside its quoted literal.
        strWhere = String.Format("[FK_計画書基準]={0} and " & _
        " [FK_利用者]='{1}'", _
        Me.PK_計画書基準, Replace(Me.FK_利用者, "'", "''"))
        Dim c_RS問題点解決策 As SelectAll = New SelectAll("T_サービス計画_提供_訪問看護計画書_問題点解決策", strWhere, "[PK_問題点解決策] asc", Nothing)
        For Each adoObj In c_RS問題点解決策
            Dim 問題点解決策 As cデータ_提供サービス計画書_訪問看護計画書_問題点解決策
            問題点解決策 = New cデータ_提供サービス計画書_訪問看護計画書_問題点解決策(adoObj.GetString("更新キー"), _
                                                               adoObj.GetDate("日付"), _
                                                               fc.s文字関係.DecodeChar(adoObj.GetString("問題点"), True), _
                                                               fc.s文字関係.DecodeChar(adoObj.GetString("解決策"), True), _
                                                               fc.s文字関係.DecodeChar(adoObj.GetString("評価"), True), _
                                                               adoObj.GetInt("PK_問題点解決策"))
            問題点解決策._IsUpdate = False
            Me._pCls問題点解決策リスト.Add(問題点解決策)
        Next
    End Sub
    ''' <summary>
    ''' Same pattern as s_Load問題点解決策 for treatment rows: the list is replaced, filtered by plan key
    ''' and user, ordered by PK_処置の内容, decoded, and each row marked as not needing an update.
    ''' </summary>
    Public Sub s_Load処置の内容()
        Me._pCls処置の内容リスト = New List(Of cデータ_提供サービス計画書_訪問看護計画書_処置の内容)
        Dim strWhere As String
        strWhere = String.Format("[FK_計画書基準]={0} and " & _
        " [FK_利用者]='{1}'", _
        Me.PK_計画書基準, Replace(Me.FK_利用者, "'", "''"))
        Dim c_RS処置の内容 As SelectAll = New SelectAll(cデータ_提供サービス計画書_訪問看護計画書_処置の内容._TBL名, strWhere, "[PK_処置の内容] asc", Nothing)
        For Each adoObj In c_RS処置の内容
            Dim 処置の内容 As cデータ_提供サービス計画書_訪問看護計画書_処置の内容
            処置の内容 = New cデータ_提供サービス計画書_訪問看護計画書_処置の内容(adoObj.GetString("更新キー"), _
                                                               fc.s文字関係.DecodeChar(adoObj.GetString("処置の内容"), True), _
                                                               fc.s文字関係.DecodeChar(adoObj.GetString("衛生材料等"), True), _
                                                               fc.s文字関係.DecodeChar(adoObj.GetString("必要量"), True), _
                                                               adoObj.GetInt("PK_処置の内容"))
            処置の内容._IsUpdate = False
            Me._pCls処置の内容リスト.Add(処置の内容)
        Next
    End Sub

    ''' <summary>
    ''' Saves the base row first; if that fails nothing else is written. Then child rows flagged
    ''' _IsUpdate are updated by 更新キー or appended with a new key, rows in the DELETE lists are
    ''' removed, and the user's management info is refreshed. Returns True once the base save
    ''' succeeded.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        ' For a new record the instruction link and number are copied from _pBase指示書情報, after
        ' which the reference is cleared, so SaveData_Lock直後 can narrow its renew-number lookup
        ' only while this reference is still set.
        If isNew = True Then
            If Me._pBase指示書情報 IsNot Nothing Then
                Me.FK_指示書基準 = Me._pBase指示書情報.PK_指示書基準
                Me.指示書番号 = Me._pBase指示書情報.指示書番号
            End If
            Me._pBase指示書情報 = Nothing
        End If
        Me.利用者_氏名 = mCashManager.Get利用者情報(FK_利用者).simei

        ' Only the H26 layout keeps the treatment-needed flag; other layouts store it blank.
        If Me.IsH26年度版様式 Then
        Else
            Me.衛生材料等が必要な処置の有無 = ""
        End If

        If MyBase.SaveData_Ado(adoObj, isNew) = False Then
            Return False
        End If

        Dim strSQL As String = ""


        '問題点解決策テーブルの追加・更新
        If Me._pCls問題点解決策リスト Is Nothing = False AndAlso Me._pCls問題点解決策リスト.Count > 0 Then
            Dim iNext_PK_問題点解決策 As Integer = 0
            Dim DateString As String
            DateString = String.Format("Select Max([PK_問題点解決策]) As [最大問題番号] From [{0}] where [FK_利用者] = '{1}'", _
                                       "T_サービス計画_提供_訪問看護計画書_問題点解決策", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"))
            adoObj.GetRs(DateString)
            If adoObj.EOF = False Then
                If adoObj.GetInt("最大問題番号") = Integer.MinValue Then
                    iNext_PK_問題点解決策 = 1
                Else
                    iNext_PK_問題点解決策 = adoObj.GetInt("最大問題番号") + 1
                End If
            End If

            Dim bFound As Boolean = False
            ' Only rows flagged _IsUpdate are written, so rows loaded by s_Load問題点解決策 and left
            ' unedited are skipped.
            For Each 問題点解決策 As cデータ_提供サービス計画書_訪問看護計画書_問題点解決策 In Me._pCls問題点解決策リスト
                bFound = False
                If 問題点解決策._IsUpdate Then
                    strSQL = String.Format("[更新キー] = '{0}' ", Replace(問題点解決策.更新キー, "'", "''"))
                    ' SelectUpdate enumerates rows whose 更新キー matches; the first match is updated
                    ' and the loop exits, so bFound tells whether the row already exists.
                    For Each i In New SelectUpdate("T_サービス計画_提供_訪問看護計画書_問題点解決策", strSQL, adoObj)
                        i.SetDate("日付", 問題点解決策.p日付)
                        i.SetString("問題点", 問題点解決策.p問題点)
                        i.SetString("解決策", 問題点解決策.p解決策)
                        i.SetString("評価", 問題点解決策.p評価)
                        i.Update()
                        bFound = True
                        Exit For
                    Next

                    ' No stored row carries this 更新キー, so the row is appended with the next free
                    ' key, which is also written back to the object, and the counter advances for
                    ' the next new row.
                    If bFound = False Then
                        問題点解決策.PK_問題点解決策 = iNext_PK_問題点解決策
                        For Each i In New SelectAppend("T_サービス計画_提供_訪問看護計画書_問題点解決策", adoObj)
                            i.Append()
                            i.SetString("FK_利用者", Me.FK_利用者)
                            i.SetInt("FK_計画書基準", Me.PK_計画書基準)
                            i.SetDate("日付", 問題点解決策.p日付)
                            i.SetString("問題点", 問題点解決策.p問題点)
                            i.SetString("解決策", 問題点解決策.p解決策)
                            i.SetString("評価", 問題点解決策.p評価)
                            i.SetString("更新キー", 問題点解決策.更新キー)
                            i.SetInt("PK_問題点解決策", 問題点解決策.PK_問題点解決策)
                            i.Update()
                            iNext_PK_問題点解決策 += 1
                            Exit For
                        Next
                    End If
                End If
            Next
        End If
        '問題点解決策テーブルの削除
        If Me._pCls_DELETE_問題点解決策リスト Is Nothing = False AndAlso Me._pCls_DELETE_問題点解決策リスト.Count > 0 Then
            For Each 問題点解決策 As cデータ_提供サービス計画書_訪問看護計画書_問題点解決策 In Me._pCls_DELETE_問題点解決策リスト
                strSQL = String.Format("[更新キー] = '{0}' ", Replace(問題点解決策.更新キー, "'", "''"))
                For Each i In New SelectUpdate("T_サービス計画_提供_訪問看護計画書_問題点解決策", strSQL, adoObj)
                    i.Delete()
                    i.Update()
                    Exit For
                Next
            Next
        End If


        '処置の内容テーブルの追加・更新
        If Me._pCls処置の内容リスト Is Nothing = False AndAlso Me._pCls処置の内容リスト.Count > 0 Then
            Dim iNext_PK_処置の内容 As Integer = 0
            Dim DateString As String
            DateString = String.Format("Select Max([PK_処置の内容]) As [最大問題番号] From [{0}] where [FK_利用者] = '{1}'", _
                                       cデータ_提供サービス計画書_訪問看護計画書_処置の内容._TBL名, Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"))
            adoObj.GetRs(DateString)
            If adoObj.EOF = False Then
                If adoObj.GetInt("最大問題番号") = Integer.MinValue Then
                    iNext_PK_処置の内容 = 1
                Else
                    iNext_PK_処置の内容 = adoObj.GetInt("最大問題番号") + 1
                End If
            End If

            Dim bFound As Boolean = False
            For Each 処置の内容 As cデータ_提供サービス計画書_訪問看護計画書_処置の内容 In Me._pCls処置の内容リスト
                bFound = False
                If 処置の内容._IsUpdate Then
                    strSQL = String.Format("[更新キー] = '{0}' ", Replace(処置の内容.更新キー, "'", "''"))
                    For Each i In New SelectUpdate(cデータ_提供サービス計画書_訪問看護計画書_処置の内容._TBL名, strSQL, adoObj)
                        i.SetString("処置の内容", 処置の内容.p処置の内容)
                        i.SetString("衛生材料等", 処置の内容.p衛生材料等)
                        i.SetString("必要量", 処置の内容.p必要量)
                        i.Update()
                        bFound = True
                        Exit For
                    Next

                    If bFound = False Then
                        処置の内容.PK_処置の内容 = iNext_PK_処置の内容
                        For Each i In New SelectAppend(cデータ_提供サービス計画書_訪問看護計画書_処置の内容._TBL名, adoObj)
                            i.Append()
                            i.SetString("FK_利用者", Me.FK_利用者)
                            i.SetInt("FK_計画書基準", Me.PK_計画書基準)
                            i.SetString("処置の内容", 処置の内容.p処置の内容)
                            i.SetString("衛生材料等", 処置の内容.p衛生材料等)
                            i.SetString("必要量", 処置の内容.p必要量)
                            i.SetString("更新キー", 処置の内容.更新キー)
                            i.SetInt("PK_処置の内容", 処置の内容.PK_処置の内容)
                            i.Update()
                            iNext_PK_処置の内容 += 1
                            Exit For
                        Next
                    End If
                End If
            Next
        End If
        '処置の内容テーブルの削除
        If Me._pCls_DELETE処置の内容リスト Is Nothing = False AndAlso Me._pCls_DELETE処置の内容リスト.Count > 0 Then
            For Each 処置の内容 As cデータ_提供サービス計画書_訪問看護計画書_処置の内容 In Me._pCls_DELETE処置の内容リスト
                strSQL = String.Format("[更新キー] = '{0}' ", Replace(処置の内容.更新キー, "'", "''"))
                For Each i In New SelectUpdate(cデータ_提供サービス計画書_訪問看護計画書_処置の内容._TBL名, strSQL, adoObj)
                    i.Delete()
                    i.Update()
                    Exit For
                Next
            Next
        End If

        ' Refreshes the user's management information after all writes of this save.
        Call mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)
        Return True

    End Function

    ''' <summary>
    ''' Runs only for new records. It assigns PK_計画書基準 from Get最大_計画基準番号_改 with an empty condition,
    ''' then assigns 計画書番号Renew, restricting that lookup to the selected user and the attached
    ''' instruction when _pBase指示書情報 is set and using the empty condition otherwise. Always returns
    ''' True.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean
        Dim strWhere As String = ""
        strWhere = String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"))
        strWhere = ""

        If isNew = True Then
            Me.PK_計画書基準 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_提供_訪問看護計画書", "PK_計画書基準", True, strWhere)
            If Me._pBase指示書情報 Is Nothing Then
            Else
                ' The instruction key is embedded as a quoted literal even though it is an
                ' integer.
                strWhere = String.Format("[FK_利用者] = '{0}' And [FK_指示書基準] ='{1}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"), Me._pBase指示書情報.PK_指示書基準)
            End If
            Me.計画書番号Renew = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_提供_訪問看護計画書", "計画書番号Renew", False, strWhere)

        End If
        Return True
    End Function

    ''' <summary>
    ''' Deletes the base row through the base class first and stops if that fails. It then reloads
    ''' both child lists from the database, discarding any unsaved in-memory edits, and deletes
    ''' every stored child row by its 更新キー. These loops have no Exit For, so all rows sharing a key
    ''' are removed.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(adoObj As cAdo) As Boolean


        'データベース操作の実行
        If MyBase.DeleteData_Ado(adoObj) = False Then
            Return False
        End If

        '問題点解決策削除
        Call s_Load問題点解決策()
        If Me._pCls問題点解決策リスト Is Nothing = False AndAlso Me._pCls問題点解決策リスト.Count > 0 Then
            Dim strSQL As String = ""
            For Each 問題 As cデータ_提供サービス計画書_訪問看護計画書_問題点解決策 In Me._pCls問題点解決策リスト
                strSQL = String.Format("[更新キー] = '{0}'", Replace(問題.更新キー, "'", "''"))
                For Each i In New SelectUpdate("T_サービス計画_提供_訪問看護計画書_問題点解決策", strSQL, Nothing)
                    i.Delete()
                    i.Update()
                Next
            Next
        End If


        '処置の内容削除
        Call s_Load処置の内容()
        If Me._pCls処置の内容リスト Is Nothing = False AndAlso Me._pCls処置の内容リスト.Count > 0 Then
            Dim strSQL As String = ""
            For Each 問題 As cデータ_提供サービス計画書_訪問看護計画書_処置の内容 In Me._pCls処置の内容リスト
                strSQL = String.Format("[更新キー] = '{0}'", Replace(問題.更新キー, "'", "''"))
                For Each i In New SelectUpdate(cデータ_提供サービス計画書_訪問看護計画書_処置の内容._TBL名, strSQL, Nothing)
                    i.Delete()
                    i.Update()
                Next
            Next
        End If

        ' Refreshes the user's management information after the deletions.
        Call mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)
        Return True
    End Function

    ''' <summary>
    ''' Lays out the whole plan into print cells. printDataList is the page being filled and RefTop
    ''' the vertical cursor; both are ByRef and replaced on each page break, with finished pages
    ''' pushed to m印刷処理.PrintDataListOfList and to a local list used for the final header pass.
    ''' Sections print in order: goal, problem/solution table, the H26 treatment block, remarks,
    ''' then the consent block. A section too long for even a whole later page shows a message and
    ''' ends the call early.
    ''' </summary>
    Public Sub PrintKeikakusyo(ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護, ByVal printWidth As Integer, ByRef printDataList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal 印刷種別 As Integer, ByVal i指示書番号 As Integer, ByVal iIsヘッダー印刷なし As Boolean, ByVal iIs国書式に合わせる As Boolean, Optional ByVal iShizisyoData As cデータ_提供サービス計画書_訪問看護指示書 = Nothing)

        '①データの成形
        Dim printDataListOfList As New List(Of List(Of c印刷_Cell))

        '看護の目標で使う出力用List
        '"問題点と解決策"や"処置の内容"とは異なり、改ページがない。（書ける行数も違う）
        Dim printDataList_Page2以降対応 As List(Of List(Of List(Of c複数行)))

        '"問題点と解決策"や"処置の内容"で使う出力用List
        Dim printDataListOfList_XXXリスト As New List(Of List(Of c複数行))
        Dim XXXリスト出力用1 As New List(Of c複数行)
        Dim XXXリスト単位 As New c複数行
        Dim XXXリスト単位列() As Integer
        Dim XXXリスト単位行数 As Integer = 0

        'XXXリスト単位
        XXXリスト単位列 = New Integer(0) {}
        XXXリスト単位行数 = 0
        'ページ数カウント
        Dim iWritePage As Integer = 0
        Dim iWriteColumn As Integer = 0
        Dim iGyoKaisu As Integer

        '看護の目標を出力するため、看護目標計算
        XXXリスト出力用1 = New List(Of c複数行)
        XXXリスト単位 = New c複数行
        ' Heading text and the width argument given to MakeSentence depend on the form: 9 for the
        ' psychiatric goal heading, 18 for the H26 wording, 8 for the older wording.
        If Me.Is精神計画書 = True Then
            XXXリスト単位.見出し = m印刷処理.MakeSentence("看護の目標", 9, vbCrLf, False)
        Else
            If Me.IsH26年度版様式 = True Then
                XXXリスト単位.見出し = m印刷処理.MakeSentence("看護・リハビリテーションの目標", 18, vbCrLf, False)
            Else
                XXXリスト単位.見出し = m印刷処理.MakeSentence("看護・リハビリテーションの目標", 8, vbCrLf, False)
            End If
        End If
        XXXリスト単位.本文 = mBrivariaModule.行指定MakeSentence(Me.看護リハ目標, 36, 5)
        '行数を調整する。
        ReDim Preserve XXXリスト単位.見出し(XXXリスト単位.行数)
        ReDim Preserve XXXリスト単位.本文(XXXリスト単位.行数)

        XXXリスト出力用1.Add(XXXリスト単位)
        printDataListOfList_XXXリスト.Add(XXXリスト出力用1)

        iGyoKaisu = 0
        iWriteColumn = 0
        ' The line counter is reset for this print run. Print types 1, 2 and 3 reserve 10 lines
        ' for the cover letter, and 国書式 takes 10 back. Type 2 with 国書式 starts at 0; type 0 with
        ' 国書式 starts at -10, so Int書き込み可能行数(0) reports 55 - (-10) = 65 lines.
        Me.Int1ページ目書き込み行 = 0
        If 印刷種別 = 2 OrElse 印刷種別 = 1 OrElse 印刷種別 = 3 Then
            'DOC印刷・カバーレター印刷ならカバーレター印刷の行数
            Me.Int1ページ目書き込み行 = Me.Int1ページ目書き込み行 + 10
        End If
        If iIs国書式に合わせる Then
            Me.Int1ページ目書き込み行 = Me.Int1ページ目書き込み行 - 10
        End If

        '要改ページ対応による計画書　" "問題"と"解決策"/処置の内容
        printDataList_Page2以降対応 = m印刷処理.ChangePageList_訪問看護計画書専用(printDataListOfList_XXXリスト, _
                                                                       Me.Int書き込み可能行数(iWriteColumn), _
                                                                       Me.Int2ページ目以降行数, _
                                                                       True)

        iWritePage = 0
        ' Every page after the first triggers a page break: RefTop goes to 200, the line counter
        ' restarts, iWriteColumn advances so Int書き込み可能行数 uses the later-page capacity, the filled
        ' page is pushed to both page lists, and a fresh cell list begins.
        For Each xxxリスト出力用2 As List(Of List(Of c複数行)) In printDataList_Page2以降対応
            iWritePage += 1
            If iWritePage <> 1 Then
                RefTop = 200
                'なんか改ページになったったぽい
                Me.Int1ページ目書き込み行 = 0
                iWriteColumn += 1
                m印刷処理.PrintDataListOfList.Add(printDataList)
                printDataListOfList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If
            iGyoKaisu = 0
            For Each XXXリスト出力用1_workData As List(Of c複数行) In xxxリスト出力用2
                iGyoKaisu += 1
                ' The counter grows by the first block's 行数 before drawing, so later sections
                ' measure the remaining space from it.
                Me.Int1ページ目書き込み行 = Me.Int1ページ目書き込み行 + XXXリスト出力用1_workData(0).行数
                Me.PrintKeikakusyoBody1(iWritePage, printDataList, RefTop, XXXリスト出力用1_workData, iGyoKaisu, printWidth)
            Next
        Next

        '問題点　解決策　 改リスト作成


        printDataListOfList_XXXリスト = New List(Of List(Of c複数行))
        ' The problem/solution table is built as one flat list of four c複数行 per entry: date,
        ' problem, solution and evaluation.
        ReDim XXXリスト単位列(1)
        XXXリスト単位行数 = 0
        XXXリスト出力用1 = New List(Of c複数行)
        ' The list is read from the database only when empty or Nothing, so in-memory edits print
        ' as they stand.
        If Me._pCls問題点解決策リスト Is Nothing OrElse Me._pCls問題点解決策リスト.Count < 1 Then
            Call Me.s_Load問題点解決策()
        End If

        Dim b見出し印字済 As Boolean = False

        ' Starts at 4, the heading lines of the table, matching _pXXリストの見出し行数; each entry then
        ' adds the largest line count among its four columns. Entries needing 3 and 2 lines give 4
        ' + 3 + 2 = 9.
        Dim iTotalBufLine_Max As Integer = 4
        Dim iTotalBufLine As Integer = 0

        '　問題　解決策　　リスト印字
        ReDim XXXリスト単位列(3)

        ' With no entries a placeholder whose problem text is "dummy" is added so the table frame
        ' still prints; PrintKeikakusyoBody2_問題点_解決策_評価または処置の内容 recognises that marker and prints
        ' a blank in its place, and the placeholder is removed again after drawing.
        Dim 問題点解決ダミーPrint_workData As New cデータ_提供サービス計画書_訪問看護計画書_問題点解決策(" ", DateTime.MinValue, _
                                                                                       "dummy", " ", " ", Integer.MinValue)
        If Me._pCls問題点解決策リスト.Count < 1 Then
            Me._pCls問題点解決策リスト.Add(問題点解決ダミーPrint_workData)
        End If
        For Each 問題点解決策 As cデータ_提供サービス計画書_訪問看護計画書_問題点解決策 In Me._pCls問題点解決策リスト
            XXXリスト単位 = New c複数行
            ' Column headings are filled in only for the first entry; later entries get a blank
            ' heading because the draw helper prints headings only once per table.
            If b見出し印字済 = False Then
                XXXリスト単位.見出し = m印刷処理.MakeSentence("年月日", 6, vbCrLf, False)
            Else
                XXXリスト単位.見出し = m印刷処理.MakeSentence("", 1, vbCrLf, False)
            End If
            ' Dates are wrapped with width 10 and the text columns with 15, the same 15 held in
            ' m一行当たりの文字数_問題点と解決策_問題点 for the count functions, though these calls use literals.
            XXXリスト単位.本文 = m印刷処理.MakeSentence(CStr(IIf(mAdo.isNullDate(問題点解決策.p日付) = True, "", fc.d日付関係.和暦YMD(問題点解決策.p日付, False))), 10, vbCrLf, False)
            XXXリスト単位列(0) = XXXリスト単位.行数
            Call XXXリスト出力用1.Add(XXXリスト単位)

            XXXリスト単位 = New c複数行
            If b見出し印字済 = False Then
                XXXリスト単位.見出し = m印刷処理.MakeSentence("問題点", 3, vbCrLf, False)
            Else
                XXXリスト単位.見出し = m印刷処理.MakeSentence("", 1, vbCrLf, False)
            End If
            XXXリスト単位.本文 = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(問題点解決策.p問題点, True), 15, vbCrLf, False, False)
            XXXリスト単位列(1) = XXXリスト単位.行数
            Call XXXリスト出力用1.Add(XXXリスト単位)

            XXXリスト単位 = New c複数行
            If b見出し印字済 = False Then
                XXXリスト単位.見出し = m印刷処理.MakeSentence("解決策", 3, vbCrLf, False)
            Else
                XXXリスト単位.見出し = m印刷処理.MakeSentence("", 1, vbCrLf, False)
            End If
            XXXリスト単位.本文 = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(問題点解決策.p解決策, True), 15, vbCrLf, False, False)
            XXXリスト単位列(2) = XXXリスト単位.行数
            Call XXXリスト出力用1.Add(XXXリスト単位)

            XXXリスト単位 = New c複数行
            If b見出し印字済 = False Then
                XXXリスト単位.見出し = m印刷処理.MakeSentence("評価", 3, vbCrLf, False)
                b見出し印字済 = True
            Else
                XXXリスト単位.見出し = m印刷処理.MakeSentence("", 1, vbCrLf, False)
            End If
            XXXリスト単位.本文 = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(問題点解決策.p評価, True), 15, vbCrLf, False, False)
            XXXリスト単位列(3) = XXXリスト単位.行数
            Call XXXリスト出力用1.Add(XXXリスト単位)
            ' An entry's height in lines is the tallest of its four columns; the running maximum
            ' is reset after each entry.
            For Each i行数 As Integer In XXXリスト単位列
                If i行数 > XXXリスト単位行数 Then
                    XXXリスト単位行数 = i行数
                End If
            Next

            'この複数行Dataが明細の１行分のDataになる

            iTotalBufLine += XXXリスト単位行数
            iTotalBufLine_Max += iTotalBufLine
            iTotalBufLine = 0
            XXXリスト単位行数 = 0
        Next
        printDataListOfList_XXXリスト.Add(XXXリスト出力用1)

        ' If the table fits neither the space left on this page nor a full later page of 65 lines,
        ' a message gives the lines to remove, for example 70 needed gives 5. The page in progress
        ' is then cleared and removed from the shared list and the method returns without drawing
        ' headers; pages pushed earlier in this call remain.
        If Int書き込み可能行数(iWriteColumn) < iTotalBufLine_Max Then
            If Me.Int2ページ目以降行数 < iTotalBufLine_Max Then

                MsgBox("行数が多すぎるため、正しく印刷できません。" & vbNewLine & _
                "計画書No" & kd.計画書番号 & "-" & i指示書番号 & "-" & Me.計画書番号Renew & _
                "の「問題点と解決策」の行数を " & (iTotalBufLine_Max - Int2ページ目以降行数).ToString & " 行減らしてください。")
                printDataList.Clear()
                m印刷処理.PrintDataListOfList.Remove(printDataList)
                Exit Sub
            End If
        End If
        '要改ページ対応による計画書　" "問題"と"解決策"/処置の内容
        Dim printDataListOfList_XXXリスト2 As New List(Of List(Of List(Of c複数行)))
        ' 4 is the number of c複数行 built per entry, passed with the first-page space and later-page
        ' capacity to the page-splitting helper.
        Dim iPaper1OfRenban = 4     '問題　解決策
        Dim iPaper1Total As Integer = Int書き込み可能行数(iWriteColumn)
        Dim iPaperOver As Integer = Int2ページ目以降行数
        Dim printDataListOfList_XXXリストTEMP1 As List(Of List(Of c複数行)) = _
                m印刷処理.f_Make看護計画書_薬剤などXXリスト_改ページ対応(printDataListOfList_XXXリスト, _
                                                                        iWriteColumn, _
                                                                        iPaper1Total, _
                                                                        iPaperOver, _
                                                                        iPaper1OfRenban)
        Dim printDataListOfList_XXXリストTEMP2 As List(Of List(Of c複数行))
        ' Each page list is wrapped in an outer list so the drawing loop below has the same shape
        ' as the goal section's.
        For Each printDataListOfList_XXXリストTEMP As List(Of c複数行) In printDataListOfList_XXXリストTEMP1
            printDataListOfList_XXXリストTEMP2 = New List(Of List(Of c複数行))
            printDataListOfList_XXXリストTEMP2.Add(printDataListOfList_XXXリストTEMP)
            printDataListOfList_XXXリスト2.Add(printDataListOfList_XXXリストTEMP2)
        Next

        iWritePage = 0
        For Each printDataListOfList_XXXリスト_workData As List(Of List(Of c複数行)) In printDataListOfList_XXXリスト2

            iWritePage += 1
            If iWritePage <> 1 Then
                RefTop = 200
                'なんか改ページになった
                Me.Int1ページ目書き込み行 = 0
                iWriteColumn += 1
                m印刷処理.PrintDataListOfList.Add(printDataList)
                printDataListOfList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If

            iGyoKaisu = 0

            For Each XXXリスト出力用1_workData As List(Of c複数行) In printDataListOfList_XXXリスト_workData
                ' A Nothing entry marks the end of the page's data and stops drawing for that
                ' page.
                If XXXリスト出力用1_workData Is Nothing Then Exit For
                iGyoKaisu += 1
                Me.PrintKeikakusyoBody2_問題点_解決策_評価または処置の内容(iWritePage, printDataList, RefTop, XXXリスト出力用1_workData, iGyoKaisu, printWidth)
            Next
        Next
        ' Remove by reference drops only the placeholder; when the single entry is a real row
        ' Remove finds nothing and the list is unchanged.
        If Me._pCls問題点解決策リスト.Count = 1 Then
            Me._pCls問題点解決策リスト.Remove(問題点解決ダミーPrint_workData)
        End If

        ' One spacing line is counted after the problem/solution table.
        Me.Int1ページ目書き込み行 = Me.Int1ページ目書き込み行 + 1

        ' The H26 layout adds the treatment-needed row and the treatment table; older layouts skip
        ' straight to the remarks.
        If Me.IsH26年度版様式 Then
            'H26年度版様式　　処置の内容と衛生材料等の有無
            If Me.Int書き込み可能行数(iWriteColumn) < 1 Then
                RefTop = 200
                'なんか改ページになった
                Me.Int1ページ目書き込み行 = 0
                iWriteColumn += 1
                m印刷処理.PrintDataListOfList.Add(printDataList)
                printDataListOfList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)
            End If

            Dim iYウィンドウOFFSET As Integer
            ' A gray label cell 420 wide and 58 high, a value cell to the right edge, and two
            ' frameless 40-wide cells for "有" and "無", each moved 100 right; WithCircle 20 circles
            ' an option and 0 leaves it plain.
            Dim cWork As New c印刷_Cell(printDataList)
            With cWork
                .Top = RefTop
                .Height = 58
                .Width = 420
                .Text1 = "衛生材料等が必要な処置の有無"
                .BackColor = mBrivariaModule.mPrintBackColor_Gray
            End With
            cWork = cWork.CellCopy(printDataList, en.印刷セル_コピー方向.右)
            With cWork
                .Width = printWidth - .Left
                .BackColor = Color.Transparent
            End With
            cWork = cWork.CellCopy(printDataList, en.印刷セル_コピー方向.同位置)
            iYウィンドウOFFSET = 20
            With cWork
                .NoFrame = True
                .Width = 40
                .Left = .Left + 100
                If InStr(Me.衛生材料等が必要な処置の有無, "有") > 0 Then
                    .WithCircle = iYウィンドウOFFSET
                End If
                .Text1 = "有"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With
            cWork = cWork.CellCopy(printDataList, en.印刷セル_コピー方向.右)
            With cWork
                .Left = .Left + 100
                ' "無" is circled only when the flag is non-empty and contains no "有", so an empty
                ' flag leaves both options unmarked.
                If InStr(Me.衛生材料等が必要な処置の有無, "有") > 0 OrElse Me.衛生材料等が必要な処置の有無 = "" Then
                    .WithCircle = 0
                Else
                    .WithCircle = iYウィンドウOFFSET
                End If
                .Text1 = "無"
            End With

            ' The treatment-needed row counts as 2 lines, and RefTop moves down by its height of
            ' 58.
            Me.Int1ページ目書き込み行 = Me.Int1ページ目書き込み行 + 2
            RefTop = RefTop + cWork.Height
            If Me._pCls処置の内容リスト Is Nothing OrElse Me._pCls処置の内容リスト.Count < 1 Then
                Call Me.s_Load処置の内容()
            End If

            b見出し印字済 = False

            printDataListOfList_XXXリスト = New List(Of List(Of c複数行))
            ReDim XXXリスト単位列(1)
            XXXリスト単位行数 = 0
            XXXリスト出力用1 = New List(Of c複数行)

            ' The line total starts at the table's 4 heading lines, the same base used for the
            ' problem/solution table.
            Dim i要素数 As Integer = Me._pXXリストの見出し行数

            '　処置の内容　衛生材料　必要量　と各々下の行にData格納
            Dim i処置の内容リスト_Temp As Integer = 0
            ReDim XXXリスト単位列(3)

            Dim 処置の内容_workData As cデータ_提供サービス計画書_訪問看護計画書_処置の内容
            Dim i処置の内容リスト_bak As List(Of cデータ_提供サービス計画書_訪問看護計画書_処置の内容)
            ' A copy of the list is kept and restored after drawing, so clearing it or adding a
            ' placeholder for printing does not alter the saved data; the copy holds the same row
            ' objects.
            i処置の内容リスト_bak = New List(Of cデータ_提供サービス計画書_訪問看護計画書_処置の内容)(Me._pCls処置の内容リスト.ToArray)
            ' A non-empty flag without "有" empties the list so only the placeholder row prints.
            If InStr(Me.衛生材料等が必要な処置の有無, "有") > 0 OrElse Me.衛生材料等が必要な処置の有無 = "" Then
            Else
                Me._pCls処置の内容リスト.Clear()       '[\]指定がない様式では、何もなくとも罫線表示の為　ダミーデータを入れていたがALLクリア同様とする
            End If
            処置の内容_workData = Nothing
            ' The placeholder's treatment text is "dummy", which the draw helper checks in the
            ' second unit of the first group and prints as a blank.
            If Me._pCls処置の内容リスト.Count < 1 Then
                処置の内容_workData = New cデータ_提供サービス計画書_訪問看護計画書_処置の内容(" ", "dummy", " ", " ", Integer.MinValue)
                Me._pCls処置の内容リスト.Add(処置の内容_workData)
            End If
            ' Each entry again yields four units: a blank spacer, treatment, material and amount.
            ' The spacer keeps the group size at four for the draw helper, which hides the first
            ' column in treatment mode.
            For Each 処置の内容 As cデータ_提供サービス計画書_訪問看護計画書_処置の内容 In Me._pCls処置の内容リスト
                XXXリスト単位 = New c複数行
                XXXリスト単位.見出し = m印刷処理.MakeSentence("", 1, vbCrLf, False)
                XXXリスト単位.本文 = New String() {""}
                Call XXXリスト出力用1.Add(XXXリスト単位)

                XXXリスト単位 = New c複数行
                If b見出し印字済 = False Then
                    XXXリスト単位.見出し = m印刷処理.MakeSentence("処置の内容", 20, vbCrLf, False)
                Else
                    XXXリスト単位.見出し = m印刷処理.MakeSentence("", 1, vbCrLf, False)
                End If
                ' Text columns wrap at 18, matching m一行当たりの文字数_処置の内容_処置の内容, though the literal is
                ' used here.
                XXXリスト単位.本文 = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(処置の内容.p処置の内容, True), 18, vbCrLf, False, False)
                XXXリスト単位列(1) = XXXリスト単位.行数
                Call XXXリスト出力用1.Add(XXXリスト単位)

                XXXリスト単位 = New c複数行
                If b見出し印字済 = False Then
                    XXXリスト単位.見出し = m印刷処理.MakeSentence("衛生材料(種類・サイズ)等", 20, vbCrLf, False)
                Else
                    XXXリスト単位.見出し = m印刷処理.MakeSentence("", 1, vbCrLf, False)
                End If
                XXXリスト単位.本文 = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(処置の内容.p衛生材料等, True), 18, vbCrLf, False, False)
                XXXリスト単位列(2) = XXXリスト単位.行数
                Call XXXリスト出力用1.Add(XXXリスト単位)

                XXXリスト単位 = New c複数行
                If b見出し印字済 = False Then
                    XXXリスト単位.見出し = m印刷処理.MakeSentence("必要量", 20, vbCrLf, False)
                    b見出し印字済 = True
                Else
                    XXXリスト単位.見出し = m印刷処理.MakeSentence("", 1, vbCrLf, False)
                End If
                XXXリスト単位.本文 = fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(処置の内容.p必要量, True), 18, vbCrLf, False, False)
                XXXリスト単位列(3) = XXXリスト単位.行数
                Call XXXリスト出力用1.Add(XXXリスト単位)
                ' Element 0 is zero after the ReDim without Preserve, so the spacer never sets the
                ' height; the entry height is the tallest of its three text columns.
                For Each i行数 As Integer In XXXリスト単位列
                    If i行数 > XXXリスト単位行数 Then
                        XXXリスト単位行数 = i行数
                    End If
                Next
                i処置の内容リスト_Temp += XXXリスト単位行数
                i要素数 += i処置の内容リスト_Temp
                XXXリスト単位行数 = 0
                i処置の内容リスト_Temp = 0

            Next
            printDataListOfList_XXXリスト.Add(XXXリスト出力用1)


            ' Same fit rule as for the problem/solution table: a message gives the excess over 65
            ' lines, the current page is dropped and the call ends.
            If Int書き込み可能行数(iWriteColumn) < i要素数 Then
                If Me.Int2ページ目以降行数 < i要素数 Then
                    MsgBox("行数が多すぎるため、正しく印刷できません。" & vbNewLine & _
                    "計画書No" & kd.計画書番号 & "-" & i指示書番号 & "-" & Me.計画書番号Renew & _
                    "の「処置の内容」の行数を " & (i要素数 - Int2ページ目以降行数).ToString & " 行減らしてください。")
                    printDataList.Clear()
                    m印刷処理.PrintDataListOfList.Remove(printDataList)
                    Exit Sub
                End If
            End If

            '要改ページ対応による計画書　" "問題"と"解決策"/処置の内容
            printDataListOfList_XXXリスト2 = New List(Of List(Of List(Of c複数行)))
            iPaper1OfRenban = 4     '問題　解決策
            iPaper1Total = Int書き込み可能行数(iWriteColumn)
            iPaperOver = Int2ページ目以降行数
            printDataListOfList_XXXリストTEMP1 = m印刷処理.f_Make看護計画書_薬剤などXXリスト_改ページ対応(printDataListOfList_XXXリスト, _
                                                                            iWriteColumn, _
                                                                            iPaper1Total, _
                                                                            iPaperOver, _
                                                                            iPaper1OfRenban)
            For Each printDataListOfList_XXXリストTEMP As List(Of c複数行) In printDataListOfList_XXXリストTEMP1
                printDataListOfList_XXXリストTEMP2 = New List(Of List(Of c複数行))
                printDataListOfList_XXXリストTEMP2.Add(printDataListOfList_XXXリストTEMP)
                printDataListOfList_XXXリスト2.Add(printDataListOfList_XXXリストTEMP2)
            Next

            iWritePage = 0
            For Each printDataListOfList_XXXリスト_workData As List(Of List(Of c複数行)) In printDataListOfList_XXXリスト2

                iWritePage += 1
                If iWritePage <> 1 Then
                    RefTop = 200
                    'なんか改ページになった
                    Me.Int1ページ目書き込み行 = 0
                    iWriteColumn += 1
                    m印刷処理.PrintDataListOfList.Add(printDataList)
                    printDataListOfList.Add(printDataList)
                    printDataList = New List(Of c印刷_Cell)
                End If

                iGyoKaisu = 0

                For Each XXXリスト出力用1_workData As List(Of c複数行) In printDataListOfList_XXXリスト_workData
                    If XXXリスト出力用1_workData Is Nothing Then Exit For
                    iGyoKaisu += 1
                    ' The final True switches the helper to treatment mode: first column hidden
                    ' and three equal columns of printWidth / 3.
                    Me.PrintKeikakusyoBody2_問題点_解決策_評価または処置の内容(iWritePage, printDataList, RefTop, XXXリスト出力用1_workData, iGyoKaisu, _
                                                                                printWidth, True)
                Next
            Next

            '処置の内容を元に戻す
            Me._pCls処置の内容リスト = i処置の内容リスト_bak


        End If


        ' One more spacing line is counted before the remarks.
        Me.Int1ページ目書き込み行 = Me.Int1ページ目書き込み行 + 1
        '-------------------------------------------------------------------------------------------

        '　備考印字
        Dim iGyoKazu As Integer
        Dim iGyoKazu_備考 As Integer

        ' The remarks block gets the remaining lines clamped to between 1 and 5: 3 left gives 3
        ' lines, 9 left gives 5, 0 or fewer gives 1.
        iGyoKazu = Int書き込み可能行数(iWriteColumn)
        '１枚目余白なし時は最低１行
        iGyoKazu_備考 = Math.Min(5, Math.Max(1, iGyoKazu))

        printDataListOfList_XXXリスト = New List(Of List(Of c複数行))
        XXXリスト出力用1 = New List(Of c複数行)

        XXXリスト単位 = New c複数行
        XXXリスト単位.見出し = m印刷処理.MakeSentence("備考", 8, vbCrLf, False)
        XXXリスト単位.本文 = mBrivariaModule.行指定MakeSentence(Me.備考, 36, iGyoKazu_備考)
        '行数を調整する。
        ReDim Preserve XXXリスト単位.見出し(XXXリスト単位.行数)
        ReDim Preserve XXXリスト単位.本文(XXXリスト単位.行数)
        XXXリスト出力用1.Add(XXXリスト単位)
        printDataListOfList_XXXリスト.Add(XXXリスト出力用1)
        printDataListOfList_XXXリスト2 = m印刷処理.ChangePageList_訪問看護計画書専用(printDataListOfList_XXXリスト, iGyoKazu, Int2ページ目以降行数, True)
        ' When no line is left on the current page, the first page group is skipped without
        ' output, so the remarks begin only on the following group, which triggers the page break.
        Dim b空行ならヘッダー出したのちスキップする As Boolean = iGyoKazu <= 0
        iWritePage = 0
        For Each printDataListOfList_XXXリスト2_workData As List(Of List(Of c複数行)) In printDataListOfList_XXXリスト2

            iWritePage += 1
            If b空行ならヘッダー出したのちスキップする = True Then
                b空行ならヘッダー出したのちスキップする = False
            Else
                If iWritePage <> 1 Then
                    RefTop = 200
                    'なんか改ページになったぽい
                    Me.Int1ページ目書き込み行 = 0
                    iWriteColumn += 1
                    m印刷処理.PrintDataListOfList.Add(printDataList)
                    printDataListOfList.Add(printDataList)
                    printDataList = New List(Of c印刷_Cell)
                End If
                iGyoKaisu = 0
                For Each XXXリスト出力用1_workData As List(Of c複数行) In printDataListOfList_XXXリスト2_workData
                    iGyoKaisu += 1
                    Me.Int1ページ目書き込み行 = Me.Int1ページ目書き込み行 + XXXリスト出力用1_workData(0).行数
                    Me.PrintKeikakusyoBody1(iWritePage, printDataList, RefTop, XXXリスト出力用1_workData, iGyoKaisu, printWidth)
                Next
            End If
        Next


        '三連帳票[4]を含む[2],[3]印刷の場合、三連帳票[4]へ同意欄が印刷されてしまう為
        '1ページ目同意欄保留
        If RefTop >= 2210 Then
            RefTop = 200
            'なんか改ページになったぽい
            m印刷処理.PrintDataListOfList.Add(printDataList)
            printDataListOfList.Add(printDataList)
            printDataList = New List(Of c印刷_Cell)
        End If

        Call PrintKeikakusyo同意欄(printDataList, RefTop, printWidth, 印刷種別, iIs国書式に合わせる)


        '２ページ目へ同意欄が行くとヘッダー行がページ毎に異なっている
        'ページ単位でヘッダーを出す

        iWritePage = 1
        ' Headers are drawn last so each page knows its number: flushed pages get 1, 2, … in push
        ' order and the page still being filled gets the next number.
        For Each printDataList_Page単位対応Workaround As List(Of c印刷_Cell) In printDataListOfList
            Call Me.PrintHeader(kd, printWidth, printDataList_Page単位対応Workaround, iWritePage, 印刷種別, i指示書番号, iIsヘッダー印刷なし, _
                                iIs国書式に合わせる, iShizisyoData)
            iWritePage += 1
        Next

        Call Me.PrintHeader(kd, printWidth, printDataList, iWritePage, 印刷種別, i指示書番号, iIsヘッダー印刷なし, iIs国書式に合わせる, iShizisyoData)

    End Sub

    ''' <summary>
    ''' Draws one page's header into pdList. On page 1 of print types 1–3, type 2 first prints a
    ''' window-envelope address block from the instruction data, and all three types set the header
    ''' offset to 350 and draw the tri-fold guide; otherwise the offset is 0. Unless headers are
    ''' suppressed it then prints the created date, user name, number, created date and creator;
    ''' page 1 without 国書式 gets the doctor block; every page gets its number.
    ''' </summary>
    Private Sub PrintHeader(ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護, ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByVal PageNo As Integer _
                         , ByVal 印刷種別 As Integer, ByVal i指示書番号 As Integer, ByVal iIsヘッダー印刷なし As Boolean, ByVal iIs国書式に合わせる As Boolean, Optional ByVal iShiziData As cデータ_提供サービス計画書_訪問看護指示書 = Nothing)
        Dim cell As c印刷_Cell
        Dim iHeaderOFFSET As Integer
        Dim i左OFFSET As Integer
        Dim c作成元事業所 As c印刷_Cell
        If (PageNo = 1) And (印刷種別 = 1 OrElse 印刷種別 = 2 OrElse 印刷種別 = 3) Then
            If 印刷種別 = 2 Then

                '書面の場合は、窓あきの指示書情報、新規の場合は手入力同様（指示書日、指示事項は入力）
                If iShiziData Is Nothing Then iShiziData = New cデータ_提供サービス計画書_訪問看護指示書()

                '"〒マークは〒付きで郵便番号を印刷する"
                cell = New c印刷_Cell
                pdList.Add(cell)
                With cell
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .NoFrame = True
                    ' "〒" is prefixed only when a postal code is present.
                    If iShiziData.主治医住所_郵便番号.Length > 0 Then .Text1 = "〒"
                    .Text1 = .Text1 & iShiziData.主治医住所_郵便番号
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .Width = printWidth
                    .Left = 20
                    .Top = 80
                    .Height = 50
                End With
                Dim strWorks() As String
                Dim iFont As Integer = 12
                strWorks = Abstract提供サービス計画書_印刷_訪問看護.f_Make窓付き封筒用_住所(iShiziData.主治医住所_都道府県, iShiziData.主治医住所_市区町村, iShiziData.主治医住所_その他, iFont)
                ' Padding to index 2 guarantees both address lines exist even when the helper
                ' returns fewer.
                ReDim Preserve strWorks(2)

                cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With cell
                    .FontSet(iFont, "ＭＳ ゴシック", False)
                    .Top = .Top + 50
                    .Text1 = strWorks(1)
                End With
                cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With cell
                    .Top = .Top + 50
                    .Text1 = strWorks(2)
                End With

                cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With cell
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 12
                    .FontBold = False
                    .Top = .Top + 50

                    '[病院名１]
                    .Text1 = iShiziData.主治医_病院名1
                End With

                cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With cell
                    .NoFrame = True
                    .Width = 600
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .Top = .Top + 50
                    ' Doctor names of up to 30 bytes print in this cell after leading spaces;
                    ' longer names go into a separate cell 200 to the right, at font 10 up to 34
                    ' bytes and font 9 beyond.
                    If iShiziData.主治医_医師名.Length > 0 Then
                        Dim sWork As String
                        sWork = m印刷処理.append敬称_様など(Replace(iShiziData.主治医_医師名, "　", " "), PropIni.訪問看護計画報告_窓付き封筒_主治医宛敬称, True)
                        If 30 >= fc.s文字関係.ByteLengthFromString(sWork) Then
                            .Text1 = "　　　 " & sWork
                        Else
                            Dim cWork As c印刷_Cell
                            cWork = cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                            With cWork
                                .Left = .Left + 200
                                If 34 >= fc.s文字関係.ByteLengthFromString(sWork) Then
                                    .FontSet(10, "ＭＳ ゴシック", False)
                                Else
                                    .FontSet(9, "ＭＳ ゴシック", False)
                                End If
                                .Text1 = sWork
                            End With
                        End If

                    End If

                End With

                cell.Left = cell.Left + 200
                Dim c医療機関所在地 As c印刷_Cell
                c医療機関所在地 = cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With c医療機関所在地
                    .NoFrame = True
                    .Left = 20
                    .Width = 150
                    .Height = 55
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    Dim s医療機関名() As String
                    ' The second hospital name is wrapped at 6; more than two array elements means
                    ' at least two lines, printed at font 7 on two text rows, while a single line
                    ' prints at font 8. Lines past the second are not printed.
                    s医療機関名 = m印刷処理.MakeSentence(iShiziData.主治医_病院名2, 6, vbCrLf, False)
                    If 2 < s医療機関名.Length Then
                        .FontSet(7, "ＭＳ ゴシック", False)
                        .Text1 = s医療機関名(1)
                        .Text2 = s医療機関名(2)
                    Else
                        .FontSet(8, "ＭＳ ゴシック", False)
                        .Text1 = s医療機関名(1)
                    End If
                End With
            End If

            iHeaderOFFSET = 350
            Call mBrivariaModule.Print三つ折り線ガイド(printWidth, pdList)

        Else
            iHeaderOFFSET = 0
        End If

        If iIsヘッダー印刷なし Then
        Else

            'ヘッダーのうち常に印刷(項目)
            If Not mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
                cell = New c印刷_Cell
                pdList.Add(cell)
                With cell
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .FontBold = False
                    If mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
                        .Text1 = " 作成年月日　　　年　　月　　日"
                    Else
                        .Text1 = " 作成年月日　" & fc.d日付関係.和暦YMD(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, False)
                    End If
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .Width = 500
                    .Left = 0
                    If PageNo = 1 Then
                        .Top = iHeaderOFFSET + 20
                    Else
                        .Top = iHeaderOFFSET
                    End If

                    .Height = 50
                End With
            End If

            cell = New c印刷_Cell
            pdList.Add(cell)
            With cell
                .NoFrame = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Left = 1300
                i左OFFSET = .Left
                ' The user name sits at left 1300; its top uses the header offset only on page 1
                ' of print types 1–3 and is 0 on every other page.
                If (PageNo = 1) And (印刷種別 = 1 OrElse 印刷種別 = 2 OrElse 印刷種別 = 3) Then
                    .Top = iHeaderOFFSET + 20
                Else
                    '２ページ目以降のheadはスタートコルが0だったからそのままだった
                    .Top = 0
                End If

                .Height = 50
                '２ページ目で出ない三連はマージン=0でいいがWindowsが2ページ目以降も５㎜以内見直しの対応で
                'オフセットは第二コラム同様の固定値
                .Height = 30
                .Width = 50

                .Text1 = "利用者:"

                Dim strWork As String
                ' The name is masked according to the personal-information print option before the
                ' honorific 様 is appended.
                strWork = m印刷処理.append敬称_様など(m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(Me.FK_利用者).simei, 0), "様", True)

                Dim cWork As c印刷_Cell
                cWork = c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, cell, strWork, 0, 0, 0, .Left + 120, printWidth - .Left - 120)
            End With


            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下, 1)
            c作成元事業所 = cell
            With c作成元事業所
                ' Prints with spaces around each part, for example plan 3, instruction 1, renew 2
                ' gives "No.  03 - 01 - 02".
                .Text1 = "No." & Space(2) _
                    & Format(kd.計画書番号, "0#") _
                    & Space(1) & "-" & Space(1) _
                    & Format(i指示書番号, "0#") _
                    & Space(1) & "-" & Space(1) _
                    & Format(Me.計画書番号Renew, "0#")
            End With
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下, 1)
            If Not mAdo.isNullDate(Me.作成日) Then
                cell.Text1 = "作成日:" & fc.d日付関係.和暦YMD(Me.作成日, False)
            Else
                cell.Text1 = "作成日:"
            End If

            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下, 1)
            cell.Text1 = "作成者:"
            Call Abstract提供サービス計画書_印刷_訪問看護.s_Print右上のヘッダー情報_作成者(cell, pdList, Me.作成者)
        End If

        '以下は１Pageめのみ表示
        '指示医
        If 1 = PageNo AndAlso Not iIs国書式に合わせる Then
            iHeaderOFFSET += 290

            If iShiziData Is Nothing Then iShiziData = New cデータ_提供サービス計画書_訪問看護指示書()

            Dim s指示医名 As String = iShiziData.主治医_病院名1
            Dim strWorks() As String
            strWorks = m印刷処理.MakeSentence(s指示医名, 16, vbCrLf, False)
            ReDim Preserve strWorks(2)
            cell = New c印刷_Cell
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下, 1)
            With cell
                .BackColor = Color.White
                .Left = 360
                .Width = 590
                .Top = iHeaderOFFSET + 212
                .Height = 70
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With
            Call c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, cell, s指示医名, 0, 0, 0, 0, cell.Width - 4)

            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
            With cell
                .Left = .Left + 160
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Width = 280
                .BackColor = Color.White
            End With
            c作成元事業所 = cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With c作成元事業所
                .Top = .Top + 14
            End With
            '医師名住所ＴＥＬ
            Call Abstract提供サービス計画書_印刷_訪問看護.s_Setヘッダー_主治医Cell(pdList, c作成元事業所, iShiziData.主治医_医師名)
            Dim c医療機関事業所名 As c印刷_Cell
            c医療機関事業所名 = cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With c医療機関事業所名
                .FontSet(6, "ＭＳ ゴシック", False)
                .Height = CInt(.Height / 2)
                ' The second hospital name is cut with Mid_半角文字数指定 at 28 and printed at font 6 in
                ' the upper half of the cell.
                .Text1 = fc.s文字関係.Mid_半角文字数指定(iShiziData.主治医_病院名2, 28, False)
            End With
            cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.右, 1)
            Dim c主治医_TEL As c印刷_Cell
            c主治医_TEL = cell
            With c主治医_TEL
                .Left = .Left + 160
                .FontSet(10, "ＭＳ ゴシック", False)
                .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, iShiziData.主治医_TEL, 0)
                .Width = 270
            End With

        End If


        'ページ番号
        cell = New c印刷_Cell
        cell = cell.CellCopy(cell, pdList, en.印刷セル_コピー方向.下, 1)
        With cell
            .Top = 2800
            .Left = 0
            .Width = printWidth
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = CStr(PageNo)
            .NoFrame = True
        End With

    End Sub


    ''' <summary>
    ''' Draws one framed row: a gray heading box 630 wide at the left and a white body box to the
    ''' right edge, each holding its lines from index 1 onward. Line pitch is 35, or 10 when the
    ''' first heading line contains a carriage return. The box height is (array length - 1) × pitch
    ''' + 10, so a 3-line heading at pitch 35 gives 115, and RefTop moves to the box bottom.
    ''' </summary>
    Private Sub PrintKeikakusyoBody1(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell) _
                    , ByRef RefTop As Integer, ByVal StrList As List(Of c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)

        Dim iY精密な狙い位置O As Integer = 35
        Dim i置き換え用left As Integer = 0

        Dim row As Integer
        Dim Y方向Top As Integer = RefTop
        Dim aryString() As String

        '罫線の高さ
        aryString = StrList(0).見出し
        ' An empty or one-element array is grown so index 1 exists and the text assignment below
        ' cannot go out of range.
        If aryString.Length <= 1 Then
            ReDim Preserve aryString(1)
        End If
        If InStr(aryString(1), vbCr) > 0 Then
            iY精密な狙い位置O = 10
        End If
        Dim celTitle As c印刷_Cell

        '項目単位計算　計画立案日
        celTitle = New c印刷_Cell
        pdList.Add(celTitle)
        With celTitle
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False

            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .Top = RefTop
            .Left = 0
            .Height = (aryString.Length - 1) * iY精密な狙い位置O + 10
            .Width = 630
            .BackColor = mBrivariaModule.mPrintBackColor_Gray
        End With
        RefTop = celTitle.Top + celTitle.Height
        Dim txtTitle As c印刷_Cell
        txtTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.同位置, 1)

        With txtTitle
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = aryString(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Top = .Top + 10
            .Left = .Left + 1
            .Height = iY精密な狙い位置O
            .BackColor = Color.Transparent
        End With

        For row = 2 To aryString.Length - 1
            txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)
            txtTitle.Text1 = aryString(row)
        Next

        aryString = StrList(0).本文
        If aryString.Length <= 1 Then
            ReDim Preserve aryString(1)
        End If


        ' The body box starts where the heading ends and stretches to printWidth.
        celTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.右, 1)
        With celTitle
            .NoFrame = False
            .Width = printWidth - .Left
            .BackColor = Color.White
        End With

        '本文
        txtTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.同位置, 1)
        With txtTitle
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = aryString(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Top = .Top + 5
            .Height = iY精密な狙い位置O
            .BackColor = Color.White
        End With
        For row = 2 To aryString.Length - 1
            txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)
            txtTitle.Text1 = aryString(row)
        Next

    End Sub

    ''' <summary>
    ''' Draws a four-column table from groups of four c複数行. The first group adds a gray heading row
    ''' of height 2 × pitch and sets b評価, so later groups add only body rows. Each body row is the
    ''' tallest of its four units × pitch + 10 high; with pitch 30, 3 lines give 100. RefTop moves
    ''' below each row. The counter gains 1 for the heading and each group's first-unit 行数.
    ''' </summary>
    Private Sub PrintKeikakusyoBody2_問題点_解決策_評価または処置の内容(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell) _
                    , ByRef RefTop As Integer, ByVal StrList As List(Of c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer, Optional ByVal is処置の内容として印刷する As Boolean = False)

        Dim iY精密な狙い位置O As Integer = 30
        Dim i置き換え用left As Integer = 0

        Dim row As Integer
        Dim Y方向Top As Integer = RefTop
        Dim aryString() As String

        Dim aryHonbun() As String

        '解決策,問題点印刷終了（名称行）
        Dim i問題点Top As Integer = 0
        Dim i問題点Left As Integer = 0

        Dim b年月日 As Boolean = False
        Dim b評価 As Boolean = False

        Dim i改行数単位 As Integer = 0

        Dim i処置の内容Height As Integer

        Dim c本文end As c印刷_Cell

        '年月表示
        Dim i年月日Width As Integer = 500
        Dim i問題点Width As Integer
        ' Normal mode gives date, solution and evaluation 500 each and the first column printWidth
        ' - 1500; treatment mode hides the first column and splits printWidth into three equal
        ' columns.
        i問題点Width = printWidth - i年月日Width * 3

        If is処置の内容として印刷する Then
            i問題点Width = 0
            i年月日Width = CInt(printWidth / 3)
        End If
        Dim celTitle As c印刷_Cell
        celTitle = New c印刷_Cell
        pdList.Add(celTitle)

        ' The "dummy" marker in the second unit's first line means a placeholder row, whose
        ' second-column text is printed as a blank.
        If StrList(1).本文(1) = "dummy" Then
            b年月日 = True
        End If

        Dim i単位行index As Integer
        Dim i単位行Step As Integer = 4


        ' The loop steps by four and stops at Count - 4, so any trailing units that do not form a
        ' full group of four are not drawn.
        For i単位行index = 0 To StrList.Count - i単位行Step Step i単位行Step
            Dim txtTitle As c印刷_Cell
            If b評価 = False Then
                '1項目目から始まらない場合は少し高さを足す
                Me.Int1ページ目書き込み行 = Me.Int1ページ目書き込み行 + 1

                aryString = StrList(i単位行index).見出し
                If aryString.Length <= 1 Then
                    ReDim Preserve aryString(1)
                End If
                If InStr(aryString(1), vbCr) > 0 Then
                    iY精密な狙い位置O = 10
                End If

                '縦長LINE
                txtTitle = celTitle
                With txtTitle
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .FontBold = False
                    .Text1 = ""
                    .NoFrame = False
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                    .Top = RefTop
                    .Left = 0
                    .Height = iY精密な狙い位置O * 2
                    .Width = i問題点Width
                    .BackColor = mBrivariaModule.mPrintBackColor_Gray

                    If is処置の内容として印刷する Then
                        .NoFrame = True
                        .Width = 0
                        .BackColor = Color.White
                    End If
                End With
                i問題点Top = txtTitle.Top
                i問題点Left = txtTitle.Left

                txtTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.同位置, 1)
                With txtTitle
                    .Fontsize = 9
                    .FontBold = False
                    .NoFrame = True
                    .Text1 = aryString(1)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                    .Top = .Top + 10
                    .Left = .Left + 1
                    .Height = iY精密な狙い位置O
                    If is処置の内容として印刷する Then
                        .Text1 = ""
                    End If
                End With

                For row = 2 To aryString.Length - 1
                    txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)
                    txtTitle.Text1 = aryString(row)
                    txtTitle.BackColor = Color.Transparent
                Next

                ' The body row starts directly below the heading row, so RefTop moves to the
                ' copied cell's top.
                celTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.下, 1)

                RefTop = celTitle.Top
            Else
                celTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.下, 1)

            End If

            Me.Int1ページ目書き込み行 = Me.Int1ページ目書き込み行 + StrList(i単位行index).行数
            ' The row height uses the tallest of the group's four units so all columns line up.
            i改行数単位 = Math.Max(StrList(i単位行index).行数, StrList(i単位行index + 1).行数)
            i改行数単位 = Math.Max(i改行数単位, StrList(i単位行index + 2).行数)
            i改行数単位 = Math.Max(i改行数単位, StrList(i単位行index + 3).行数)
            i処置の内容Height = i改行数単位 * iY精密な狙い位置O + 10
            With celTitle
                .NoFrame = False
                .Height = i処置の内容Height
                .Width = i問題点Width
                .Left = i問題点Left
                .BackColor = Color.White
                .Top = RefTop
                If is処置の内容として印刷する Then
                    .Width = 0
                    .NoFrame = True
                End If
            End With
            '年月日
            aryHonbun = StrList(i単位行index).本文
            If aryHonbun.Length <= 1 Then
                ReDim Preserve aryHonbun(1)
            End If

            txtTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.同位置, 1)
            With txtTitle
                .Fontsize = 9
                .FontBold = False
                .NoFrame = True
                .Text1 = aryHonbun(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Top = .Top + 5
                .Height = iY精密な狙い位置O
                If is処置の内容として印刷する Then
                    .Text1 = ""
                End If
            End With

            For row = 2 To aryHonbun.Length - 1
                txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)
                txtTitle.Text1 = aryHonbun(row)
            Next

            If b評価 = False Then
                aryString = StrList(i単位行index + 1).見出し
                If aryString.Length <= 1 Then
                    ReDim Preserve aryString(1)
                End If

                celTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.右, 1)
                With celTitle
                    .NoFrame = False
                    .Top = i問題点Top
                    .Width = i年月日Width
                    .Height = iY精密な狙い位置O * 2
                    .BackColor = mBrivariaModule.mPrintBackColor_Gray
                End With

                txtTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.同位置, 1)
                With txtTitle
                    .Fontsize = 9
                    .FontBold = False
                    .NoFrame = True
                    .Text1 = aryString(1)

                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                    .Top = .Top + 5
                    .Height = iY精密な狙い位置O
                    .BackColor = Color.Transparent
                End With

                For row = 2 To aryString.Length - 1
                    txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)
                    txtTitle.Text1 = aryString(row)
                Next
                celTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.下, 1)
            Else
                celTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.右, 1)
            End If

            aryHonbun = StrList(i単位行index + 1).本文
            If aryHonbun.Length <= 1 Then
                ReDim Preserve aryHonbun(1)
            End If
            With celTitle
                .NoFrame = False
                .Top = RefTop
                .Width = i年月日Width
                .Height = i処置の内容Height
                .BackColor = Color.White
            End With
            txtTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.同位置, 1)
            With txtTitle
                .Fontsize = 9
                .FontBold = False
                .NoFrame = True

                ' Placeholder rows print a single space instead of the "dummy" marker.
                If b年月日 = True Then
                    .Text1 = " "
                Else
                    .Text1 = aryHonbun(1)
                End If

                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Top = .Top + 5
                .Height = iY精密な狙い位置O
            End With

            For row = 2 To aryHonbun.Length - 1
                txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)
                txtTitle.Text1 = aryHonbun(row)
            Next

            If b評価 = False Then
                aryString = StrList(i単位行index + 2).見出し
                If aryString.Length <= 1 Then
                    ReDim Preserve aryString(1)
                End If

                celTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.右, 1)
                With celTitle
                    .NoFrame = False
                    .Width = i年月日Width
                    .Top = i問題点Top
                    .Height = iY精密な狙い位置O * 2
                    .BackColor = mBrivariaModule.mPrintBackColor_Gray
                End With

                txtTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.同位置, 1)
                With txtTitle
                    .Fontsize = 9
                    .FontBold = False
                    .NoFrame = True
                    .Text1 = aryString(1)

                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                    .Top = .Top + 5
                    .Height = iY精密な狙い位置O
                    .BackColor = Color.Transparent
                End With

                For row = 2 To aryString.Length - 1
                    txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)
                    txtTitle.Text1 = aryString(row)
                Next
                celTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.下, 1)
            Else
                celTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.右, 1)
            End If

            aryHonbun = StrList(i単位行index + 2).本文
            If aryHonbun.Length <= 1 Then
                ReDim Preserve aryHonbun(1)
            End If
            With celTitle
                .NoFrame = False
                .Height = i処置の内容Height
                .Top = RefTop
                .Width = i年月日Width
                .BackColor = Color.White
            End With

            txtTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.同位置, 1)
            With txtTitle
                .Fontsize = 9
                .FontBold = False
                .NoFrame = True
                .Text1 = aryHonbun(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Top = .Top + 5
                .Height = iY精密な狙い位置O
            End With

            For row = 2 To aryHonbun.Length - 1
                txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)
                txtTitle.Text1 = aryHonbun(row)
            Next

            If b評価 = False Then
                aryString = StrList(i単位行index + 3).見出し
                If aryString.Length <= 1 Then
                    ReDim Preserve aryString(1)
                End If

                celTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.右, 1)
                With celTitle
                    .NoFrame = False
                    .Width = i年月日Width
                    .Top = i問題点Top
                    .Height = iY精密な狙い位置O * 2
                    .BackColor = mBrivariaModule.mPrintBackColor_Gray
                End With

                txtTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.同位置, 1)
                With txtTitle
                    .Fontsize = 9
                    .FontBold = False
                    .NoFrame = True
                    .Text1 = aryString(1)

                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                    .Top = .Top + 5
                    .Height = iY精密な狙い位置O
                    .BackColor = Color.Transparent
                End With

                For row = 2 To aryString.Length - 1
                    txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)
                    txtTitle.Text1 = aryString(row)
                Next

                celTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.下, 1)

                b評価 = True
            Else
                celTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.右, 1)
            End If

            aryHonbun = StrList(i単位行index + 3).本文
            If aryHonbun.Length <= 1 Then
                ReDim Preserve aryHonbun(1)
            End If
            With celTitle
                .NoFrame = False
                .Height = i処置の内容Height
                .Top = RefTop
                .Width = i年月日Width
                .BackColor = Color.White
            End With

            ' RefTop moves to the bottom of the row so the next group starts directly beneath it.
            RefTop = celTitle.Top + celTitle.Height
            c本文end = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.同位置, 1)

            With c本文end
                .Fontsize = 9
                .FontBold = False
                .NoFrame = True
                .Text1 = aryHonbun(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Top = .Top + 5
                .Height = iY精密な狙い位置O
            End With

            For row = 2 To aryHonbun.Length - 1
                c本文end = c本文end.CellCopy(c本文end, pdList, en.印刷セル_コピー方向.下, 1)
                c本文end.Text1 = aryHonbun(row)
            Next

        Next

    End Sub

    ''' <summary>
    ''' Draws two heading/body pairs in one row: gray heading 210 wide, body 350, gray heading 310,
    ''' body 950. Pitch is 35, or 10 when the first heading line contains a carriage return; the
    ''' first heading box sets the row height and advances RefTop.
    ''' </summary>
    Private Sub PrintKeikakusyoBody2(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell) _
                    , ByRef RefTop As Integer, ByVal StrList As List(Of c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)

        Dim iY精密な狙い位置O As Integer = 35
        Dim i置き換え用left As Integer = 0

        Dim row As Integer
        Dim Y方向Top As Integer = RefTop
        Dim aryString() As String

        '項目単位計算　計画立案日
        aryString = StrList(0).見出し
        If aryString.Length <= 1 Then
            ReDim Preserve aryString(1)
        End If
        If InStr(aryString(1), vbCr) > 0 Then
            iY精密な狙い位置O = 10
        End If

        Dim celTitle As c印刷_Cell
        celTitle = New c印刷_Cell
        pdList.Add(celTitle)

        With celTitle
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Top = RefTop
            .Left = 0
            .Height = (aryString.Length - 1) * iY精密な狙い位置O + 10
            .Width = 210
            .BackColor = mBrivariaModule.mPrintBackColor_Gray
        End With
        RefTop = celTitle.Top + celTitle.Height


        Dim txtTitle As c印刷_Cell
        txtTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.同位置, 1)
        With txtTitle
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = aryString(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Top = .Top + 10
            .Left = .Left + 1
            .Height = iY精密な狙い位置O
        End With
        For row = 2 To aryString.Length - 1
            txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)
            txtTitle.Text1 = aryString(row)
        Next

        aryString = StrList(0).本文
        If aryString.Length <= 1 Then
            ReDim Preserve aryString(1)
        End If

        celTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.右, 1)
        With celTitle
            .NoFrame = False
            .Width = 350
            .BackColor = Color.White
        End With

        txtTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.同位置, 1)
        With txtTitle
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = aryString(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Top = .Top + 5
            .Height = iY精密な狙い位置O
        End With
        For row = 2 To aryString.Length - 1
            txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)
            txtTitle.Text1 = aryString(row)
        Next

        aryString = StrList(1).見出し
        If aryString.Length <= 1 Then
            ReDim Preserve aryString(1)
        End If


        celTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.右, 1)
        With celTitle
            .NoFrame = False
            .Width = 310
            .BackColor = mBrivariaModule.mPrintBackColor_Gray
        End With

        txtTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.同位置, 1)
        With txtTitle
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = aryString(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Top = .Top + 5
            .Height = iY精密な狙い位置O
            .BackColor = Color.Transparent
        End With
        For row = 2 To aryString.Length - 1
            txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)

            txtTitle.Text1 = aryString(row)

        Next

        '解決策内容
        aryString = StrList(1).本文
        If aryString.Length <= 1 Then
            ReDim Preserve aryString(1)
        End If

        celTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.右, 1)
        With celTitle
            .NoFrame = False
            .Width = 950
            .BackColor = Color.White
        End With
        txtTitle = celTitle.CellCopy(celTitle, pdList, en.印刷セル_コピー方向.同位置, 1)
        With txtTitle
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = aryString(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Top = .Top + 5
            .Height = iY精密な狙い位置O
        End With
        For row = 2 To aryString.Length - 1
            txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)

            txtTitle.Text1 = aryString(row)

        Next
    End Sub


    ''' <summary>
    ''' Draws the consent block below RefTop: the statement, a blank era date, the masked user name
    ''' with 様, office address, manager name and seal mark. Print types 0 and 1 can add a user
    ''' signature line and a proxy signer line, each controlled by its own PropIni setting.
    ''' </summary>
    Private Sub PrintKeikakusyo同意欄(ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer _
                                      , ByVal 印刷種別 As Integer, ByVal iIs国書式に合わせる As Boolean)

        Dim txtTitle As c印刷_Cell
        txtTitle = New c印刷_Cell
        pdList.Add(txtTitle)

        Dim textStart As c印刷_Cell
        Dim cell As c印刷_Cell
        Dim cell2 As c印刷_Cell
        With txtTitle

            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "上記の訪問看護計画書に基づき指定訪問看護を実施いたします。"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .Left = 0
            .Top = RefTop + 50
            .Height = 50
            .Width = 1790
        End With

        txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)
        With txtTitle
            .Text1 = "平成　　年　　月　　日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Height = 50
            .Width = 600
        End With

        txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)
        With txtTitle
            .Text1 = Space(22) & "様"
            .Top = .Top + 50
            .Height = 100
            .Width = 800
        End With

        textStart = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.同位置, 1)
        With textStart
            .Fontsize = 12
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Left = .Left + 130
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(Me.FK_利用者).simei, 0)
            ' User names of 20 bytes or more are wrapped at 13 into two lines in a separate
            ' font-10 cell, and the original cell is blanked.
            If 20 <= fc.s文字関係.ByteLengthFromString(.Text1) Then
                Dim s利用者名() As String
                s利用者名 = m印刷処理.MakeSentence(.Text1, 13, vbCrLf, False)
                ReDim Preserve s利用者名(2)
                cell2 = textStart.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With cell2

                    .Left = .Left - 0
                    .FontSet(10, "ＭＳ ゴシック", False)
                    .Text1 = s利用者名(1)
                    .Text2 = s利用者名(2)
                End With
                .Text1 = ""
            End If
        End With

        txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.右, 1)

        With txtTitle
            .Text1 = "事 業 所 名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Top = .Top - 50
            .Height = 50
            .Width = 1490
        End With

        Dim 住所 As String()

        txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)
        With txtTitle
            住所 = fc.s文字関係.MakeSentence(mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報().自己_PK_事業所_13).GetKobetuMeisyo(13), 25, vbCrLf, False, False)
            ReDim Preserve 住所(2)

            ' A one-line address prints in the cell; a two-line address prints in two separate
            ' font-9 cells of height 30 and the original cell is blanked.
            If "" = 住所(2) Then
                .Text1 = "　" & 住所(1)
            Else
                .Text1 = ""
                cell2 = txtTitle.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With cell2
                    .FontSet(9, "ＭＳ ゴシック", False)
                    .Top = .Top - 4
                    .Height = 30
                    .Text1 = "　" & 住所(1)
                End With
                cell2 = cell2.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With cell2
                    .Text1 = "　" & 住所(2)
                End With
            End If
        End With
        txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)

        With txtTitle
            .Text1 = "管 理 者 氏 名  "
            .Height = 50
            .Width = 800
        End With

        cell2 = txtTitle.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cell2
            ' The manager name is drawn 280 to the right of its label.
            .Left = .Left + 2800 / 10
            .Text1 = 管理者
            If 35 >= fc.s文字関係.ByteLengthFromString(.Text1) Then
            Else
                '印字高さ２行分
                .Top = .Top + 6
                .FontSet(7, "ＭＳ ゴシック", False)
                .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            End If
        End With
        cell = txtTitle.CellCopy(pdList, en.印刷セル_コピー方向.同位置)

        With cell
            .Left = printWidth - 100
            .Text1 = "印"
        End With

        If 印刷種別 = 1 OrElse 印刷種別 = 0 Then
            Dim textEnd2 As c印刷_Cell
            textEnd2 = txtTitle.CellCopy(pdList, en.印刷セル_コピー方向.下)
            Dim w1 As Integer = 600
            Dim w2 As Integer = 350
            If PropIni.訪問看護計画報告_利用者の同意日署名捺印欄を設ける Then
                txtTitle = textEnd2.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With txtTitle
                    .Text1 = mCashManager.m初期値情報.訪問看護計画書_利用者同意欄文章
                    .Left = 0
                    .Width = 800
                    .Top = .Top + 40
                End With
                txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.下, 1)
                With txtTitle
                    .Width = w1
                    .Text1 = "平成　　年　　月　　日"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                End With
                txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.右, 1)
                With txtTitle
                    .Text1 = "氏名"
                    .Width = w2
                End With

                txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.右, 1)
                With txtTitle
                    .Text1 = Space(30) & "印"
                    .WithUnderLine = 1
                End With
                textEnd2 = txtTitle.CellCopy(pdList, en.印刷セル_コピー方向.下)
            End If
            If PropIni.訪問看護計画報告_代筆者名続柄代筆理由を設ける Then
                Dim c続柄 As c印刷_Cell
                txtTitle = txtTitle.CellCopy(textEnd2, pdList, en.印刷セル_コピー方向.同位置, 1)
                c続柄 = txtTitle
                With txtTitle
                    .Text1 = "代筆者"
                    .Left = w1
                    .Width = w2
                End With
                txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.右, 1)
                With txtTitle
                    .Text1 = Space(30) & "印"
                    .WithUnderLine = 1
                End With
                txtTitle = txtTitle.CellCopy(txtTitle, pdList, en.印刷セル_コピー方向.右, 1)
                With txtTitle
                    .Left = 1450
                    ' A relationship longer than 6 bytes widens the blank inside the parentheses.
                    .Text1 = "（続柄：　　　" & CStr(IIf(6 >= fc.s文字関係.ByteLengthFromString(PropIni.訪問看護計画報告_代筆者の続柄), "", "　　　")) & ")"
                End With
                txtTitle = txtTitle.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With txtTitle
                    .Left = .Left + 2 * 28
                    Dim s続柄() As String
                    s続柄 = m印刷処理.MakeSentence(PropIni.訪問看護計画報告_代筆者の続柄, 6, vbCrLf, False)
                    ReDim Preserve s続柄(2)
                    ' A relationship fitting one line prints as is; longer text prints whole at
                    ' font 8 when 16 bytes or fewer, otherwise as two wrapped lines at font 7.
                    If "" = s続柄(2) Then
                        .Text1 = s続柄(1)
                    Else
                        If 16 >= fc.s文字関係.ByteLengthFromString(PropIni.訪問看護計画報告_代筆者の続柄) Then
                            .FontSet(8, "ＭＳ ゴシック", False)
                            .Text1 = (PropIni.訪問看護計画報告_代筆者の続柄)
                        Else
                            .FontSet(7, "ＭＳ ゴシック", False)
                            .Text1 = s続柄(1)
                            .Text2 = s続柄(2)
                        End If
                    End If
                End With
                txtTitle = c続柄.CellCopy(pdList, en.印刷セル_コピー方向.下)
                With txtTitle
                    .Left = 0
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .Width = 0
                    .Text1 = "代筆の理由：" & PropIni.訪問看護計画報告_代筆理由
                End With
            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns the lines left on a page: 55 minus the counter for index 0 and 65 minus the counter
    ''' for any later page. With the counter at 10 the first page has 45 left; a negative counter
    ''' yields more than 55.
    ''' </summary>
    Private Function Int書き込み可能行数(ByVal Page数 As Integer) As Integer
        If Page数 = 0 Then
            Return 55 - Me.Int1ページ目書き込み行
        Else
            Return Me.Int2ページ目以降行数 - Int1ページ目書き込み行
        End If
    End Function
    ''' <summary>
    ''' Sums, per entry, the largest line count among problem, solution and evaluation after
    ''' wrapping at the per-column widths; each array's length minus 1 is its line count since index
    ''' 0 holds no printed line. Columns of 2, 4 and 1 lines add 4. Heading lines are not included.
    ''' </summary>
    Public Function f_Count問題点と解決策_印刷行数(ByVal iリスト As List(Of cデータ_提供サービス計画書_訪問看護計画書_問題点解決策)) As Integer
        Dim i印刷行数 As Integer = 0
        For Each work As cデータ_提供サービス計画書_訪問看護計画書_問題点解決策 In iリスト
            Dim i = 0
            i = Math.Max(i, fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(work.p問題点, True), Me.m一行当たりの文字数_問題点と解決策_問題点, vbCrLf, False, False).Length - 1)
            i = Math.Max(i, fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(work.p解決策, True), Me.m一行当たりの文字数_問題点と解決策_解決策, vbCrLf, False, False).Length - 1)
            i = Math.Max(i, fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(work.p評価, True), Me.m一行当たりの文字数_問題点と解決策_評価, vbCrLf, False, False).Length - 1)
            i印刷行数 += i
        Next
        Return i印刷行数
    End Function
    Public Function f_Count処置の内容_印刷行数(ByVal iリスト As List(Of cデータ_提供サービス計画書_訪問看護計画書_処置の内容)) As Integer
        Dim i印刷行数 As Integer = 0
        For Each work As cデータ_提供サービス計画書_訪問看護計画書_処置の内容 In iリスト
            Dim i = 0
            i = Math.Max(i, fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(work.p処置の内容, True), Me.m一行当たりの文字数_処置の内容_処置の内容, vbCrLf, False, False).Length - 1)
            i = Math.Max(i, fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(work.p衛生材料等, True), Me.m一行当たりの文字数_処置の内容_衛生材料等, vbCrLf, False, False).Length - 1)
            i = Math.Max(i, fc.s文字関係.MakeSentence(fc.s文字関係.DecodeChar(work.p必要量, True), Me.m一行当たりの文字数_処置の内容_必要量, vbCrLf, False, False).Length - 1)
            i印刷行数 += i
        Next
        Return i印刷行数
    End Function
    ''' <summary>
    ''' With the default 65-line capacity and 4 heading lines this yields 61.
    ''' </summary>
    Public ReadOnly Property _p最大_印刷可能行数() As Integer
        Get
            Return Me.Int2ページ目以降行数 - Me._pXXリストの見出し行数
        End Get
    End Property
    ''' <summary>
    ''' Heading lines of a list table, the same base of 4 that PrintKeikakusyo starts its line
    ''' totals from.
    ''' </summary>
    Public ReadOnly Property _pXXリストの見出し行数() As Integer
        Get
            Return 4
        End Get
    End Property
    ''' <summary>
    ''' Per-line widths used only by the count functions; the printing code passes literal 15 and
    ''' 18, so changing these alone leaves the print layout unchanged.
    ''' </summary>
    Private m一行当たりの文字数_問題点と解決策_問題点 As Integer = 15
    ''' <summary>
    ''' Field initializers run in declaration order, so these copies read the already assigned value
    ''' above.
    ''' </summary>
    Private m一行当たりの文字数_問題点と解決策_解決策 As Integer = Me.m一行当たりの文字数_問題点と解決策_問題点
    Private m一行当たりの文字数_問題点と解決策_評価 As Integer = Me.m一行当たりの文字数_問題点と解決策_問題点
    Private m一行当たりの文字数_処置の内容_処置の内容 As Integer = 18
    Private m一行当たりの文字数_処置の内容_衛生材料等 As Integer = Me.m一行当たりの文字数_処置の内容_処置の内容
    Private m一行当たりの文字数_処置の内容_必要量 As Integer = Me.m一行当たりの文字数_処置の内容_処置の内容
    ''' <summary>
    ''' Line counter of the current page shared by the print helpers; PrintKeikakusyo resets it at
    ''' start and on every page break.
    ''' </summary>
    Private Int1ページ目書き込み行 As Integer = 0
    ''' <summary>
    ''' Capacity in lines of every page after the first.
    ''' </summary>
    Private Int2ページ目以降行数 As Integer = 65
End Class
