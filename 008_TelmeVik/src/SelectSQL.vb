''' <summary>
''' Both constructors call the base with the leading flag True; one sends Nothing as the table and
''' the whole SQL statement where search conditions go, the other adds a field definition.
''' </summary>
Public Class SelectSQL : Inherits __SelectAdoObj
	Public Sub New(ByVal iSQLステートメント As String, Optional ByVal i引継ぎAdoObj As cAdo = Nothing)
		MyBase.New(True, Nothing, iSQLステートメント, "", i引継ぎAdoObj, "", False)
	End Sub
	Public Sub New(ByVal iテーブル名 As String, ByVal iSQLフィールド定義 As String, Optional ByVal iSQL検索条件 As String = "", Optional ByVal iSQLソート条件 As String = "", Optional ByVal i引継ぎAdoObj As cAdo = Nothing)
		MyBase.New(True, iテーブル名, iSQL検索条件, iSQLソート条件, i引継ぎAdoObj, iSQLフィールド定義, False)
	End Sub
End Class
