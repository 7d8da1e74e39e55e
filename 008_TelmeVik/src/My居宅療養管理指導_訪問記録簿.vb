''' <summary>
''' A user control that holds one visit record, made of radio-button groups, three text boxes and a
''' date control. It relays changes in any child as its own TextChanged event, and relays clicks on
''' any child as _MyClick. When the first two text boxes resize, it moves the sections beneath them
''' downward and raises Sizechanged so the parent can lay out again. _MySelected switches the
''' background colour to show selection, and the delete handler disposes the control after the user
''' confirms.
''' </summary>
Public Class My居宅療養管理指導_訪問記録簿

    Public m更新キー As String = ""

#Region "内容が変更されたとき親へ通知"
    '子コントロールのイベントで発生させるためのデリゲートの定義
    Public Event TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    Private Sub RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb健康状態1.CheckedChanged, rb健康状態2.CheckedChanged, rb健康状態3.CheckedChanged, rb動作1.CheckedChanged, rb動作2.CheckedChanged, rb動作3.CheckedChanged, rb食欲1.CheckedChanged, rb食欲2.CheckedChanged, rb食欲3.CheckedChanged, rb睡眠1.CheckedChanged, rb睡眠2.CheckedChanged, rb睡眠3.CheckedChanged, rb排泄状態1.CheckedChanged, rb排泄状態2.CheckedChanged, rb排泄状態3.CheckedChanged, rb皮膚状態1.CheckedChanged, rb皮膚状態2.CheckedChanged, rb皮膚状態3.CheckedChanged, rb服薬状況1.CheckedChanged, rb服薬状況2.CheckedChanged, rb保管状況1.CheckedChanged, rb保管状況2.CheckedChanged

        RaiseEvent TextChanged(sender, e)
    End Sub


    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt特記事項.TextChanged, txt服薬指導.TextChanged, txt指導事項.TextChanged
        '子コントロール（TextBox）のイベントがきたら
        RaiseEvent TextChanged(sender, e)
        '親コントロール（UserControl）のイベントを発生
    End Sub

    Private Sub DateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyDate1._MyTextChanged
        RaiseEvent TextChanged(sender, e)
    End Sub


#End Region

#Region "クリックしたときlblを太字にする"
    Public Event _MyClick(ByVal sender As Object, ByVal e As System.EventArgs)

    '子コントロールがクリックされたことを親コントロールへ通知
    Private Sub RadioButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb健康状態1.Click, rb健康状態2.Click, rb健康状態3.Click, rb動作1.Click, rb動作2.Click, rb動作3.Click, rb食欲1.Click, rb食欲2.Click, rb食欲3.Click, rb睡眠1.Click, rb睡眠2.Click, rb睡眠3.Click, rb排泄状態1.Click, rb排泄状態2.Click, rb排泄状態3.Click, rb皮膚状態1.Click, rb皮膚状態2.Click, rb皮膚状態3.Click, rb服薬状況1.Click, rb服薬状況2.Click, rb保管状況1.Click, rb保管状況2.Click
        ' The sender is replaced with Me so the parent learns which record was clicked, whichever
        ' child took the click.
        RaiseEvent _MyClick(Me, e)
    End Sub

    Private Sub TextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt特記事項.Click, txt服薬指導.Click, txt指導事項.Click
        RaiseEvent _MyClick(Me, e)
    End Sub


    Private Sub DateClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyDate1.Click
        RaiseEvent _MyClick(Me, e)
    End Sub


#End Region

#Region "サイズがいけるか？"
    Public Event Sizechanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub txt特記事項_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt特記事項.SizeChanged
        ' Each section is placed 5 pixels below the one above, and each line reads a Top set on
        ' the line before it, so the order matters. For example, if txt特記事項 has Top 10 and Height
        ' 40, then gb服薬指導 gets Top 55.
        Me.gb服薬指導.Top = Me.txt特記事項.Top + txt特記事項.Height + 5
        Me.txt服薬指導.Top = Me.gb服薬指導.Top + gb服薬指導.Height + 5
        Me.lbl服薬指導.Top = Me.txt服薬指導.Top
        Me.gb保管状況.Top = Me.txt服薬指導.Top + txt服薬指導.Height + 5
        Me.txt指導事項.Top = Me.gb保管状況.Top + gb保管状況.Height + 5
        Me.lbl指導事項.Top = Me.txt指導事項.Top

        RaiseEvent Sizechanged(Me, e)
    End Sub

    Private Sub txt服薬指導_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt服薬指導.SizeChanged

        ' The chain starts at gb服薬指導, because nothing above this text box moves when it resizes.
        Me.txt服薬指導.Top = Me.gb服薬指導.Top + gb服薬指導.Height + 5
        Me.lbl服薬指導.Top = Me.txt服薬指導.Top
        Me.gb保管状況.Top = Me.txt服薬指導.Top + txt服薬指導.Height + 5
        Me.txt指導事項.Top = Me.gb保管状況.Top + gb保管状況.Height + 5
        Me.lbl指導事項.Top = Me.txt指導事項.Top

        RaiseEvent Sizechanged(Me, e)
    End Sub

    Private Sub txt指導事項_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt指導事項.SizeChanged
        ' Nothing sits below this text box, so the parent is only notified.
        RaiseEvent Sizechanged(Me, e)
    End Sub

#End Region

#Region "背景色をつけたり"
    Private mSelected As Boolean = False
    Public Property _MySelected() As Boolean
        Get
            Return Me.mSelected
        End Get
        Set(ByVal Value As Boolean)
            ' Every assignment repaints the background, even when the value is unchanged:
            ' AliceBlue when selected, light grey (235,235,235) otherwise.
            Me.mSelected = Value
            If Me.mSelected = True Then
                Me.BackColor = Color.AliceBlue
            Else
                Me.BackColor = Color.FromArgb(235, 235, 235)
            End If
        End Set
    End Property
#End Region

#Region "削除ボタン"
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Answering No leaves the record untouched.
        If MessageBox.Show("この行を削除します。よろしいですか？", "FirstCare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        ' The control is disposed first and TextChanged is raised afterwards, with the button as
        ' sender, so the parent treats the deletion as an edit.
        Me.Dispose()
        '更新イベントを発生させる
        RaiseEvent TextChanged(sender, e)
    End Sub

#End Region

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class
