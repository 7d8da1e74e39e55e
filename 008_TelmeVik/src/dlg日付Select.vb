''' <summary>
''' Dialog that shows an old date and problem/solution text and asks the user to pick a new date.
''' m_Set日付等 fills the labels, and the SizeChanged handler added in the constructor then moves the
''' date control below the text and resizes the form. OK needs a chosen date, and Cancel asks for
''' confirmation first.
''' </summary>
Public Class dlg日付Select
    'この一覧フォームのコードが変わっても、(他のフォームで使用している)年月日選択フォームのコードは変わらない

#Region "コンストラクタ"

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        AddHandler lblOld_問題点解決策.SizeChanged, AddressOf Me.m_ResizeWindow

    End Sub

#End Region

    Public Sub m_Set日付等(ByVal i日付 As String, ByVal i問題点解決策 As String)
        Me.lblOld_日付.Text = i日付

        '現時点では、当フォームの旧ラベルに表示されているのと同じ文字列を、問題点一覧が持っている。
        'ここで、新しいフォームにラベル(旧)に表示されているのと同じ計算式に基づいた、問題点一覧の再計算を行う。
        Dim aI() As String

        ' Element 0 of the result is skipped, so the array must reach index 1 or more.
        aI = m印刷処理.MakeSentence(i問題点解決策, 23, vbCrLf, False)
        Me.lblOld_問題点解決策.Text = aI(1)

        For I As Integer = 2 To UBound(aI)
            ' Empty pieces are dropped rather than shown as blank lines.
            If "" <> aI(I) Then
                Me.lblOld_問題点解決策.Text &= vbCrLf & aI(I)
            End If
        Next

    End Sub

    Private Sub m_ResizeWindow(ByVal sender As Object, ByVal e As System.EventArgs)
        '問題点の長さの変化に連動して、
        'フォームの大きさを、すなわち、カレンダーを及び、ボタンの位置を下方に、スライドさせる。

        Me.myDNew_日付.Top = Me.lblOld_問題点解決策.Top + Me.lblOld_問題点解決策.Height + 20
        Me.Height = Me.myDNew_日付.Top + Me.myDNew_日付.Height + 80 + 0
        ' The width follows whichever label reaches further right, plus 50; a label ending at 300
        ' with the message at 250 gives 350.
        If (Me.lblOld_問題点解決策.Left + Me.lblOld_問題点解決策.Width) < (Me.lblメッセージ.Left + Me.lblメッセージ.Width) Then
            Me.Width = Me.lblメッセージ.Left + Me.lblメッセージ.Width + 50
        Else
            Me.Width = Me.lblOld_問題点解決策.Left + Me.lblOld_問題点解決策.Width + 50
        End If

    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' MinValue means no date was picked, so the dialog stays open.
        If System.DateTime.MinValue = Me.myDNew_日付._My日付 Then
            MsgBox("日付が選択されていません")
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Only Yes closes the dialog.
        If MsgBox("表示中の問題点解決策は、旧バージョンからの読み替えがされず、削除されます。" & vbCrLf & "よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

        Else
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg日付Select_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
