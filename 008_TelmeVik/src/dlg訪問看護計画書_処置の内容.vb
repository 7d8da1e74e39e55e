''' <summary>
''' Modal dialog for editing three text fields: the treatment content, the hygiene materials and the
''' required amount. m_SetData fills the boxes, and Load gives each box a context menu built from
''' the table name and that box's field name. OK closes with an OK result only when every box is
''' non-empty, and Cancel closes with a Cancel result.
''' </summary>
Public Class dlg訪問看護計画書_処置の内容


    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' Each argument passes through DecodeChar with True before it is shown in its box.
    ''' </summary>
    Public Sub m_SetData(ByVal i処置の内容 As String _
                        , ByVal i衛生材料等 As String _
                        , ByVal i必要量 As String _
                        )
        Ttxt処置の内容.Text = fc.s文字関係.DecodeChar(i処置の内容, True)
        Ttxt衛生材料等.Text = fc.s文字関係.DecodeChar(i衛生材料等, True)
        Ttxt必要量.Text = fc.s文字関係.DecodeChar(i必要量, True)

    End Sub

    Private Sub dlg処置の内容_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Table As String = cデータ_提供サービス計画書_訪問看護計画書_処置の内容._TBL名

        Ttxt処置の内容.ContextMenuStrip = New cMyContextMenu(Table, "処置の内容", "", Nothing, Nothing)
        Ttxt衛生材料等.ContextMenuStrip = New cMyContextMenu(Table, "衛生材料等", "", Nothing, Nothing)
        Ttxt必要量.ContextMenuStrip = New cMyContextMenu(Table, "必要量", "", Nothing, Nothing)
    End Sub

    Private Sub dlg処置の内容_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Ttxt処置の内容.Focus()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim Msg情報 As String = ""
        Dim errMsg As New List(Of String)

        ' The ElseIf chain stops at the first empty box, so only one message is added even when
        ' several boxes are empty. Whitespace-only text counts as filled in.
        If "" = Ttxt処置の内容.Text Then
            errMsg.Add("処置の内容を入力してください")
        ElseIf "" = Ttxt衛生材料等.Text Then
            errMsg.Add("衛生材料（種類・サイズ）等を入力してください")
        ElseIf "" = Ttxt必要量.Text Then
            errMsg.Add("必要量を入力してください")
        End If

        ' This header is built every time but shown only if a message was collected.
        Msg情報 = "入力内容に不備があります"
        If errMsg.Count > 0 Then
            For Each strMsg As String In errMsg
                Msg情報 &= vbCrLf & strMsg
            Next
            MsgBox(Msg情報)
        Else
            ' An OK result is what tells a ShowDialog caller that all three boxes passed the
            ' check.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


End Class
