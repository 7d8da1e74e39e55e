''' <summary>
''' Goal row of four text boxes that share one line count. The constructor passes each child control
''' and its Tag into one item list, then builds the context menu and the row data from that list
''' under the same table name before sizing the row. A text change in any box reruns GetMaxBox,
''' which gives all four boxes the largest line count and sets the row height from it. The row's own
''' SizeChanged is raised again through this class's event of that name.
''' </summary>
Public Class My予防支援計画_目標行
    Inherits My詳細行_基本
    Private MaxGyo As Integer
    Event SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New()
        InitializeComponent()
        Dim MyList As New List(Of cItemData)

        Dim l As ArrayList = mComSub.GetChildControlsList(Me, True)
        For Each myc As Control In l
            Dim tagstr As String = fc.s文字関係.Null2String(myc.Tag)

            Me.AddControl_List(myc, tagstr, MyList)

        Next
        SetContextMenu("T_サービス計画_予防_支援計画表04_詳細_目標", MyList, "")
        mData = New cデータ_予防支援計画_目標行(MyList, "T_サービス計画_予防_支援計画表04_詳細_目標")
        GetMaxBox()
    End Sub

    Public Overrides Sub SelectedChanged()
        MyBase.SelectedChanged()
        ' White means unselected here, so only the row background swaps it for light gray; the
        ' text boxes take wColor as it is.
        If wColor = Color.White Then
            Me.BackColor = Color.FromArgb(235, 235, 235)
        Else
            Me.BackColor = wColor
        End If
        Me.txt1_総合的課題.TextBox1.BackColor = wColor
        Me.txt2_目標と提案.TextBox1.BackColor = wColor
        Me.txt3_意向.TextBox1.BackColor = wColor
        Me.txt4_目標.TextBox1.BackColor = wColor
    End Sub
    Private Sub GetMaxBox()
        Dim myHeight As Integer
        ' This local MaxGyo hides the field, which is written only once, through Me.MaxGyo.
        Dim MaxGyo As Integer
        Dim MyList As New List(Of TransTextbox)
        MyList.Add(Me.txt1_総合的課題)
        MyList.Add(Me.txt2_目標と提案)
        MyList.Add(Me.txt3_意向)
        MyList.Add(Me.txt4_目標)
        MaxGyo = 0
        For Each myTbox As TransTextbox In MyList
            ' myHeight changes only when a new maximum is found, so it is that box's font height
            ' times its line count. For example, 3, 8 and 5 lines with fontHeight 12 give MaxGyo 8
            ' and myHeight 96.
            If MaxGyo < myTbox.入力行数 Then
                MaxGyo = myTbox.入力行数
                myHeight = myTbox.fontHeight * MaxGyo
            End If
        Next
        Me.txt1_総合的課題.グループ最大行数 = MaxGyo
        Me.txt2_目標と提案.グループ最大行数 = MaxGyo
        Me.txt3_意向.グループ最大行数 = MaxGyo
        Me.txt4_目標.グループ最大行数 = MaxGyo

        Me.MaxGyo = MaxGyo

        ' Below 6 lines the row keeps six font heights; fontHeight 12 gives 72, the designed
        ' height.
        If MaxGyo < 6 Then
            Me.Height = Me.txt1_総合的課題.fontHeight * 6
        Else
            Me.Height = myHeight
        End If
        ' ChangeHeight is called only after all four boxes hold the new group maximum.
        Me.txt1_総合的課題.ChangeHeight()
        Me.txt2_目標と提案.ChangeHeight()
        Me.txt3_意向.ChangeHeight()
        Me.txt4_目標.ChangeHeight()

    End Sub

    Private Sub My_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        RaiseEvent SizeChanged(sender, e)
    End Sub

    Private Sub txt1_総合的課題_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt1_総合的課題.TextChanged
        GetMaxBox()
    End Sub

    Private Sub txt2_目標と提案_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt2_目標と提案.TextChanged
        GetMaxBox()
    End Sub

    Private Sub txt3_意向_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt3_意向.TextChanged
        GetMaxBox()
    End Sub

    Private Sub txt4_目標_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt4_目標.TextChanged
        GetMaxBox()
    End Sub
End Class
