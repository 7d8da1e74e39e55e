' Holds one excretion record per user, recording time and settings screen, and moves lists of them
' to and from table T_日常業務_排泄記録. Loadデータ fills a list for one screen and time. Add利用者 merges
' edited values into that list, matching entries on user, time and screen. Saveデータ writes the list
' back: rows whose 更新キー already exists are updated, and the rest are appended under new GUID keys.
' Column mapping in both directions goes through MyPublicFieldList, the cached public fields of
' the class.
Option Strict Off
Option Explicit On

Public Class cデータ_排泄管理
    Inherits cデータ_基本

    'DBから取得するプロパティ "具象"クラスで実装する
    '-------------------------------------------

    Public FK_利用者 As String
    Public 氏名 As String
    Public 設定画面ID As String

    ''' <summary>
    ''' Fills 氏名 from the user cache on first read. In Visual Basic a Nothing string also equals "",
    ''' so an unset field triggers the lookup too, and the result stays in a public field that is
    ''' part of the saved field list.
    ''' </summary>
    ReadOnly Property 本人_氏名() As String
        Get
            If "" = 氏名 Then
                Dim riyosya As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
                氏名 = riyosya.simei
            End If
            Return 氏名
        End Get
    End Property
    ''' <summary>
    ''' Private, so unlike 氏名 it is outside MyPublicFieldList: it is never loaded or saved and only
    ''' comes from the user cache.
    ''' </summary>
    Private m本人_フリガナ As String
    ReadOnly Property 本人_フリガナ() As String
        Get
            If "" = m本人_フリガナ Then
                Dim riyosya As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
                m本人_フリガナ = riyosya.simeiKana
            End If
            Return m本人_フリガナ
        End Get
    End Property


    Public 記録日時 As Date
    Public 記録者 As String
    Public 排泄用具 As String
    Public 排尿量 As String
    Public 排尿形態 As String
    Public 排便量 As String
    Public 排便形態 As String
    Public コメント As String
    Public 失禁 As String
    Public サービス種類 As String
    Public セットNo As Integer
    'アプリで使用
    '-------------------------------------------
    'モニタリング・支援経過等 登録用

    Public Sub New()
        MyClass.New(Nothing, "T_日常業務_排泄記録")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' Only part of the public fields are passed here; 排泄用具, 排尿形態 and 失禁 are not.
        ModifyList("サービス種類")
        ModifyList("FK_利用者")
        ModifyList("氏名")
        ModifyList("設定画面ID")
        ModifyList("記録日時")
        ModifyList("記録者")
        ModifyList("排尿量")
        ModifyList("排便形態")
        ModifyList("排便量")
        ModifyList("コメント")
        ModifyList("セットNo")

    End Sub
    ''' <summary>
    ''' モニタリング等状況反映済み
    ''' </summary>
    Public Property Is登録状況反映済み() As Boolean
        Get
            Return mIs登録状況反映済み
        End Get
        Set(ByVal value As Boolean)
            mIs登録状況反映済み = value
        End Set
    End Property
    Private mIs登録状況反映済み As Boolean
    Public Property Is支援経過にも登録() As Boolean
        Get
            Return mIs支援経過にも登録
        End Get
        Set(ByVal value As Boolean)
            mIs支援経過にも登録 = value
        End Set
    End Property
    Private mIs支援経過にも登録 As Boolean
    Public Property Is注意事項にも登録() As Boolean
        Get
            Return mIs注意事項にも登録
        End Get
        Set(ByVal value As Boolean)
            mIs注意事項にも登録 = value
        End Set
    End Property
    Private mIs注意事項にも登録 As Boolean
    Public Property 支援経過など_分類() As String
        Get
            Return m支援経過など_分類
        End Get
        Set(ByVal value As String)
            m支援経過など_分類 = value
        End Set
    End Property
    Private m支援経過など_分類 As String

    Public Property 支援経過など_報告者() As String
        Get
            Return m支援経過など_報告者
        End Get
        Set(ByVal value As String)
            m支援経過など_報告者 = value
        End Set
    End Property
    Private m支援経過など_報告者 As String
    Public Property 支援経過など_報告連絡内容() As String
        Get
            Return m支援経過など_報告連絡内容
        End Get
        Set(ByVal value As String)
            m支援経過など_報告連絡内容 = value
        End Set
    End Property
    Private m支援経過など_報告連絡内容 As String
    ''' <summary>
    ''' 連絡メール通知するフラグ
    ''' </summary>
    Public Property Is連絡メールにも通知() As Boolean
        Get
            Return mIs連絡メールにも通知
        End Get
        Set(ByVal value As Boolean)
            mIs連絡メールにも通知 = value
        End Set
    End Property
    Private mIs連絡メールにも通知 As Boolean
    Public Property 連絡メール_グループ() As String
        Get
            Return m連絡メール_グループ
        End Get
        Set(ByVal value As String)
            m連絡メール_グループ = value
        End Set
    End Property
    Private m連絡メール_グループ As String


    Public Property Is更新あり() As Boolean
        Get
            ' A False flag returns False before anything else, so an entry counts as changed only
            ' after the flag is set. With the flag True, a stored entry (non-empty 更新キー) returns
            ' the flag. An unsaved entry counts only if 記録者, 排尿量, 排便形態 or コメント holds text; for
            ' example, an unsaved entry with only 排便量 filled returns False.
            If mIs更新あり = False Then Return False '必ず先に書く

            If "" <> 更新キー Then Return mIs更新あり

            If "" = 記録者 AndAlso "" = 排尿量 AndAlso "" = 排便形態 _
            AndAlso "" = コメント Then
                ' Option Strict Off lets the integers 0 and 1 convert to False and True.
                Return 0
            End If
            Return 1
        End Get
        Set(ByVal value As Boolean)
            mIs更新あり = value
        End Set
    End Property
    Private mIs更新あり As Boolean

    Public Property Is施設在所中でない() As Boolean
        Get
            Return mIs施設在所中でない
        End Get
        Set(ByVal value As Boolean)
            mIs施設在所中でない = value
        End Set
    End Property
    Private mIs施設在所中でない As Boolean


    Public Shared Sub Add利用者(ByVal ioリスト As List(Of cデータ_排泄管理), _
                      ByVal i更新キー As String, ByVal iFK_利用者 As String, _
                      ByVal i記録日時 As Date, ByVal i設定画面ID As String, _
                        ByVal i記録者 As String, _
                       ByVal i排尿量 As String, _
                      ByVal i排便形態 As String, ByVal i排便量 As String, _
                      ByVal iコメント As String)
        ' A matching entry is overwritten in place and flagged as changed; otherwise a new
        ' unflagged entry is appended.
        Dim data As cデータ_排泄管理 = Find利用者(ioリスト, iFK_利用者, i記録日時, i設定画面ID)
        If data IsNot Nothing Then
            With data
                ' An empty key never replaces the existing one, so a loaded entry keeps its link
                ' to its database row.
                If "" <> i更新キー Then
                    .更新キー = i更新キー
                End If

                .記録者 = i記録者
                .排尿量 = i排尿量

                .排便形態 = i排便形態
                .排便量 = i排便量
                .コメント = iコメント
                .Is更新あり = True
            End With
        Else
            data = New cデータ_排泄管理
            With data
                .FK_利用者 = iFK_利用者
                ' 氏名 is still empty here, so reading 本人_氏名 fetches the name from the user cache.
                .氏名 = .本人_氏名
                .記録日時 = i記録日時
                .設定画面ID = i設定画面ID
                ' An empty key marks the entry as new, and Saveデータ will append it under a
                ' generated GUID.
                .更新キー = i更新キー
                .記録者 = i記録者

                .排尿量 = i排尿量

                .排便形態 = i排便形態
                .排便量 = i排便量
                .コメント = iコメント
                .Is更新あり = False
            End With
            ioリスト.Add(data)
        End If
    End Sub

    Public Shared Sub Reset更新あり(ByVal iリスト As List(Of cデータ_排泄管理))

        For Each data As cデータ_排泄管理 In iリスト
            data.Is更新あり = False
        Next
    End Sub

    Public Shared Function Find利用者(ByVal iリスト As List(Of cデータ_排泄管理), ByVal iFK_利用者 As String, _
                          ByVal i記録日時 As Date, ByVal i設定画面ID As String) As cデータ_排泄管理
        For Each data As cデータ_排泄管理 In iリスト
            With data
                ' Linear scan returning the first match; the Date comparison includes the time of
                ' day.
                If iFK_利用者 = .FK_利用者 _
                AndAlso i記録日時 = .記録日時 _
                AndAlso i設定画面ID = .設定画面ID Then
                    Return data
                End If
            End With
        Next
        Return Nothing
    End Function

    Public Shared Sub Loadデータ(ByRef ioリスト As List(Of cデータ_排泄管理), _
                                 ByVal i設定画面ID As String, _
                                   ByVal i記録日時 As Date)
        ' The list is ByRef: a Nothing list is replaced with a new one, and an existing list is
        ' emptied so the caller's reference stays valid.
        If ioリスト Is Nothing Then
            ioリスト = New List(Of cデータ_排泄管理)
        Else
            ioリスト.Clear()
        End If

        Dim sql As String = mV4_Ado.SQL_検索_任意のキー("設定画面ID", i設定画面ID, False) _
                   & " And " & mV4_Ado.SQL_検索_任意のキー("記録日時", fc.d日付関係.西暦YMDHM(i記録日時), False)
        Dim data As cデータ_排泄管理
        For Each ado As cAdo In New SelectAll("T_日常業務_排泄記録", sql, "[FK_利用者]", Nothing)
            data = New cデータ_排泄管理
            ado.Load_1レコード(data, MyPublicFieldList)
            ioリスト.Add(data)
        Next
    End Sub

    Public Shared Sub Saveデータ(ByVal adoObj As cAdo, _
                                 ByVal iリスト As List(Of cデータ_排泄管理))
        Dim sqlKeys As New cSqlString
        Dim sqlTblName As String = ""
        ' Collects the keys of stored entries into a quoted list; every entry is of this class, so
        ' the last table name seen serves for all.
        For Each data As cデータ_排泄管理 In iリスト
            sqlTblName = data.SQL_TblName
            If "" <> data.更新キー Then
                sqlKeys.Add(data.更新キー, True, "'", ",", "")
            End If
        Next
        If Not sqlKeys.IsEmpty Then
            For Each ado As cAdo In New SelectUpdate(sqlTblName, sqlKeys.Text("更新キー", False, False), adoObj)
                For Each data As cデータ_排泄管理 In iリスト
                    ' Rows are matched to entries by key and saved whether or not Is更新あり is set;
                    ' Exit For means only the first entry with a given key is written.
                    If data.更新キー = ado.GetString("[更新キー]") Then
                        ado.Save_1レコード(data, MyPublicFieldList)
                        data.Is更新あり = False
                        Exit For
                    End If
                Next
            Next
        End If
        If "" <> sqlTblName Then
            ' Opens an update recordset on keyless rows, to which new entries are appended.
            adoObj.GetRs_Update(sqlTblName, "[更新キー] Is Null")
            For Each data As cデータ_排泄管理 In iリスト
                If "" = data.更新キー Then
                    ' The key is set before saving, so the appended row is stored with it and a
                    ' second Saveデータ call updates that row instead of appending again.
                    data.更新キー = Guid.NewGuid.ToString
                    ' Rewrites the time through the same 西暦YMDHM formatting that Loadデータ filters
                    ' on.
                    data.記録日時 = fc.d日付関係.西暦YMDHM(data.記録日時)
                    adoObj.Append()
                    adoObj.Save_1レコード(data, MyPublicFieldList)
                    data.Is更新あり = False
                End If
            Next
        End If
    End Sub

    Private Shared mPublicFieldList(-1) As System.Reflection.FieldInfo
    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            ' The array starts empty (upper bound -1), so reflection runs once and the result is
            ' reused. GetFields returns public fields only, so property values such as the Is
            ' flags, 入所区分 and 建物区分 are never loaded or saved.
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = (New cデータ_排泄管理).GetType.GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    Public Overloads Sub Clone(ByVal iOrgデータ As cデータ_排泄管理)
        Dim fld As System.Reflection.FieldInfo
        For Each fld In MyPublicFieldList()
            ' Property-backed values such as the flags and 支援経過など_分類 are not copied.
            fld.SetValue(Me, fld.GetValue(iOrgデータ))
        Next
        更新キー = iOrgデータ.更新キー
    End Sub
    Public Property 入所区分() As String
        Get
            Return m入所区分
        End Get
        Set(ByVal value As String)
            m入所区分 = value
        End Set
    End Property
    Private m入所区分 As String

    Public Property 建物区分() As String
        Get
            Return m建物区分
        End Get
        Set(ByVal value As String)
            m建物区分 = value
        End Set
    End Property
    Private m建物区分 As String
    ''' <summary>
    ''' フォームで選択されているかどうか
    ''' </summary>

    Public Property Is選択枠表示() As Boolean
        Get
            Return mIs選択枠表示
        End Get
        Set(ByVal value As Boolean)
            mIs選択枠表示 = value
        End Set
    End Property
    Private mIs選択枠表示 As Boolean

End Class
