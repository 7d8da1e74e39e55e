''' <summary>
''' Prints the hospital or clinic version of the home-care management plan and the documents that go
''' with it. It creates its own print dialog and fills the dialog's date combo with the shared month
''' builder in c療養管理_在宅医療計画書. It supplies the consent-field wording and settings to the base class.
''' Its print routine then prints up to three documents, depending on which dialog check boxes are
''' ticked.
''' </summary>
Public Class c印刷_居宅療養管理指導計画書_病院診療所
  Inherits Abstract印刷_居宅療養管理指導計画書

  Private m印刷ダイアログ As Dlg印刷_居宅療養管理指導計画書_病院診療所

  Public Sub New( _
                  ByVal ParentFom As Form, _
                  ByVal argFK_利用者 As String, _
                  ByVal argArray作成状況リスト() As Iデータ_居宅療養管理指導計画書, _
                  ByVal argSelected作成状況リストIndex As Integer, _
                  ByVal argTargetデータ As cデータ_基本, _
                  ByVal argKeyOf関連データ As Integer _
                )
    MyBase.New(ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ)
  End Sub

  ''' <summary>
  ''' Fills the dialog's own cmb対象帳票作成日 from the base's status list; the passed TargetCombo is not
  ''' touched, so the dialog must already exist when this runs.
  ''' </summary>
  Protected Overrides Sub AddItemsTo作成対象帳票ComboList(ByVal TargetCombo As System.Windows.Forms.ComboBox)
    c療養管理_在宅医療計画書. _
    利用者リスト_make基準年月コンボ(居宅療養管理指導計画書_作成状況リスト, m印刷ダイアログ.cmb対象帳票作成日, Nothing)
  End Sub

  Protected Overrides Sub Create印刷Dialog()
    m印刷ダイアログ = New Dlg印刷_居宅療養管理指導計画書_病院診療所
  End Sub
  Protected Overrides Property 初期値情報_利用者同意欄文章() As String
    Get
      ' The consent wording is read from and written to the cached initial-value settings, so a
      ' change here is seen by every later user of mCashManager.m初期値情報.
      Return mCashManager.m初期値情報.居宅療養管理指導計画書_利用者同意欄文章
    End Get
    Set(ByVal value As String)
      mCashManager.m初期値情報.居宅療養管理指導計画書_利用者同意欄文章 = value
    End Set
  End Property
  Protected Overrides ReadOnly Property 利用者同意欄文章_フィールド名() As String
    Get
      Return "居宅療養管理指導計画書_利用者同意欄文章"
    End Get
  End Property
  Protected Overrides ReadOnly Property 利用者同意欄文章_未設定時文字列() As String
    Get
      Return "上記、訪問診療計画の内容について説明を受け、居宅での療養を行っていただくことに同意いたします。"
    End Get
  End Property
  Protected Overrides Sub doPrint各計画書毎の印刷(arg印刷データ As List(Of List(Of c印刷_Cell)))
    Dim 現在の行 As Integer
    Dim 帳票データ As cデータ_療養管理_在宅医療計画書
    ' The plan data is reused when the print target already is a plan; otherwise it is loaded by
    ' matching [PK_計画基準] against the related-data key given to the constructor.
    If TypeOf PrintTargetData Is cデータ_療養管理_在宅医療計画書 Then
      帳票データ = PrintTargetData
    Else
      帳票データ = New cデータ_療養管理_在宅医療計画書
      帳票データ.LoadData("", String.Format("[PK_計画基準] = '{0}'", mKeyOf関連データ), "")
    End If

    現在の行 = m印刷処理.PrintableSize.Width
    Dim str_PK基準 As String
    str_PK基準 = String.Format("[PK_計画基準] = '{0}'", 帳票データ.PK_計画基準)
    With m印刷ダイアログ
      If .chk日常生活自立度説明書.Checked Then
        帳票データ.Print説明書(現在の行)
      End If
      ' Prints the plan once with Is事業所控 False. When the ini setting for the office copy is
      ' non-empty, it prints a second copy with Is事業所控 True.
      If .chk在宅医療計画書.Checked Then
        帳票データ.Is事業所控 = False
        帳票データ.PrintKeikakusyo(現在の行)
        If PropIni.計画書_療養管理指導_控印刷 <> "" Then
          帳票データ.Is事業所控 = True
          帳票データ.PrintKeikakusyo(現在の行)
        End If
      End If
      If .chk診療情報提供書.Checked Then
        Dim 帳票DATA_診療情報提供書 As cデータ_療養管理_支援向け診療情報提供書
        ' The referral letter is resolved the same way as the plan: it uses the print target if it
        ' has that type, else it loads by the related key.
        If TypeOf PrintTargetData Is cデータ_療養管理_支援向け診療情報提供書 Then
          帳票DATA_診療情報提供書 = PrintTargetData
        Else
          帳票DATA_診療情報提供書 = New cデータ_療養管理_支援向け診療情報提供書
          帳票DATA_診療情報提供書.LoadData("", String.Format("[PK_計画基準] = '{0}'", mKeyOf関連データ), "")
        End If
        帳票DATA_診療情報提供書.PrintKeikakusyo(現在の行)
      End If
    End With
  End Sub
  Protected Overrides ReadOnly Property Its印刷ダイアログ() As AbstractDlg印刷_居宅療養管理指導計画書
    Get
      Return m印刷ダイアログ
    End Get
  End Property

  Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
    Get
      Return "居宅療養管理指導計画書"
    End Get
  End Property

  Protected Overrides ReadOnly Property 控印刷CheckBoxキャプション() As String
    Get
      Return "在宅医療"
    End Get
  End Property

  Protected Overrides Function make作成状況リストcombodata(ByVal TargetData As cデータ_基本) As cComboData
    Return Nothing
  End Function
End Class
