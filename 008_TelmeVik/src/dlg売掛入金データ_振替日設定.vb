Option Explicit On

Imports System.Windows.Forms

Public Class dlg売掛入金データ_振替日設定
    Public 選択済み_振替日 As DateTime

    Private mMsg As String


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' A past date only prompts; Yes still accepts it.
        If 選択済み_振替日 < fc.d日付関係.西暦YMD(fc.d日付関係.当日()) Then
            If MsgBox("振替日が本日よりも過去の日付が指定されました。続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Callers set 選択済み_振替日 before showing; its month decides the proposal.
    ''' </summary>
    Private Sub dlg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mjoho As cデータ_登録_自社情報 = mCashManager.mJisyaJoho
        Dim int調節 As Integer = 0  ' +1なら翌月、　-1なら前月


        'モジュール変数に設定・・
        選択済み_振替日 = fc.d日付関係.西暦YMD_Date日指定(fc.d日付関係.月初(fc.d日付関係.翌月または前月(選択済み_振替日, int調節)), mjoho.振替日)

        ' For this agent the configured day is kept even on weekends or holidays.
        If mCashManager.mJisyaJoho.集金代行会社 = c集金代行業者_0基本.en集金代行業者.株式会社アプラス.ToString Then
            '指定日
        Else
            ' Steps forward one day while the date is a Saturday, Sunday or holiday, so the result
            ' may fall in the next month.
            While 0 < InStr(fc.d日付関係.曜日_カッコつき1文字(選択済み_振替日), "土") OrElse _
               0 < InStr(fc.d日付関係.曜日_カッコつき1文字(選択済み_振替日), "日") OrElse _
               mCashManager.Holiday.IsHoliday(選択済み_振替日)
                選択済み_振替日 = fc.d日付関係.翌日または前日(選択済み_振替日, 1)
            End While
        End If

        MyCalendar1._Myデフォルト年月 = 選択済み_振替日
        MyCalendar1._Myデフォルト日付 = fc.d日付関係.日付D_Int(選択済み_振替日)


        ' Keeps the original label text so showMsg replaces the date instead of appending another.
        mMsg = Label2.Text
        showMsg()

    End Sub

    ''' <summary>
    ''' ラベルの表示処理(共通ルーチン）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub showMsg()
        Label2.Text = mMsg & fc.d日付関係.和暦YMD(選択済み_振替日, False)
    End Sub

    Private Sub MyCalendar1_Click(ByVal sender As TelmeVik.MyCalendar, ByVal clickDate As System.DateTime, ByVal dateList() As Boolean) Handles MyCalendar1._MyClick
        選択済み_振替日 = clickDate

        showMsg()
    End Sub
End Class
