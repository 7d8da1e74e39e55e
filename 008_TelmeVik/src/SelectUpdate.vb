''' <summary>
''' Passes a table, an optional search condition and a cAdo to the base, with both flags False and
''' no sort.
''' </summary>
Public Class SelectUpdate : Inherits __SelectAdoObj
	Public Sub New(ByVal iテーブル名 As String, Optional ByVal iSQL検索条件 As String = "", Optional ByVal i引継ぎAdoObj As cAdo = Nothing)
		MyBase.New(False, iテーブル名, iSQL検索条件, "", i引継ぎAdoObj, "", False)
	End Sub
End Class
