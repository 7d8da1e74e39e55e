''' <summary>
''' Asks how a plan is confirmed: 1 = update only schedules whose content changed, 2 = confirm
''' without changing the records, 3 = rebuild the records from the plan; and whether the confirmed
''' month is locked.
''' </summary>
Public Class dlgプランの確定

    ''' <summary>The chosen method as "1", "2" or "3" (the order of en.プランの確定方法 after なし).</summary>
    Public Property プランの確定方法 As String
        Get
            If radio確定_変更があるスケジュールのみ更新.Checked Then Return "1"
            If radio確定_実績は変更せず.Checked Then Return "2"
            If radio確定_再作成.Checked Then Return "3"
            Return ""
        End Get
        Set(ByVal value As String)
            radio確定_変更があるスケジュールのみ更新.Checked = (value = "1")
            radio確定_実績は変更せず.Checked = (value = "2")
            radio確定_再作成.Checked = (value = "3")
        End Set
    End Property

    Public Property 確定のロック As Boolean
        Get
            Return CheckBox1.Checked
        End Get
        Set(ByVal value As Boolean)
            CheckBox1.Checked = value
        End Set
    End Property
End Class
