' Paints one row button of the schedule list by hand, choosing its background from the button's
' display state and from whether the row matches a schedule selected in the weekly or monthly
' view. A row with an empty internal key is drawn as a header strip instead of a data row. The
' matching reads the plan or actual rows in m請求計算情報 and compares them with the view manager's
' display schedules. The remaining functions gather, from the weekly plan list, the office keys
' for one service kind, optionally limited to offices whose mountainous-area flag equals 2.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

#Region "外部クラス"
#End Region

#Region "外部プロパティー"
#End Region

    ''' <summary>
    ''' スケジュール日誌ボタンの描画イベント
    ''' </summary>
    Private Sub クライアントForm_月間スケジュールリストPainting(ByVal sender As MyButton, ByVal g As System.Drawing.Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)
        ' Index 0 is the normal light background and index 1 the grey used when the row matches a
        ' selection.
        Dim Object_color() As Color = {Color.FromArgb(247, 250, 254), Color.FromArgb(192, 192, 192)}
        Dim DBプラントリミット色 As Color = New Color
        Dim DBプラントリミット色1 As Color = New Color
        Dim c表示用スケジュール As c表示用スケジュール_共通

        ' Set before the branch, so both the header path and the data-row path return with it
        ' True.
        IsNoDisp = True

        ' Mid of an empty or Nothing key compares equal to "", so such a row is drawn as a header
        ' and the routine returns early.
        If Mid(cd.内部キー, 1, 1) = "" Then
            Dim s As String = cd.表示テキスト情報(0).表示テキスト
            fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height - 1, Color.FromArgb(212, 216, 220), Color.FromArgb(228, 230, 233))
            fc.gグラフィック関係.draw直線(g, 0, sender.Height - 1, sender.Width, sender.Height - 1, Color.FromArgb(0, 153, 255), 1)

            ' The text is split around "件": if "件" is the 9th character, characters 1 to 5 are
            ' drawn bold at x=10 and the rest, from the 6th, plain at x=104. "件" must be present
            ' at position 4 or later so the lengths stay non-negative.
            Dim i As Integer = InStr(s, "件")
            fc.gグラフィック関係.draw文字列(g, 10, 2, Mid(s, 1, i - 4), Color.Black, "ＭＳ ゴシック", 9, True)
            fc.gグラフィック関係.draw文字列(g, 104, 2, Mid(s, i - 3), Color.Black, "ＭＳ ゴシック", 9, False)
            Return
        End If

        DBプラントリミット色 = Object_color(0)
        DBプラントリミット色1 = Object_color(1)
        ' Only the normal state looks at the views; selected, focused and disabled states pick a
        ' colour directly.
        Select Case Status
            Case en.ボタン_表示状態.通常
                With Me.クライアントForm
                    Select Case Me.mView表示形式
                        Case en.View表示形式.週間
                            If .My週間ビュー1._My表示ViewManager.表示用スケジュールリスト IsNot Nothing Then
                                For Each c表示用スケジュール In .My週間ビュー1._My表示ViewManager.表示用スケジュールリスト
                                    ' Rows that are Nothing or not in the selected state are
                                    ' skipped by the empty Then branch.
                                    If c表示用スケジュール Is Nothing OrElse c表示用スケジュール.Isボタン_状態 <> en.ボタン_状態.選択中 Then
                                    Else
                                        Dim v_DBpr As c月間DB_データ = Nothing
                                        If m請求計算情報.DB月間プラン_リスト IsNot Nothing Then
                                            For Each v_DBpr In Me.m請求計算情報.DB月間プラン_リスト
                                                ' Only the first plan row whose update key equals
                                                ' this button's key is compared, because the loop
                                                ' exits after it whether or not the fields match.
                                                If v_DBpr.更新キー = cd.内部キー Then
                                                    Dim endTime As DateTime = v_DBpr.サービス終了日時
                                                    ' For service kind 11 with care category 2, the end
                                                    ' compared is start plus 30 minutes, not the stored
                                                    ' end: a 10:00 start is compared as ending at 10:30.
                                                    If 11 = fc.ToInt(v_DBpr.対象_サービス種類, False) And 2 = fc.ToInt(v_DBpr.対象_11_介護内容区分, False) Then
                                                        endTime = DateAdd(DateInterval.Minute, 30, v_DBpr.サービス開始日時)
                                                    End If
                                                    Dim Sub_youbi As Integer = fc.d日付関係.曜日_Index(v_DBpr.サービス開始日時, False)
                                                    ' The weekday test maps the first character of 対象_曜日
                                                    ' through "月火水木金土日" (水 gives 3), so it matches only
                                                    ' when 曜日_Index numbers days in that same order.
                                                    ' Start and end are compared at hour-minute
                                                    ' precision.
                                                    If fc.ToInt(c表示用スケジュール.対象_サービス種類, False) = fc.ToInt(v_DBpr.対象_サービス種類, False) _
                                                        AndAlso c表示用スケジュール.FK_サービス事業所 = v_DBpr.FK_サービス事業所 _
                                                        AndAlso InStr("月火水木金土日", Mid(c表示用スケジュール.対象_曜日, 1, 1)) = Sub_youbi _
                                                        AndAlso fc.d日付関係.時間HM(c表示用スケジュール.サービス開始日時, False) = fc.d日付関係.時間HM(v_DBpr.サービス開始日時, False) _
                                                        AndAlso fc.d日付関係.時間HM(c表示用スケジュール.サービス終了日時, False) = fc.d日付関係.時間HM(endTime, False) Then
                                                        DBプラントリミット色 = DBプラントリミット色1
                                                    End If
                                                    Exit For
                                                End If
                                            Next
                                        End If
                                    End If
                                Next
                            End If

                        Case en.View表示形式.月間, en.View表示形式.カレンダー
                            If .My月間_スケジュールビュー1._My表示ViewManager.表示用スケジュールリスト IsNot Nothing Then
                                For Each c表示用スケジュール In .My月間_スケジュールビュー1._My表示ViewManager.表示用スケジュールリスト
                                    If c表示用スケジュール Is Nothing OrElse c表示用スケジュール.Isボタン_状態 <> en.ボタン_状態.選択中 Then
                                    Else
                                        Dim v_DBpr As c月間DB_データ = Nothing
                                        ' Actual rows replace the plan rows when the screen is in
                                        ' actual mode.
                                        Dim dpr_list As List(Of c月間DB_データ) = m請求計算情報.DB月間プラン_リスト
                                        If Me.Is実績 Then
                                            dpr_list = m請求計算情報.DB月間実績_リスト
                                        End If
                                        If dpr_list IsNot Nothing Then
                                            For Each v_DBpr In dpr_list
                                                ' In the monthly and calendar views a match needs
                                                ' the button key, the data row key and the selected
                                                ' schedule's key to be the same. Later selected
                                                ' schedules are still checked, but once grey the
                                                ' colour is never reset.
                                                If v_DBpr.更新キー = cd.内部キー AndAlso cd.内部キー = c表示用スケジュール.更新キー Then
                                                    DBプラントリミット色 = DBプラントリミット色1
                                                    Exit For
                                                End If
                                            Next
                                        End If
                                    End If
                                Next
                            End If
                    End Select
                End With

            Case en.ボタン_表示状態.選択
                DBプラントリミット色 = DBプラントリミット色1

            Case en.ボタン_表示状態.フォーカス
                DBプラントリミット色 = Color.FromArgb(225, 241, 253)

            Case en.ボタン_表示状態.無効
                ' A disabled button keeps the normal light colour.
                DBプラントリミット色 = DBプラントリミット色
        End Select
        ' The fill covers the full height, unlike the header gradient, which stops one pixel short
        ' to leave room for its blue line.
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, DBプラントリミット色, DBプラントリミット色, 1)
        fc.gグラフィック関係.draw文字列(g, 2, 2, cd.表示テキスト情報(0).表示テキスト, cd.表示テキスト情報(0).表示色, "ＭＳ ゴシック", 9, False)
    End Sub

    ''' <summary>
    ''' Double-clicking a weekly schedule opens its balloon through Show吹き出し_週間スケジュール.
    ''' </summary>
    Private Sub クライアントForm_DoubleClick週間スケジュール(ByVal sender As System.Object, ByVal clickObj As c表示用スケジュール_共通)
        Me.Show吹き出し_週間スケジュール(sender, clickObj)
    End Sub

    ''' <summary>
    ''' 中山間地域事業所として選択されている事業所リストを作成する。
    ''' </summary>
    Private Function make週間_中山間地域事業所リスト(ByVal syurui As Integer) As List(Of String)
        ' Rows are kept when their service kind equals syurui and the office-addition flag equals
        ' 2. Their office keys go through cSqlString, and its List is copied out.
        Dim rtn As New List(Of String)
        Dim f As New cSqlString
        For Each prn As c週間DB_データ In m請求計算情報.DB週間プラン_リスト
            With prn
                If syurui = fc.ToInt(.対象_サービス種類, False) Then
                    If 2 = fc.ToInt(.対象_XX_中山間地域事業所加算, False) Then
                        f.Add(.FK_サービス事業所, True, "", ",", "")
                    End If
                End If
            End With
        Next
        ' Empty entries from cSqlString's list are dropped, so the result never holds "".
        For Each s As String In f.List
            If "" = s Then Continue For
            rtn.Add(s)
        Next
        Return rtn
    End Function

    ''' <summary>
    ''' 中山間地域利用者として選択されている事業所リストを作成する。
    ''' </summary>
    Private Function make週間_中山間地域利用者リスト(ByVal syurui As Integer) As List(Of String)
        Dim rtn As New List(Of String)
        Dim f As New cSqlString
        For Each prn As c週間DB_データ In m請求計算情報.DB週間プラン_リスト
            With prn
                If syurui = fc.ToInt(.対象_サービス種類, False) Then
                    ' This differs from the previous function only in reading the user-addition
                    ' flag.
                    If 2 = fc.ToInt(.対象_XX_中山間地域利用者加算, False) Then
                        f.Add(.FK_サービス事業所, True, "", ",", "")
                    End If
                End If
            End With
        Next
        For Each s As String In f.List
            If "" = s Then Continue For
            rtn.Add(s)
        Next
        Return rtn
    End Function

    ''' <summary>
    ''' Collects the office keys for every weekly plan row of the given service kind, with no
    ''' addition flag filter.
    ''' </summary>
    Private Function make週間_スケジュール事業所リスト(ByVal syurui As Integer) As List(Of String)
        Dim rtn As New List(Of String)
        Dim f As New cSqlString
        For Each prn As c週間DB_データ In m請求計算情報.DB週間プラン_リスト
            With prn
                If syurui = fc.ToInt(.対象_サービス種類, False) Then
                    f.Add(.FK_サービス事業所, True, "", ",", "")
                End If
            End With
        Next
        For Each s As String In f.List
            If "" = s Then Continue For
            rtn.Add(s)
        Next
        Return rtn
    End Function


End Class
