' Defines three record-settings data classes, each tied to its own table name through a
' parameterless constructor that passes Nothing as the item list to the base constructor. Only the
' excretion-icon class can fill its own fields, by reading a cAdo row column by column.
Imports System.Text
''' <summary>
''' 排泄アイコンの記録設定
''' </summary>
Public Class cデータ_記録設定_排泄アイコン : Inherits cデータ_基本
    Public セットNo As Integer
    Public セット名 As String
    Public 排泄用具 As String
    Public 排尿量 As String
    Public 排尿形態 As String
    Public 排便量 As String
    Public 排便形態 As String
    Public コメント As String
    Public 失禁 As String
    Public フィールド1 As String
    Public フィールド2 As String
    Public フィールド3 As String
    Public フィールド4 As String
    Public フィールド5 As String
    Public フィールド6 As String
    Public 登録seq番号 As Integer

    ''' <summary>
    ''' Returning Me.GetType yields the runtime type, so a further subclass would report itself
    ''' rather than this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
    Public Sub New()
        ' The table name is fixed here, and the base receives Nothing for itemList.
        Me.New(Nothing, "M_記録設定_排泄アイコン")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

    End Sub
    ''' <summary>
    ''' Each column is read under the same name as its field, with セットNo via GetInt and the rest via
    ''' GetString. 登録seq番号 is not read and keeps whatever value it already had.
    ''' </summary>
    Public Sub SetData(ByVal ado As cAdo)
        セットNo = ado.GetInt("セットNo")
        セット名 = ado.GetString("セット名")
        排泄用具 = ado.GetString("排泄用具")
        排尿量 = ado.GetString("排尿量")
        排尿形態 = ado.GetString("排尿形態")
        排便量 = ado.GetString("排便量")
        排便形態 = ado.GetString("排便形態")
        コメント = ado.GetString("コメント")
        失禁 = ado.GetString("失禁")
        フィールド1 = ado.GetString("フィールド1")
        フィールド2 = ado.GetString("フィールド2")
        フィールド3 = ado.GetString("フィールド3")
        フィールド4 = ado.GetString("フィールド4")
        フィールド5 = ado.GetString("フィールド5")
        フィールド6 = ado.GetString("フィールド6")
    End Sub
End Class
''' <summary>
''' 記録設定の経過記録
''' </summary>
Public Class cデータ_記録設定_経過記録 : Inherits cデータ_基本
    Public 項目名 As String
    Public 選択項目 As String
    Public 文例 As String
    Public 登録seq番号 As Integer
    Public 場所 As String

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
    Public Sub New()
        ' This uses the same constructor chaining as the icon class, bound to the progress-record
        ' table.
        Me.New(Nothing, "M_記録設定_経過記録")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

    End Sub
End Class
''' <summary>
''' 記録設定の選択項目
''' </summary>
Public Class cデータ_記録設定_選択項目 : Inherits cデータ_基本
    Public 項目名 As String
    ''' <summary>
    ''' This field is an Integer here, while the progress-record class declares its own 選択項目 as
    ''' String.
    ''' </summary>
    Public 選択項目 As Integer
    Public 値 As String
    Public 登録seq番号 As Integer
    Public 履歴情報 As Integer

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
    Public Sub New()
        ' This uses the same constructor chaining, bound to the selection-item table.
        Me.New(Nothing, "M_記録設定_選択項目")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

    End Sub
End Class
