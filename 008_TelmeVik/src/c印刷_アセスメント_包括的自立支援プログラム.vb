''' <summary>
''' Two print classes for the program's assessment. The first turns each stored record into a combo
''' entry whose text is the two-digit creation number, a full-width space and the era-style date,
''' with the registration sequence number as its value; 作成番号 3 gives "03" and 12 gives "12". It
''' hands the selected record and its related-data key to the second class. That class takes the
''' home-care examination record from the given data when the type matches, or loads it by a quoted
''' sequence-number key, and prints it. Checklists 1 to 7 then print in that fixed order, each
''' reusing the given data or loading its own copy. Both classes print portrait under the same
''' document name.
''' </summary>
Public Class c印刷_アセスメント_包括的自立支援プログラム
  Inherits Abstract印刷_アセスメント

  Public Sub New(ByVal ParentFom As System.Windows.Forms.Form,
               ByVal argFK_利用者 As String,
               ByVal argArray作成状況リスト() As cデータ_基本,
               ByVal argSelected作成状況リストIndex As Integer,
               ByVal argTargetデータ As cデータ_基本,
               ByVal argKeyOf関連データ As Integer)

    MyBase.New(ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ)
  End Sub

  Protected Overrides Function make作成状況リストcombodata(ByVal TargetData As cデータ_基本) As cComboData
    Dim Data As cデータ_包括的自立支援プログラム_在宅の検討
    Data = CType(TargetData, cデータ_包括的自立支援プログラム_在宅の検討)
    Return New cComboData(Format(Data.作成番号, "0#") & "　" &
                          fc.d日付関係.和暦YMD(Data.作成年月日, False),
                         CStr(Data.登録seq番号))
  End Function

  Private m印刷ダイアログ As Dlg印刷_アセスメント_包括的自立支援プログラム
  Protected Overrides Sub Create印刷Dialog()
    m印刷ダイアログ = New Dlg印刷_アセスメント_包括的自立支援プログラム
  End Sub

  Protected Overrides ReadOnly Property Dlg印刷ダイアログ_アセスメント() As AbstractDlg印刷_アセスメント
    Get
      Return m印刷ダイアログ
    End Get
  End Property

  Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))
    Dim pnt As c印刷_アセスメント_包括的自立支援プログラム_実行メソッド
    Dim PrintData As Abstractデータ_アセスメント_包括的自立支援プログラム
    PrintData = DirectCast(Me.PrintTargetData, Abstractデータ_アセスメント_包括的自立支援プログラム)
    pnt = New c印刷_アセスメント_包括的自立支援プログラム_実行メソッド(PrintData, Me.mKeyOf関連データ)
    pnt.PrintAt設定ダイアログあり(arg印刷データ)
  End Sub

  Protected Overrides ReadOnly Property Its印刷方向 As en.印刷_方向
    Get
      Return en.印刷_方向.たて
    End Get
  End Property

  Protected Overrides ReadOnly Property 印刷ドキュメント名 As String
    Get
      Return "包括的自立支援プログラム"
    End Get
  End Property
End Class


Public Class c印刷_アセスメント_包括的自立支援プログラム_実行メソッド
  Inherits Abstract印刷

  Private mデータ_基本 As Abstractデータ_アセスメント_包括的自立支援プログラム
  Private m登録seq番号 As Integer

  Public Sub New(ByVal argデータ_基本 As Abstractデータ_アセスメント_包括的自立支援プログラム,
                 ByVal arg登録seq番号 As Integer)
    mデータ_基本 = argデータ_基本
    m登録seq番号 = arg登録seq番号
  End Sub

  Public Sub PrintAt設定ダイアログあり(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))
    Me.doPrint各計画書毎の印刷(arg印刷データ)
  End Sub

  Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))
    Dim KyotakuData As cデータ_包括的自立支援プログラム_在宅の検討
    Dim KiyhonKey As String
    KiyhonKey = String.Format("[登録seq番号] = '{0}'", Me.m登録seq番号)
    KyotakuData = New cデータ_包括的自立支援プログラム_在宅の検討
    If TypeOf mデータ_基本 Is cデータ_包括的自立支援プログラム_在宅の検討 Then
      KyotakuData = DirectCast(mデータ_基本, cデータ_包括的自立支援プログラム_在宅の検討)
    Else
      KyotakuData = New cデータ_包括的自立支援プログラム_在宅の検討
      KyotakuData.LoadData(c包括的自立支援プログラム_在宅の検討.DB_TBL_NAME, KiyhonKey, "")
    End If

    KyotakuData.PrintKeikakusyo(m印刷処理.PrintableSize.Width, Nothing)
    Print包括的自立支援データ(Of cデータ_包括的自立支援プログラム_ケアチェック表1)(mデータ_基本, KiyhonKey, KyotakuData)
    Print包括的自立支援データ(Of cデータ_包括的自立支援プログラム_ケアチェック表2)(mデータ_基本, KiyhonKey, KyotakuData)
    Print包括的自立支援データ(Of cデータ_包括的自立支援プログラム_ケアチェック表3)(mデータ_基本, KiyhonKey, KyotakuData)
    Print包括的自立支援データ(Of cデータ_包括的自立支援プログラム_ケアチェック表4)(mデータ_基本, KiyhonKey, KyotakuData)
    Print包括的自立支援データ(Of cデータ_包括的自立支援プログラム_ケアチェック表5)(mデータ_基本, KiyhonKey, KyotakuData)
    Print包括的自立支援データ(Of cデータ_包括的自立支援プログラム_ケアチェック表6)(mデータ_基本, KiyhonKey, KyotakuData)
    Print包括的自立支援データ(Of cデータ_包括的自立支援プログラム_ケアチェック表7)(mデータ_基本, KiyhonKey, KyotakuData)
  End Sub

  Private Sub Print包括的自立支援データ(Of T As New)(ByVal argデータ As Abstractデータ_アセスメント_包括的自立支援プログラム,
                                           ByVal KeyString As String,
                                           ByVal arg基準データ As cデータ_包括的自立支援プログラム_在宅の検討)
    Dim data As T
    If TypeOf DirectCast(argデータ, Object) Is T Then
      data = DirectCast(DirectCast(argデータ, Object), T)
    Else
      data = New T
      DirectCast(DirectCast(data, Object), Abstractデータ_アセスメント_包括的自立支援プログラム).LoadData("", KeyString, "")
    End If
    DirectCast(DirectCast(data, Object), Abstractデータ_アセスメント_包括的自立支援プログラム).PrintKeikakusyo(m印刷処理.PrintableSize.Width, arg基準データ)
  End Sub

  Protected Overrides ReadOnly Property Its印刷方向 As en.印刷_方向
    Get
      Return en.印刷_方向.たて
    End Get
  End Property
  Protected Overrides ReadOnly Property 印刷ドキュメント名 As String
    Get
      Return "包括的自立支援プログラム"
    End Get
  End Property
End Class
