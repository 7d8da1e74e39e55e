''' <summary>
''' Lets the user pick a care level as a string, preselected from the cached insurance data of one
''' user. The caller sets FK_利用者 and 対象年月 before showing the form. Load looks up the insurance valid
''' at that month's end, falls back to a far-future lookup and then to 要介護１, and checks the matching
''' radio button. OK copies the checked button's label into 選択_要介護度, while Cancel leaves the value
''' Load set.
''' </summary>
Public Class dlg試算の時の要介護度
    Public FK_利用者 As String
    ''' <summary>
    ''' This is a year-month integer, turned into the last day of that month for the insurance
    ''' lookup.
    ''' </summary>
    Public 対象年月 As Integer
    ''' <summary>
    ''' ダイアログを閉じたときに選択されていた要介護度
    ''' </summary>
    Public 選択_要介護度 As String


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Me.radio要支援１.Checked Then
            Me.選択_要介護度 = "要支援１"
        ElseIf Me.radio要支援２.Checked Then
            Me.選択_要介護度 = "要支援２"
        ElseIf Me.radio要介護１.Checked Then
            Me.選択_要介護度 = "要介護１"
        ElseIf Me.radio要介護２.Checked Then
            Me.選択_要介護度 = "要介護２"
        ElseIf Me.radio要介護３.Checked Then
            Me.選択_要介護度 = "要介護３"
        ElseIf Me.radio要介護４.Checked Then
            Me.選択_要介護度 = "要介護４"
        ElseIf Me.radio要介護５.Checked Then
            Me.選択_要介護度 = "要介護５"
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg試算の時の要介護度_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'デフォルト値として、キャッシュに存在する要介護度を表示する
        Dim c利用者 As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
        Dim c保険 As cCashHokensyo = c利用者.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月末(Me.対象年月), False, "")
        If c保険.HihoNo = "" Then
            ' A record that starts after the target month can still supply the level.
            c保険 = c利用者.GetHokensyoInf(#12/31/2099#, False, "")
            If c保険.HihoNo = "" Then
                Me.選択_要介護度 = "要介護１"
            Else
                Me.選択_要介護度 = c保険.Yokaigodo
            End If
        Else
            Me.選択_要介護度 = c保険.Yokaigodo
        End If

        Select Case Me.選択_要介護度
            Case "要支援１"
                Me.radio要支援１.Checked = True
            Case "要支援２"
                Me.radio要支援２.Checked = True
            Case "要介護１"
                Me.radio要介護１.Checked = True
            Case "要介護２"
                Me.radio要介護２.Checked = True
            Case "要介護３"
                Me.radio要介護３.Checked = True
            Case "要介護４"
                Me.radio要介護４.Checked = True
            Case "要介護５"
                Me.radio要介護５.Checked = True
            ' Unknown or empty levels check 要介護１, but 選択_要介護度 keeps the original text until OK
            ' overwrites it.
            Case Else
                Me.radio要介護１.Checked = True
        End Select
    End Sub
End Class
