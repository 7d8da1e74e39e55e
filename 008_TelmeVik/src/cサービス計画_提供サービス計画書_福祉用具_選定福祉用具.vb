''' <summary>
''' Drives a selection screen. The constructor creates the dialog and the data object, makes the
''' dialog the current Run.クライアントForm while keeping the previous one in Run.SaveクライアントForm, builds
''' the control list and wires the OK and closing handlers. Clicking an entry in the category list
''' loads that record from the cache into mData and closes the dialog as if OK were pressed. Closing
''' notifies the base class, closes the service balloon, hides the list and raises
''' ev_利用者一覧リスト付き_ダイアログ_Closed.
''' </summary>
Public Class cサービス計画_提供サービス計画書_福祉用具_選定福祉用具
    Inherits c画面_基本

    ''' <summary>
    ''' クライアントフォーム
    ''' </summary>
    ''' <remarks></remarks>
    Public WithEvents クライアントForm As Dlgサービス計画_提供サービス計画書_福祉用具_選定福祉用具選択

    ''' <summary>
    ''' データクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public mData As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具


    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' NewをつぶしてNewするためのもの
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        クライアントForm = New Dlgサービス計画_提供サービス計画書_福祉用具_選定福祉用具選択
        mData = New cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具

        ' The previous form is stored before it is replaced, and CreateControlList runs only after
        ' Run.クライアントForm points at this dialog.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        MyBase.CreateControlList()  'コントロールリスト作成

        '■イベントハンドラ
        AddHandler_Sub()

    End Sub
    ''' <summary>
    ''' インスタンス生成直後にコールされる。
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AddHandler_Sub()

        AddHandler クライアントForm.OK_Button.Click, AddressOf OK_Button_Click
        AddHandler クライアントForm.FormClosing, AddressOf My_FormClosing

    End Sub

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

        With mData
        End With

        ' Validation always passes, and the shared return value is reset to OK on each call, so
        ' OK_Button_Click always closes the form.
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK  '初期値

        Return True


    End Function
    Public Overrides Sub クライアントForm_Myプログラム開始()

    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    'カテゴリリスト'一覧リスト 単クリック 要オーバーライド

    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)
        MyBase.カテゴリ別共通リスト_Click(PK_Key)
        Dim c As cデータ_登録_用具貸与 = mCashManager.Get用具貸与情報(PK_Key)
        mData.LoadData_cデータ_登録_用具貸与(c)
        ' Passing Nothing works because OK_Button_Click ignores both arguments.
        OK_Button_Click(Nothing, Nothing)

        Return

    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示

        Return en.XXリスト表示.福祉用具貸与リスト
    End Function


    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
        MyBase.利用者一覧リスト付き_ダイアログ_Closed()
        クライアントForm.Close()    'とりあえず
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Notify非表示()
        利用者一覧リスト付き_ダイアログ_Closed()
    End Sub

    ''OKボタン押下
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If IsDataOK(True) = False Then
            Return
        End If

        クライアントForm.Close()

    End Sub


    ''閉じる時のイベント
    Private Sub My_FormClosing(ByVal sender As Object, ByVal e As System.EventArgs)

        MyBase.利用者一覧リスト付き_ダイアログ_Closed()

        Call Run.Closedサービス種類吹き出し(False)
        カテゴリ別共通リスト_非表示()

        RaiseEvent ev_利用者一覧リスト付き_ダイアログ_Closed(Me, e)
    End Sub

    Public Event ev_利用者一覧リスト付き_ダイアログ_Closed(ByVal sender As Object, ByVal e As System.EventArgs)


End Class
