''' <summary>
''' Lets the user choose which receivable payment records to write into receivables payment
''' management. The caller fills the two public lists of new and updated records before showing the
''' dialog, and after OK it reads the same lists with the unchosen records removed. On load,
''' make利用者リスト merges both lists into one sorted array that also carries each user's kana name, and
''' loadData builds one checklist row per array element in the same order, so a row index is also an
''' array index. Rows are matched back to records by comparing the row's 内部キー with the record's
''' 更新キー. Only records that pass is選択可能データ may stay checked; the check handlers undo invalid checks
''' and keep the count label current.
''' </summary>
Public Class dlg売掛入金管理への反映
    ''' <summary>
    ''' Holds every record from both public lists after sorting, in the same order as the checklist
    ''' rows.
    ''' </summary>
    Dim m全利用者_売掛入金データ_リスト() As cV4_データ_売掛入金
    Public 利用者_売掛入金データ_追加リスト As List(Of cV4_データ_売掛入金)
    Public 利用者_売掛入金データ_更新リスト As List(Of cV4_データ_売掛入金)

    ''' <summary>
    ''' Records the rows loadData checked at first, so btn最初に戻すClick can restore that selection.
    ''' </summary>
    Private m初期表示チェック済み利用者リスト As List(Of cV4_データ_売掛入金)

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim i As Integer
        Dim iCnt_選択数 As Integer = 0
        For i = 0 To My一覧SelectList1.Items.Count - 1
            If My一覧SelectList1.Items(i).IsChecked Then
                iCnt_選択数 += 1
            End If
        Next

        ' Stops before setData runs, so pressing OK with nothing checked leaves both public lists
        ' untouched and the dialog open.
        If 0 = iCnt_選択数 Then
            MsgBox("一名も選択されていません")
            Exit Sub
        End If

        If MsgBoxResult.No = MsgBox(iCnt_選択数 & " 名を売掛入金管理へ反映しますか？", MsgBoxStyle.YesNo) Then
            Exit Sub
        End If

        ' setData currently always returns True, so a confirmed OK always closes with
        ' DialogResult.OK.
        If setData() Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call initControls()
    End Sub

    ''' <summary>
    ''' The checkbox column must exist before make利用者リスト and loadData fill the rows, and loadData
    ''' needs the array that make利用者リスト builds.
    ''' </summary>
    Private Sub initControls()
        With Me
            .My一覧SelectList1._CheckBox_X = 1
            .My一覧SelectList1._CreateCheckBox()
            .lbl件数.Text = ""
        End With
        Call make利用者リスト()

        Call loadData()
    End Sub

    Private Sub make利用者リスト()
        ' Sized to the combined count of both lists. When both are empty the bound is -1 and the
        ' array has no elements.
        ReDim m全利用者_売掛入金データ_リスト(利用者_売掛入金データ_追加リスト.Count + 利用者_売掛入金データ_更新リスト.Count - 1)
        Dim iCnt As Integer
        Dim sフリガナ(UBound(m全利用者_売掛入金データ_リスト)) As String
        iCnt = -1
        Dim o利用者 As cCashRiyosya
        For Each item As cV4_データ_売掛入金 In 利用者_売掛入金データ_追加リスト
            If item._p自動引落し_当月請求金額 <= 0 Then
            End If
            iCnt += 1
            m全利用者_売掛入金データ_リスト(iCnt) = item
            ' Looks up the user by FK_利用者 to copy the kana name and the debit check flag onto the
            ' record itself.
            o利用者 = mCashManager.Get利用者情報(item.FK_利用者)
            sフリガナ(iCnt) = StrConv(o利用者.simeiKana, VbStrConv.Wide)
            m全利用者_売掛入金データ_リスト(iCnt)._p氏名フリガナ = o利用者.simeiKana
            m全利用者_売掛入金データ_リスト(iCnt)._p引落し必須項目チェックなし = o利用者.引落し必須項目チェックなし
        Next
        Dim o売掛 As cCashRiyosya
        For Each item As cV4_データ_売掛入金 In 利用者_売掛入金データ_更新リスト
            If item._p自動引落し_当月請求金額 <= 0 Then
            End If
            iCnt += 1
            m全利用者_売掛入金データ_リスト(iCnt) = item
            o売掛 = mCashManager.Get利用者情報(item.FK_利用者)
            sフリガナ(iCnt) = StrConv(o売掛.simeiKana, VbStrConv.Wide)
            m全利用者_売掛入金データ_リスト(iCnt)._p氏名フリガナ = o売掛.simeiKana
            m全利用者_売掛入金データ_リスト(iCnt)._p引落し必須項目チェックなし = o売掛.引落し必須項目チェックなし
        Next

        ReDim Preserve m全利用者_売掛入金データ_リスト(iCnt)

        ' The array is replaced by the sort helper's result, so row order follows that helper and
        ' not the order of the two input lists.
        m全利用者_売掛入金データ_リスト = cV4_データ_売掛入金.s_Sort売掛入金データ(New List(Of cV4_データ_売掛入金)(m全利用者_売掛入金データ_リスト)).ToArray
    End Sub

    Private Sub loadData()
        m初期表示チェック済み利用者リスト = New List(Of cV4_データ_売掛入金)
        With My一覧SelectList1
            .Isチェックされたら選択行とみなす = True
            Dim cForeColor1 As Color = Color.Black
            .BeginUpdate()

            For Each o売掛入金 In m全利用者_売掛入金データ_リスト
                Dim iXpos As Integer = 20
                Dim b初期状態チェック As Boolean = False
                Dim b初期状態選択可能 As Boolean = False
                Dim b新規作成されたデータか As Boolean = False

                ' A record counts as new when it equals an element of the add list. New records
                ' start checked only if they are selectable.
                For Each item In 利用者_売掛入金データ_追加リスト
                    If item.Equals(o売掛入金) Then
                        b新規作成されたデータか = True
                        Exit For
                    End If
                Next
                If b新規作成されたデータか Then
                    b初期状態チェック = is選択可能データ(o売掛入金)
                    b初期状態選択可能 = True
                Else
                    For Each item In 利用者_売掛入金データ_更新リスト
                        If item.Equals(o売掛入金) Then
                            ' AndAlso binds tighter than OrElse. An update record starts unchecked
                            ' when its state is neither 不明 nor 利用者請求書から作成済み, or when its total
                            ' still equals the amount read at load. For example, a 作成済み record
                            ' whose total changed from 10,000 to 12,000 starts checked.
                            If item._p状態 <> cV4_データ_売掛入金.en状態.不明 AndAlso item._p状態 <> cV4_データ_売掛入金.en状態.利用者請求書から作成済み _
                                OrElse item.合計_当月請求金額 = item.読込み直後の請求金額 Then
                                b初期状態チェック = False
                            Else
                                b初期状態チェック = True
                            End If
                            Exit For
                        End If
                    Next
                End If

                If b初期状態チェック Then
                    m初期表示チェック済み利用者リスト.Add(o売掛入金)
                End If

                ' The row's internal key is the record's 更新キー, which every later lookup uses to
                ' find the record again.
                Dim obj As New c一覧ComboData(b初期状態チェック, "", "", o売掛入金.更新キー)
                Dim sWork As String
                Dim cForeColor2 As Color

                sWork = "(新規)"
                cForeColor2 = cForeColor1
                If b初期状態選択可能 Then
                    If is選択可能データ(o売掛入金) Then
                    Else
                        sWork = ""
                    End If
                Else
                    sWork = ""
                    cForeColor2 = cForeColor1
                    If is選択可能データ(o売掛入金) Then
                    Else
                        If o売掛入金._p支払い方法 = cV4_データ_売掛入金.en支払い方法.無指定 Then
                        Else
                            ' The total is briefly set to the amount read at load so the status
                            ' text and colour describe the record as loaded. It is then restored,
                            ' leaving the record unchanged.
                            Dim i_請求金額 As Integer = o売掛入金.合計_当月請求金額
                            o売掛入金.合計_当月請求金額 = o売掛入金.読込み直後の請求金額

                            o売掛入金.Get状態_画面と印刷用_表示色も含む(sWork, cForeColor2)

                            o売掛入金.合計_当月請求金額 = i_請求金額
                        End If
                    End If
                End If
                obj._MyAddItem(sWork, True, cForeColor2, iXpos)

                iXpos = 65

                obj._MyAddItem(fc.s文字関係.Mid_半角文字数指定(o売掛入金.氏名, 13, True), False, cForeColor1, iXpos)

                iXpos = 150
                Dim i請求金額 As Integer = o売掛入金._p当月_請求金額
                i請求金額 = o売掛入金.合計_当月請求金額

                ' The amount is right-aligned to 8 characters. 12345 becomes "12,345円", which is 7
                ' characters, so one leading space is kept.
                sWork = Microsoft.VisualBasic.Right("        " & Format(i請求金額, "##,##0") & "円", 8)
                obj._MyAddItem(sWork, False, cForeColor1, iXpos)

                cForeColor2 = cForeColor1
                iXpos = 234
                i請求金額 = o売掛入金.読込み直後の請求金額
                sWork = ""

                sWork = Microsoft.VisualBasic.Right("        " & Format(i請求金額, "##,##0") & "円", 8)
                If is選択可能データ(o売掛入金) Then
                Else
                    ' A locked record that is not selectable shows the lock notice in place of its
                    ' loaded amount.
                    If o売掛入金.更新抑止フラグ Then
                        sWork = "(「更新不可(ロック中)」)"
                    End If
                End If
                obj._MyAddItem(sWork, False, cForeColor2, iXpos)

                cForeColor2 = cForeColor1
                iXpos = 326
                sWork = fc.d日付関係.__和暦HYYdotMMdotDD_内部用(o売掛入金.最終更新日)
                ' The last update date is hidden when the date is null or when the record is
                ' locked.
                If mAdo.isNullDate(o売掛入金.最終更新日) OrElse o売掛入金.更新抑止フラグ Then
                    sWork = ""
                End If
                obj._MyAddItem(sWork, False, cForeColor2, iXpos)

                .Items.Add(obj)
            Next
            .EndUpdate()
            ' Index -1 is harmless here because this handler ignores its index and only recounts
            ' the rows to fill the label.
            Me.My一覧SelectList1__MyCheckBoxClick(-1, Nothing)
        End With
    End Sub

    Private Function setData() As Boolean
        ' Each row is matched to its record by key. Checked records are marked 利用者請求書から作成済み with
        ' an unknown transfer result, and Is更新あり records whether the record was chosen.
        For Each item As c一覧ComboData In My一覧SelectList1.Items
            For Each data As cV4_データ_売掛入金 In m全利用者_売掛入金データ_リスト
                If item.内部キー = data.更新キー Then
                    If item.IsChecked Then
                        data._p状態 = cV4_データ_売掛入金.en状態.利用者請求書から作成済み
                        data._p自動引落し_振替結果 = c集金代行業者_0基本.en振替結果.不明
                        data.Is更新あり = True
                    Else
                        data.Is更新あり = False
                    End If
                    Exit For
                End If
            Next
        Next

        ' Both lists are walked backwards so that RemoveAt does not shift elements that have not
        ' been checked yet. Only records marked Is更新あり remain for the caller.
        For i As Integer = 利用者_売掛入金データ_追加リスト.Count - 1 To 0 Step -1
            If False = 利用者_売掛入金データ_追加リスト(i).Is更新あり Then
                利用者_売掛入金データ_追加リスト.RemoveAt(i)
            End If
        Next
        For i As Integer = 利用者_売掛入金データ_更新リスト.Count - 1 To 0 Step -1
            If False = 利用者_売掛入金データ_更新リスト(i).Is更新あり Then
                利用者_売掛入金データ_更新リスト.RemoveAt(i)
            End If
        Next
        Return True
    End Function

    Private Sub My一覧SelectList1_MyCheckBoxClick(ByVal Index As Integer, ByRef obj As c一覧ComboData) Handles My一覧SelectList1._MyCheckBoxClick
        Dim o売掛 As cV4_データ_売掛入金
        ' Index is used directly as an array index, which relies on rows having been added in
        ' array order.
        o売掛 = m全利用者_売掛入金データ_リスト(Index)

        If is選択可能データ(o売掛) Then
        Else
            ' A non-selectable record that was just checked is unchecked again after a message
            ' explaining why. A locked record shows the lock reason; any other record shows its
            ' status as loaded, found with the same swap of the total as in loadData.
            If My一覧SelectList1.Items(Index).IsChecked Then
                Dim sWork As String
                sWork = " - 売掛入金管理画面で変更有"
                If o売掛.更新抑止フラグ Then
                    sWork = " - 更新不可(ロック中)"
                Else

                    Dim cForeColor2 As Color = Color.Black
                    Dim i_請求金額 As Integer = o売掛.合計_当月請求金額
                    o売掛.合計_当月請求金額 = o売掛.読込み直後の請求金額
                    o売掛.Get状態_画面と印刷用_表示色も含む(sWork, cForeColor2)
                    o売掛.合計_当月請求金額 = i_請求金額
                    sWork = " - " & sWork
                End If
                MsgBox("売掛入金管理へ登録できないので、選択できません。" & sWork)
                My一覧SelectList1.Items(Index).IsChecked = False
            End If
        End If
    End Sub

    Private Sub My一覧SelectList1__MyCheckBoxClick(ByVal Index As Integer, ByRef obj As c一覧ComboData) Handles My一覧SelectList1._MyCheckBoxClick
        Dim iCntチェックなし, iCnt新規, iCntチェック有Not新規 As Integer
        Dim i未更新データ数 As Integer = 0
        Dim iCnt対象未存在 As Integer = 0
        iCntチェックなし = 0
        iCntチェック有Not新規 = 0
        iCnt新規 = 0

        ' Checked rows whose key is in the add list count as new, and other checked rows count as
        ' changed. The label shows the checked total, that split, the unchecked count and the row
        ' count.
        For Each item As c一覧ComboData In My一覧SelectList1.Items
            If item.IsChecked Then
                Dim b認識 As Boolean = False
                For Each user1 As cV4_データ_売掛入金 In 利用者_売掛入金データ_追加リスト
                    If item.内部キー = user1.更新キー Then
                        b認識 = True
                        Exit For
                    End If
                Next
                If b認識 Then
                    iCnt新規 += 1
                Else
                    iCntチェック有Not新規 += 1
                End If
            Else
                iCntチェックなし += 1
            End If

            Dim b対象あり As Boolean = False
            For Each user1 As cV4_データ_売掛入金 In m全利用者_売掛入金データ_リスト
                If item.内部キー = user1.更新キー Then
                    If is選択可能データ(user1) Then
                        i未更新データ数 += 1
                    End If
                    b対象あり = True
                    Exit For
                End If
            Next
            If b対象あり Then
            Else
                iCnt対象未存在 += 1
            End If
        Next
        lbl件数.Text = CStr(iCntチェック有Not新規 + iCnt新規) & "件" & _
                       " (新規:" & CStr(iCnt新規) & " 変更:" & CStr(iCntチェック有Not新規) & ") " & _
                       "未選択:" & CStr(iCntチェックなし) & "件" & _
                       " / 全 " & My一覧SelectList1.Items.Count & " 件"
    End Sub

    Private Sub btn全員を選択Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn全員を選択.Click
        If MsgBoxResult.No = MsgBox("全員を選択しますか？", MsgBoxStyle.YesNo) Then
            Exit Sub
        End If

        For Each item As c一覧ComboData In My一覧SelectList1.Items
            Dim b有効データ As Boolean = False
            For Each data As cV4_データ_売掛入金 In m全利用者_売掛入金データ_リスト
                If item.内部キー = data.更新キー Then
                    b有効データ = is選択可能データ(data)
                    Exit For
                End If
            Next
            ' Every row is overwritten, so rows that are not selectable end up unchecked even if
            ' they were checked before.
            item.IsChecked = b有効データ
        Next

        My一覧SelectList1.Refresh()
        Me.My一覧SelectList1__MyCheckBoxClick(0, Nothing)
    End Sub

    Private Sub btn最初に戻すClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn最初に戻す.Click
        If MsgBoxResult.No = MsgBox("最初の選択状態に戻しますか？", MsgBoxStyle.YesNo) Then
            Exit Sub
        End If

        ' A row is checked exactly when its key is in the list saved by loadData. All other rows
        ' are unchecked.
        For Each 利用者 As c一覧ComboData In My一覧SelectList1.Items
            Dim b対象 As Boolean = False
            For Each データ利用者 As cV4_データ_売掛入金 In m初期表示チェック済み利用者リスト
                If 利用者.内部キー = データ利用者.更新キー Then
                    b対象 = True
                    Exit For
                End If
            Next
            利用者.IsChecked = b対象
        Next
        My一覧SelectList1.Refresh()
        Me.My一覧SelectList1__MyCheckBoxClick(0, Nothing)
    End Sub

    Private Function is選択可能データ(ByVal item As cV4_データ_売掛入金) As Boolean
        ' A record is selectable only when it is not locked and its state is 利用者請求書から作成済み.
        Return Not (item.更新抑止フラグ OrElse item._p状態 <> cV4_データ_売掛入金.en状態.利用者請求書から作成済み)
    End Function
End Class
