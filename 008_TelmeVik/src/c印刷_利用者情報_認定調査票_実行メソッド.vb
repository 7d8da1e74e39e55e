''' <summary>
''' Prints the document named 認定調査票 in the portrait (たて) orientation through Abstract印刷's print
''' routine. The constructor keeps the data object, and the base class calls doPrint各計画書毎の印刷, which
''' passes its grid of c印刷_Cell rows to that object's PrintData to fill.
''' </summary>
Public Class c印刷_利用者情報_認定調査票_実行メソッド
    Inherits Abstract印刷
    Implements I印刷_計画書系_基本
    Private mデータ_認定調査票 As cデータ_利用者情報_認定調査票

    Public Sub New(ByVal argデータ_認定調査 As cデータ_利用者情報_認定調査票)
        MyBase.New()
        ' This reference is dereferenced when printing, so it must not be Nothing.
        mデータ_認定調査票 = argデータ_認定調査
    End Sub
    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell))) '=========================================================
        mデータ_認定調査票.PrintData(arg印刷データ)
    End Sub
    Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            Return en.印刷_方向.たて
        End Get
    End Property
    Protected Overrides ReadOnly Property 印刷ドキュメント名() As String
        Get
            Return "認定調査票"
        End Get
    End Property
    ''' <summary>
    ''' Shadows the base DoPrint to satisfy the interface, forwarding to the base print routine.
    ''' </summary>
    Public Shadows Sub DoPrint() Implements I印刷_計画書系_基本.DoPrint '=========================================================
        MyBase.DoPrint()
    End Sub
    Public Event Loaded印刷ダイアログ As I印刷_計画書系_基本.Loaded印刷ダイアログEventHandler Implements I印刷_計画書系_基本.Loaded印刷ダイアログ
End Class
