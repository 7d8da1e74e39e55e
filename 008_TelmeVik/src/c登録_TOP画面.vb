''' <summary>
''' TOP sheet of 各種登録情報: shows the function-description picture of the sheet, like the other
''' tab TOP screens. It has no data object and no shared list.
''' </summary>
Public Class c登録_TOP画面
    Inherits c画面_基本

    Private WithEvents クライアントForm As New f登録_TOP画面

    Public Sub New()
        初期処理前_コントロール非表示()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        MyBase.CreateControlList()
    End Sub

    ''' <summary>
    ''' The constructor hides the controls, and this shows them again. Then it loads the
    ''' function-description picture chosen by Run.MinorNo.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        初期処理前_コントロール全表示()
        クライアントForm.pic背景_機能説明.Image = RunNew_タブボタン_タブシート.Get機能説明Image(Run.MinorNo)
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    ''' <summary>
    ''' Returning Nothing gives callers no data object to load or save for this sheet.
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' The sheet has nothing to validate, so this check always passes.
        Return True
    End Function

    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As EventArgs)
        ' The event can still arrive after クライアントForm_Nothing has cleared the field.
        If クライアントForm Is Nothing Then Exit Sub
        If クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' These list hooks are empty because 選択タブとカテゴリ別_共通リスト表示 requests no list for this sheet.
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

End Class
