''' <summary>
''' Passes a table, optional search and sort conditions and a cAdo to the base, with the leading
''' flag True.
''' </summary>
Public Class SelectAll : Inherits __SelectAdoObj
	Public Sub New(ByVal iテーブル名 As String, Optional ByVal iSQL検索条件 As String = "", Optional ByVal iSQLソート条件 As String = "", Optional ByVal i引継ぎAdoObj As cAdo = Nothing)
		MyBase.New(True, iテーブル名, iSQL検索条件, iSQLソート条件, i引継ぎAdoObj, "", False)
	End Sub
End Class
