''' <summary>
''' A row control holding six text boxes that always share one height. The constructor collects the
''' child controls by tag into a list, registers a context menu with that list, builds the row's
''' data object for the same table name, and then sizes the row. Any text change in one of the six
''' boxes runs GetMaxBox again. GetMaxBox finds the largest input line count, passes it to every box
''' as the group maximum, sets the row height and then resizes each box. SelectedChanged recolors
''' the row and the boxes from wColor after the base class has run.
''' </summary>
Public Class My予防支援計画_ポイント行

    ''' <summary>
    ''' Largest input line count among the six boxes, saved at the end of each GetMaxBox run.
    ''' </summary>
    Private MaxGyo As Integer

    Public Sub New()

        InitializeComponent()

        Dim mArrayList As ArrayList
        Dim lst As New List(Of cItemData)
        mArrayList = mComSub.GetChildControlsList(Me, True)

        For Each ctl As Control In mArrayList
            Dim mTag As String = fc.s文字関係.Null2String(CStr(ctl.Tag))
            AddControl_List(ctl, mTag, lst)
        Next
        ' Uses the same table name as the data object that is built next.
        mBrivariaModule.SetContextMenu("T_サービス計画_予防_支援計画表03_詳細_ポイント", lst, "")

        mData = New cデータ_予防支援計画_ポイント行(lst, "T_サービス計画_予防_支援計画表03_詳細_ポイント")

        ' The first sizing happens here, so the row fits its starting text before any TextChanged
        ' fires.
        GetMaxBox()
    End Sub


    Private Sub GetMaxBox()

        Dim lstTextBox As New List(Of TransTextbox)

        lstTextBox.Add(txt1_ポイント)
        lstTextBox.Add(txt2_インフォーマル)
        lstTextBox.Add(txt3_保険または地域)
        lstTextBox.Add(txt4_サービス種別)
        lstTextBox.Add(txt5_事業所)
        lstTextBox.Add(txt6_期間)

        Dim intLines As Integer
        Dim intHeight As Integer

        intLines = 0

        ' The strict comparison keeps the first box on a tie, so intHeight uses that box's font
        ' height. For example, with counts 3, 8 and 8, intLines is 8 and the height comes from the
        ' second box.
        For Each wbox As TransTextbox In lstTextBox
            If intLines < wbox.入力行数 Then
                intLines = wbox.入力行数
                intHeight = CInt(wbox.fontHeight * intLines)
            End If
        Next

        ' Every box gets the same maximum so they all grow to match the tallest one.
        txt1_ポイント.グループ最大行数 = intLines
        txt2_インフォーマル.グループ最大行数 = intLines
        txt3_保険または地域.グループ最大行数 = intLines
        txt4_サービス種別.グループ最大行数 = intLines
        txt5_事業所.グループ最大行数 = intLines
        txt6_期間.グループ最大行数 = intLines

        MaxGyo = intLines

        ' Below 6 lines the row keeps a minimum of six font heights, e.g. fontHeight 12 gives 72.
        If intLines < 6 Then
            Me.Height = CInt(txt1_ポイント.fontHeight * 6.0F)
        Else
            Me.Height = intHeight
        End If

        ' ChangeHeight runs only after the group maximum and the row height are set.
        txt1_ポイント.ChangeHeight()
        txt2_インフォーマル.ChangeHeight()
        txt3_保険または地域.ChangeHeight()
        txt4_サービス種別.ChangeHeight()
        txt5_事業所.ChangeHeight()
        txt6_期間.ChangeHeight()

    End Sub

    Public Overrides Sub SelectedChanged()

        MyBase.SelectedChanged()

        ' A white color is shown as light gray on the row only. The boxes still receive white.
        If wColor = Color.White Then
            Me.BackColor = Color.FromArgb(235, 235, 235)
        Else
            Me.BackColor = wColor
        End If

        Me.txt1_ポイント.TextBox1.BackColor = wColor
        Me.txt2_インフォーマル.TextBox1.BackColor = wColor
        Me.txt3_保険または地域.TextBox1.BackColor = wColor
        Me.txt4_サービス種別.TextBox1.BackColor = wColor
        Me.txt5_事業所.TextBox1.BackColor = wColor
        Me.txt6_期間.TextBox1.BackColor = wColor

    End Sub


    Public Event TextChanged(ByVal sender As Object, ByVal e As EventArgs)

    Private Sub txt1_ポイント_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt1_ポイント.TextChanged
        GetMaxBox()
    End Sub

    Private Sub txt2_インフォーマル_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt2_インフォーマル.TextChanged
        GetMaxBox()
    End Sub

    Private Sub txt3_保険または地域_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt3_保険または地域.TextChanged
        GetMaxBox()
    End Sub

    Private Sub txt4_サービス種別_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt4_サービス種別.TextChanged
        GetMaxBox()
    End Sub

    Private Sub txt5_事業所_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt5_事業所.TextChanged
        GetMaxBox()
    End Sub

    Private Sub txt6_期間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt6_期間.TextChanged
        GetMaxBox()
    End Sub
End Class
