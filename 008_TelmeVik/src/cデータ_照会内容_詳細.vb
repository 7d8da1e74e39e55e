''' <summary>
''' 照会内容
''' </summary>
Public Class cデータ_照会内容_詳細
   Inherits cデータ_基本
   Implements Iデータ_複数行入力クラス

   ''' <summary>
   ''' Plan-base key, user key, name and both sequence numbers are registered by the constructor as
   ''' items that must be supplied on INSERT, so a row cannot be inserted while any of them is
   ''' empty.
   ''' </summary>
   Public FK_計画_基準 As Int32
   Public FK_利用者 As String
   Public 基本seq番号 As Integer
   Public 詳細seq番号 As Integer

   Public 姓名 As String
   Public 照会先 As String
   Public 照会年月日ver3 As String
   Public 照会内容 As String

   Public 回答者氏名 As String
   Public 回答年月日ver3 As String
   Public 回答内容 As String

   ''' <summary>
   ''' Plain stored value kept in mGet照会年月日, apart from the 照会年月日ver3 field; nothing here converts
   ''' between the two.
   ''' </summary>
   Public Property Get照会年月日() As String
      Get
         Return mGet照会年月日
      End Get
      Set(ByVal Value As String)
         mGet照会年月日 = Value
      End Set
   End Property
   Private mGet照会年月日 As String

   Public Property Get回答年月日() As String
      Get
         Return mGet回答年月日
      End Get
      Set(ByVal Value As String)
         mGet回答年月日 = Value
      End Set
   End Property
   Private mGet回答年月日 As String


   Public Overrides Function GetDataClassType() As System.Type
      Return (Me.GetType)
   End Function

   ''' <summary>
   ''' The parameterless form passes no item list and fixes the detail table name, so rows built
   ''' this way map only to that table.
   ''' </summary>
   Public Sub New()
      Me.New(Nothing, "T_サービス計画_居宅_照会内容_02詳細")
   End Sub

   '参照系
   Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
      MyBase.New(itemList, tblName)
      'INSERT時必須かつ主キー以外の項目
      Me.ModifyList("FK_計画_基準")
      Me.ModifyList("FK_利用者")
      Me.ModifyList("姓名")
      Me.ModifyList("基本seq番号")
      Me.ModifyList("詳細seq番号")
   End Sub

   ''' <summary>
   ''' The display sort number is the detail sequence number itself, so reordering rows in a
   ''' multi-row input rewrites 詳細seq番号 and with it the stored row order.
   ''' </summary>
   Public Property 表示用ソート番号() As Integer Implements Iデータ_複数行入力クラス.表示用ソート番号
      Get
         Return (Me.詳細seq番号)
      End Get
      Set(ByVal value As Integer)
         Me.詳細seq番号 = (value)
      End Set
   End Property
End Class
