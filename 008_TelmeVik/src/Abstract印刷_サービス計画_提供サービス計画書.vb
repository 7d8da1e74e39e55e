''' <summary>
''' Prints a provided-service plan document in portrait orientation. A subclass supplies the dialog
''' and the base-info data instance. The dialog step copies two checkbox states into fields. The
''' print step then loads the base info and, only when the user-status checkbox was set, the
''' user-status record. Both are rendered into one list of cells, which is appended as a single
''' entry of the output.
''' </summary>
Public MustInherit Class Abstract印刷_サービス計画_提供サービス計画書
  Inherits Abstract印刷_計画書関連_作成リストあり_サービス計画書系

  Protected MustOverride ReadOnly Property Dlg印刷_提供サービス計画() As AbstractDlg印刷_サービス計画_提供サービス計画書
  Protected MustOverride Function Create印刷用_データ_基本情報インスタンス() As Abstractデータ_提供サービス計画書_基本情報v5

  Public Sub New(ByVal ParentFom As Form, ByVal argFK_利用者 As String,
                 ByVal argArray作成状況リスト() As cデータ_基本, ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer, ByVal argサービス種類 As en.サービス種類)
    MyBase.New("計画書作成日を選択", ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ)
    mサービス種類 = argサービス種類
  End Sub
  'コンストラクタ


  Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
    Get
      Return en.印刷_方向.たて
    End Get
  End Property

  Protected Overrides ReadOnly Property Dlg印刷ダイアログ_作成リストあり_サービス計画書系() As AbstractDlg印刷_計画書関連_作成リストあり_サービス計画書系
    Get
      Return Me.Dlg印刷_提供サービス計画
    End Get
  End Property

  Protected ReadOnly Property データ_基本情報() As Abstractデータ_提供サービス計画書_基本情報v5
    Get
      Return mデータ_基本情報
    End Get
  End Property
  Protected ReadOnly Property データ_利用者状況記録() As cデータ_提供サービス計画書_利用者状況記録1v5
    Get
      Return mデータ_利用者状況記録
    End Get
  End Property
  Protected ReadOnly Property サービス種類() As en.サービス種類
    Get
      Return mサービス種類
    End Get
  End Property

  Protected ReadOnly Property Is題名に介護予防をつける() As Boolean
    Get
      Return mIs題名に介護予防をつける
    End Get
  End Property

  Private mデータ_基本情報 As Abstractデータ_提供サービス計画書_基本情報v5
  Private mデータ_利用者状況記録 As cデータ_提供サービス計画書_利用者状況記録1v5
  Private mサービス種類 As en.サービス種類
  Private mIs題名に介護予防をつける As Boolean

  Private mIs印刷対象_利用者状況記録 As Boolean


  Protected Overrides Sub doPrint各計画書毎の印刷(arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))

    Dim Temp印刷データ As New System.Collections.Generic.List(Of c印刷_Cell)
    ' Width comes from the printable area and is handed to both the header and body renderers, so
    ' they lay out to the same width.
    Dim W幅 As Integer = m印刷処理.PrintableSize.Width
    Dim Y位置 As Integer = 0

    ' Target data that is already base info is reused as is. Otherwise a subclass instance is
    ' loaded filtered by [PK_計画基準] equal to mKeyOf関連データ.
    If TypeOf Me.PrintTargetData Is Abstractデータ_提供サービス計画書_基本情報v5 Then
      mデータ_基本情報 = CType(Me.PrintTargetData, Abstractデータ_提供サービス計画書_基本情報v5)
    Else
      mデータ_基本情報 = Me.Create印刷用_データ_基本情報インスタンス()
      mデータ_基本情報.LoadData("", String.Format("[PK_計画基準] = {0}", Me.mKeyOf関連データ), "")
    End If

    ' When the user-status checkbox was unchecked, nothing is added to arg印刷データ.
    If mIs印刷対象_利用者状況記録 = True Then

      If TypeOf Me.PrintTargetData Is cデータ_提供サービス計画書_利用者状況記録1v5 Then
        mデータ_利用者状況記録 = CType(Me.PrintTargetData, cデータ_提供サービス計画書_利用者状況記録1v5)
      Else
        mデータ_利用者状況記録 = New cデータ_提供サービス計画書_利用者状況記録1v5
        ' The record is looked up through [FK_計画基準] with the same key used for base info, tying it
        ' to that plan.
        mデータ_利用者状況記録.LoadData("", String.Format("[FK_計画基準] = {0}", Me.mKeyOf関連データ), "")
      End If

      ' Header and body write into the same Temp印刷データ list, which becomes one entry of arg印刷データ.
      mデータ_基本情報.PrintKeikakusyoHeader(W幅, Temp印刷データ, Y位置, "利用者状況記録", False)

      mデータ_利用者状況記録.PrintKeikakusyo(mデータ_基本情報, W幅, Temp印刷データ, Y位置, False, False)

      arg印刷データ.Add(Temp印刷データ)

    End If

  End Sub

  Protected Overrides Sub InvokeLoad時Controlセット()
    MyBase.InvokeLoad時Controlセット()
  End Sub

  Protected Overrides Sub InvokeDlg印刷Screen2Field()
    MyBase.InvokeDlg印刷Screen2Field()

    With Me.Dlg印刷_提供サービス計画

      mIs印刷対象_利用者状況記録 = .chk利用者状況.Checked

      ' Stored here but only exposed through Is題名に介護予防をつける for subclasses.
      mIs題名に介護予防をつける = .chk介護予防.Checked

    End With

  End Sub

  Protected Overrides Function make作成状況リストcombodata(ByVal TargetData As cデータ_基本) As cComboData
    Dim GD = CType(TargetData, Abstractデータ_提供サービス計画書_基本情報v5)
    ' Example: 計画書番号 3 formats with "0#" as "03", followed by a full-width space and the
    ' Japanese-era date. The value is PK_計画基準 as a string.
    Return New cComboData(Format(GD.計画書番号, "0#") & "　" & fc.d日付関係.和暦YMD(GD.計画基準日, False), CStr(GD.PK_計画基準))
  End Function

  Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
    Get
      Return "提供サービス計画書"
    End Get
  End Property

End Class
