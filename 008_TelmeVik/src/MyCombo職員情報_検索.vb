''' <summary>
''' 職員検索コンボボックス
''' </summary>
Public Class MyCombo職員情報_検索
    Inherits MyCombo職員情報

    ''' <summary>
    ''' コンボアイテムの値セット時にのみ発生
    ''' </summary>
    Public Shadows Event _Myコンボ情報作成(ByVal sender As Object, ByVal e As EventArgs_MyCombo各種)

    '***** コンボボックスをセットあり  *******************************************
    Public Sub _InitCombo検索(Optional 職員情報_検索 As Finder職員情報 = Nothing)
        ' Unlike the base `_InitCombo`, this applies no service-type filter and no sorting; the
        ' list stays empty when the staff cache is Nothing.
        Me.Items.Clear()
        If mCashManager.mSyokuinJoho Is Nothing Then
            Exit Sub
        End If
        If _Isリスト先頭に空行あり Then
            Me.Items.Add(New cComboData(_空行のキャプション, ""))
        End If
        Dim myArgs As EventArgs_MyCombo各種
        For Each mSyokuin As cデータ_ログイン In mCashManager.mSyokuinJoho
            If mSyokuin Is Nothing Then Continue For
            If "" = mSyokuin.SyokuinCode Then Continue For
            If Not mSyokuin.IsYuko Then Continue For

            ' When a finder is given, only staff members that satisfy it are listed. Without one,
            ' every valid staff member is listed.
            If 職員情報_検索 IsNot Nothing _
                AndAlso Not 職員情報_検索.isSatisfiedBy(mSyokuin) Then
                Continue For
            End If

            myArgs = New EventArgs_MyCombo各種(mSyokuin, True)
            ' This raises the `Shadows` event declared in this class. Handlers attached through a
            ' `MyCombo職員情報`-typed reference subscribe to the base event instead, which this method
            ' does not raise.
            RaiseEvent _Myコンボ情報作成(Me, myArgs)
            Me.Items.Add(myArgs._ComboData)
        Next
    End Sub

End Class
