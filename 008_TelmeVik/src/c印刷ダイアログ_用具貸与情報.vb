' Drives the print-options dialog for the rental-equipment list. The constructor creates the
' dialog form, moves the current client form into Run.SaveクライアントForm, makes the dialog the current
' one, and wires its OK and Cancel buttons. OK copies the chosen sort order and the per-provider
' checkbox into shared fields on c印刷_用具貸与情報, sets the dialog result to OK, then takes the same
' path as Cancel. That path closes the form, puts mSave利用者Key back as the selected user key, and
' reports the dialog closed.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class c印刷ダイアログ_用具貸与情報
    Inherits c画面_基本
    Public WithEvents クライアントForm As Dlg印刷_用具貸与情報  'クライアント(画面)への参照
    Public mData As c印刷_用具貸与情報

    Private mSave利用者Key As String

#Region "bc初期処理 親クラスの仮想関数           ---------------------------------------------------"
    Sub New()
        mIs初期化中 = True
        クライアントForm = New Dlg印刷_用具貸与情報
        With クライアントForm
        End With
        ' The previous client form is kept before the dialog becomes the current one.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        AddHandler_Sub()
        Dim controlList As List(Of cItemData) = CreateControlList()

        mData = New c印刷_用具貸与情報
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Me.mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function

    ''' <summary>
    ''' Performs no field checks. It always records an OK result and accepts.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

        With mData
        End With

        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        Return True
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub
    Public Overrides Sub クライアントForm_Myプログラム開始()

        With クライアントForm
            InitContorols()
        End With
    End Sub
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick
            AddHandler .OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick
        End With
    End Sub
#End Region

    ''' <summary>
    ''' True from construction until InitContorols runs.
    ''' </summary>
    Private mIs初期化中 As Boolean
#Region "クライクライアントForm初期化関連                        -------------------------------------"

    Private Sub クライアントForm_プレビューボタンClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With クライアントForm
            ' Sort order codes: 0 is product name, 1 is product code, 2 is kind. If no radio
            ' button is checked, the previous shared value stays.
            If .rb商品名順.Checked Then : c印刷_用具貸与情報.Int印刷_用具貸与_印刷順 = 0
            ElseIf .rb商品コード順.Checked Then : c印刷_用具貸与情報.Int印刷_用具貸与_印刷順 = 1
            ElseIf .rb種類順.Checked Then : c印刷_用具貸与情報.Int印刷_用具貸与_印刷順 = 2
            End If

            c印刷_用具貸与情報.Is印刷_提供事業所毎 = .chk事業所ごと.Checked
        End With

        ' After the result is set to OK, the cancel handler is reused with no sender, so closing
        ' and restoring follow one path.
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        クライアントForm_キャンセルボタンClick(Nothing, Nothing)
    End Sub
    Private Sub クライアントForm_キャンセルボタンClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        クライアントForm.Close()
        ' Restores the selected user key from the field, whether the dialog was left through OK or
        ' Cancel.
        mFirstCare_共通情報.Selected利用者Key = mSave利用者Key
        Run.Closed利用者一覧リスト付き_ダイアログ(False)
    End Sub
#End Region

#Region "インスタンスメソッド                      -------------------------------------"
    Public Sub InitContorols()
        With クライアントForm

            mIs初期化中 = False
        End With
    End Sub

    Private Sub btnCheckFalse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With クライアントForm
        End With
    End Sub
#End Region

    ''' <summary>
    ''' The dialog shows no category side list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

End Class
