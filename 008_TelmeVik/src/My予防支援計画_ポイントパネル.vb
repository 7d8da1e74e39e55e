''' <summary>
''' ポイント情報パネル
''' </summary>
Public Class My予防支援計画_ポイントパネル
    Inherits TelmeVik.My詳細行パネル_基本

#Region " プロパティ "
    ''' <summary>
    ''' Hands the base class the inner Panel to use as the added-row area.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_Pnl追加行() As System.Windows.Forms.Panel
        Get
            Return Me.Panel
        End Get
    End Property
    ''' <summary>
    ''' Hands the base class the outer PanelBase, which is also the control recoloured on selection.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_Pnl追加行ベース() As System.Windows.Forms.Panel
        Get
            Return Me.PanelBase
        End Get
    End Property
#End Region

#Region " パブリックメソッド "
    'インスタンスの生成
    Public Overrides Function InvokeMakeGyoData() As My詳細行_基本
        ' Factory for the base class: each call returns a new, separate ポイント行 row object.
        Dim rtn As New My予防支援計画_ポイント行
        Return rtn
    End Function

    Public Overrides Sub InvokeSetSelected()
        If Me.Selected Then
            ' Selected rows turn orange, and all others return to light grey (235, 235, 235).
            Me.PanelBase.BackColor = Color.Orange
        Else
            Me.PanelBase.BackColor = Color.FromArgb(235, 235, 235)
        End If
    End Sub
#End Region

    Private mData As cデータ_予防支援計画_ポイント行

    '3Dパネルクリック
    Private Sub My3Dパネル_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles My3Dパネル16._MyClick, My3Dパネル17._MyClick, My3Dパネル18._MyClick, My3Dパネル19._MyClick, My3Dパネル20._MyClick, My3Dパネル22._MyClick, Label12.Click, Label15.Click, Label16.Click, Label17.Click, Label18.Click, Label19.Click
        ' A click on any listed sub-panel or label selects the whole row before MyClick forwards
        ' it.
        Me.Selected = True
        MyClick(sender, e)
    End Sub
End Class
