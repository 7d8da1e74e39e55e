''' <summary>
''' Runs the print-options dialog for the user list. The constructor creates the d利用者一覧印刷 form,
''' wires its two buttons, creates the c印刷_利用者一覧 data object and sets the control defaults. Pressing
''' OK copies the choices into shared and settings fields, sets the dialog result to OK and closes
''' the form; Cancel only closes it.
''' </summary>
Public Class c印刷ダイアログ_利用者一覧
    Inherits c画面_基本

    Public WithEvents クライアントForm As d利用者一覧印刷
    Public mData As c印刷_利用者一覧       'データ処理クラスを継承
    Private mIs初期化中 As Boolean
    Public Sub New()
        mIs初期化中 = True
        Me.クライアントForm = New d利用者一覧印刷
        Call AddHandler_Sub()

        mData = New c印刷_利用者一覧

        Call クライアントForm_Myプログラム開始()
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        Return True
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        MyBase.カテゴリ別共通リスト_Click(PK_Key)
    End Sub
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            Call InitContorols()
        End With
    End Sub
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick
            AddHandler .OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick
        End With
    End Sub
    ''' <summary>
    ''' If none of the three sort radios is checked, the previous sort order stays. The copy count
    ''' is the combo index plus one, so index 0 means one copy.
    ''' </summary>
    Private Sub クライアントForm_プレビューボタンClick(sender As Object, e As EventArgs)
        Dim rd As d利用者一覧印刷 = クライアントForm
        With rd
            If .RadioButton1.Checked Then
                c印刷_利用者一覧.利用者一覧印刷_ソート順 = c印刷_利用者一覧.en印刷順.氏名順
            ElseIf .RadioButton2.Checked Then
                c印刷_利用者一覧.利用者一覧印刷_ソート順 = c印刷_利用者一覧.en印刷順.保険者_被保険者番号順
            ElseIf .RadioButton5.Checked Then
                c印刷_利用者一覧.利用者一覧印刷_ソート順 = c印刷_利用者一覧.en印刷順.担当者_要介護度順
            End If
            c印刷_利用者一覧.印刷日付 = .MyDate1._My日付
            PropRes.DlgPrintBusu = .ComboBox1.SelectedIndex + 1
            PropIni.PrintOption利用者台帳_自社サービス提供なし = .chk自社サービス提供なし.Checked
            PropIni.PrintOption利用者一覧_対象月が誕生月の利用者のみ印刷する = .chk当月が誕生日の利用者のみ.Checked
            ' The target month and the service type are read from the 内部キー of the selected
            ' cComboData items.
            PropIni.PrintOption利用者一覧_対象年月 = fc.ToInt(CType(.cmb対象年月.SelectedItem, cComboData).内部キー, False)
            PropIni.PrintOption利用者一覧_サービス種類 = fc.ToInt(CType(.cmbサービス種類.SelectedItem, cComboData).内部キー, False)
        End With
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        ' Reuses the cancel handler only to close the form, after the result has been set.
        Call クライアントForm_キャンセルボタンClick(Nothing, Nothing)
    End Sub
    Private Sub クライアントForm_キャンセルボタンClick(sender As Object, e As EventArgs)
        クライアントForm.Close()
    End Sub
    ''' <summary>
    ''' Selects the first copy count and sets the date to today.
    ''' </summary>
    Public Sub InitContorols()
        With クライアントForm
            mIs初期化中 = False
            .ComboBox1.SelectedIndex = 0
            .MyDate1._My日付 = fc.d日付関係.当日()
        End With
    End Sub
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function
End Class
