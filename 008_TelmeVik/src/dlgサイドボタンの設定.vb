''' <summary>
''' Settings dialog of one side button: lists the shortcuts that can be put on the button and returns
''' the chosen one's tag in 定義済み_機能 (OK). The caller seeds 定義済み_機能 with the button's current tag,
''' which is selected when the dialog opens.
''' </summary>
Public Class dlgサイドボタンの設定

    Private ReadOnly m定義リスト As List(Of cサイドボタン_定義)

    Public Property 定義済み_機能 As String = ""

    Public Sub New(ByVal 定義リスト As List(Of cサイドボタン_定義))
        InitializeComponent()
        m定義リスト = 定義リスト
        For Each d As cサイドボタン_定義 In m定義リスト
            lst機能.Items.Add(d.設定ダイアログ_表示文字列)
        Next
    End Sub

    Private Sub dlgサイドボタンの設定_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        lst機能.SelectedIndex = m定義リスト.FindIndex(Function(d) d.設定ダイアログTag_文字列 = 定義済み_機能)
        OK_Button.Enabled = (0 <= lst機能.SelectedIndex)
    End Sub

    Private Sub lst機能_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lst機能.SelectedIndexChanged
        OK_Button.Enabled = (0 <= lst機能.SelectedIndex)
    End Sub

    Private Sub lst機能_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lst機能.DoubleClick
        If 0 <= lst機能.SelectedIndex Then OK_Button.PerformClick()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        定義済み_機能 = m定義リスト(lst機能.SelectedIndex).設定ダイアログTag_文字列
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
