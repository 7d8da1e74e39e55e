' A user control laying out one row of inquiry details as six text boxes. The constructor gathers
' the tagged child controls into an item list, which drives both the context menu and the row's
' data object. Any text change in the six boxes re-runs GetMaxBox. GetMaxBox shares the largest
' line count across the group and resizes the row, and the row's size change is re-raised to
' listeners.
Imports fc.s文字関係

Public Class My照会内容行

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim lst As New List(Of cItemData)

        ' Only the direct children in Controls are walked here, each with an id taken from its
        ' Tag.
        For Each ctl As System.Windows.Forms.Control In Controls
            Dim id As String = fc.s文字関係.Null2String(CStr(ctl.Tag))
            AddControl_List(ctl, id, lst)
        Next

        SetContextMenu("T_サービス計画_居宅_照会内容_02詳細", lst, "")

        ' This uses the same item list and table name as the SetContextMenu call above.
        mData = New cデータ_照会内容_詳細(lst, "T_サービス計画_居宅_照会内容_02詳細")

    End Sub

    Public Overrides Sub SelectedChanged()
        MyBase.SelectedChanged()

        Dim ctls() As TransTextbox = {txt照会_依頼先, txt照会_依頼年月日, _
                                      txt照会_依頼内容, txt照会_回答者氏名, txt照会_回答年月日, txt回答_内容}

        ' After the base handling, the six boxes are repainted with wColor.
        For Each ctl As TransTextbox In ctls
            ctl.BackColor = wColor
        Next
    End Sub

    Private Sub GetMaxBox()
        Dim lstCtl As New List(Of TransTextbox)
        lstCtl.Add(txt照会_依頼先)
        lstCtl.Add(txt照会_依頼年月日)
        lstCtl.Add(txt照会_依頼内容)
        lstCtl.Add(txt照会_回答者氏名)
        lstCtl.Add(txt照会_回答年月日)
        lstCtl.Add(txt回答_内容)
        Dim maxheight As Integer

        ' For boxes of 2, 8 and 3 lines with font height 12, gyoMax ends at 8 and maxheight at 96.
        Dim gyoMax As Integer = 0
        For Each ctl As TransTextbox In lstCtl
            If gyoMax < ctl.入力行数 Then
                gyoMax = ctl.入力行数
                ' The height uses the font height of whichever box set the current maximum.
                maxheight = CInt(ctl.fontHeight * gyoMax)
            End If
        Next
        ' Each box gets the group maximum before the ChangeHeight calls below.
        txt照会_依頼先.グループ最大行数 = gyoMax
        txt照会_依頼年月日.グループ最大行数 = gyoMax
        txt照会_依頼内容.グループ最大行数 = gyoMax
        txt照会_回答者氏名.グループ最大行数 = gyoMax
        txt照会_回答年月日.グループ最大行数 = gyoMax
        txt回答_内容.グループ最大行数 = gyoMax

        MaxGyo = gyoMax
        ' Below six lines the row stays six font heights tall; with a font height of 12, that is
        ' 72.
        If gyoMax < 6 Then
            Me.Height = CInt(txt照会_依頼先.fontHeight * 6.0F)
        Else
            Me.Height = maxheight
        End If


        txt照会_依頼先.ChangeHeight()
        txt照会_依頼年月日.ChangeHeight()
        txt照会_依頼内容.ChangeHeight()
        txt照会_回答者氏名.ChangeHeight()
        txt照会_回答年月日.ChangeHeight()
        txt回答_内容.ChangeHeight()

    End Sub


    ''' <summary>
    ''' This holds the latest group line count and is written only by GetMaxBox.
    ''' </summary>
    Dim MaxGyo As Integer
    ''' <summary>
    ''' This is raised with the original sender and arguments by the handler below.
    ''' </summary>
    Public Event SizeChanged(ByVal sender As Object, ByVal e As EventArgs)

    Private Sub My照会内容行_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        RaiseEvent SizeChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Each of the six TextChanged handlers recalculates the whole group.
    ''' </summary>
    Private Sub txt照会_依頼先_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt照会_依頼先.TextChanged
        GetMaxBox()
    End Sub

    Private Sub txt照会_依頼年月日_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt照会_依頼年月日.TextChanged
        GetMaxBox()
    End Sub

    Private Sub txt照会_依頼内容_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt照会_依頼内容.TextChanged
        GetMaxBox()
    End Sub

    Private Sub txt照会_回答者氏名_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt照会_回答者氏名.TextChanged
        GetMaxBox()

    End Sub

    Private Sub txt照会_回答年月日_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt照会_回答年月日.TextChanged
        GetMaxBox()
    End Sub

    Private Sub txt回答_内容_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt回答_内容.TextChanged
        GetMaxBox()
    End Sub
End Class
