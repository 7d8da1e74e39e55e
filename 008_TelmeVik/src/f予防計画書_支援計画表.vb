' Keeps the footer group box just below the lowest of three panels. Each panel's SizeChanged
' handler calls one shared routine, which takes the largest bottom edge plus a 10-pixel gap and
' moves the footer there.
Imports System.Data.SqlClient

Public Class f予防計画書_支援計画表
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

    Private Sub My予防支援計画_アセスメントパネル1__MyChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles My予防支援計画_アセスメントパネル1.SizeChanged
        Me.PanelsSizeChange()
    End Sub
    Private Sub My予防支援計画_目標パネル1__MyChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles My予防支援計画_目標パネル1.SizeChanged
        Me.PanelsSizeChange()
    End Sub

    Private Sub My予防支援計画_ポイントパネル1__MyChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles My予防支援計画_ポイントパネル1.SizeChanged
        Me.PanelsSizeChange()
    End Sub

    Private Sub PanelsSizeChange()
        'パネルのサイズ変更
        Dim Yorg As Integer = 0
        Dim ItemYList() As Integer
        ReDim ItemYList(2)

        ItemYList(0) = Me.My予防支援計画_アセスメントパネル1.Top + Me.My予防支援計画_アセスメントパネル1.Height + 10
        ItemYList(1) = Me.My予防支援計画_目標パネル1.Top + Me.My予防支援計画_目標パネル1.Height + 10
        ItemYList(2) = Me.My予防支援計画_ポイントパネル1.Top + Me.My予防支援計画_ポイントパネル1.Height + 10
        Dim ItemY As Integer
        ' Yorg starts at 0, so the footer never goes above 0. For example, bottoms of 110, 290 and
        ' 240 give 120, 300 and 250, so the footer's Top becomes 300.
        For Each ItemY In ItemYList
            If ItemY > Yorg Then Yorg = ItemY
        Next
        gbフッター.Top = Yorg

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

End Class
