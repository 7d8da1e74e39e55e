''' <summary>
''' Shared base for the program's assessment data records: holds the user key, user name and
''' registration sequence number, passes five column names to ModifyList at construction, and leaves
''' page printing to each subclass.
''' </summary>
Public MustInherit Class Abstractデータ_アセスメント_包括的自立支援プログラム
  Inherits cデータ_基本

  Public FK_利用者 As String
  Public 利用者氏名 As String
  Public 登録seq番号 As Integer

  Public MustOverride Sub PrintKeikakusyo(ByVal printWidth As Integer, ByVal KihonData As cデータ_包括的自立支援プログラム_在宅の検討)

  Public Sub New(ByVal itemList As System.Collections.Generic.List(Of cItemData), ByVal tblName As String)
    MyBase.New(itemList, tblName)
    Me.ModifyList("FK_利用者")
    Me.ModifyList("利用者氏名")
    Me.ModifyList("登録seq番号")
    Me.ModifyList("作成番号")
    Me.ModifyList("作成年月日")
  End Sub
End Class
