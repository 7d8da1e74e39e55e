''' <summary>
''' A row of reading-selector buttons: the constructor collects the MyButton controls in Panel1
''' whose names start with BUTTON_NAME, wires their clicks, and lays them out again whenever the
''' panel resizes. A click, or a SelectYomi call, marks one button as selected and clears the rest.
''' Only clicks raise _MySelectYomi, carrying the number taken from the button's name.
''' </summary>
Public Class MySelectYomi

#Region " コンストラクタ/デストラクタ "
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化処理を追加します。
        Dim Button As MyButton
        ' DirectCast throws if any control in Panel1 is not a MyButton; the name-prefix check
        ' ignores case.
        For Each ControlWork As Object In Panel1.Controls
            Button = DirectCast(ControlWork, MyButton)
            If LCase(Mid(Button.Name, 1, Len(BUTTON_NAME))) = LCase(BUTTON_NAME) Then
                mボタンリスト.Add(Button)
                AddHandler Button._MyClick, AddressOf ComMyButton_Click
            End If
        Next
        repositioning()
    End Sub
#End Region

#Region " イベント "

    Public Event _MySelectYomi(ByVal Index As Integer)

#End Region

#Region " メンバ関数 "

    Public Sub SetBackColor(ByVal backColor As System.Drawing.Color)
        Panel1.BackColor = backColor
    End Sub

    Public Sub SelectYomi(ByVal yomiIndex As Integer)
        ' Zero or negative indexes become 1. Unlike a click, this raises no event.
        If yomiIndex <= 1 Then yomiIndex = 1
        Call pushButton(Nothing, yomiIndex)
    End Sub

#End Region

#Region " プライベート "

    Private Sub ComMyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim clickedButton As MyButton = TryCast(sender, MyButton)
        If clickedButton Is Nothing Then Exit Sub
        pushButton(clickedButton, 0)
        RaiseEvent _MySelectYomi(getNameIndex(clickedButton.Name))
    End Sub

    ''' <summary>
    ''' Matches by the sender's name, or else by BUTTON_NAME plus yomiIndex; if no name matches,
    ''' every button ends up cleared.
    ''' </summary>
    Private Sub pushButton(ByVal sender As MyButton, ByVal yomiIndex As Integer)
        Dim result As Boolean
        For Each cBtn In mボタンリスト
            result = False
            If sender IsNot Nothing Then
                If sender.Name = cBtn.Name Then result = True
            Else
                If BUTTON_NAME & yomiIndex = cBtn.Name Then result = True
            End If
            If result = True Then
                cBtn._MyIs選択状態 = True
            Else
                cBtn._MyIs選択状態 = False
            End If
            cBtn.Refresh()
        Next
    End Sub

    Private Function getNameIndex(ByVal name As String) As Integer
        Dim r As Integer = 0
        For i = Len(BUTTON_NAME) + 1 To Len(name)
            If IsNumeric(Mid(name, i, 1)) Then
                ' Collects every digit after the prefix, so "MyButton12" gives 1, then 12; a name
                ' without digits gives 0.
                r = r * 10 + Val(Mid(name, i, 1))
            End If
        Next
        Return r
    End Function

    Private Sub repositioning()
        Dim 長い文字列の幅 As Integer = CInt(Panel1.Width / 12.5)
        ' With a panel width of 500: long width is 40, short width is 500 - 400 - 12 = 88, and the
        ' lefts run 1, 90, 131, 172…
        Dim 短い文字列の幅 As Integer = Panel1.Width - 長い文字列の幅 * 10 - 12
        Dim MyButtonLeft(10) As Integer
        For i = 0 To 10
            If i = 0 Then
                MyButtonLeft(i) = 1
            ElseIf i = 1 Then
                MyButtonLeft(i) = MyButtonLeft(i - 1) + 短い文字列の幅 + 1
            Else
                MyButtonLeft(i) = MyButtonLeft(i - 1) + 長い文字列の幅 + 1
            End If
        Next
        For Each Button In mボタンリスト
            With Button
                If ._My文字列 = "全体" Then
                    .Width = 短い文字列の幅
                Else
                    .Width = 長い文字列の幅
                End If
                ' "全体" is not in the string, so IndexOf gives -1 and the button takes slot 0; "あ"
                ' takes slot 1.
                .Left = MyButtonLeft("あかさたなはまやらわ".IndexOf(._My文字列) + 1)
            End With
        Next
    End Sub

    Private Sub Panel1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.SizeChanged
        repositioning()
    End Sub
#End Region

#Region " 変数 "

    Private BUTTON_NAME As String = "MyButton"

    Private mボタンリスト As New List(Of MyButton)

#End Region

End Class
