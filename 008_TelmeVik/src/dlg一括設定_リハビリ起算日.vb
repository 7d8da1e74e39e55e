''' <summary>
''' Lets the user set or clear a rehabilitation start date and checks it against a one-month window
''' and a three-month window. The caller fills the public fields before showing the dialog. Each
''' window is given by a lower and an upper bound, and a window counts as active when its upper
''' bound is set. Load shows the current date and the permitted ranges. OK either clears the date or
''' validates it before closing with DialogResult.OK, so the caller should read リハビリ起算日 only after
''' OK.
''' </summary>
Public Class dlg一括設定_リハビリ起算日

    Public リハビリ起算日_名称 As String
    Public リハビリ起算日 As Date
    Public サービス種類 As Integer
    Public リハビリ起算日_一ヶ月の月内下限 As Date
    Public リハビリ起算日_一ヶ月の月内上限 As Date
    Public リハビリ起算日_三ヶ月の月内下限 As Date
    Public リハビリ起算日_三ヶ月の月内上限 As Date

    Public 現在の加算値 As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' An empty input clears the date, but only when neither window is active. Otherwise the
        ' user is told to enter a date and the dialog stays open.
        If isNullDate(MyDate1._My日付) Then    'クリア

            If isNullDate(リハビリ起算日_一ヶ月の月内上限) AndAlso
                isNullDate(リハビリ起算日_三ヶ月の月内上限) Then

                If MsgBox(リハビリ起算日_名称 & "をクリアしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If

                リハビリ起算日 = Nothing
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()

            Else
                MsgBox(リハビリ起算日_名称 & "を設定してください。")
            End If

        Else    '期間内チェック

            リハビリ起算日 = MyDate1._My日付

            Dim bError As Boolean
            Dim s期間内指定 As String
            Dim d上限 As Date
            Dim d下限 As Date

            s期間内指定 = "３月以内"
            bError = False
            Dim sel上限 As Integer = 0
            ' sel上限 picks the rule. Service type 64 with a three-month lower bound uses 3.
            ' Otherwise an active one-month window gives 1, else an active three-month window
            ' gives 3. A value of 0 skips validation entirely.
            If 64 = サービス種類 AndAlso Not isNullDate(リハビリ起算日_三ヶ月の月内下限) Then

                'ショート
                sel上限 = 3

            ElseIf Not isNullDate(リハビリ起算日_一ヶ月の月内上限) Then
                sel上限 = 1
            ElseIf Not isNullDate(リハビリ起算日_三ヶ月の月内上限) Then
                sel上限 = 3
            End If

            If 0 < sel上限 Then

                ' The three-month bounds are the default. They are replaced only when the
                ' one-month check fails, so the error message names the window that failed.
                d上限 = リハビリ起算日_三ヶ月の月内上限
                d下限 = リハビリ起算日_三ヶ月の月内下限

                If 64 = サービス種類 Then

                    ' For service type 64, only the three-month span is compared with the upper
                    ' bound. The date is not compared with the lower bound.
                    bError = fc.d日付関係.三ヶ月後の前日(リハビリ起算日) < リハビリ起算日_三ヶ月の月内上限

                Else

                    If 1 = sel上限 Then

                        ' To pass, the date must not be later than the one-month lower bound, and
                        ' its span to the day before one month later must reach the one-month
                        ' upper bound.
                        bError = Not (リハビリ起算日 <= リハビリ起算日_一ヶ月の月内下限 AndAlso
                                fc.d日付関係.一ヶ月後の前日(リハビリ起算日) >= リハビリ起算日_一ヶ月の月内上限)
                        If bError Then
                            d上限 = リハビリ起算日_一ヶ月の月内上限
                            d下限 = リハビリ起算日_一ヶ月の月内下限
                            s期間内指定 = "１月以内"
                        End If

                    End If

                    ' Once the one-month check passes, the three-month window, if active, must
                    ' also pass.
                    If Not bError Then

                        If Not isNullDate(リハビリ起算日_三ヶ月の月内上限) Then
                            bError = Not (リハビリ起算日 <= リハビリ起算日_三ヶ月の月内下限 AndAlso
                                    fc.d日付関係.三ヶ月後の前日(リハビリ起算日) >= リハビリ起算日_三ヶ月の月内上限)
                        End If

                    End If

                End If

                ' On failure the dialog stays open, so the user can correct the date.
                If bError Then
                    MsgBox("指定した" & リハビリ起算日_名称 & "は、<" & s期間内指定 & ">の範囲外です。")
                    Exit Sub
                End If

            End If

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub dlg一括設定_値選択_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = リハビリ起算日_名称 & "を設定してください..."
        MyDate1._My日付 = リハビリ起算日
        lbl期間内メッセージ.Visible = False
        lbl期間_一ヶ月.Text = ""
        lbl期間_三ヶ月.Text = ""

        ' Each active window displays a range that starts at the day after the set number of
        ' months before its upper bound and ends at its lower bound.
        If Not isNullDate(リハビリ起算日_一ヶ月の月内上限) Then

            '前月以降１ヶ月以内ＯＫ（月途中変更）
            lbl期間内メッセージ.Visible = True
            lbl期間_一ヶ月.Text = "＜１月以内＞ " _
                    & fc.d日付関係.和暦YMD(fc.d日付関係.数ヶ月前の翌日(リハビリ起算日_一ヶ月の月内上限, 1), False) _
                    & " ～ " _
                    & fc.d日付関係.和暦YMD(リハビリ起算日_一ヶ月の月内下限, False) _
                    & ""

        End If

        If Not isNullDate(リハビリ起算日_三ヶ月の月内上限) Then

            '前月以降３ヶ月以内ＯＫ（月途中変更）
            lbl期間内メッセージ.Visible = True
            lbl期間_三ヶ月.Text = "＜３月以内＞ " _
                    & fc.d日付関係.和暦YMD(fc.d日付関係.数ヶ月前の翌日(リハビリ起算日_三ヶ月の月内上限, 3), False) _
                    & " ～ " _
                    & fc.d日付関係.和暦YMD(リハビリ起算日_三ヶ月の月内下限, False)

        End If

    End Sub

End Class
