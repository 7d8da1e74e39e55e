''' <summary>
''' Prints an assessment made with the 全社協ガイドライン. The base class gets the parent form, the user key,
''' the list of created assessments and the target. This class supplies the dialog, the list
''' entries, portrait orientation and the document name, and doPrint各計画書毎の印刷 passes the print cells
''' on to a 実行メソッド object. Create印刷Dialog must run before Dlg印刷ダイアログ_アセスメント is read, or the property
''' returns Nothing.
''' </summary>
Public Class c印刷_アセスメント_全社協ガイドライン
    Inherits Abstract印刷_アセスメント

    Public Sub New(ByVal ParentFom As System.Windows.Forms.Form, ByVal argFK_利用者 As String, ByVal argArray作成状況リスト As cデータ_基本(), ByVal argSelected作成状況リストIndex As Integer, ByVal argTargetデータ As cデータ_基本, ByVal argKeyOf関連データ As Integer)
        MyBase.New(ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ)
    End Sub
    Protected Overrides Function make作成状況リストcombodata(ByVal TargetData As cデータ_基本) As cComboData
        Dim tgtdata As cデータ_ガイドライン00_基準 = TryCast(TargetData, cデータ_ガイドライン00_基準)
        ' The text is the creation number padded to two digits by "0#" (3 becomes 03), then the
        ' ideographic space U+3000, then the date from 和暦YMD. The value is 登録seq番号 as a string.
        Return New cComboData(Format(tgtdata.作成番号, "0#") & ChrW(&H3000) & fc.d日付関係.和暦YMD(tgtdata.作成年月日, False), CType(tgtdata.登録seq番号, String))
    End Function

    Protected Overrides Sub Create印刷Dialog()
        m印刷ダイアログ = New Dlg印刷_アセスメント_全社協ガイドライン
    End Sub
    Private m印刷ダイアログ As Dlg印刷_アセスメント_全社協ガイドライン
    Protected Overrides ReadOnly Property Dlg印刷ダイアログ_アセスメント() As AbstractDlg印刷_アセスメント
        Get
            Return Me.m印刷ダイアログ
        End Get
    End Property
    Protected Overloads Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))
        ' PrintTargetData must be guideline assessment data, or CType throws InvalidCastException.
        ' mKeyOf関連データ is passed along to the print object.
        Dim v As Abstractデータ_アセスメント_ガイドライン = CType(Me.PrintTargetData, Abstractデータ_アセスメント_ガイドライン)
        Dim d As New c印刷_アセスメント_全社協ガイドライン_実行メソッド(v, Me.mKeyOf関連データ)
        Call d.PrintAt設定ダイアログあり(arg印刷データ)
    End Sub
    Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            Return en.印刷_方向.たて
        End Get
    End Property
    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "全社協ガイドライン"
        End Get
    End Property

End Class
