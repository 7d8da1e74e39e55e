''' <summary>
''' Common part of the page-button bars written for the 療養管理, 居住利用 and guideline
''' sheets: one MyButton a page in a row, the page number being the button's TabIndex. A click
''' raises _MyButtonsClick, then, unless 変更フラグ is set, changes page through
''' Run.DispatchPage; the button of the page shown is disabled (drawn as selected).
''' </summary>
Public MustInherit Class MyPageButton_基本
    Inherits UserControl

    ''' <summary>Set by the screen while it has unsaved edits; clicks then change no page.</summary>
    Public 変更フラグ As Boolean
    Public Event _MyButtonsClick(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event _MyButtonsClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)

    Protected mButtons As New List(Of MyButton)

    Protected Sub ボタン作成(ByVal 文字列() As String, ByVal 幅 As Integer, ByVal top As Integer)
        For i As Integer = 0 To 文字列.Length - 1
            Dim b As New MyButton With {._My文字列 = 文字列(i), ._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作, _
                                        .Location = New Point(6 + i * (幅 + 4), top), .Size = New Size(幅, 21), .TabIndex = i, _
                                        ._My無効_表面色 = Color.FromArgb(192, 192, 192), ._My無効_文字色 = Color.White}
            AddHandler b._MyClick, AddressOf ボタン_Click
            AddHandler b._MyClicking, AddressOf ボタン_Clicking
            mButtons.Add(b)
            Controls.Add(b)
        Next
    End Sub

    Protected MustOverride Function Majorタブ() As en.タブボタン_番号
    Protected MustOverride Function Minorタブ() As en.タブシート_番号

    Private Sub ボタン_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent _MyButtonsClick(sender, e)
        If Not 変更フラグ Then Run.DispatchPage(Majorタブ(), Minorタブ(), CType(sender, MyButton).TabIndex, False)
    End Sub

    Private Sub ボタン_Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        RaiseEvent _MyButtonsClicking(sender, isCancel)
    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        For i As Integer = 0 To mButtons.Count - 1
            mButtons(i).Enabled = (mButtons(i).TabIndex <> Run.PageNo)
        Next
    End Sub
End Class
