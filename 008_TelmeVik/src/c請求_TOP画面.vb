''' <summary>
''' Top screen of the 請求 area. On construction it hides its controls, watches its form's visibility
''' and hands the form to Run; on program start it shows the controls and loads the description
''' image for Run.MinorNo. It has no data object, accepts any data check and reports no category
''' list.
''' </summary>
Public Class c請求_TOP画面
    Inherits c画面_基本

    Private WithEvents クライアントForm As New f請求_TOP画面

    Public Sub New()
        初期処理前_コントロール非表示()
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        Dim Ci As List(Of cItemData) = MyBase.CreateControlList() '2010.02.09 SystemDownload
    End Sub

#Region " 初期処理 "
    Public Overrides Sub クライアントForm_Myプログラム開始()
        初期処理前_コントロール全表示()

        クライアントForm.pic背景_機能説明.Image = RunNew_タブボタン_タブシート.Get機能説明Image(Run.MinorNo)

    End Sub

#End Region


#Region " 終了処理 "
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
#End Region


    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Runs on every VisibleChanged of the form, so the category common list follows the form,
    ''' shown when the form becomes visible and hidden when it is hidden; once クライアントForm_Nothing
    ''' has cleared the field, the Nothing check stops it.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As EventArgs)
        If クライアントForm Is Nothing Then
            Exit Sub
        End If

        If クライアントForm.Visible = True Then
            カテゴリ別共通リスト_通常表示()

        ElseIf クライアントForm.Visible = False Then
            カテゴリ別共通リスト_非表示()

        End If

    End Sub

#Region " サブルーチン "
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
    End Sub

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()

    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal hokensyaNo As String)

    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

#End Region

End Class
