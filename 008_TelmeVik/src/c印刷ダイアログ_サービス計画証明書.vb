' Drives the dialog for choosing a user and a target month before printing a service plan
' certificate, retitled as a service provision certificate when Isサービス提供モード is set. The
' constructor builds the form, installs it as Run.クライアントForm and wires OK and Cancel. Clicking a
' user in the shared list fills the label, stores 選択済み利用者Key and enables OK. OK stores the month
' in 選択済み対象年月_1日, and then closes the dialog the same way Cancel does.
Option Strict Off
Option Explicit On

Imports TelmeVik.cSQLite
Imports TelmeVik.FcReports
Imports TelmeVik.FirstCare_Constants
Imports TelmeVik.fc
Imports TelmeVik.fc.Model

Public Class c印刷ダイアログ_サービス計画証明書
    Inherits c画面_基本

    ''' <summary>
    ''' The user key and month are shared so they can still be read after the dialog closes; the key
    ''' is reset to empty on each construction.
    ''' </summary>
    Public Shared 選択済み利用者Key As String
    Public Shared 選択済み対象年月_1日 As Date

    Public WithEvents クライアントForm As dlgサービス計画証明書
    Private mSave利用者Key As String

    Dim mWidth As Int32
    Dim mHeight As Int32


    Dim mIs初期化中 As Boolean = True 'ロード時に、一部の処理を走らせないためのフラグ

    Public Sub New()
        クライアントForm = New dlgサービス計画証明書
        With クライアントForm
            mWidth = .Width
            ' The extra 30 pixels are added once here, and InitContorols reapplies this stored
            ' size each time the program starts.
            mHeight = .Height + 30
            If Isサービス提供モード = True Then
                .Text = "サービス提供証明書"
            End If
        End With

        ' The previous client form is kept in Run.SaveクライアントForm before this dialog replaces it.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        Call Me.AddHandler_Sub()
        選択済み利用者Key = ""
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

#Region " cfrom利用者一覧Tmpl の インターフェイス"

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        Return True
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        Call MyBase.カテゴリ別共通リスト_Click(PK_Key) '対象データを取得
        Dim ri As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
        With Me.クライアントForm
            .lbl利用者.Text = ri.simei '利用者名を表示
            .lbl利用者.Refresh()
            選択済み利用者Key = ri.PK_Key
            .OK_Button.Enabled = True
        End With
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' The list selection is cleared, so a user must be clicked again before OK becomes
        ' enabled.
        mSave利用者Key = mFirstCare_共通情報.Selected利用者Key ' Selected利用者のキー保存
        m利用者リスト.UnSelectRiyosyaList()
        With Me.クライアントForm
            Call Me.InitContorols()
        End With
    End Sub
#End Region



    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick
        AddHandler クライアントForm.OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick
    End Sub

    Private Sub クライアントForm_プレビューボタンClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        選択済み対象年月_1日 = CDate(CType(クライアントForm.cmb対象年月.SelectedItem, cComboData).内部キー)
        クライアントForm_キャンセルボタンClick(Nothing, Nothing)

    End Sub

    Private Sub クライアントForm_キャンセルボタンClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        クライアントForm.Close()
        Run.Closed利用者一覧リスト付き_ダイアログ(False)
    End Sub

    Sub InitContorols()
        Dim f As dlgサービス計画証明書

        f = Me.クライアントForm
        '.Controlsのサイズ、位置を元に戻す
        f.Width = mWidth
        f.Height = mHeight
        aシステム関係.センタリング_ウィンドウ(クライアントForm)

        mIs初期化中 = False '初期化が終わった


        'サービス提供証明書、サービス計画証明書コントロールに必要な値
        c統計情報.MakeCombo基準年月(f.cmb対象年月, en基準年月_年月日.年月)
        ' OK stays disabled until カテゴリ別共通リスト_Click records a user.
        f.OK_Button.Enabled = False

    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        選択タブとカテゴリ別_共通リスト表示 = en.XXリスト表示.利用者情報リスト

    End Function
End Class
