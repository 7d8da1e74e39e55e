''' <summary>
''' Holds one daily report-and-contact entry for a user and saves it to the T_日常業務_報告連絡 table.
''' SaveData treats an entry with an empty 更新キー as new, gives it the next Seq番号 for its date, and
''' hands the actual write to the base class. For a new entry, SaveData_Lock直後 passes the entry's
''' fields and its two reflection flags to DB経過記録や注意事項への保存Proc, then stores the service type in
''' PropIni. The registration date and time fall back to 年月日 and 時刻 until they are set.
''' </summary>
Public Class cデータ_日常業務_報告と連絡
    Inherits cデータ_基本

    Public FK_利用者 As String
    Public 年月日 As Date
    Public 時刻 As Date
    Public Seq番号 As Integer
    Public 分類 As String
    Public サービス種類 As String
    Public 報告者 As String
    Public 報告連絡内容 As String
    Public 表示区分 As String
    Public 表示色 As String

    Public 姓名 As String

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Private mIs注意事項にも反映 As Boolean

    Public Property Is注意事項にも反映() As Boolean
        Get
            Return Me.mIs注意事項にも反映
        End Get
        Set(Value As Boolean)
            Me.mIs注意事項にも反映 = Value
        End Set
    End Property


    Private mIs支援経過にも反映 As Boolean
    Public Property Is支援経過にも反映() As Boolean
        Get
            Return Me.mIs支援経過にも反映
        End Get
        Set(Value As Boolean)
            Me.mIs支援経過にも反映 = Value
        End Set
    End Property

    Private mDate登録日 As Date
    Public Property Date登録日 As Date
        Get
            ' An unset registration date counts as null, so saves use the entry's own 年月日 unless
            ' another date was assigned.
            If mAdo.isNullDate(mDate登録日) Then
                Return Me.年月日
            Else
                Return mDate登録日
            End If
        End Get
        Set(value As Date)
            Me.mDate登録日 = value
        End Set
    End Property

    Private mTime登録日 As Date
    Public Property Time登録日 As Date
        Get
            ' Falls back to 時刻 in the same way as Date登録日.
            If mAdo.isNullDate(mTime登録日) Then
                Return Me.時刻
            Else
                Return mTime登録日
            End If
        End Get
        Set(value As Date)
            Me.mTime登録日 = value
        End Set
    End Property
    Sub New()
        ' The default constructor passes no item list and the table name M_利用者_個人, although
        ' SaveData writes to T_日常業務_報告連絡.
        Me.New(Nothing, "M_利用者_個人")
    End Sub
    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        Me.ModifyList("FK_利用者")

        Me.ModifyList("姓名")

        Me.ModifyList("Seq番号")
        Me.ModifyList("年月日")
        Me.ModifyList("時刻")

        Me.ModifyList("サービス種類")

    End Sub

    Public Overrides Function SaveData(ByVal isNew As Boolean, Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean
        ' The caller's isNew is ignored: an entry is new exactly when its update key is empty.
        isNew = (Me.更新キー = "")

        ' Any table name passed in is replaced, so every save targets this table.
        defaultTblName = "T_日常業務_報告連絡"

        Dim rtn_Write As Boolean

        If isNew Then
        With fc.AdoObj_Seq
            .GetRs(String.Format("Select Max([Seq番号]) As Cnt From [{0}] {1} [年月日] ='{2}'", _
                                 defaultTblName, mAdo.AdoMakeSqlWhere("", False), fc.d日付関係.西暦YMD(年月日)))


            ' Numbering is computed only when a new entry is saved: the highest number for that
            ' day plus one, so entries 1 to 3 give 4. A day with no entries yields a NULL maximum,
            ' which Null2Int converts.
            Me.Seq番号 = mAdo.Null2Int(.GetInt("Cnt")) + 1
        End With
        End If

        ' The base save receives the recomputed isNew flag and the fixed table name.
        rtn_Write = MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)

        Return rtn_Write

    End Function

    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean

        If isNew Then

            ' Passes the resolved registration date and time, while the trailing arguments stay
            ' fixed at Nothing, an empty string and midnight.
            Call DB経過記録や注意事項への保存Proc(Me.Is支援経過にも反映, Me.Is注意事項にも反映, False, _
                                                    Me.FK_利用者, Me.Date登録日, Me.Time登録日, _
                                                    Me.分類, Me.報告者, Me.報告連絡内容, Nothing, "", #12:00:00 AM#, adoObj, Me.サービス種類, False, #12:00:00 AM#)

            ' Runs only for new entries, after the call above.
            PropIni.ケア記録サービス種類 = Me.サービス種類

        End If

        Return True


    End Function

End Class
