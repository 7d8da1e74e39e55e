''' <summary>
''' A row of reading-selection buttons on Panel1, of which at most one is shown as selected. The
''' constructor gathers every Panel1 button whose name starts with "MyButton" into mボタンリスト, hooks
''' its click and lays the row out; repositioning runs again whenever the panel is resized. A click,
''' or a call to SelectYomi, goes through pushButton, which marks one button selected and clears the
''' rest. Only a click raises _MySelectYomi, with the button's 1-based name number, while _よみIndex
''' reads the selection back 0-based. Load applies grey default colours and selects MyButton1.
''' </summary>
Public Class MySelectYomi
    Private BUTTON_NAME As String = "MyButton"
    Private mボタンリスト As New List(Of MyButton)

    ''' <summary>
    ''' Takes the first selected button in list order and returns the text after its "MyButton"
    ''' prefix, passed through fc.ToInt, less one. With no button selected it returns 0, which is
    ''' the same value the first button gives.
    ''' </summary>
    Public ReadOnly Property _よみIndex() As Integer
        Get
            For Each yomiBtn As MyButton In mボタンリスト
                If yomiBtn._MyIs選択状態 = True Then
                    Return fc.ToInt(Mid(yomiBtn.Name, Len(BUTTON_NAME) + 1), False) - 1
                End If
            Next
            Return 0
        End Get
    End Property


    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        For Each wObj As Object In Me.Panel1.Controls
            ' CType runs before the name check, so every control in Panel1 must be a MyButton.
            Dim wBtn As MyButton = CType(wObj, MyButton)
            ' The prefix match ignores case, but pushButton's lookup by number does not.
            If LCase(Mid(wBtn.Name, 1, Len(BUTTON_NAME))) = LCase(BUTTON_NAME) Then
                mボタンリスト.Add(wBtn)
                AddHandler wBtn._MyClick, AddressOf ComMyButton_Click
            End If
        Next
        ' This must follow the loop, because repositioning only lays out buttons already in
        ' mボタンリスト.
        repositioning()
    End Sub

    Public Sub SetBackColor(ByVal backColor As Color)
        '' パネルの背景色を変更
        Panel1.BackColor = backColor
        '' 各ボタンの背景色を変更
        setColor(Me.MyButton1, backColor)
        setColor(Me.MyButton2, backColor)
        setColor(Me.MyButton3, backColor)
        setColor(Me.MyButton4, backColor)
        setColor(Me.MyButton5, backColor)
        setColor(Me.MyButton6, backColor)
        setColor(Me.MyButton7, backColor)
        setColor(Me.MyButton8, backColor)
        setColor(Me.MyButton9, backColor)
        setColor(Me.MyButton10, backColor)
        setColor(Me.MyButton11, backColor)
    End Sub

    ''' <summary>
    ''' Surface and both border colours equal the background in every state, so the borders vanish
    ''' and only text colour tells selected (white) from normal (black).
    ''' </summary>
    Private Sub setColor(ByVal yomiBtn As MyButton, ByVal iBackColor As System.Drawing.Color)
        With yomiBtn
            '' 背景色を設定
            ._My通常_表面色 = iBackColor
            ._My通常_左上枠色 = iBackColor
            ._My通常_右下枠色 = iBackColor
            ._My通常_文字色 = Color.Black

            ._My選択中_表面色 = iBackColor
            ._My選択中_左上枠色 = iBackColor
            ._My選択中_右下枠色 = iBackColor
            ._My選択中_文字色 = Color.White

            ._Myフォーカス_表面色 = iBackColor
            ._Myフォーカス_左上枠色 = iBackColor
            ._Myフォーカス_右下枠色 = iBackColor


            ._My無効_表面色 = iBackColor
            ._My無効_左上枠色 = iBackColor
            ._My無効_右下枠色 = iBackColor
            ._My無効_文字色 = Color.FromArgb(128, 128, 128)
        End With
    End Sub


    Public Sub SelectYomi(ByVal yomiIndex As Integer)
        ' Values below 1 become 1. A number with no matching button, such as 20, still runs
        ' pushButton, so every button ends up deselected.
        If yomiIndex <= 1 Then yomiIndex = 1
        Call pushButton(Nothing, yomiIndex)
    End Sub

    Private Sub ComMyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim wbtn As MyButton = TryCast(sender, MyButton)

        If wbtn Is Nothing Then Exit Sub

        pushButton(wbtn, 0)

        ' The event passes the 1-based number from getNameIndex, e.g. 3 for MyButton3, while
        ' _よみIndex reports 2.
        RaiseEvent _MySelectYomi(getNameIndex(wbtn.Name))

    End Sub

    Private Sub pushButton(ByVal sender As MyButton, ByVal yomiIndex As Integer)
        Dim isOK As Boolean

        For Each wBtn As MyButton In mボタンリスト
            isOK = False

            If sender IsNot Nothing Then
                If sender.Name = wBtn.Name Then
                    isOK = True
                End If
            Else
                ' The name is built by concatenation, e.g. "MyButton" & 3 gives "MyButton3", and
                ' compared case-sensitively.
                If BUTTON_NAME & yomiIndex = wBtn.Name Then
                    isOK = True
                End If
            End If


            If isOK = True Then
                wBtn._MyIs選択状態 = True
            Else
                wBtn._MyIs選択状態 = False
            End If
            ' Redraws each button at once, so the old and new selection both repaint.
            wBtn.Refresh()
        Next
    End Sub

    Private Function getNameIndex(ByVal name As String) As Integer
        Dim wRtn As Integer = 0
        ' Builds a number from the characters after the prefix that pass the digit check, skipping
        ' the others. For "MyButton11": 0, then 1, then 11.
        For i As Integer = Len(BUTTON_NAME) + 1 To Len(name)
            If fc.s文字関係.Is数値(Mid(name, i, 1), True, True) = True Then
                wRtn = wRtn * 10 + fc.ToInt(Mid(name, i, 1), False)
            End If
        Next
        Return wRtn
    End Function
    Private Sub repositioning()
        Const cnt As Integer = 11
        Const 全体_backX As Integer = 1
        Dim xSpace As Integer

        ' With a width of 250, xSpace is 20 and 全体_W is 250 - 200 - 12 = 38. That gives slots at
        ' ax = 1, 40, 61, 82 and so on, 21 apart.
        xSpace = Panel1.Width / 12.5

        Dim 全体_W As Integer = Panel1.Width - xSpace * 10 - 12

        Dim ax(cnt - 1) As Integer
        For i As Integer = 0 To cnt - 1
            If i = 0 Then
                ax(i) = 全体_backX
            ElseIf i = 1 Then
                ax(i) = ax(i - 1) + 全体_W + 1
            Else
                ax(i) = ax(i - 1) + xSpace + 1
            End If
        Next


        For Each yomiBtn As MyButton In mボタンリスト
            With yomiBtn
                If ._My文字列 = "全体" Then
                    .Width = 全体_W
                Else
                    .Width = xSpace
                End If
                ' "全体" is not in the string, so IndexOf returns -1 and the button goes to slot 0;
                ' "あ" goes to slot 1. Any other caption not in the string also lands in slot 0.
                .Left = ax("あかさたなはまやらわ".IndexOf(._My文字列) + 1)
            End With
        Next
    End Sub

    Private Sub Panel1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.SizeChanged
        Call repositioning()
    End Sub
    ''' <summary>
    ''' Forwards painting of all eleven buttons to the host; the ByRef arguments let the host's
    ''' changes reach the button.
    ''' </summary>
    Private Sub MyButton1_MyPainting(ByVal sender As TelmeVik.MyButton, ByVal g As Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection) Handles MyButton2._MyPainting, MyButton3._MyPainting, MyButton4._MyPainting, MyButton5._MyPainting, MyButton6._MyPainting, MyButton7._MyPainting, MyButton8._MyPainting, MyButton9._MyPainting, MyButton10._MyPainting, MyButton11._MyPainting, MyButton1._MyPainting
        RaiseEvent _MyPaintingButton(sender, g, Status, IsNoDisp, g3dList)
    End Sub

    ''' <summary>
    ''' Load runs after the constructor and overwrites all state colours, including any set by an
    ''' earlier SetBackColor call. MyButton1 is set selected without clearing the others or calling
    ''' Refresh.
    ''' </summary>
    Private Sub MySelectYomi_Load(ByVal sender As Object, ByVal e1111 As System.EventArgs) Handles MyBase.Load
        For Each yomiBtn As MyButton In mボタンリスト
            With yomiBtn
                ._My通常_文字色 = Color.Black
                ._My通常_表面色 = Color.FromArgb(235, 235, 235)
                ._My通常_右下枠色 = ._My通常_表面色
                ._My通常_左上枠色 = ._My通常_表面色

                ._My無効_文字色 = Color.FromArgb(160, 160, 160)
                ._My無効_表面色 = ._My通常_表面色
                ._My無効_右下枠色 = ._My通常_表面色
                ._My無効_左上枠色 = ._My通常_表面色

                ._Myフォーカス_文字色 = ._My通常_文字色
                ._Myフォーカス_表面色 = ._My通常_表面色
                ._Myフォーカス_右下枠色 = ._My通常_表面色
                ._Myフォーカス_左上枠色 = ._My通常_表面色


                ._My選択中_文字色 = Color.White
                ._My選択中_表面色 = Color.FromArgb(128, 128, 128)
                ._My選択中_右下枠色 = ._My選択中_表面色
                ._My選択中_左上枠色 = ._My選択中_表面色
                If yomiBtn.Equals(Me.MyButton1) = True Then
                    ._MyIs選択状態 = True
                End If
            End With
        Next
    End Sub

    Public Event _MySelectYomi(ByVal Index As Integer)
    Public Event _MyPaintingButton(ByVal sender As MyButton, ByVal g As Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef IsNoDisp As Boolean, ByRef g3dList As Microsoft.VisualBasic.Collection)


End Class
