''' <summary>
''' Row panel for goal rows that hands out its two panels through the overridden properties and
''' creates each new goal row in InvokeMakeGyoData. Clicks on the labels and 3D panels select it and
''' are passed on through MyClick.
''' </summary>
Public Class My予防支援計画_目標パネル
    Inherits My詳細行パネル_基本
    Private mData As cデータ_予防支援計画_目標行

    Public Overrides ReadOnly Property 画面_Pnl追加行() As System.Windows.Forms.Panel
        Get
            Return Panel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Pnl追加行ベース() As System.Windows.Forms.Panel
        Get
            Return PanelBase
        End Get
    End Property

    ''' <summary>
    ''' Each call returns a new goal row; nothing from existing rows is copied into it.
    ''' </summary>
    Public Overrides Function InvokeMakeGyoData() As My詳細行_基本
        Dim MyTmp As New My予防支援計画_目標行

        Return MyTmp
    End Function

    Public Overrides Sub InvokeSetSelected()
        ' Orange marks the selected panel, and any other state restores the light gray
        ' 235,235,235.
        If Selected = True Then
            PanelBase.BackColor = Color.Orange
        Else
            PanelBase.BackColor = Color.FromArgb(235, 235, 235)
        End If


    End Sub
    Private Sub My3Dパネル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click, _
        Label9.Click, Label10.Click, Label11.Click, My3Dパネル12._MyClick, My3Dパネル13._MyClick, My3Dパネル14._MyClick, _
        My3Dパネル15._MyClick
        ' Selected is set before MyClick is raised, so handlers of MyClick run after the selection
        ' has changed.
        Selected = True
        Me.MyClick(sender, e)
    End Sub

End Class
