''' <summary>
''' A modal dialog for one drug entry of a visiting-nursing instruction: a drug name from a history
''' control plus dose, usage, period and remarks text boxes. m_SetData fills the fields, and
''' AddHandler_sub makes the layout follow the text boxes' sizes. OK checks the required fields,
''' saves the name history and returns DialogResult.OK, while Cancel returns Cancel.
''' </summary>
Public Class dlg訪問看護指示書_薬剤情報

    Private Sub 薬剤_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Ttxt用量.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_訪問看護指示書_薬剤", "薬剤_用量", "", Nothing, Nothing)
        Me.Ttxt用法.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_訪問看護指示書_薬剤", "薬剤_用法", "", Nothing, Nothing)
        Me.Ttxt期間.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_訪問看護指示書_薬剤", "薬剤_期間", "", Nothing, Nothing)
        Me.Ttxt備考.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_訪問看護指示書_薬剤", "薬剤_備考", "", Nothing, Nothing)

        Me.hist薬剤名_訪問看護指示書._Myデータ読込み("")
    End Sub

    ''' <summary>
    ''' Load does not attach these handlers, so resizing follows the text boxes only after this is
    ''' called.
    ''' </summary>
    Public Sub AddHandler_sub()
        AddHandler Me.Ttxt用量.SizeChanged, AddressOf m_ResizeDisp
        AddHandler Me.Ttxt用法.SizeChanged, AddressOf m_ResizeDisp
        AddHandler Me.Ttxt期間.SizeChanged, AddressOf m_ResizeDisp
        AddHandler Me.Ttxt備考.SizeChanged, AddressOf m_ResizeDisp
    End Sub

    Private Sub m_ResizeDisp(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each group box ends 10 pixels below its text box. The form is the tallest group plus
        ' 110, so groups of 60, 80, 70 and 50 give a form 190 high.
        Me.grp期間.Height() = Me.Ttxt期間.Top + Me.Ttxt期間.Height + 10
        Me.grp備考.Height() = Me.Ttxt備考.Top + Me.Ttxt備考.Height + 10
        Me.grp用量.Height() = Me.Ttxt用量.Top + Me.Ttxt用量.Height + 10
        Me.grp用法.Height() = Me.Ttxt用法.Top + Me.Ttxt用法.Height + 10

        Dim k As Integer = Me.grp用量.Height
        k = Math.Max(k, grp用法.Height)
        k = Math.Max(k, grp期間.Height)
        k = Math.Max(k, grp備考.Height)
        Me.Height = k + 110
    End Sub

    Public Sub m_SetData(ByVal iName As String, ByVal iRyou As String _
                    , ByVal iHou As String, ByVal iKikan As String, ByVal iBikou As String)
        Me.hist薬剤名_訪問看護指示書._Myデータ取得または設定 = iName
        ' The text values go through DecodeChar before display, but the drug name is set as it is.
        Me.Ttxt用量._MyText = fc.s文字関係.DecodeChar(iRyou, True)
        Me.Ttxt用法._MyText = fc.s文字関係.DecodeChar(iHou, True)
        Me.Ttxt期間._MyText = fc.s文字関係.DecodeChar(iKikan, True)
        Me.Ttxt備考._MyText = fc.s文字関係.DecodeChar(iBikou, True)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim err As New List(Of String)
        ' Only name, dose and usage are required, so period and remarks may be empty.
        If "" = Me.hist薬剤名_訪問看護指示書._Myデータ取得または設定 Then err.Add("薬剤名を指定してください")
        If "" = Me.Ttxt用量._MyText Then err.Add("用量を入力してください")
        If "" = Me.Ttxt用法._MyText Then err.Add("用法を入力してください")

        Dim str As String = "入力内容に不備があります"
        ' Every missing item is listed under the heading line in one message, and the dialog stays
        ' open.
        If 0 < err.Count Then
            For Each s As String In err
                str = str & vbCrLf & s
            Next
            MsgBox(str)
            Exit Sub
        End If

        ' The name history is saved only after validation passes.
        Me.hist薬剤名_訪問看護指示書._Myデータ保存("")
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
