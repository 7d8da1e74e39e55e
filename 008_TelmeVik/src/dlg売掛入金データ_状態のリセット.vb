''' <summary>
''' Lists the records from the caller-supplied list that can be reset, lets the user check them, and
''' on confirmation rewrites the state of each checked record in that same list. The caller must
''' fill 全利用者_売掛入金データ_リスト before the dialog loads. On load, make利用者リスト filters that list and
''' loadData shows the result as checkbox rows. Each row is keyed by 更新キー, which setData uses to
''' find the matching source record again. The check handler keeps the count label in step with the
''' rows.
''' </summary>
Public Class dlg売掛入金データ_状態のリセット


    ''' <summary>
    ''' Built at load from the filtered records; its count decides whether OK_Button and Button1
    ''' start enabled.
    ''' </summary>
    Private mデータ変更中のみ_利用者リスト As List(Of cV4_データ_売掛入金)
    ''' <summary>
    ''' Records are changed in place by setData, so the caller sees the new state and Is更新あり through
    ''' this list.
    ''' </summary>
    Public 全利用者_売掛入金データ_リスト As List(Of c一覧表示_データクラス)

#Region " イベント処理 "

    '実行
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        '最初に数を数える
        Dim iCount As Integer = 0
        ' Counts checked rows first so that, with none checked, a message is shown and the dialog
        ' stays open.
        For ix = 0 To Me.My一覧SelectList1.Items.Count - 1
            If Me.My一覧SelectList1.Items.Item(ix).IsChecked Then
                iCount += 1
            End If
        Next
        If 0 = iCount Then
            MsgBox("一名も選択されていません")
            Exit Sub
        End If

        If MsgBox(CStr(iCount) + " 名の状態を初期化しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ' setData as written always returns True, so a confirmed run closes with DialogResult OK.
        If setData() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
        Me.Close()
    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If MsgBox("全員を選択しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        For Each a一覧Item As c一覧ComboData In Me.My一覧SelectList1.Items
            a一覧Item.IsChecked = True
        Next
        Me.My一覧SelectList1.Refresh()

        ' Index 0 and Nothing are passed only to rerun the count, since setting IsChecked in code
        ' does not raise the click event.
        My一覧SelectList1__MyCheckBoxClick(0, Nothing)

    End Sub

#Region " イベント処理 "

    Private Sub dlg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call initControls()

    End Sub

#End Region

#End Region

#Region " 画面の初期化 & クリア "

    Private Sub initControls()

        With Me
            .My一覧SelectList1._CheckBox_X = 1
            .My一覧SelectList1._CreateCheckBox()

            .lbl件数.Text = "0/0 件"
        End With

        make利用者リスト()

        Call loadData()
        ' With no qualifying record, both buttons are disabled and only Cancel remains usable.
        OK_Button.Enabled = 0 < mデータ変更中のみ_利用者リスト.Count
        Button1.Enabled = 0 < mデータ変更中のみ_利用者リスト.Count

    End Sub

    Private Sub make利用者リスト()

        mデータ変更中のみ_利用者リスト = New List(Of cV4_データ_売掛入金)

        For Each a1件分データ As c一覧表示_データクラス In Me.全利用者_売掛入金データ_リスト

            With a1件分データ.売掛入金管理_データ

                ' Records with 更新抑止フラグ set are skipped. The empty Then branch keeps only the four
                ' listed states, and any other state continues to the next record.
                If .更新抑止フラグ Then Continue For
                If ._p状態 = cV4_データ_売掛入金.en状態.振替依頼情報出力済み OrElse
                    ._p状態 = cV4_データ_売掛入金.en状態.振替依頼情報消し込み済みから出力済みへ変更 OrElse
                    ._p状態 = cV4_データ_売掛入金.en状態.売掛入金管理画面で変更 OrElse
                    ._p状態 = cV4_データ_売掛入金.en状態.不明 Then
                Else
                    Continue For
                End If
                mデータ変更中のみ_利用者リスト.Add(a1件分データ.売掛入金管理_データ)

            End With

        Next

    End Sub

    Private Sub loadData()

        '利用者データの設定
        With Me.My一覧SelectList1
            .Isチェックされたら選択行とみなす = True
            .BeginUpdate()

            For Each a利用者データ As cV4_データ_売掛入金 In mデータ変更中のみ_利用者リスト
                ' 更新キー becomes the row's internal key, which is the only link setData has back to
                ' the source record.
                Dim a一覧Item As New c一覧ComboData(False, "", "", a利用者データ.更新キー)

                Dim iWidth As Integer = 20
                Dim iColor As System.Drawing.Color = System.Drawing.Color.Black
                a一覧Item._MyAddItem(a利用者データ.氏名, False, iColor, iWidth)

                iWidth = 154
                Dim s状態 As String = ""
                a利用者データ.Get状態_画面と印刷用_表示色も含む(s状態, iColor)
                a一覧Item._MyAddItem(s状態, False, iColor, iWidth)

                .Items.Add(a一覧Item)

            Next

            .EndUpdate()

            ' Sets the label right after filling the rows, e.g. "0/5 件" for five rows.
            My一覧SelectList1__MyCheckBoxClick(-1, Nothing)
        End With

    End Sub


#End Region

#Region " データの出力 "

    Private Function setData() As Boolean

        For Each a1件分データ As c一覧ComboData In Me.My一覧SelectList1.Items
            If a1件分データ.IsChecked = False Then Continue For

            For Each a利用者データ As c一覧表示_データクラス In Me.全利用者_売掛入金データ_リスト
                Dim aデータ As cV4_データ_売掛入金 = a利用者データ.売掛入金管理_データ
                ' Only the first record whose key matches is updated, because of the Exit For
                ' below.
                If a1件分データ.内部キー <> aデータ.更新キー Then Continue For

                ' A record in 振替依頼情報消し込み済み moves to 振替依頼情報消し込み済みから出力済みへ変更. Every other state
                ' becomes 利用者請求書から作成済み.
                If aデータ._p状態 = cV4_データ_売掛入金.en状態.振替依頼情報消し込み済み Then
                    aデータ._p状態 = cV4_データ_売掛入金.en状態.振替依頼情報消し込み済みから出力済みへ変更
                Else
                    aデータ._p状態 = cV4_データ_売掛入金.en状態.利用者請求書から作成済み

                End If
                ' The transfer result is set back to 不明, and Is更新あり marks the record as changed.
                aデータ._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.不明
                aデータ.Is更新あり = True

                Exit For
            Next
        Next

        Return True

    End Function
#End Region

    Private Sub My一覧SelectList1__MyCheckBoxClick(ByVal Index As Integer, ByRef obj As c一覧ComboData) _
        Handles My一覧SelectList1._MyCheckBoxClick
        Dim iCount As Integer = 0
        For Each a一覧1件分データ As c一覧ComboData In Me.My一覧SelectList1.Items
            If a一覧1件分データ.IsChecked Then
                iCount += 1
            End If
        Next

        ' For example, with 3 of 10 rows checked the label reads "3/10 件".
        Me.lbl件数.Text = CStr(iCount) & "/" & CStr(My一覧SelectList1.Items.Count) & " 件"
    End Sub

End Class
