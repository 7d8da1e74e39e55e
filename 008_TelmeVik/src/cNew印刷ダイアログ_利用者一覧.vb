''' <summary>
''' Drives the user list dialog form. The constructor creates the form, wires its OK and Cancel
''' buttons, creates the cNew印刷_利用者一覧 data object and initializes the controls, setting the copies
''' combo to its first entry and the date to today. On OK, the checked radio button (1, 2 or 5) sets
''' the sort order on c印刷_利用者一覧, which stays unchanged if none is checked. The date becomes the
''' print date and the copy count is the combo index plus one. It then records OK and closes the
''' form through the Cancel handler. IsDataOK checks nothing, records OK and returns True.
''' </summary>
Public Class cNew印刷ダイアログ_利用者一覧
    Inherits c画面_基本_XXリストなし

#Region " Private数値 "
    Public mData As cNew印刷_利用者一覧

    Public WithEvents クライアントForm As dNew利用者一覧印刷
    Private mIs初期化中 As Boolean = True
#End Region

    Public Sub New()
        クライアントForm = New dNew利用者一覧印刷
        AddHandler_Sub()
        mData = New cNew印刷_利用者一覧
        クライアントForm_Myプログラム開始()
    End Sub

#Region "インターフェイス実装"
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Me.mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            '必須入力項目？
        End With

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
            InitContorols()
        End With
    End Sub

#End Region

#Region " Form Handlar "
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick
            AddHandler .OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick
        End With
    End Sub

    Private Sub クライアントForm_プレビューボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            If .RadioButton1.Checked Then
                c印刷_利用者一覧.利用者一覧印刷_ソート順 = c印刷_利用者一覧.en印刷順.氏名順
            ElseIf .RadioButton2.Checked Then
                c印刷_利用者一覧.利用者一覧印刷_ソート順 = c印刷_利用者一覧.en印刷順.保険者_被保険者番号順
            ElseIf .RadioButton5.Checked Then
                c印刷_利用者一覧.利用者一覧印刷_ソート順 = c印刷_利用者一覧.en印刷順.担当者_要介護度順
            End If
            c印刷_利用者一覧.印刷日付 = .MyDate1._My日付
            PropRes.DlgPrintBusu = .ComboBox1.SelectedIndex + 1
        End With

        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        クライアントForm_キャンセルボタンClick(Nothing, Nothing)
    End Sub

    Private Sub クライアントForm_キャンセルボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)
        クライアントForm.Close()
    End Sub

    Public Sub InitContorols()
        With クライアントForm
            mIs初期化中 = False

            .ComboBox1.SelectedIndex = 0
            Dim myDate As Date = fc.d日付関係.当日
            .MyDate1._My日付 = myDate

        End With

    End Sub
#End Region

End Class
