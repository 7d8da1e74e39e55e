''' <summary>
''' Base of the progress-record prints (care-management support, provided services, health care in
''' residence mode). The dialog picks the writer, the date printed outside the frame, the paper
''' direction and the date order; the subclass prints 対象データ印刷用インスタンス, the records
''' marked for printing in that order.
''' </summary>
Public MustInherit Class Abstract印刷_経過記録
    Inherits Abstract印刷_計画書関連_基本

    Protected MustOverride ReadOnly Property Dlg印刷_記録系() As AbstractDlg印刷_経過記録
    ''' <summary>The saved date order, "昇順" or "降順" (empty means 降順).</summary>
    Protected MustOverride Property 表示順byPropIni() As String
    Protected MustOverride ReadOnly Property 作成者選択欄のキャプション() As String
    Protected MustOverride Sub doPrint経過記録(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))

    Private ReadOnly mTargetList As List(Of c記録系_基本)
    Private mIts印刷方向 As en.印刷_方向 = en.印刷_方向.よこ
    Private mIs日付降順 As Boolean = True

    Public Sub New(ByVal ParentFom As System.Windows.Forms.Form, ByVal argFK_利用者 As String, ByVal argTargetListOf記録系_基本 As List(Of c記録系_基本))
        MyBase.New(ParentFom, argFK_利用者, Nothing, 0)
        mTargetList = argTargetListOf記録系_基本
    End Sub

    Protected ReadOnly Property TargetFK_利用者() As String
        Get
            Return mFK_利用者
        End Get
    End Property

    Protected Overrides ReadOnly Property Dlg印刷_計画書関連_基本() As AbstractDlg印刷_計画書関連_基本
        Get
            Return Dlg印刷_記録系
        End Get
    End Property

    Protected Overrides ReadOnly Property Its印刷方向() As en.印刷_方向
        Get
            Return mIts印刷方向
        End Get
    End Property

    ''' <summary>A new list of the records whose 印刷オプション is "1", oldest first, or newest first for 降順.</summary>
    Protected ReadOnly Property 対象データ印刷用インスタンス() As List(Of c記録系_基本)
        Get
            Dim ret As New List(Of c記録系_基本)
            If mTargetList IsNot Nothing Then ret.AddRange(mTargetList.FindAll(Function(r) r.印刷オプション = "1"))
            ret.Sort()
            If mIs日付降順 Then ret.Reverse()
            Return ret
        End Get
    End Property

    ''' <summary>Valid staff in the writer list with the login user chosen, today outside the frame, the saved date order.</summary>
    Protected Overrides Sub InvokeLoad時Controlセット()
        MyBase.InvokeLoad時Controlセット()
        With Dlg印刷_記録系
            .gb作成者.Text = 作成者選択欄のキャプション
            .combo作成者.Items.Clear()
            For Each s As cデータ_ログイン In mCashManager.mSyokuinJoho
                If s Is Nothing OrElse Not s.IsYuko Then Continue For
                Dim item As New cComboData(s.Sei & " " & s.Mei, s.SyokuinCode)
                .combo作成者.Items.Add(item)
                If s.SyokuinCode = PropRes.LoginUserId Then .combo作成者.SelectedItem = item
            Next
            .date枠外作成年月日._My日付 = Now
            .rb日付昇順.Checked = ("昇順" = 表示順byPropIni)
            .rb日付降順.Checked = Not .rb日付昇順.Checked
        End With
    End Sub

    Protected Overrides Sub InvokeDlg印刷Screen2Field()
        MyBase.InvokeDlg印刷Screen2Field()
        With Dlg印刷_記録系
            mIts印刷方向 = If(.rbたて.Checked, en.印刷_方向.たて, en.印刷_方向.よこ)
            mIs日付降順 = .rb日付降順.Checked
            表示順byPropIni = If(mIs日付降順, "降順", "昇順")
        End With
    End Sub

    Protected Overrides Sub doPrint各計画書毎の印刷(ByVal arg印刷データ As List(Of List(Of c印刷_Cell)))
        doPrint経過記録(arg印刷データ)
    End Sub
End Class
