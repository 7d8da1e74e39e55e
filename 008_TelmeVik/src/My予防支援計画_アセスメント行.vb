' A row control for one assessment entry of a support plan. On construction it gathers its child
' controls with their tags into a list, builds a context menu and a data object for the named
' table from that list, then sizes itself. Text changes in the three text boxes re-run the sizing.
' The sizing takes the largest line count across the TransTextbox children and sets the row height
' and each box's group maximum. Size changes and combo text changes are re-raised as this
' control's own events.
Imports System.Collections.Generic
Imports System.Collections

Public Class My予防支援計画_アセスメント行

    Private MaxGyo As Integer
    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        Dim l As System.Collections.Generic.List(Of cItemData)
        l = New List(Of cItemData)
        Dim c As ArrayList
        c = GetChildControlsList(Me, True)
        ' Each child's Tag, with null made into a string, goes to AddControl_List with the control
        ' to fill l; SetContextMenu and the data object both read l, so it must be complete first.
        For Each c1 As Control In c
            Dim s2 As String
            s2 = fc.s文字関係.Null2String(c1.Tag)
            AddControl_List(c1, s2, l)
        Next
        SetContextMenu("T_サービス計画_予防_支援計画表02_詳細_アセスメント", l, "")
        mData = New cデータ_予防支援計画_アセスメント行(l, "T_サービス計画_予防_支援計画表02_詳細_アセスメント")
        GetMaxBox()
    End Sub

    Public Overrides Sub SelectedChanged()
        MyBase.SelectedChanged()
        ' White is replaced by light grey for the row background only; the inner boxes still get
        ' wColor unchanged.
        If wColor = Color.White Then
            Me.BackColor = Color.FromArgb(235, 235, 235)
        Else
            Me.BackColor = wColor
        End If
        Me.cmbアセスメント題名.ComboBox1.BackColor = wColor
        Me.txtアセスメント.TextBox1.BackColor = wColor
        Me.txt意欲意向.TextBox1.BackColor = wColor
        Me.txt課題.TextBox1.BackColor = wColor
    End Sub

    Private Sub GetMaxBox()
        '行数検索
        Dim MaxL As List(Of TransTextbox)
        MaxL = New List(Of TransTextbox)
        Dim al As ArrayList
        al = GetChildControlsList(Me, True)
        For Each c As Control In al
            If TypeOf c Is TransTextbox Then
                Dim c1 As TransTextbox
                c1 = CType(c, TransTextbox)
                MaxL.Add(c1)
            End If
        Next
        Dim wMaxGyo As Integer = 0
        Dim Y As Integer
        For Each c As TransTextbox In MaxL
            ' Boxes named with アセスメント or 課題 count two extra lines only while the maximum is found,
            ' then are restored; e.g. 4 lines there against 5 elsewhere makes wMaxGyo 6.
            If InStr(c.Name, "アセスメント") > 0 Or InStr(c.Name, "課題") > 0 Then
                c.入力行数 += 2
            End If
            If wMaxGyo < c.入力行数 Then
                wMaxGyo = c.入力行数
                Y = c.fontHeight * wMaxGyo
            End If
            If InStr(c.Name, "アセスメント") > 0 Or InStr(c.Name, "課題") > 0 Then
                c.入力行数 -= 2
            End If
        Next
        For Each c As TransTextbox In MaxL
            ' Those boxes get two less than the maximum, cancelling their own extra two lines.
            If InStr(c.Name, "アセスメント") > 0 Or InStr(c.Name, "課題") > 0 Then
                c.グループ最大行数 = wMaxGyo - 2
            Else
                c.グループ最大行数 = wMaxGyo
            End If
        Next
        MaxGyo = wMaxGyo
        ' Below 9 lines the height stays at eight lines of txtアセスメント's font, so a maximum of 6
        ' gives fontHeight times 8.
        If wMaxGyo < 9 Then
            Me.Height = Me.txtアセスメント.fontHeight * 8

        Else
            Me.Height = Y
        End If
        ' ChangeHeight runs only after every group maximum and the row height are set.
        For Each c1 As TransTextbox In MaxL
            c1.ChangeHeight()
        Next
    End Sub

#Region "サイズ変更時"

    Public Event SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub My_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        RaiseEvent SizeChanged(sender, e)
    End Sub

#End Region

#Region "テキスト変更時"

    Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub cmbアセスメント題名__MyTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbアセスメント題名._MyTextChanged
        RaiseEvent TextChanged(sender, e)
    End Sub
    Private Sub txtアセスメント_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtアセスメント.TextChanged
        GetMaxBox()
    End Sub
    Private Sub txt意欲意向_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt意欲意向.TextChanged
        GetMaxBox()
    End Sub
    Private Sub txt課題_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt課題.TextChanged
        GetMaxBox()
    End Sub

#End Region

End Class
