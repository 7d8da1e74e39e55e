' Lets the user enter restricted-benefit units, capped by a maximum computed on load, and shows
' the self-paid remainder. The caller fills the public fields before showing the dialog. On OK it
' reads the results back from them. The maximum is shared by Load, the live TextChanged
' recalculation and the OK check.
Imports System.Windows.Forms
Public Class dlg制限給付値の設定

    Public Dlg制限給付値_当月単位数 As Integer
    Public Dlg制限給付値_制限給付単位数 As Integer
    Public Dlg制限給付値_自費分単位数 As Integer
    Public Dlg限度内単位数 As Integer
    Public Dlg区分支給限度 As Integer
    Public Dlg限度額基準外_単位数 As Integer
    ''' <summary>
    ''' Set once in Load from the public fields, so those fields must be filled before the dialog is
    ''' shown.
    ''' </summary>
    Dim 給付管理_入力可能最大単位数 As Integer

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        '計算的な入力チェック
        If "" = MyNumeric1.TextBox1.Text Then
            ' An empty box is stored as Int32.MinValue and OK still proceeds, so no range check
            ' runs.
            Me.Dlg制限給付値_制限給付単位数 = Int32.MinValue
        Else
            Dlg制限給付値_制限給付単位数 = fc.ToInt(Me.MyNumeric1.TextBox1.Text, False)

            If Dlg制限給付値_制限給付単位数 > 給付管理_入力可能最大単位数 Then '残が無い
                MsgBox("区分支給限度基準内単位数よりも、大きな単位数は設定できません。")
                Exit Sub
            End If
        End If

        ' The self-paid units come from the label text with its thousands commas removed, so they
        ' match the last value shown.
        Me.Dlg制限給付値_自費分単位数 = fc.ToInt(Replace(Me.lbl自費単位数.Text, ",", ""), False)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub dlg制限給付値の設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me

            給付管理_入力可能最大単位数 = System.Math.Min(Dlg区分支給限度, Dlg制限給付値_当月単位数 - Dlg限度額基準外_単位数)

            ' The cap is the smaller of the limit and the month's units minus the units outside
            ' the limit. For example, with a limit of 10000, 12000 units this month and 1500
            ' outside, Min(10000, 10500) gives a maximum of 10000.
            .Label5.Text = "(最大：" & Format(給付管理_入力可能最大単位数, "##,##0") & "単位)"
            '保険外最大値: 当月単位数-給付管理外単位数
            '制限給付最大値: 区分支給限度
            If mAdo.isNullInt(Dlg制限給付値_制限給付単位数) Then
                .MyNumeric1.TextBox1.Text = ""
            Else
                .MyNumeric1.TextBox1.Text = CType(Dlg制限給付値_制限給付単位数, String)
            End If
            ' The handler is attached only after the initial text is set, so loading does not
            ' trigger it. The label below is then filled directly.
            AddHandler .MyNumeric1.TextBox1.TextChanged, AddressOf MyNumeric1_TextChanged

            If mAdo.isNullInt(Dlg制限給付値_制限給付単位数) Then
                .lbl自費単位数.Text = "0"
            Else
                .lbl自費単位数.Text = Format((給付管理_入力可能最大単位数 - mAdo.Null2Int(Dlg制限給付値_制限給付単位数)), "##,##0")
            End If

            .MyNumeric1.TextBox1.Focus()
        End With
    End Sub

    Private Sub MyNumeric1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim c As TextBox = CType(sender, TextBox)
        If "" = c.Text Then
            Me.lbl自費単位数.Text = "0"
        Else
            ' Clamped at 0, so entering 8000 against a maximum of 10000 shows 2,000, while
            ' entering 12000 shows 0.
            lbl自費単位数.Text = Format(Math.Max(0, 給付管理_入力可能最大単位数 - fc.ToInt(c.Text, False)), "##,##0")
        End If
    End Sub
End Class
