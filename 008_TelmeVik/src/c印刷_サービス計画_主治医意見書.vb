''' <summary>
''' Prints one record in portrait under the document name 主治医意見書, with an empty Dlg印刷_サービス計画_主治医意見書
''' as its dialog.
''' </summary>
Public Class c印刷_サービス計画_主治医意見書
  Inherits Abstract印刷_計画書関連_基本

  Public Sub New( _
    ByVal ParentFom As Form _
  , ByVal argFK_利用者 As String _
  , ByVal argTargetデータ As cデータ_主治医意見書 _
  , ByVal argKeyOf関連データ As Integer _
  )
    ' All four arguments go unchanged to the base class.
    MyBase.New(ParentFom, argFK_利用者, argTargetデータ, argKeyOf関連データ)
  End Sub

  Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
    Get
      Return en.印刷_方向.たて
    End Get
  End Property

  Private m印刷ダイアログ As Dlg印刷_サービス計画_主治医意見書

  Protected Overrides Sub Create印刷Dialog()
    m印刷ダイアログ = New Dlg印刷_サービス計画_主治医意見書()
  End Sub


  Protected Overrides ReadOnly Property Dlg印刷_計画書関連_基本() As AbstractDlg印刷_計画書関連_基本
    Get
      Return m印刷ダイアログ
    End Get
  End Property

  Protected Overrides Sub doPrint各計画書毎の印刷( _
    ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)) _
  )
    ' The target is printed as is when it is already a cデータ_主治医意見書. Otherwise a record whose
    ' FK_計画基準 equals mKeyOf関連データ is loaded and printed; that key is an Integer, so it goes into
    ' the filter without quotes.
    Dim printData As cデータ_主治医意見書 = Nothing
    If TypeOf Me.PrintTargetData Is cデータ_主治医意見書 Then
      printData = CType(Me.PrintTargetData, cデータ_主治医意見書)
    Else
      printData = New cデータ_主治医意見書()
      printData.LoadData("", "[FK_計画基準] = " & Me.mKeyOf関連データ, "")
    End If
    printData.Print(arg印刷データ)
  End Sub

  Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
    Get
      Return "主治医意見書"
    End Get
  End Property

End Class
