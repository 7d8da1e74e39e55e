''' <summary>
''' Base of the guideline assessment pages (T_アセスメント_ガイドラインnn_*): every page row belongs to
''' one main row (cデータ_ガイドライン00_基準) through 登録seq番号 and prints its own page.
''' </summary>
Public MustInherit Class Abstractデータ_アセスメント_ガイドライン
    Inherits cデータ_基本

    Public FK_利用者 As String
    Public 氏名 As String
    Public 登録seq番号 As Integer

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' A page bound to its screen saves only its controls' columns; the client and assessment keys are columns too.
        If itemList Is Nothing Then Return
        ModifyList("FK_利用者")
        ModifyList("氏名")
        ModifyList("登録seq番号")
    End Sub

    Public MustOverride Sub Printガイドライン(ByRef pdList As List(Of c印刷_Cell), ByVal printWidth As Short, ByVal grayColor As System.Drawing.Color, ByVal arg基準データ As cデータ_ガイドライン00_基準, ByVal argデータ_認定調査 As cデータ_利用者情報_認定調査票)
End Class
