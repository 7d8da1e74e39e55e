' Screen controller for care checklist 7: it owns its form, builds its data object from the form's
' controls, and prints the record. Construction order matters: the form exists from field
' initialization, the page buttons are registered before handlers are wired, and one control list
' feeds both the context menu and the data object. Printing loads the home-care examination record
' by registration sequence number and passes it to the checklist's own page layout.
Option Strict On

Imports fc.fcCtrlLib.fcDate

Public Class c包括的自立支援プログラム_ケアチェック表7
  Inherits Abstractアセスメント_包括的自立支援プログラム

  ''' <summary>
  ''' After クライアントForm_Nothing runs, the screen properties below dereference Nothing, so they must
  ''' not be read again.
  ''' </summary>
  Private WithEvents クライアントForm As f包括的自立支援プログラム_ケアチェック表7 = New f包括的自立支援プログラム_ケアチェック表7
  Public Overrides Sub クライアントForm_Nothing()
    クライアントForm = Nothing
  End Sub

  Public Overrides ReadOnly Property 画面_My_Form() As System.Windows.Forms.Form
    Get
      Return クライアントForm
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_My_利用者パネル() As My利用者パネル
    Get
      Return クライアントForm.My利用者パネル1
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_My_DataSelectList() As ComboBox
    Get
      Return クライアントForm.cmbアセスメント作成日
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_My_Pagebuttons() As My包括的自立支援プログラムPageButton
    Get
      Return クライアントForm.My包括的自立支援プログラムPageButton1
    End Get
  End Property

  Public Const DB_TBL_NAME As String = "T_アセスメント_包括的自立支援_チェック7"
  Private mData As cデータ_包括的自立支援プログラム_ケアチェック表7

  Public Sub New()
    MyBase.New()

    Me.m無視するコントロール = New Control() {Me.画面_My_Pagebuttons}
    Me.AddHandler_Sub()
    Run.クライアントForm = Me.クライアントForm
    Run.クライアントFormLoadCompeted = True


    Dim itemList = Me.CreateControlList()
    SetContextMenu(DB_TBL_NAME, itemList, "")
    mData = New cデータ_包括的自立支援プログラム_ケアチェック表7(itemList, DB_TBL_NAME)
  End Sub

  Public Overrides ReadOnly Property PropData() As cデータ_基本
    Get
      Return Me.mData
    End Get
  End Property

  Public Overrides Sub AddHandler_Sub()
    MyBase.AddHandler_Sub()
  End Sub

  Public Overrides Function InvokeClearData() As Boolean
    Return MyBase.InvokeClearData()
  End Function
  Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
    MyBase.bcInitCombo(combo)
  End Sub

  Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
    MyBase.InvokeEnabledControls(itemList, isEnabled)

  End Sub

  Public Overrides Function InvokePrintData() As Boolean
    Dim PV As New c印刷プレビュー(en.印刷_方向.たて, "包括的自立支援プログラム")
    m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

    Dim KiyhonKey As String
    Dim RetBool As Boolean

    Dim 在宅の検討 As New cデータ_包括的自立支援プログラム_在宅の検討
    ' For 登録seq番号 5 the filter is 登録Seq番号 = 5, with no quotes around the number.
    KiyhonKey = String.Format("登録Seq番号 = {0}", Me.mData.登録seq番号)
    在宅の検討.LoadData(c包括的自立支援プログラム_在宅の検討.DB_TBL_NAME, KiyhonKey, "")
    mData.PrintKeikakusyo(m印刷処理.PrintableSize.Width, 在宅の検討)
    ' Shows entries 0 through Count - 1 of the list reset above; with three entries that is 0 to
    ' 2.
    PV.Show(0, m印刷処理.PrintDataListOfList.Count - 1)

    Return RetBool
  End Function

  Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
    Return en.XXリスト表示.利用者情報リスト
  End Function
End Class
