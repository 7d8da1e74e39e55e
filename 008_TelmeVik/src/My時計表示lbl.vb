''' <summary>
''' Shows the current date, time and weekday in separate labels, refreshed on each tick of Timer1,
''' and records when the last once-a-minute check ran. Ticks arrive only after タイマー開始 enables the
''' timer, and the constructor blanks every label until then.
''' </summary>
Public Class My時計表示lbl

    Private Sub クライアントForm_タイマー(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim ｎ和暦 As String
        With Me
            ｎ和暦 = fc.d日付関係.和暦YMDHMS(fc.d日付関係.当日())
            ' The slices start at characters 3, 6, 9, 13, 16 and 19 and each takes two characters,
            ' so the formatted string must keep its fields at fixed widths.
            .lbl年月_年.Text = Mid(ｎ和暦, 3, 2)
            .lbl年月_月.Text = Mid(ｎ和暦, 6, 2)
            .lbl年月_日.Text = Mid(ｎ和暦, 9, 2)
            .lbl年月_時.Text = Mid(ｎ和暦, 13, 2)
            .lbl年月_分.Text = Mid(ｎ和暦, 16, 2)
            .lbl年月_秒.Text = Mid(ｎ和暦, 19, 2)

            .lbl年月_曜日.Text = fc.d日付関係.曜日_String(fc.d日付関係.当日())
            ' Grey is the default, then Saturday (土) turns blue and Sunday (日) dark red.
            .lbl年月_曜日.ForeColor = Color.FromArgb(108, 108, 108)
            If Mid(.lbl年月_曜日.Text, 1, 1) = "土" Then
                .lbl年月_曜日.ForeColor = Color.Blue
            ElseIf Mid(.lbl年月_曜日.Text, 1, 1) = "日" Then
                .lbl年月_曜日.ForeColor = Color.FromArgb(192, 0, 0)
            End If
        End With

        Dim ﾁｪｯｸ_セッション As Boolean
        Dim ﾁｪｯｸ_バックアップ As Boolean
        Dim ﾁｪｯｸセッションの差 As Long
        ﾁｪｯｸ_セッション = mAdo.isNullDate(mOldTime)
        ﾁｪｯｸ_バックアップ = mAdo.isNullDate(mOldTime_Data)
        If ﾁｪｯｸ_セッション = False Then
            ﾁｪｯｸセッションの差 = DateDiff(DateInterval.Second, mOldTime, fc.d日付関係.当日())
            ' The seconds label was just filled, so "00" also fires the check at each minute
            ' boundary even when less than 60 seconds have passed.
            If ﾁｪｯｸセッションの差 >= 60 Or Me.lbl年月_秒.Text = "00" Then
                ﾁｪｯｸ_セッション = True
                ﾁｪｯｸセッションの差 = DateDiff(DateInterval.Second, mOldTime_Data, fc.d日付関係.当日())
                If ﾁｪｯｸセッションの差 >= (15 * 60) Then
                    ﾁｪｯｸ_バックアップ = True
                End If
            End If
        End If
        If ﾁｪｯｸ_セッション Then
            mOldTime = fc.d日付関係.当日()
        End If
    End Sub
    Public Sub タイマー開始()
        Timer1.Enabled = True
    End Sub

    Public Sub New()
        'このコード呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() の呼び出しの後で初期化を追加します。
        lbl年月_年.Text = ""
        lbl年月_月.Text = ""
        lbl年月_日.Text = ""
        lbl年月_時.Text = ""
        lbl年月_分.Text = ""
        lbl年月_秒.Text = ""
        lbl年月_曜日.Text = ""
    End Sub
    Private mOldTime As Date
    Private mOldTime_Data As Date
End Class
