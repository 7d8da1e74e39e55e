''' <summary>
''' Print-options dialog for the selected user's progress records: the constructor sets titles,
''' labels and defaults by care mode, and the caller must assign PrintData before the form loads.
''' Load sorts those records and proposes their first and last dates as the range. OK keeps only
''' records flagged for printing whose date falls in the range, plus service "43" or "支援" in 居宅
''' mode. It then sorts them, reversing for descending order, and fills the shared m印刷処理 page list
''' through the horizontal or vertical builder. Finally it opens the preview and closes the dialog.
''' </summary>
Public Class Dlg印刷_介護支援経過
    ' 基本的にこのクラスに入る前に「print_介護支援経過」にてデータを別オブジェクトに持っているので
    ' ここでは印刷オプション()による抽出しか行わない。
    ' デザインから生成されていることに注意

    Private SerchString As String '検索条件
    ''' <summary>
    ''' Mode-specific warning set in the constructor and shown by btnOK when no author is chosen.
    ''' </summary>
    Private BoxMsg As String

    ''' <summary>
    ''' Public so the caller can hand over the already-loaded records; the Load handler dereferences
    ''' it, so it must be set before the form is shown.
    ''' </summary>
    Public PrintData As cデータ_記録系クラス_基本

    Sub New(ByVal 対象年月日 As String)
        InitializeComponent()
        Me.rbよこ.Checked = True
        If fc.Is居宅支援モード Then
            Me.Text = "介護支援経過  印刷"
            Me.gb計画書1作成日.Text = "居宅サービス計画作成者（担当者）"
            Me.BoxMsg = "「計画作成者（担当者）」が選択されていません。"
        ElseIf fc.Is居住モード Then
            Me.Text = "健康管理　経過記録  印刷"
            gb介護予防.Visible = False
            Me.gb計画書1作成日.Text = "作成者（担当者）"
            Me.BoxMsg = "「作成者（担当者）」が選択されていません。"
            ' Residence mode overrides the landscape default set above and starts in portrait.
            Me.rbたて.Checked = True
        Else
            Me.Text = "提供　経過記録  印刷"
            gb介護予防.Visible = False
            Me.gb計画書1作成日.Text = "作成者（担当者）"
            Me.BoxMsg = "「作成者（担当者）」が選択されていません。"
        End If


        Make対象年月Combo(Me.cmb対象年月)
        ' The month combo item whose key equals the passed date string is preselected; with no
        ' match the combo keeps its default selection.
        For Each cd As cComboData In Me.cmb対象年月.Items
            If cd.内部キー = 対象年月日 Then
                Me.cmb対象年月.SelectedItem = cd
            End If
        Next

        Dim c利用者 As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)

        Me.lblName.Text = c利用者.simei

        Me.txtWakugaiInsatuBi._My日付 = Now


        With Me.cmb計画作成者
            .Items.Clear()

            ' Only non-null staff marked valid are offered, keyed by staff code, so the logged-in
            ' user below is preselected only if they are in this list.
            For Each ss職員 As cデータ_ログイン In mCashManager.mSyokuinJoho
                If ss職員 IsNot Nothing AndAlso ss職員.IsYuko Then
                    .Items.Add(New cComboData(ss職員.Sei & " " & ss職員.Mei, ss職員.SyokuinCode))
                End If
            Next
        End With

        For Each cd As cComboData In Me.cmb計画作成者.Items
            If cd.内部キー = PropRes.LoginUserId Then
                Me.cmb計画作成者.SelectedItem = cd
            End If
        Next

        If fc.Is居宅支援モード Then
            ' Any setting other than "降順" or "昇順", including empty, falls back to descending.
            Select Case PropIni.支援経過記録_表示順
                Case "降順"
                    Me.rb日付降順.Checked = True
                Case "昇順"
                    Me.rb日付昇順.Checked = True
                Case Else
                    Me.rb日付降順.Checked = True
            End Select
        Else
            Select Case PropIni.提供経過記録_表示順
                Case "降順"
                    Me.rb日付降順.Checked = True
                Case "昇順"
                    Me.rb日付昇順.Checked = True
                Case Else
                    Me.rb日付降順.Checked = True
            End Select
        End If
    End Sub

    Private Sub Dlg印刷_介護支援経過_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' データの並び---------------
        Me.PrintData.詳細行リスト.Sort()
        ' データの前後の日付をセット
        Dim d始 As DateTime, d終 As DateTime
        ' With an empty list neither branch runs, so both pickers receive the default DateTime
        ' value.
        If Me.PrintData.詳細行リスト.Count = 1 Then
            d始 = Me.PrintData.詳細行リスト(0).年月日
            d終 = d始
        ElseIf 2 <= Me.PrintData.詳細行リスト.Count Then
            d始 = Me.PrintData.詳細行リスト(0).年月日
            d終 = Me.PrintData.詳細行リスト(Me.PrintData.詳細行リスト.Count - 1).年月日
        End If
        Me.Date開始年月日._My日付 = d始
        Me.Date終了年月日._My日付 = d終

    End Sub


    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' An empty author is only a warning: answering Yes continues printing with an empty 計画作成者.
        If Me.cmb計画作成者.Text = "" Then
            If MessageBox.Show(Me.BoxMsg & vbCrLf & "このまま印刷しますか？", "FirstCare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If

        End If

        If mAdo.isNullDate(Me.Date開始年月日._My日付) OrElse mAdo.isNullDate(Me.Date終了年月日._My日付) Then
            MessageBox.Show("年月日の範囲を指定してください。")
            Exit Sub
        End If


        ' The shared page list is replaced on each print, so pages from an earlier print are not
        ' carried over.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        ' Fallback preview; it is replaced below when either orientation button is checked.
        Dim H As c印刷プレビュー = New c印刷プレビュー(en.印刷_方向.よこ, "経過記録")

        '対象年月の検索

        Dim sYMD As String = ""
        Dim cmd As cComboData = Me.cmb対象年月.SelectedItem
        sYMD = cmd.内部キー

        If sYMD = "すべて" Or sYMD = "" Then
            Me.SerchString = ""
        Else
            ' Mid(sYMD, 5, 6) returns the rest of the key from the fifth character, so "202404"
            ' gives "2024/04/01 0:00:00", and the end bound becomes that month's last day at
            ' 23:59:59.
            Dim tYMD As DateTime = CDate(Mid(sYMD, 1, 4) & "/" & Mid(sYMD, 5, 6) & "/01 0:00:00")
            Dim sYMDF As String = Mid(sYMD, 1, 4) & "/" & Mid(sYMD, 5, 6) & "/01 0:00:00"
            Dim eYMD As String = fc.d日付関係.月末(tYMD) & " 23:59:59"
            Me.SerchString = String.Format(" And [年月日] >= '{0}' And [年月日] <= '{1}'", sYMDF, eYMD)
        End If

        Dim 計画書_計画作成年月日 As String = ""

        If fc.Is居宅支援モード Then

            Dim data As New cデータ_介護支援経過
            data.詳細行リスト = New List(Of c記録系_基本)


            For Each s記録 As c記録系_基本 In Me.PrintData.詳細行リスト


                ' 印刷したいデータがどうか
                If s記録.印刷オプション = "1" And (s記録.サービス名称 = "43" Or s記録.サービス名称 = "支援") Then

                    ' 日付の範囲内かどうか
                    If fc.d日付関係.Is期間の中に完全に含まれる(Me.Date開始年月日._My日付, Me.Date終了年月日._My日付, s記録.年月日, s記録.年月日) Then
                        data.詳細行リスト.Add(s記録)
                    End If
                End If

            Next
            If data.詳細行リスト.Count = 0 Then
                MessageBox.Show("印刷対象のデータが存在しません。")
                Exit Sub
            End If
            ' Sorting uses the records' own ordering, and Reverse turns it into descending order
            ' only when that option is checked.
            data.詳細行リスト.Sort()
            If Me.rb日付降順.Checked Then
                data.詳細行リスト.Reverse()
            End If

            data.利用者氏名 = Me.lblName.Text

            data.FK_利用者 = mFirstCare_共通情報.Selected利用者Key

            data.作成年月日 = Me.txtWakugaiInsatuBi._My日付

            data.計画作成者 = Me.cmb計画作成者.Text

            data.予防タイトル = Me.CheckBox1.Checked

            If Me.rbよこ.Checked Then
                H = New c印刷プレビュー(en.印刷_方向.よこ, "経過記録　横")
                data.PrintKeikakusyoYoko(1, m印刷処理.PrintDataListOfList)
            End If
            If Me.rbたて.Checked Then
                H = New c印刷プレビュー(en.印刷_方向.たて, "経過記録　縦")
                data.PrintKeikakusyoTate(1, m印刷処理.PrintDataListOfList)
            End If
        Else
            Dim data As New cデータ_提供_経過記録
            If fc.Is居住モード Then
                ' In residence mode the health-management record type is assigned into the same
                ' variable, so the shared filtering and print calls below run on it.
                data = New cV4_データ_健康管理_経過記録
            End If
            data.詳細行リスト = New List(Of c記録系_基本)


            'データの中から引っ張る
            For Each s記録 As c記録系_基本 In Me.PrintData.詳細行リスト

                ' 印刷したいデータがどうか
                If s記録.印刷オプション = "1" Then

                    ' 日付の範囲内かどうか
                    If fc.d日付関係.Is期間の中に完全に含まれる(Me.Date開始年月日._My日付, Me.Date終了年月日._My日付, s記録.年月日, s記録.年月日) Then
                        data.詳細行リスト.Add(s記録)

                    End If
                End If
            Next
            If data.詳細行リスト.Count = 0 Then
                MessageBox.Show("印刷対象のデータが存在しません。")
                Exit Sub
            End If
            data.詳細行リスト.Sort()
            If Me.rb日付降順.Checked Then
                data.詳細行リスト.Reverse()
            End If

            data.利用者氏名 = Me.lblName.Text

            data.FK_利用者 = mFirstCare_共通情報.Selected利用者Key

            data.作成年月日 = Me.txtWakugaiInsatuBi._My日付

            data.計画作成者 = Me.cmb計画作成者.Text

            data.予防タイトル = Me.CheckBox1.Checked

            If Me.rbよこ.Checked Then
                H = New c印刷プレビュー(en.印刷_方向.よこ, "経過記録　横")
                data.PrintKeikakusyoYoko(1, m印刷処理.PrintDataListOfList)
            End If
            If Me.rbたて.Checked Then
                H = New c印刷プレビュー(en.印刷_方向.たて, "経過記録　縦")
                data.PrintKeikakusyoTate(1, m印刷処理.PrintDataListOfList)
            End If
        End If

        ' Shows pages from index 0 to the last page the builder added.
        H.Show(0, m印刷処理.PrintDataListOfList.Count - 1)

        Me.Close()
    End Sub


    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
