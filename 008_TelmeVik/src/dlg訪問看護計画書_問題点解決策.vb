''' <summary>
''' Dialog for editing one dated entry of a home-visit nursing plan: a problem, a solution and an
''' evaluation. The caller fills it with m_SetData before showing it. Loading attaches context menus
''' to the three text boxes. OK checks the inputs before closing with OK, and Cancel closes with
''' Cancel.
''' </summary>
Public Class dlg訪問看護計画書_問題点解決策
    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' Call this before showing the dialog; each stored text goes through DecodeChar before it is
    ''' displayed.
    ''' </summary>
    Public Sub m_SetData(ByVal iDate As Date, ByVal i問題点 As String, ByVal i解決策 As String, ByVal i評価 As String)

        Me.MyD日付_問題点解決策._My日付 = iDate
        Me.Ttxt問題点.Text = fc.s文字関係.DecodeChar(i問題点, True)
        Me.Ttxt解決策.Text = fc.s文字関係.DecodeChar(i解決策, True)
        Me.Ttxt評価.Text = fc.s文字関係.DecodeChar(i評価, True)

    End Sub


    Private Sub dlg問題点解決策_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Ttxt問題点.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_訪問看護計画書_問題点解決策", "問題点", "", Nothing, Nothing)
        Me.Ttxt解決策.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_訪問看護計画書_問題点解決策", "解決策", "", Nothing, Nothing)
        Me.Ttxt評価.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_訪問看護計画書_問題点解決策", "評価", "", Nothing, Nothing)
    End Sub

   
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Dim lstError As New List(Of String)
        Dim strMsg As String

        ' #12:00:00 AM# equals the default Date value, so it means no date was picked. The ElseIf
        ' chain reports only the first missing field, and the evaluation is never required.
        If Me.MyD日付_問題点解決策._My日付 = #12:00:00 AM# Then
            lstError.Add("日付を指定してください")
        ElseIf Me.Ttxt問題点.Text = "" Then
            lstError.Add("問題点を入力してください")
        ElseIf Me.Ttxt解決策.Text = "" Then
            lstError.Add("解決策を入力してください")
        End If

        strMsg = "入力内容に不備があります"
        ' The ElseIf chain means the list holds at most one message here.
        If 0 < lstError.Count Then
            For Each str As String In lstError
                strMsg += vbCrLf & str
            Next
            MsgBox(strMsg)
        Else
            ' The caller reads this value as the result of ShowDialog.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        End If


    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

End Class
