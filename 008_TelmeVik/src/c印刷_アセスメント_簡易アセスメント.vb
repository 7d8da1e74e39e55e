''' <summary>
''' Prints a simple assessment record through the assessment print base class. The constructor
''' passes the parent form, user key, record list, selected index, target record and related key
''' straight to the base. This class supplies the combo label for each record, creates the dialog,
''' and fixes portrait orientation and the document name. When printing, it wraps PrintTargetData in
''' the executor class below, which hands the cell rows to the record's PrintKeikakusyo.
''' </summary>
Public Class c印刷_アセスメント_簡易アセスメント
    Inherits Abstract印刷_アセスメント

    Public Sub New(ByVal ParentFom As System.Windows.Forms.Form _
               , ByVal argFK_利用者 As String _
               , ByVal argArray作成状況リスト As cデータ_基本() _
               , ByVal argSelected作成状況リストIndex As Integer _
               , ByVal argTargetデータ As cデータ_基本 _
               , ByVal argKeyOf関連データ As Integer _
               )
        MyBase.New(ParentFom, argFK_利用者, argArray作成状況リスト, argSelected作成状況リストIndex, argTargetデータ, argKeyOf関連データ)
    End Sub
    Protected Overrides Function make作成状況リストcombodata(ByVal TargetData As cデータ_基本) As cComboData
        With CType(TargetData, cデータ_簡易アセスメント)
            ' The label is the creation number padded to two digits, a full-width space, then the
            ' Japanese-era date; for example, 作成番号 3 gives "03" plus the date. The value is
            ' 登録seq番号, whereas the screen list uses 更新キー.
            Return New cComboData(Format(.作成番号, "0#") & "　" & fc.d日付関係.和暦YMD(.作成年月日, False), .登録seq番号)
        End With
    End Function

    Protected Overrides Sub Create印刷Dialog()
        m印刷ダイアログ = New Dlg印刷_アセスメント_簡易アセスメント()
    End Sub

    Private m印刷ダイアログ As Dlg印刷_アセスメント_簡易アセスメント
    ''' <summary>
    ''' This returns Nothing until Create印刷Dialog has run.
    ''' </summary>
    Protected Overrides ReadOnly Property Dlg印刷ダイアログ_アセスメント() As AbstractDlg印刷_アセスメント
        Get
            Return m印刷ダイアログ
        End Get
    End Property

    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))
        ' PrintTargetData must be a cデータ_簡易アセスメント, or CType throws InvalidCastException.
        Dim p印刷 As New c印刷_アセスメント_簡易アセスメント_実行メソッド(CType(PrintTargetData, cデータ_簡易アセスメント))
        p印刷.PrintAt設定ダイアログあり(arg印刷データ)
    End Sub

    Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            Return en.印刷_方向.たて
        End Get
    End Property

    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "簡易アセスメント"
        End Get
    End Property

End Class

''' <summary>
''' Forwards cell rows to the wrapped record. It is used by the dialog path above and directly by
''' the screen's InvokePrintData through DoPrint.
''' </summary>
Public Class c印刷_アセスメント_簡易アセスメント_実行メソッド
    Inherits Abstract印刷

    Private mデータ_簡易アセスメント As cデータ_簡易アセスメント

    Sub New(ByVal argデータ_簡易アセスメント As cデータ_簡易アセスメント)
        mデータ_簡易アセスメント = argデータ_簡易アセスメント
    End Sub

    Public Sub PrintAt設定ダイアログあり(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))
        doPrint各計画書毎の印刷(arg印刷データ)
    End Sub

    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))
        Me.mデータ_簡易アセスメント.PrintKeikakusyo(arg印刷データ)
    End Sub


    Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            Return en.印刷_方向.たて
        End Get
    End Property

    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "簡易アセスメント"
        End Get
    End Property
End Class
