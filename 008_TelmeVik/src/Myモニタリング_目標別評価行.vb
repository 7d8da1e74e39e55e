''' <summary>
''' A row control for per-goal monitoring evaluation: the constructor walks every child control,
''' passes each one with its Tag to AddControl_List, then uses the resulting list for both the
''' context menu and the data object, all tied to the same evaluation-detail table. When any of the
''' three text boxes changes size, the row's height is recomputed, and the row's own size change is
''' re-raised through its public SizeChanged event.
''' </summary>
Public Class Myモニタリング_目標別評価行

    Private MaxGyo As Integer

    Sub New()

        ' この呼び出しは、Windows フォーム デザイナに必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim nodes As ArrayList

        ' The same list feeds both SetContextMenu and the data object, so it must be complete
        ' before either call.
        Dim lst As New List(Of cItemData)
        nodes = mComSub.GetChildControlsList(Me, True)

        Dim Tagstr As String
        For Each ctl As Control In nodes
            Tagstr = fc.s文字関係.Null2String(ctl.Tag)
            AddControl_List(ctl, Tagstr, lst)
        Next

        Call SetContextMenu("T_サービス計画_居宅_モニタリング評価_03評価詳細", lst, "")
        Me.mData = New cデータ_モニタリング_目標別評価行(lst, "T_サービス計画_居宅_モニタリング評価_03評価詳細")


    End Sub

    Public Overrides Sub Data2Screen()
        MyBase.Data2Screen()
    End Sub

    Public Overrides Sub SelectedChanged()
        MyBase.SelectedChanged()
        ' A white wColor becomes light grey (235,235,235); any other colour is applied unchanged.
        If wColor = Color.White Then
            Me.BackColor = Color.FromArgb(235, 235, 235)
        Else
            Me.BackColor = wColor
        End If

    End Sub

    Private Sub GetMaxBox()
        With Me
            Dim tb行数 As Integer
            Dim list As New List(Of TransTextbox)
            list.Add(txtモニタリング_課題)
            list.Add(txtモニタリング_評価内容)
            list.Add(txtモニタリング_所見)
            tb行数 = 0
            For Each tb As TransTextbox In list
                ' Height follows the lowest bottom edge; for bottoms of 40, 85 and 60 the row
                ' becomes 95.
                If tb.Top + tb.Height > tb行数 Then
                    tb行数 = tb.Top + tb.Height
                End If
            Next
            .Height = tb行数 + 10
        End With
    End Sub

    Private Sub txtモニタリング_課題_SizeChanged(sender As Object, e As EventArgs) Handles txtモニタリング_課題.SizeChanged
        GetMaxBox()
    End Sub

    Private Sub txtモニタリング_長短期目標_SizeChanged(sender As Object, e As EventArgs) Handles txtモニタリング_評価内容.SizeChanged
        GetMaxBox()
    End Sub

    Private Sub txtモニタリング_所見_SizeChanged(sender As Object, e As EventArgs) Handles txtモニタリング_所見.SizeChanged
        GetMaxBox()
    End Sub


    Public Event SizeChanged(sender As System.Object, e As System.EventArgs)

    Private Sub Myモニタリング_目標別評価行_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        RaiseEvent SizeChanged(sender, e)
    End Sub
End Class
