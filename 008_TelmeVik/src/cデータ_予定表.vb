''' <summary>
''' 予定表
''' </summary>
Public Class cデータ_予定表
    Inherits cデータ_基本

    Public 対象年月 As Integer
    Public 対象年月日 As DateTime
    Public お知らせ_個人メモ_表示番号 As String

    Public FK_職員コード As String
    Public 職員名 As String
    Public 色 As String
    ''' <summary>
    ''' Is公開モード_一致 checks this by substring: text containing "非" counts as private, text containing
    ''' "グループ" limits it to a group, and anything else is public.
    ''' </summary>
    Public 公開モード As String = "公開"   '限定グループまたは職種名を適用する場合"グループ"
    Public 限定グループまたは職種名 As String
    Public 内容 As String

    Private mIsDBLoad As Boolean
    Private mIs更新あり As Boolean
    Public Property IsDBLoad() As Boolean
        Get
            Return mIsDBLoad
        End Get
        Set(ByVal value As Boolean)
            mIsDBLoad = value
        End Set
    End Property
    Public Property Is更新あり() As Boolean
        Get
            Return mIs更新あり
        End Get
        Set(ByVal value As Boolean)
            mIs更新あり = value
        End Set
    End Property
    ''' <summary>
    ''' True only for a record that was not loaded from the DB but has changes; loaded records and
    ''' cleared, unchanged ones are both excluded.
    ''' </summary>
    Public ReadOnly Property Is新規() As Boolean
        Get
            If Me.IsDBLoad = False AndAlso Me.Is更新あり = True Then
                'DBから取り込み済みのものと、クリア等で更新がない状態のものは対象外
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
    Public Shared ReadOnly Property _TBL名() As String
        Get
            Return "T_日常業務_予定表"
        End Get
    End Property
    ''' <summary>
    ''' The empty array marks the cache as unfilled. On first access it is filled once from a fresh
    ''' cデータ_予定表 instance, so it holds only that class's public fields. Load, Save and Clone all use
    ''' this same list, so private fields such as mKana職員 or the subclass's m前日_* values are never
    ''' loaded, saved or cloned through it.
    ''' </summary>
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = {}
    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = (New cデータ_予定表).GetType.GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property
    Private mKana職員 As String
    Property カナ職員() As String
        Get
            Return mKana職員
        End Get
        Set(ByVal Value As String)
            mKana職員 = Value
        End Set
    End Property
    Public Sub New()
        Me.New(Nothing, "")
    End Sub
    ''' <summary>
    ''' tblName is ignored; the base always receives _TBL名.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, _TBL名)
    End Sub

    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        Dim rtn As Boolean
        ' Employee names are filled only after a successful load. If the cached employee record
        ' has an empty SyokuinCode, 職員名 and カナ職員 keep their previous values.
        rtn = adoObj.Load_1レコード(Me, MyPublicFieldList)
        '職員名ロード
        If rtn = True Then
            Dim 職員情報 As cデータ_ログイン = mCashManager.Get職員情報(Me.FK_職員コード)
            If "" <> 職員情報.SyokuinCode Then
                mKana職員 = 職員情報.氏名_フリガナ
                職員名 = 職員情報.氏名
            End If
        End If
        Return rtn
    End Function
    Public Sub Clone(ByVal iOrgデータ As cデータ_予定表)
        ' Copies each public field by reflection. 更新キー is copied separately afterwards, while
        ' mIsDBLoad, mIs更新あり and mKana職員 are not copied.
        For Each m As System.Reflection.FieldInfo In MyPublicFieldList()
            m.SetValue(Me, m.GetValue(iOrgデータ))
        Next
        Me.更新キー = iOrgデータ.更新キー
    End Sub
    Public Function Saveデータ(ByVal adoObj As cAdo) As Boolean
        Return adoObj.Save_1レコード(Me, MyPublicFieldList)
    End Function

End Class

''' <summary>
''' 予定表
''' </summary>
Public Class cデータ_予定表_職員行動
    Inherits cデータ_予定表

    Private Shared Function Is公開モード_公開する(ByVal i公開モード As String) As Boolean
        ' A mode containing "グループ" is not treated as plain public, so a group-limited entry never
        ' shows when every group is requested.
        If 0 < InStr(i公開モード, "非") OrElse 0 < InStr(i公開モード, "グループ") Then Return False
        Return True
    End Function
    Private Shared Function Is公開モード_グループ限定(ByVal i公開モード As String) As Boolean
        Return 0 < InStr(i公開モード, "グループ")
    End Function
    Private Shared Function Is公開モード_非公開(ByVal i公開モード As String) As Boolean
        Return 0 < InStr(i公開モード, "非")
    End Function
    ''' <summary>
    ''' Example: with mode "公開" and no group, the result is True. With mode "公開" and group "A", it
    ''' is False, because the mode is not group-limited. With mode "グループ" and group "A", the result
    ''' is True only if one of this employee's mail groups is named "A". A Nothing mode contains
    ''' neither marker, so it behaves as public.
    ''' </summary>
    Public Function Is公開モード_一致(ByVal i指定グループ名_なしのとき全員 As String, ByVal i前日_当日_翌日_公開モード As String) As Boolean
        If Is公開モード_非公開(i前日_当日_翌日_公開モード) Then
            Return False
        ElseIf "" = i指定グループ名_なしのとき全員 AndAlso Is公開モード_公開する(i前日_当日_翌日_公開モード) Then
            Return True
        ElseIf Is公開モード_グループ限定(i前日_当日_翌日_公開モード) = False Then
            Return False
        End If

        Dim 指定グループ名 As String = i指定グループ名_なしのとき全員
        ' Runs a fresh group-list lookup on every call, so each masked getter below pays this
        ' cost.
        Dim リスト = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing, Me.FK_職員コード)
        For Each m As cデータ_連絡メール_グループ.cリスト_連絡メール_グループ In リスト
            If m.グループ名 = 指定グループ名 Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' The getter returns "" when visibility does not match, but the setter ignores the group
    ''' argument and always stores the value.
    ''' </summary>
    Public Default Property 前日_色(ByVal i指定グループ名_なしのとき全員 As String) As String
        Get
            ' IIf evaluates both branches and returns Object, which is then converted back to
            ' String.
            Return IIf(Is公開モード_一致(i指定グループ名_なしのとき全員, Me.前日_公開モード), Me.m前日_色, "")
        End Get
        Set(ByVal value As String)
            Me.m前日_色 = value
        End Set
    End Property
    Private m前日_色 As String
    Property 前日_行動内容(ByVal i指定グループ名_なしのとき全員 As String) As String
        Get
            Return IIf(Is公開モード_一致(i指定グループ名_なしのとき全員, Me.前日_公開モード), Me.m前日_行動内容, "")
        End Get
        Set(ByVal value As String)
            Me.m前日_行動内容 = value
        End Set
    End Property
    Private m前日_行動内容 As String
    Property 前日_公開モード() As String
        Get
            Return Me.m前日_公開モード
        End Get
        Set(ByVal value As String)
            Me.m前日_公開モード = value
        End Set
    End Property
    Private m前日_公開モード As String

    ReadOnly Property 本日_行動内容(ByVal i指定グループ名_なしのとき全員 As String) As String
        Get
            ' Read-only, because it exposes the inherited 内容 and 公開モード rather than a separate
            ' field.
            Return IIf(Is公開モード_一致(i指定グループ名_なしのとき全員, Me.公開モード), Me.内容, "")
        End Get
    End Property
    Property 翌日_色(ByVal i指定グループ名_なしのとき全員 As String) As String
        Get
            Return IIf(Is公開モード_一致(i指定グループ名_なしのとき全員, Me.翌日_公開モード), Me.m翌日_色, "")
        End Get
        Set(ByVal value As String)
            Me.m翌日_色 = value
        End Set
    End Property
    Private m翌日_色 As String
    Property 翌日_行動内容(ByVal i指定グループ名_なしのとき全員 As String) As String
        Get
            Return IIf(Is公開モード_一致(i指定グループ名_なしのとき全員, Me.翌日_公開モード), Me.m翌日_行動内容, "")
        End Get
        Set(ByVal value As String)
            Me.m翌日_行動内容 = value
        End Set
    End Property
    Private m翌日_行動内容 As String
    Property 翌日_公開モード() As String
        Get
            Return Me.m翌日_公開モード
        End Get
        Set(ByVal value As String)
            Me.m翌日_公開モード = value
        End Set
    End Property
    Private m翌日_公開モード As String

End Class
