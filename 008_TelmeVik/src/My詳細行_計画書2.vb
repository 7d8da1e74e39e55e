' Lays out one detail row of the plan form as eight text columns plus two period boxes. On
' construction it collects the tagged child controls, attaches context menus and builds the data
' object over them. On load and on most text edits, GetMaxBox makes every column share one row
' height, and the period boxes are kept directly under their goal boxes.
Imports System.Windows.Forms
Imports TelmeVik.mBrivariaModule
Imports TelmeVik.fc.s文字関係


' 居宅計画書2 明細行.

Public Class My詳細行_計画書2
    ''' <summary>
    ''' 最大高さを決定する項目.
    ''' </summary>
    Dim MaxGyo As Integer

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim aryC As List(Of cItemData) = New List(Of cItemData)()
        ' Each child control is passed with its Tag as a string (via Null2String) to
        ' AddControl_List, which fills aryC.
        For Each ctl As Control In Me.Controls
            Dim s1 As String = fc.s文字関係.Null2String(ctl.Tag)

            AddControl_List(ctl, s1, aryC)
            ' 項目にコンテキストメニューを設定
        Next
        ' This must follow the loop because aryC is only complete then; the same list is also
        ' handed to the data object below.
        SetContextMenu("T_サービス計画_居宅_計画書2", aryC, "")

        ' データを読み書きするクラス
        mData = New cデータ_計画書2_詳細(aryC, "T_サービス計画_居宅_計画書2")
    End Sub

    Public Overrides Sub SelectedChanged()
        MyBase.SelectedChanged()

        ' The inner ComboBox and TextBox of each column, and both period boxes, are given wColor
        ' after the base selection handling.
        Me.cmb課題見出し.ComboBox1.BackColor = wColor
        Me.ttb居宅_計画書2_課題.TextBox1.BackColor = wColor

        Me.ttb居宅_計画書2_長期目標.TextBox1.BackColor = wColor
        Me.ttb居宅_計画書2_短期目標.TextBox1.BackColor = wColor
        Me.ttb居宅_計画書2_サービス内容.TextBox1.BackColor = wColor
        Me.ttb居宅_計画書2_サービス種類.TextBox1.BackColor = wColor
        Me.ttb居宅_計画書2_サービス事業所.TextBox1.BackColor = wColor
        Me.ttb居宅_計画書2_頻度.TextBox1.BackColor = wColor
        Me.ttb居宅_計画書2_期間.TextBox1.BackColor = wColor
        Me.txt長期_期間.BackColor = wColor
        Me.txt短期_期間.BackColor = wColor
    End Sub

    Private Sub TransTextGroup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        GetMaxBox()

    End Sub
    Private Sub GetMaxBox()
        Dim ary() As Integer
        Dim aryT As List(Of TransTextbox) = New List(Of TransTextbox)
        ' On an unallocated array this just creates eight slots, indices 0 to 7, one per column.
        ReDim Preserve ary(7)
        '' 取り急ぎ応急処置
        ary(0) = ttb居宅_計画書2_課題.入力行数 + 2
        ' The extra 3 lines for each goal column reserve space for the period box placed under it,
        ' matching the max - 3 assigned further down.
        ary(1) = ttb居宅_計画書2_長期目標.入力行数 + 3
        ary(2) = ttb居宅_計画書2_短期目標.入力行数 + 3
        ary(3) = ttb居宅_計画書2_サービス内容.入力行数
        ary(4) = ttb居宅_計画書2_サービス種類.入力行数
        ary(5) = ttb居宅_計画書2_サービス事業所.入力行数
        ary(6) = ttb居宅_計画書2_頻度.入力行数
        ary(7) = ttb居宅_計画書2_期間.入力行数

        Dim max As Integer = 0

        ' Example: issue 5 lines gives 7, long-term goal 8 gives 11, and the rest are below 11, so
        ' max is 11; if every value is below 9, max is raised to 9.
        For Each d In ary
            If d > max Then
                max = d
            End If
        Next

        '' 取り急ぎ応急処置
        If (max < 9) Then
            max = 9
        End If

        ttb居宅_計画書2_課題.グループ最大行数 = max
        ' With max 11, each goal box gets 8 lines, leaving 3 lines of row height for its period
        ' box.
        ttb居宅_計画書2_長期目標.グループ最大行数 = max - 3
        ttb居宅_計画書2_短期目標.グループ最大行数 = max - 3
        ttb居宅_計画書2_サービス内容.グループ最大行数 = max
        ttb居宅_計画書2_サービス種類.グループ最大行数 = max
        ttb居宅_計画書2_サービス事業所.グループ最大行数 = max
        ttb居宅_計画書2_頻度.グループ最大行数 = max
        ttb居宅_計画書2_期間.グループ最大行数 = max

        ' The row height is set before the columns resize, so the period-box heights computed at
        ' the end use the new row height.
        Me.Height = CType(ttb居宅_計画書2_課題.fontHeight * max, Integer)

        ttb居宅_計画書2_課題.ChangeHeight()
        ttb居宅_計画書2_長期目標.ChangeHeight()
        ttb居宅_計画書2_短期目標.ChangeHeight()
        ttb居宅_計画書2_サービス内容.ChangeHeight()
        ttb居宅_計画書2_サービス種類.ChangeHeight()
        ttb居宅_計画書2_サービス事業所.ChangeHeight()
        ttb居宅_計画書2_頻度.ChangeHeight()
        ttb居宅_計画書2_期間.ChangeHeight()

        ' Each period box fills whatever row height is left below its goal box after ChangeHeight.
        Me.txt長期_期間.Height = Me.Height - ttb居宅_計画書2_長期目標.Height
        Me.txt短期_期間.Height = Me.Height - ttb居宅_計画書2_短期目標.Height
    End Sub

    ''' <summary>
    ''' Only the issue column triggers a recompute on a size change; the other columns trigger it on
    ''' text changes.
    ''' </summary>
    Private Sub TransTextBox1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ttb居宅_計画書2_課題.SizeChanged
        Me.GetMaxBox()
    End Sub

    Private Sub TransTextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ttb居宅_計画書2_長期目標.TextChanged
        Me.GetMaxBox()
    End Sub

    Private Sub TransTextBox2_Sizehanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ttb居宅_計画書2_長期目標.SizeChanged
        ' Keeps the period box directly under the long-term goal box whenever that box resizes.
        Me.txt長期_期間.Top = ttb居宅_計画書2_長期目標.Top + ttb居宅_計画書2_長期目標.Height
    End Sub

    Private Sub txt長期_期間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt長期_期間.TextChanged
        Me.GetMaxBox()
    End Sub

    Private Sub TransTextBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ttb居宅_計画書2_短期目標.TextChanged
        Me.GetMaxBox()
    End Sub

    Private Sub TransTextBox3_Sizehanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ttb居宅_計画書2_短期目標.SizeChanged
        Me.txt短期_期間.Top = ttb居宅_計画書2_短期目標.Top + ttb居宅_計画書2_短期目標.Height
    End Sub

    Private Sub txt短期_期間_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt短期_期間.TextChanged
        Me.GetMaxBox()
    End Sub

    Private Sub TransTextBox4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ttb居宅_計画書2_サービス内容.TextChanged
        Me.GetMaxBox()
    End Sub

    Private Sub TransTextBox5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ttb居宅_計画書2_サービス種類.TextChanged
        Me.GetMaxBox()
    End Sub

    Private Sub TransTextBox6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ttb居宅_計画書2_サービス事業所.TextChanged
        Me.GetMaxBox()
    End Sub

    Private Sub TransTextBox7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ttb居宅_計画書2_頻度.TextChanged
        Me.GetMaxBox()
    End Sub

    Private Sub TransTextBox8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ttb居宅_計画書2_期間.TextChanged
        Me.GetMaxBox()
    End Sub

    Public Event SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Re-raises the base SizeChanged through this class's own SizeChanged event, so code holding
    ''' the row can relayout.
    ''' </summary>
    Private Sub My詳細行_計画書2_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        RaiseEvent SizeChanged(sender, e)
    End Sub
End Class
