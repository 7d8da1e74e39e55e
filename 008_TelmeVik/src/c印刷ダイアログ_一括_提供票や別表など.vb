''' <summary>
''' Drives a print-selection dialog. Constructing it creates the form, saves the current client form
''' in Run.SaveクライアントForm, installs this one and wires the form's OK and Cancel buttons. Both
''' buttons close the form and report through Closed利用者一覧リスト付き_ダイアログ. OK also sets the dialog result
''' to OK and, after closing, raises Afterプレビュー, so subscribers run once the dialog is gone.
''' </summary>
Public Class c印刷ダイアログ_一括_提供票や別表など
    Inherits c画面_基本

    Public WithEvents クライアントForm As dlg利用提供票別表印刷
    Private mSave利用者Key As String
    Private mIs初期化中 As Boolean
    '-------------------------------------------
    Private ReadOnly isFax送信モード As Boolean
    '---------------------------------------------------------------------------------------

    Public Event Afterプレビュー As EventHandler
    '------------------------------------

    '------------------------------------

    Public Sub New()
        mIs初期化中 = True
        Me.クライアントForm = New dlg利用提供票別表印刷()
        With Me.クライアントForm
            '-------------------------
        End With
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = Me.クライアントForm
        Me.AddHandler_Sub()

    End Sub
    Public Sub New(ByVal isFax送信モード As Boolean)
        Me.New()
        ' The ReadOnly field is assigned after the parameterless constructor has run.
        ' InitContorols later passes it to the form's InitControls.
        Me.isFax送信モード = isFax送信モード
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function
    '------------------------------------------------------------------------------------------------
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        Return True
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub
    '--------------------------------------------------------------------------------------------------
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        Call MyBase.カテゴリ別共通リスト_Click(PK_Key)
        '-------------------
        Dim Riyosya As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
        '--------------------

        With Me.クライアントForm
            .lbl利用者.Text = Riyosya.simei
            .lbl利用者.Refresh()
            .radio利用者指定印刷.Checked = True
        End With

    End Sub
	Public Overrides Sub クライアントForm_Myプログラム開始()
		' Saves the selected client key and clears the shared client-list selection before the
		' controls are initialized.
		mSave利用者Key = mFirstCare_共通情報.Selected利用者Key

        m利用者リスト.UnSelectRiyosyaList()
        With Me.クライアントForm
            Call Me.InitContorols()
        End With

	End Sub
    Private Sub AddHandler_Sub()

        AddHandler Me.クライアントForm.Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick
        AddHandler Me.クライアントForm.OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick


    End Sub

    Private Sub クライアントForm_プレビューボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)

        ' When the form has flagged a bulk-print cancel, the flag is cleared and this click is
        ' ignored, so the dialog stays open.
        If Me.クライアントForm.Is一括印刷_取消し Then
            Me.クライアントForm.Is一括印刷_取消し = False
            Exit Sub
        End If

		利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK

		' Closing goes through the cancel handler so both buttons share one close path, and only
		' then is Afterプレビュー raised.
		Me.クライアントForm_キャンセルボタンClick(Nothing, Nothing)

        '---------------
        RaiseEvent Afterプレビュー(Me, EventArgs.Empty)

    End Sub
	Private Sub クライアントForm_キャンセルボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)
		Me.クライアントForm.Close()
		Call Closed利用者一覧リスト付き_ダイアログ(モーダルダイアログから起動)
	End Sub
	'----------------------------------------------------
	Public Sub InitContorols()

        With Me.クライアントForm
            mIs初期化中 = False
            Call .InitControls(Me.isFax送信モード)
        End With
    End Sub
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function


End Class
