''' <summary>
''' Passes a table and a required cAdo to the base, with the first flag False and the last True.
''' </summary>
Public Class SelectAppend : Inherits __SelectAdoObj
	Public Sub New(ByVal iテーブル名 As String, ByVal i引き継げAdoObj As cAdo)
		MyBase.New(False, iテーブル名, "", "", i引き継げAdoObj, "", True)
	End Sub
End Class
