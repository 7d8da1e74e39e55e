''' <summary>
''' Screen controller for the home-care examination assessment, the record the checklist screens
''' print against. Its constructor registers the page buttons, wires handlers, publishes the form to
''' Run, and builds one control list shared by the context menu and the data object. bcInitCombo
''' skips combos without a Tag, and after the base setup it refills any combo whose Tag contains
''' either period key with blank, 週, 月 and 年. New-record setup stamps the date and the selected
''' user's key and cached name, the copy flag is carried over after the new button, and after a copy
''' the date is reset to NewDate. 利用者リスト更新 writes the latest creation number and date to the user
''' list before the base refresh.
''' </summary>
Public Class c包括的自立支援プログラム_在宅の検討
  Inherits Abstractアセスメント_包括的自立支援プログラム

  Private WithEvents クライアントForm As f包括的自立支援プログラム_在宅の検討 = New f包括的自立支援プログラム_在宅の検討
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


  Public Const DB_TBL_NAME As String = "T_アセスメント_包括的自立支援_在宅医療の検討"
  Private mData As cデータ_包括的自立支援プログラム_在宅の検討

  Public Sub New()
    MyBase.New()

    Me.m無視するコントロール = New Control() {Me.画面_My_Pagebuttons}
    Me.AddHandler_Sub()
    Run.クライアントForm = Me.クライアントForm
    Run.クライアントFormLoadCompeted = True

    Dim itemList = Me.CreateControlList()
    SetContextMenu(DB_TBL_NAME, itemList, "")
    mData = New cデータ_包括的自立支援プログラム_在宅の検討(itemList, DB_TBL_NAME)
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

    If combo Is Nothing OrElse
        combo.Tag Is Nothing Then Exit Sub
    Dim Tag2buf As String

    Dim com_name As String
    Dim data As String()
    Tag2buf = CStr(combo.Tag)
    com_name = combo.Name
    data = Nothing
    With combo
      If InStr(Tag2buf, "面会の頻度_期間", CompareMethod.Binary) > 0 Or
          InStr(Tag2buf, "外出外泊_期間", CompareMethod.Binary) > 0 Then
        .Items.Clear()
        .Items.Add(New cComboData("", ""))
        .Items.Add(New cComboData("週", "週"))
        .Items.Add(New cComboData("月", "月"))
        .Items.Add(New cComboData("年", "年"))
      End If
    End With
  End Sub

  Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
    MyBase.InvokeEnabledControls(itemList, isEnabled)
  End Sub


  Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As Date, ByVal NewK1Data As cデータ_計画書_計画書1, ByVal NewService As String, ByVal Newひな型 As cデータ_日常業務_日誌_基本)
    Me.mData.作成年月日 = NewDate
    Me.mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
    Me.mData.利用者氏名 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei
  End Sub
  Public Overrides Sub Invoke新規ボタンクリック後の処理()
    MyBase.Invoke新規ボタンクリック後の処理()
    Me.mData.IsRunning複写処理 = Me.Is複写
  End Sub
  Public Overrides Sub 新規作成のデータ複写後の処理()
    MyBase.新規作成時の処理()
    Me.mData.作成年月日 = Me.NewDate
  End Sub

  Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
    Return en.XXリスト表示.利用者情報リスト
  End Function

  Public Overrides Sub 利用者リスト更新()
    利用者個人_計画書作成日_update(DB_TBL_NAME, "作成番号",
            "包括的自立支援プログラム_最新作成番号",
            "作成年月日", "包括的自立支援プログラム_最終更新日", False, "", Nothing)
    MyBase.利用者リスト更新()
  End Sub

End Class
