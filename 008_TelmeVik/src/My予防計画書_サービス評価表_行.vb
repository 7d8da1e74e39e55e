' Shows one row of a service evaluation sheet as six text boxes and sizes the row to its tallest
' box. The constructor gathers the row's child controls with their Tag text and uses that list,
' with one table name, for the context menu and the row's data object. It then sizes the row once.
' Any text change in the six boxes reruns that sizing, so all boxes share one group line count.
Imports TelmeVik.mComSub
Imports fc.s文字関係
Public Class My予防計画書_サービス評価表_行
    Private MaxGyo As Integer

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim cList As New List(Of cItemData)

        ' Null2String turns a missing Tag into a string before AddControl_List decides what goes
        ' into the list.
        Dim cArrcon As ArrayList = GetChildControlsList(Me, True)
        For Each cControl As Control In cArrcon
            Dim tagText As String = fc.s文字関係.Null2String(CStr(cControl.Tag))
            AddControl_List(cControl, tagText, cList)
        Next
        ' The context menu and the data object get the same table name and the same control list.
        SetContextMenu("T_サービス計画_予防_サービス評価表02_詳細", cList, "")
        mData = New cデータ_予防サービス評価表_行(cList, "T_サービス計画_予防_サービス評価表02_詳細")

        GetMaxBox()

    End Sub
    Public Overrides Sub SelectedChanged()
        MyBase.SelectedChanged()

        ' When wColor is white, the row background becomes light gray while the six boxes still
        ' take wColor.
        If wColor = Drawing.Color.White Then
            Me.BackColor = Color.FromArgb(235, 235, 235)
        Else
            Me.BackColor = wColor

        End If
        Me.txt1_目標.TextBox1.BackColor = wColor
        Me.txt2_評価期間.TextBox1.BackColor = wColor
        Me.txt3_目標達成状況.TextBox1.BackColor = wColor
        Me.txt4_原因_本人家族.TextBox1.BackColor = wColor
        Me.txt5_原因_計画作成者.TextBox1.BackColor = wColor
        Me.txt6_今後の方針.TextBox1.BackColor = wColor

    End Sub


    Private Sub GetMaxBox()
        Dim gyoSuu As Integer
        Dim MaxHeight As Integer
        Dim cList As New List(Of TransTextbox)

        cList.Add(Me.txt1_目標)
        cList.Add(Me.txt2_評価期間)
        cList.Add(Me.txt3_目標達成状況)
        cList.Add(Me.txt4_原因_本人家族)
        cList.Add(Me.txt5_原因_計画作成者)
        cList.Add(Me.txt6_今後の方針)

        gyoSuu = 0
        For Each ctl As TransTextbox In cList
            ' Only a strictly larger count replaces the maximum, so on a tie MaxHeight keeps the
            ' first box's fontHeight. With counts 2, 8 and 3, gyoSuu becomes 8 and MaxHeight is
            ' that box's fontHeight times 8.
            If gyoSuu < ctl.入力行数 Then
                gyoSuu = ctl.入力行数
                MaxHeight = CInt(ctl.fontHeight * gyoSuu)
            End If
        Next
        Me.txt1_目標.グループ最大行数 = gyoSuu
        Me.txt2_評価期間.グループ最大行数 = gyoSuu
        Me.txt3_目標達成状況.グループ最大行数 = gyoSuu
        Me.txt4_原因_本人家族.グループ最大行数 = gyoSuu
        Me.txt5_原因_計画作成者.グループ最大行数 = gyoSuu
        Me.txt6_今後の方針.グループ最大行数 = gyoSuu
        MaxGyo = gyoSuu
        ' The row is never shorter than six lines of txt1's font. With a maximum of 4, or 0 when
        ' no box reports lines, the height is fontHeight times 6.
        If gyoSuu < 6 Then
            Me.Height = CInt(Me.txt1_目標.fontHeight * 6.0F)
        Else
            Me.Height = MaxHeight
        End If
        Me.txt1_目標.ChangeHeight()
        Me.txt2_評価期間.ChangeHeight()
        Me.txt3_目標達成状況.ChangeHeight()
        Me.txt4_原因_本人家族.ChangeHeight()
        Me.txt5_原因_計画作成者.ChangeHeight()
        Me.txt6_今後の方針.ChangeHeight()
    End Sub

    Public Event TextChanged(sender As Object, e As EventArgs)

    Private Sub txt1_目標_TextChanged(sender As Object, e As System.EventArgs) Handles txt1_目標.TextChanged
        GetMaxBox()
    End Sub
    Private Sub txt2_評価期間_TextChanged(sender As Object, e As System.EventArgs) Handles txt2_評価期間.TextChanged
        GetMaxBox()
    End Sub
    Private Sub txt3_目標達成状況_TextChanged(sender As Object, e As System.EventArgs) Handles txt3_目標達成状況.TextChanged
        GetMaxBox()
    End Sub
    Private Sub txt4_原因_本人家族_TextChanged(sender As Object, e As System.EventArgs) Handles txt4_原因_本人家族.TextChanged
        GetMaxBox()
    End Sub
    Private Sub txt5_原因_計画作成者_TextChanged(sender As Object, e As System.EventArgs) Handles txt5_原因_計画作成者.TextChanged
        GetMaxBox()
    End Sub
    Private Sub txt6_今後の方針_TextChanged(sender As Object, e As System.EventArgs) Handles txt6_今後の方針.TextChanged
        GetMaxBox()
    End Sub
End Class
