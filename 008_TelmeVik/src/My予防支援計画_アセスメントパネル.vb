''' <summary>
''' Detail-row panel that gives the base class its two inner panels and a new assessment row object,
''' and shows whether it is selected by its background colour.
''' </summary>
Public Class My予防支援計画_アセスメントパネル
    Inherits My詳細行パネル_基本

    Public Overrides ReadOnly Property 画面_Pnl追加行() As Windows.Forms.Panel
        Get
            Return Panel
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_Pnl追加行ベース() As Windows.Forms.Panel
        Get
            Return PanelBase
        End Get
    End Property

    Public Overrides Function InvokeMakeGyoData() As My詳細行_基本
        Dim x As New My予防支援計画_アセスメント行
        Return x
    End Function

    ''' <summary>
    ''' When not selected, the base panel goes back to light grey (235, 235, 235).
    ''' </summary>
    Public Overrides Sub InvokeSetSelected()
        If Me.Selected Then
            Me.PanelBase.BackColor = Color.Orange
        Else
            Me.PanelBase.BackColor = Color.FromArgb(235, 235, 235)
        End If
    End Sub

    Private Sub My3Dパネル_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles My3Dパネル5._MyClick, My3Dパネル6._MyClick, My3Dパネル7._MyClick, Label5.Click, Label9.Click, Label10.Click
        ' A click on any of the listed inner panels or labels selects this row, then passes the
        ' click on through MyClick.
        Selected = True
        MyClick(sender, e)
    End Sub


    Dim mData As cデータ_予防支援計画_アセスメント行

End Class
