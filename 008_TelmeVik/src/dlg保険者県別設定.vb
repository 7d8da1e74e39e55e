''' <summary>
''' Lets the user pick a prefecture, lists the insurers from the initial insurer data whose numbers
''' begin with that prefecture's two-digit code, and registers the checked ones in the M_登録情報_保険者
''' table. Loading the form fills the combo box and hooks its change event, so each new selection
''' rebuilds the list through loadData and refreshes the checked/total label. The OK button counts
''' the checked rows, asks for confirmation and then calls saveData. Under a database lock, saveData
''' updates matching rows, appends the rest, refreshes the cached insurer information, and then
''' releases or cancels the lock depending on success.
''' </summary>
Public Class dlg保険者県別設定

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The checked count is shown in the confirmation prompt; with three rows checked it reads
        ' "3 件を登録しますか？".
        Dim intCheckedCnt As Integer = 0
        For ii As Integer = 0 To My一覧SelectList1.Items.Count - 1
            If My一覧SelectList1.Items(ii).IsChecked Then
                intCheckedCnt += 1
            End If
        Next

        If 0 = intCheckedCnt Then
            MsgBox("一件も選択されていません")
            Return
        End If

        Dim resp As MsgBoxResult = MsgBox(intCheckedCnt & " 件を登録しますか？", MsgBoxStyle.YesNo)

        If MsgBoxResult.No = resp Then
            Return
        End If


        ' The dialog closes whether or not the save worked; after a failure, saveData has already
        ' shown its message and the caller receives Cancel.
        If saveData() Then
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


    Private Sub dlg保険者県別設定_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        initControls()
    End Sub

    Private Sub initControls()
        With My一覧SelectList1
            ._CheckBox_X = 1
            ._CreateCheckBox()

            lbl件数.Text = "0/0 件"
        End With

        initCombo()
    End Sub

    Private Sub initCombo()
        With ComboBox1.Items
            .Clear()
            ' The empty first entry (index 0) stands for no prefecture, and loadData leaves the
            ' list empty while it is selected.
            .Add(New cComboData("", ""))

            .Add(New cComboData("01 北海道", "01"))
            .Add(New cComboData("02 青森県", "02"))
            .Add(New cComboData("03 岩手県", "03"))
            .Add(New cComboData("04 宮城県", "04"))
            .Add(New cComboData("05 秋田県", "05"))
            .Add(New cComboData("06 山形県", "06"))
            .Add(New cComboData("07 福島県", "07"))
            .Add(New cComboData("08 茨城県", "08"))
            .Add(New cComboData("09 栃木県", "09"))
            .Add(New cComboData("10 群馬県", "10"))
            .Add(New cComboData("11 埼玉県", "11"))
            .Add(New cComboData("12 千葉県", "12"))
            .Add(New cComboData("13 東京都", "13"))
            .Add(New cComboData("14 神奈川県", "14"))
            .Add(New cComboData("15 新潟県", "15"))
            .Add(New cComboData("16 富山県", "16"))
            .Add(New cComboData("17 石川県", "17"))
            .Add(New cComboData("18 福井県", "18"))
            .Add(New cComboData("19 山梨県", "19"))
            .Add(New cComboData("20 長野県", "20"))
            .Add(New cComboData("21 岐阜県", "21"))
            .Add(New cComboData("22 静岡県", "22"))
            .Add(New cComboData("23 愛知県", "23"))
            .Add(New cComboData("24 三重県", "24"))
            .Add(New cComboData("25 滋賀県", "25"))
            .Add(New cComboData("26 京都府", "26"))
            .Add(New cComboData("27 大阪府", "27"))
            .Add(New cComboData("28 兵庫県", "28"))
            .Add(New cComboData("29 奈良県", "29"))
            .Add(New cComboData("30 和歌山県", "30"))
            .Add(New cComboData("31 鳥取県", "31"))
            .Add(New cComboData("32 島根県", "32"))
            .Add(New cComboData("33 岡山県", "33"))
            .Add(New cComboData("34 広島県", "34"))
            .Add(New cComboData("35 山口県", "35"))
            .Add(New cComboData("36 徳島県", "36"))
            .Add(New cComboData("37 香川県", "37"))
            .Add(New cComboData("38 愛媛県", "38"))
            .Add(New cComboData("39 高知県", "39"))
            .Add(New cComboData("40 福岡県", "40"))
            .Add(New cComboData("41 佐賀県", "41"))
            .Add(New cComboData("42 長崎県", "42"))
            .Add(New cComboData("43 熊本県", "43"))
            .Add(New cComboData("44 大分県", "44"))
            .Add(New cComboData("45 宮崎県", "45"))
            .Add(New cComboData("46 鹿児島県", "46"))
            .Add(New cComboData("47 沖縄県", "47"))
        End With

        ' The handler is attached only after the items are added, so the assignment of index 0 on
        ' the next line is what triggers the first loadData, which clears the list and sets the
        ' label.
        AddHandler ComboBox1.SelectedIndexChanged, AddressOf ComboBox1_SelectedChanged

        ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub ComboBox1_SelectedChanged(sender As System.Object, e As System.EventArgs)
        loadData()
    End Sub

    Private Sub loadData()
        With My一覧SelectList1
            .Isチェックされたら選択行とみなす = True

            .BeginUpdate()

            .Items.Clear()

            '県別データ保険者テーブルに読込んだデータを追加
            If ComboBox1.SelectedIndex > 0 Then
                ' Walks the first dimension of the two-dimensional initial data: column 0 holds
                ' the insurer number, and columns 1 and 2 are displayed beside it.
                For ii As Integer = 0 To UBound(m保険者_初期データ.保険者_初期データリスト, 1)
                    Dim selectedCmboData As cComboData = ComboBox1.SelectedItem
                    ' Filters by prefix: choosing "13 東京都" gives the key "13", so only insurer
                    ' numbers whose first two characters are "13" are listed.
                    If Mid(selectedCmboData.内部キー, 1, 2) <> Mid(m保険者_初期データ.保険者_初期データリスト(ii, 0), 1, 2) Then
                        Continue For
                    End If

                    Dim find保険者登録済み As Boolean = False
                    ' An insurer counts as registered only if a non-Nothing cached entry with
                    ' IsYuko set has the same number, so a cached entry that is not valid leaves
                    ' the row marked as unregistered.
                    For Each ho As cデータ_保険者 In mCashManager.mHokensyaJoho
                        If ho Is Nothing Then
                            Continue For
                        End If
                        If Not ho.IsYuko Then
                            Continue For
                        End If

                        If ho.保険者番号 = m保険者_初期データ.保険者_初期データリスト(ii, 0) Then
                            find保険者登録済み = True
                            Exit For
                        End If
                    Next
                    Dim tmpLst As New c一覧ComboData(find保険者登録済み, "", "", m保険者_初期データ.保険者_初期データリスト(ii, 0))

                    With tmpLst
                        ' The offsets accumulate, so the three display items for a row start at
                        ' 16, 76 and 236.
                        Dim sno As Integer = 16
                        Dim fc As Color = System.Drawing.Color.Black

                        sno += 0
                        c一覧表示_基本クラス.Create表示項目(tmpLst, m保険者_初期データ.保険者_初期データリスト(ii, 0), sno, fc, False, False, 9)

                        sno += 60
                        c一覧表示_基本クラス.Create表示項目(tmpLst, m保険者_初期データ.保険者_初期データリスト(ii, 1), sno, fc, False, False, 9)

                        sno += 160
                        c一覧表示_基本クラス.Create表示項目(tmpLst, m保険者_初期データ.保険者_初期データリスト(ii, 2), sno, fc, False, False, 9)

                    End With

                    .Items.Add(tmpLst)

                    ' Stops once the list holds 300 rows, so any further insurers for that
                    ' prefecture are not shown.
                    If .Items.Count = 300 Then Exit For
                Next
            End If

            .EndUpdate()

            ' Called directly with -1 and Nothing to recount after the rebuild; the handler does
            ' not use its arguments.
            My一覧SelectList1__MyCheckBoxClick(-1, Nothing)
        End With
    End Sub

    Private Function saveData() As Boolean
        Dim lst As New List(Of c一覧ComboData)

        Dim sqlb As New cSqlString
        ' Only checked rows are saved: lst holds the rows still waiting to be written, and sqlb
        ' collects their keys to restrict the query on 保険者番号.
        For Each item As c一覧ComboData In My一覧SelectList1.Items
            If item.IsChecked Then

                lst.Add(item)

                sqlb.Add(item.内部キー, "'", ",", "")
            End If
        Next


        Dim ret As Boolean = False

        Try
            ' Once the lock is taken, the Finally block either unlocks it on success or cancels it
            ' on failure.
            Dim cAdo As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_BANK)


            With cAdo
                ' Opens an updatable recordset limited by the keys gathered in sqlb.
                .GetRs_Update("M_登録情報_保険者", sqlb.Text("保険者番号", False, False))

                '追加したいデータが存在するか一件づつ確認
                Do Until .EOF
                    For Each item As c一覧ComboData In lst
                        ' Matches the current record against column 1 of each pending row's
                        ' display texts.
                        If .GetString("保険者番号") = item.表示テキスト情報(1).表示テキスト Then

                            '存在した場合
                            If "" = .GetString("保険者名_フリガナ") Then
                                ' An existing reading is kept; it is filled in from the row only
                                ' when empty.
                                .SetString("保険者名_フリガナ", item.表示テキスト情報(3).表示テキスト)
                            End If
                            .SetBoolean("有効フラグ", True)
                            .Update()

                            ' Removing from lst inside its own For Each works only because Exit
                            ' For follows immediately; continuing the loop after Remove would
                            ' throw. Rows still left in lst after the Do loop have no existing
                            ' record.
                            lst.Remove(item)
                            Exit For
                        End If
                    Next
                    .MoveNext()
                Loop

                '存在しないものは追加
                For Each item As c一覧ComboData In lst
                    ' Each new record gets the number, name, reading, the valid flag and a fresh
                    ' GUID as 更新キー.
                    .Append()
                    .SetString("保険者番号", item.表示テキスト情報(1).表示テキスト)
                    .SetString("保険者名", item.表示テキスト情報(2).表示テキスト)
                    .SetString("保険者名_フリガナ", item.表示テキスト情報(3).表示テキスト)
                    .SetBoolean("有効フラグ", True)
                    .SetString("更新キー", System.Guid.NewGuid.ToString)
                    .Update()
                Next
            End With

            ' Runs before ret is set to True, so an exception while refreshing the cache also
            ' cancels the lock and reports failure.
            mCashManager.Update管理情報_保険者情報(cAdo)
            ret = True

        Catch ex As Exception
            MsgBox("登録できませんでした" & vbCrLf & ex.Message)
        Finally
            If ret Then
                mLock.UnLockDB(fc.AdoObj_Upd, "", Date.MinValue)
            Else
                mLock.CancelLockDB(fc.AdoObj_Upd)
            End If

        End Try

        Return ret
    End Function

    Private Sub My一覧SelectList1__MyCheckBoxClick(ByVal Index As Integer, ByRef obj As c一覧ComboData) Handles My一覧SelectList1._MyCheckBoxClick
        Dim intCheckedCnt As Integer = 0
        ' Recounts over all rows; with 3 of 12 rows checked the label reads "3/12 件".
        For Each lst As c一覧ComboData In My一覧SelectList1.Items
            If lst.IsChecked Then
                intCheckedCnt += 1
            End If
        Next
        lbl件数.Text = intCheckedCnt & "/" & My一覧SelectList1.Items.Count & " 件"
    End Sub

End Class
