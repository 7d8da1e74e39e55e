''' <summary>
''' Prints a service plan's basic survey sheet in portrait orientation, building on the shared
''' plan-printing base class. The constructor passes the user key and target data to the base and
''' keeps an update key. At print time the target data is used if it is a survey sheet; otherwise a
''' sheet is loaded by that key. The sheet then fills the rows of print cells.
''' </summary>
Public Class c印刷_サービス計画_基本調査票
    Inherits Abstract印刷_計画書関連_基本

    Public Sub New(ByVal ParentFom As System.Windows.Forms.Form, _
                  ByVal argFK_利用者 As String, _
                  ByVal argTargetデータ As cデータ_サービス計画_基本調査票, ByVal arg更新キー As String)
        MyBase.New(ParentFom, argFK_利用者, argTargetデータ, 0)
        Me.m更新キー = arg更新キー
    End Sub

    Private m更新キー As String

    Protected Overrides ReadOnly Property Its印刷方向 As en.印刷_方向
        Get
            Return en.印刷_方向.たて
        End Get
    End Property


    Private m印刷ダイアログ As Dlg印刷_サービス計画_基本調査票
    Protected Overrides Sub Create印刷Dialog()
        m印刷ダイアログ = New Dlg印刷_サービス計画_基本調査票
    End Sub

    Protected Overrides ReadOnly Property Dlg印刷_計画書関連_基本 As AbstractDlg印刷_計画書関連_基本
        Get
            Return m印刷ダイアログ
        End Get
    End Property


    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell)))

        Dim body As cデータ_サービス計画_基本調査票

        If TypeOf Me.PrintTargetData Is cデータ_サービス計画_基本調査票 Then
            body = CType(Me.PrintTargetData, cデータ_サービス計画_基本調査票)
        Else
            body = New cデータ_サービス計画_基本調査票()
            ' A Nothing key becomes an empty string, and single quotes are doubled so the key
            ' stays a single SQL string literal in the filter.
            body.LoadData("", String.Format("更新キー = '{0}'", If(m更新キー, "").Replace("'", "''")), "")
        End If

        body.PrintKeikakusyo(arg印刷データ)
    End Sub

    Protected Overrides ReadOnly Property 印刷ドキュメント名 As String
        Get
            Return "基本調査票"
        End Get
    End Property
End Class
