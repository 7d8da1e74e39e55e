' Shows one month of schedule entries in two lists of days (1–15 and 16 to month end) plus monthly
' memo boxes, for either the office-wide schedule or the logged-in user's own schedule, as chosen
' by Run.PageNo. Choosing a month in the combo runs create予定表, which builds an empty record for
' each day and each memo slot and then fills them from the database; show予定表_月間と日付ごとの行 then draws
' them. Clicking a day places an input box over that row and sets the colour and publish-mode
' radios; edits and radio changes write into the day's record, set Is更新あり and IsUpdate, and redraw
' only that row. InvokeSaveData runs dbUpdateProc under a database lock, which updates existing
' rows by 更新キー and appends new ones, encoding 内容 on write to match the decoding done on load.
' Hidden radio panels, a hidden input box and mIsCmbイベント無視 stop the change handlers from writing
' when the code itself changes a control.
Option Strict Off
Option Explicit On


''' <summary>
''' Screen controller for the month schedule; the same class serves both pages, and it branches on
''' Run.PageNo wherever the layout or the stored fields differ.
''' </summary>
Public Class c予定表_事業所と自己行動
	Inherits c画面_基本

       ''' <summary>
       ''' The form is created in the constructor, and the event handlers attached in addHandler_Sub
       ''' write back into the arrays below.
       ''' </summary>
       Private クライアントForm As fOrg_V4_日常業務_予定表_事業所と自己行動
       ''' <summary>
       ''' Record built from the form's control list; the base class receives it through Getデータ_基本,
       ''' while the schedule rows themselves live in the two arrays below.
       ''' </summary>
       Private mData As cデータ_予定表
       ''' <summary>
       ''' First day of the month now on screen; when a month change is discarded, the combo is put
       ''' back to the item whose key matches this date.
       ''' </summary>
       Private m対象年月_1日 As Date
       ''' <summary>
       ''' Indexed by day of month 1–31, so slot 0 is never filled or saved; create予定表 replaces
       ''' every slot on each month change.
       ''' </summary>
       Private m日付別_予定表データ(31) As cデータ_予定表
       ''' <summary>
       ''' Day number (1–31) of the row last clicked, or -1 after a month is loaded, so that no edit
       ''' or radio change is written before a day is picked.
       ''' </summary>
       Private mクリック日付_行Index As Integer
       ''' <summary>
       ''' Monthly memo records, one per memo text box: five slots (0–4) on the office page, shrunk
       ''' to two by the ReDim in the constructor on the personal page.
       ''' </summary>
       Private m月間_予定表データ(4) As cデータ_予定表
       ''' <summary>
       ''' Set while the combo selection is put back in code, so that the SelectedIndexChanged this
       ''' raises does not reload the month.
       ''' </summary>
       Private mIsCmbイベント無視 As Boolean

#Region "抽象メソッド"
       Overrides Function Getデータ_基本() As cデータ_基本
           Return mData
       End Function
       Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
           Return クライアントForm
       End Function
       Overrides Sub クライアントForm_Nothing()
           クライアントForm = Nothing
       End Sub
	''' <summary>
	''' No check is made before saving; any input is accepted.
	''' </summary>
	Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
		Return True
       End Function
       ''' <summary>
       ''' This screen has no shared category list.
       ''' </summary>
       Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
           Return en.XXリスト表示.リスト表示なし
       End Function

#End Region

       ''' <summary>
       ''' The order matters: the form is laid out and the first month is loaded before
       ''' addHandler_Sub runs, so filling the controls at start-up raises no change handlers and
       ''' marks nothing as changed.
       ''' </summary>
       Sub New()
           '前回表示していたページは何か
           PropIni.画面_予定表_前回表示していたページ番号 = Run.PageNo

           クライアントForm = New fOrg_V4_日常業務_予定表_事業所と自己行動
           With クライアントForm
               Dim itemList As List(Of cItemData)
               itemList = MyBase.CreateControlList()
               ' The record is given a fresh GUID key, so it never matches an existing row.
               mData = New cデータ_予定表(itemList, "")
               mData.更新キー = System.Guid.NewGuid.ToString()

               ' The personal page keeps two memo boxes and drops boxes 3–5, so the memo array is
               ' cut to match: ReDim (1) gives slots 0 and 1.
               If Run.PageNo = en予定表は.自己行動予定表 Then
                   .lbl予定内容1.Text = "自己行動予定内容"
                   .lbl予定内容2.Text = .lbl予定内容1.Text
                   ReDim m月間_予定表データ(1)
                   .grp月間予定表.Text = "【ｍｅｍｏ 当月個人用】"
                   .txtお知らせ1.Parent.Controls.Remove(.txtお知らせ3)
                   .txtお知らせ1.Parent.Controls.Remove(.txtお知らせ4)
                   .txtお知らせ1.Parent.Controls.Remove(.txtお知らせ5)
                   ' With three boxes removed, box 1 is widened to 453 and box 2 is given the same
                   ' width, placed 2 pixels to its right.
                   .txtお知らせ1.Width = 453
                   .txtお知らせ2.Width = .txtお知らせ1.Width
                   .txtお知らせ2.Left = .txtお知らせ1.Left + .txtお知らせ1.Width + 2
               Else
                   ' The publish-mode radios belong only to the personal schedule.
                   .radio公開する.Parent.Visible = False
               End If

               ' The combo of months is filled from today's year-month; each item's 内部キー holds the
               ' first day of its month.
               Call c統計情報.MakeCombo基準年月(.cmb表示対象月, fc.d日付関係.西暦YM_Int(fc.d日付関係.当日()))
               .cmb表示対象月.DropDownHeight = 92

               ' The handler is called directly here because it is not attached yet; m対象年月_1日 is
               ' set first, so a discarded change has a month to restore.
               If .cmb表示対象月.SelectedItem IsNot Nothing Then
                   m対象年月_1日 = CType(CType(.cmb表示対象月.SelectedItem, cComboData).内部キー, Date)
                   Call クライアントForm_cmb表示対象月Click(.cmb表示対象月, System.EventArgs.Empty)
               End If

               ' The overlaid input box stays hidden until a day row is clicked.
               .txt内容入力行.Visible = False

               ' The input box is narrower on the personal page, which also shows a publish-mode
               ' column at the end of each row.
               If Run.PageNo = en予定表は.自己行動予定表 Then
                   .txt内容入力行.Width = 340
               Else
                   .txt内容入力行.Width = 382
               End If

               .btn色変更.Visible = False

           End With

           Run.クライアントForm = クライアントForm
           ' The wait cursor set below is put back to the default in クライアントForm_Myプログラム開始.
           Run.クライアントFormLoadCompeted = True
           クライアントForm.Cursor = System.Windows.Forms.Cursors.WaitCursor

           Call addHandler_Sub()

       End Sub
       ''' <summary>
       ''' Wires every control event to its handler; it is called once, at the end of the
       ''' constructor.
       ''' </summary>
       Private Sub addHandler_Sub()
           With クライアントForm
               AddHandler .cmb表示対象月.SelectedIndexChanged, AddressOf クライアントForm_cmb表示対象月Click

               ' Clicking handlers run before the click is accepted and can cancel it; Click
               ' handlers then open the input box for the day.
               AddHandler .lst日付_15日まで._MyListClicking, AddressOf クライアントForm_lst日付_15日までClicking
               AddHandler .lst日付_16日以降._MyListClicking, AddressOf クライアントForm_lst日付_16日以降Clicking
               AddHandler .lst日付_15日まで._MyListDoubleClick, AddressOf クライアントForm_lst日付_15日までDoubleClick
               AddHandler .lst日付_16日以降._MyListDoubleClick, AddressOf クライアントForm_lst日付_16日以降DoubleClick
               AddHandler .lst日付_15日まで._MyListClick, AddressOf クライアントForm_lst日付_15日までClick
               AddHandler .lst日付_16日以降._MyListClick, AddressOf クライアントForm_lst日付_16日からClick

               ' Every colour radio shares one handler, which passes on only the radio that became
               ' checked.
               AddHandler .radio黒色.CheckedChanged, AddressOf クライアントForm_色Click
               AddHandler .radio青色.CheckedChanged, AddressOf クライアントForm_色Click
               AddHandler .radio緑色.CheckedChanged, AddressOf クライアントForm_色Click
               AddHandler .radio赤色.CheckedChanged, AddressOf クライアントForm_色Click
               AddHandler .btn色変更.Click, AddressOf クライアントForm_btn色変更Click
               AddHandler .txt内容入力行.TextChanged, AddressOf クライアントForm_txt内容入力行TextChanged

               '月間予定表関係
               AddHandler .txtお知らせ1.TextChanged, AddressOf クライアントForm_txt月間予定表TextChanged
               ' Memo boxes 3–5 get a handler only on the office page, since the personal page has
               ' removed them from the form.
               AddHandler .txtお知らせ2.TextChanged, AddressOf クライアントForm_txt月間予定表TextChanged
               ' The publish-mode radios exist only in the personal layout, so their handlers are
               ' attached only there.
               If Run.PageNo = en予定表は.自己行動予定表 Then
                   AddHandler .radio公開する.CheckedChanged, AddressOf クライアントForm_radio公開モード関係Click
                   AddHandler .radio指定グループ限定.CheckedChanged, AddressOf クライアントForm_radio公開モード関係Click
                   AddHandler .radio非公開.CheckedChanged, AddressOf クライアントForm_radio公開モード関係Click
               Else
                   AddHandler .txtお知らせ3.TextChanged, AddressOf クライアントForm_txt月間予定表TextChanged
                   AddHandler .txtお知らせ4.TextChanged, AddressOf クライアントForm_txt月間予定表TextChanged
                   AddHandler .txtお知らせ5.TextChanged, AddressOf クライアントForm_txt月間予定表TextChanged

               End If
           End With
       End Sub

       ''' <summary>
       ''' Resets the cursor set during construction and moves focus off the input controls, as
       ''' show予定表_月間と日付ごとの行 also does.
       ''' </summary>
       Public Overrides Sub クライアントForm_Myプログラム開始()
           クライアントForm.Cursor = System.Windows.Forms.Cursors.Default
           クライアントForm.PictureBox1.Focus()

       End Sub

       ''' <summary>
       ''' Loads and shows the chosen month; when there are unsaved changes, the base routine may
       ''' tell it to drop the change, in which case the old month is kept and nothing is reloaded.
       ''' </summary>
       Private Sub クライアントForm_cmb表示対象月Click(ByVal sender As Object, ByVal e As System.EventArgs)
           If mIsCmbイベント無視 Then Return

           Dim kiwo As Date
           ' The combo item's 内部キー holds the first day of the chosen month.
           kiwo = CDate(CType(CType(sender, System.Windows.Forms.ComboBox).SelectedItem, cComboData).内部キー)

           If IsUpdate Then
               Dim Is対象月変更_破棄 As Boolean = False
               カテゴリ別共通リスト_Clicking(Is対象月変更_破棄)
               ' When the flag comes back True, the selection is put back to m対象年月_1日; the ignore
               ' flag stops that from starting a second load.
               If Is対象月変更_破棄 Then
                   mIsCmbイベント無視 = True
                   For Each kairyu As cComboData In クライアントForm.cmb表示対象月.Items
                       If m対象年月_1日 = CDate(kairyu.内部キー) Then
                           クライアントForm.cmb表示対象月.SelectedItem = kairyu
                           Exit For
                       End If
                   Next
                   mIsCmbイベント無視 = False
                   Return
               End If
           End If

           ' Records are rebuilt first, then drawn, and only then is the new month recorded as
           ' current.
           Call create予定表(kiwo)
           Call show予定表_月間と日付ごとの行(kiwo)
           m対象年月_1日 = kiwo

           'データはデータセットに十分あるが表示していない
           クライアントForm.txt内容入力行.Visible = False

           ' Filling the memo boxes during the display raises their TextChanged handlers, which
           ' set IsUpdate, so it is cleared only after the display is complete.
           IsUpdate = False
       End Sub
       ''' <summary>
       ''' Returns True only when the locked update succeeds; only then are the changed records
       ''' marked as loaded and unchanged, so the next save skips them.
       ''' </summary>
       Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
           Dim isSuccess As Boolean = False

           If fc.AdoObj_Upd.LockありのDB更新(AddressOf dbUpdateProc) Then
               Dim data As cデータ_予定表
               For Each data In m日付別_予定表データ
                   If data IsNot Nothing Then
                       If data.Is更新あり Then
                           data.Is更新あり = False
                           ' After a save, an inserted record counts as loaded; edit一日分の行 shows
                           ' content for loaded records.
                           data.IsDBLoad = True
                       End If
                   End If
               Next
               For Each data In m月間_予定表データ
                   If data IsNot Nothing Then
                       If data.Is更新あり Then
                           data.Is更新あり = False
                           data.IsDBLoad = True
                       End If
                   End If
               Next
               IsUpdate = False
               isSuccess = True
           End If
           Return isSuccess
       End Function
       ''' <summary>
       ''' Splits the changed records into new ones (to insert) and existing ones (to update by
       ''' 更新キー), then writes both through adoObj; it returns True once both passes have run.
       ''' </summary>
       Private Function dbUpdateProc(ByVal adoObj As cAdo) As Boolean
           Dim isSuccess As Boolean = False

           Dim list新規Insert As New List(Of cデータ_予定表)
           Dim listUpdate As New List(Of cデータ_予定表)
           Dim listUpdateキー As New cSqlString

           Dim item As cデータ_予定表
           ' Days 1–31 only; slot 0 of the day array is never used.
           For i As Integer = 1 To 31
               item = m日付別_予定表データ(i)
               If item IsNot Nothing Then
                   With item
                       If .Is更新あり Then
                           If .Is新規 Then
                               list新規Insert.Add(item)
                           Else
                               ' The key list becomes the filter for the update query below, so
                               ' that only the changed rows are fetched.
                               listUpdateキー.Add(.更新キー, True)
                               listUpdate.Add(item)
                           End If
                       End If
                   End With
               End If
           Next

           For Each item In m月間_予定表データ
               If item IsNot Nothing Then
                   With item
                       If .Is更新あり Then
                           If .Is新規 Then
                               list新規Insert.Add(item)
                           Else
                               listUpdateキー.Add(.更新キー, True)
                               listUpdate.Add(item)
                           End If
                       End If
                   End With
               End If
           Next

           Dim updAdo As cAdo
           ' Each fetched row is paired with its record by comparing 更新キー, and the inner loop
           ' stops at the first match.
           For Each updAdo In New SelectUpdate(cデータ_予定表._TBL名, listUpdateキー.Text("更新キー", False), adoObj)
               For Each updData As cデータ_予定表 In listUpdate
                   If updData.更新キー = updAdo.GetString("更新キー") Then
                       ' The content is stored encoded and put back to plain text straight after
                       ' the save, so the screen and later edits keep the decoded text that
                       ' create予定表 produced.
                       Dim temp As String = updData.内容
                       updData.内容 = fc.s文字関係.EncodeChar(temp, True)
                       updData.Saveデータ(updAdo)
                       updData.内容 = temp

                       Exit For
                   End If
               Next
           Next
           If 0 < list新規Insert.Count Then
               With adoObj
                   ' Opens the table for appending with an empty filter; each new record gets its
                   ' own appended row.
                   .GetRs_Update(cデータ_予定表._TBL名, "")
                   For Each New_DATA As cデータ_予定表 In list新規Insert
                       .Append()
                       ' Records created in create予定表 may have no key yet, so a GUID is given here
                       ' before the first insert.
                       If "" = New_DATA.更新キー Then New_DATA.更新キー = System.Guid.NewGuid.ToString()
                       Dim temp As String = New_DATA.内容
                       New_DATA.内容 = fc.s文字関係.EncodeChar(temp, True)
                       New_DATA.Saveデータ(adoObj)
                       New_DATA.内容 = temp
                   Next
               End With
           End If

           isSuccess = True
           Return isSuccess

       End Function
       Overrides Sub Click_削除ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
           MyBase.Click_削除ボタン(sender, e)
       End Sub
       ''' <summary>
       ''' Builds the day label and its colour. The day is padded to two characters: 5 becomes " 5日"
       ''' and 12 becomes "12日", each followed by the bracketed weekday.
       ''' </summary>
       Private Sub edit日付と曜日(ByVal i年月日 As Date, ByRef o日付と曜日 As String, ByRef o色 As System.Drawing.Color)
           o日付と曜日 = Right(" " & fc.d日付関係.日付D_Int(i年月日), 2) & "日" & fc.d日付関係.曜日_カッコつき1文字(i年月日)

           o色 = System.Drawing.Color.Black

           ' The holiday test runs first, so a holiday that falls on a Saturday is shown red, not
           ' blue.
           If mCashManager.Holiday.IsHoliday(i年月日) Then
               o色 = System.Drawing.Color.FromArgb(192, 0, 0)
           Else
               ' With no holiday, the weekday text decides the colour: one containing 日 is red,
               ' one containing 土 is blue, and any other stays black.
               If 0 < InStr(fc.d日付関係.曜日_カッコつき1文字(i年月日), "日") Then
                   o色 = System.Drawing.Color.FromArgb(192, 0, 0)
               ElseIf 0 < InStr(fc.d日付関係.曜日_カッコつき1文字(i年月日), "土") Then
                   o色 = System.Drawing.Color.Blue
               End If
           End If
       End Sub
       ''' <summary>
       ''' Builds one list row for a day record; the row's 内部キー is the day number as text, which the
       ''' colour-change handler reads back to find the record.
       ''' </summary>
       Private Function edit一日分の行(ByVal item As cデータ_予定表) As cComboData
           Dim 内部キー As Integer = fc.d日付関係.日付D_Int(item.対象年月日)
           edit一日分の行 = New cComboData("", CStr(内部キー))

           '日付
           Dim hiduke As String = ""
           Dim color As System.Drawing.Color = System.Drawing.Color.Black
           Call edit日付と曜日(item.対象年月日, hiduke, color)
           edit一日分の行._MyAddItem(hiduke, True, color, 2)

           '本体
           Dim 本体width As Integer = 56
           ' The content column is cut to 56 by Mid_半角文字数指定, or to 50 on the personal page, where
           ' the publish column also needs room.
           If Run.PageNo = en予定表は.自己行動予定表 Then 本体width = 50

           color = System.Drawing.Color.Black
           ' A record that was neither loaded nor edited shows only its date, so empty days stay
           ' blank.
           If item.IsDBLoad OrElse item.Is更新あり Then
               If "赤" = item.色 Then
                   color = System.Drawing.Color.FromArgb(192, 0, 0)
               ElseIf "青" = item.色 Then
                   color = System.Drawing.Color.Blue
               ElseIf "緑" = item.色 Then
                   color = System.Drawing.Color.Green
               End If
               edit一日分の行._MyAddItem(fc.s文字関係.Mid_半角文字数指定(item.内容, 本体width, True), True, color, 60)
           End If

           '公開モード
           If Run.PageNo = en予定表は.自己行動予定表 Then
               Dim text As String = ""
               color = System.Drawing.Color.Black
               ' Publish mode is matched by substring: "グループ限定" shows as Ｇ限定, "非公開" is shown as is
               ' in light grey, and anything else (including the "" that the radio handler stores)
               ' shows as 公開.
               If 0 < InStr(item.公開モード, "グループ") Then
                   text = "Ｇ限定"
               ElseIf 0 < InStr(item.公開モード, "非公開") Then
                   text = item.公開モード
                   color = System.Drawing.Color.FromArgb(&HDE, &HDE, &HDE)
               Else
                   text = "　公開"
               End If
               edit一日分の行._MyAddItem(text, True, color, 399)
           End If
       End Function

       ''' <summary>
       ''' Redraws both day lists and the memo boxes from the arrays that create予定表 filled; it reads
       ''' records only and does not change them.
       ''' </summary>
       Private Sub show予定表_月間と日付ごとの行(ByVal i年月日 As Date)
           クライアントForm.My日付表示パネル1._My日付 = i年月日

           Dim hiduke As String = ""
           Dim color As System.Drawing.Color = System.Drawing.Color.Black

           With クライアントForm
               Dim i As Integer = 0
               Dim myLst As MyGradSelectList
               Dim item As cComboData

               '15日まで

               myLst = .lst日付_15日まで
               myLst.ListClear()
               ' Row r of the first list (0-based) is day r+1, which the click handlers rely on.
               For i = 1 To 15
                   item = edit一日分の行(m日付別_予定表データ(i))
                   myLst.ListAdd(item)
               Next
               myLst.Refresh()
               myLst = Nothing

               '16日以降
               myLst = .lst日付_16日以降
               myLst.ListClear()
               ' The For loop above leaves i at 16, so the second list runs from day 16 to the
               ' month's last day; a 28-day month gives 13 rows, and row r is day r+16.
               For i = i To fc.d日付関係.日付D_Int(fc.d日付関係.月末(i年月日))
                   myLst.ListAdd(edit一日分の行(m日付別_予定表データ(i)))
               Next
               myLst.Refresh()
               myLst = Nothing

               Dim month予定表がある任意の数 As TextBox()

               ' Two memo boxes on the personal page and five on the office page, matching the
               ' slots left in m月間_予定表データ.
               If Run.PageNo = en予定表は.自己行動予定表 Then
                   month予定表がある任意の数 = {.txtお知らせ1, .txtお知らせ2}
               Else
                   month予定表がある任意の数 = {.txtお知らせ1, .txtお知らせ2, .txtお知らせ3, .txtお知らせ4, .txtお知らせ5}
               End If

               For i = 0 To month予定表がある任意の数.Length - 1
                   month予定表がある任意の数(i).Text = ""
                   ' A box is cleared first, and it is filled only when its record carries a 更新キー.
                   If "" <> m月間_予定表データ(i).更新キー Then
                       month予定表がある任意の数(i).Text = m月間_予定表データ(i).内容
                   End If
               Next
               Call .PictureBox1.Focus()
           End With
       End Sub
#Region "  日付関係  "
       ''' <summary>
       ''' Writes the checked colour into the selected day's record and redraws that row; it is
       ''' reached through the colour radios by way of クライアントForm_色Click.
       ''' </summary>
       Private Sub クライアントForm_btn色変更Click(ByVal sender As Object, ByVal e As System.EventArgs)
           With クライアントForm
               ' While set色情報 checks a radio from code the panel is hidden, and nothing is written.
               If Not .radio黒色.Parent.Visible Then Return
               Dim index As Integer = -1
               ' The Clicking handlers clear the other list's selection, so at most one of the two
               ' lists has a selected row here.
               If 0 <= .lst日付_15日まで.ListIndex Then
                   index = fc.ToInt(.lst日付_15日まで.List(.lst日付_15日まで.ListIndex).内部キー, False)
               ElseIf 0 <= .lst日付_16日以降.ListIndex Then
                   index = fc.ToInt(.lst日付_16日以降.List(.lst日付_16日以降.ListIndex).内部キー, False)
               End If
               ' The index is a day number taken from the row key; values below 1 mean no row was
               ' selected.
               If 1 <= index Then
                   '変更
                   Dim color As System.Drawing.Color = System.Drawing.Color.Black
                   ' Black stores "黒" but leaves color at its default of Black.
                   If .radio赤色.Checked Then
                       m日付別_予定表データ(index).色 = "赤"
                       color = System.Drawing.Color.FromArgb(192, 0, 0)
                   ElseIf .radio青色.Checked Then
                       m日付別_予定表データ(index).色 = "青"
                       color = System.Drawing.Color.Blue
                   ElseIf .radio緑色.Checked Then
                       m日付別_予定表データ(index).色 = "緑"
                       color = System.Drawing.Color.Green
                   ElseIf .radio黒色.Checked Then
                       m日付別_予定表データ(index).色 = "黒"
                   Else
                       MsgBox("色を選択してください")
                       Return
                   End If

                   ' The open input box takes on the new colour, so the text being typed matches
                   ' the row.
                   If .txt内容入力行.Visible Then
                       .txt内容入力行.ForeColor = color
                   End If

                   m日付別_予定表データ(index).Is更新あり = True
                   Dim item As cComboData = edit一日分の行(m日付別_予定表データ(index))
                   ' Day numbers go back to list rows: day 16 or later is row day−16 of the second
                   ' list, and an earlier day is row day−1 of the first.
                   If 16 <= index Then
                       .lst日付_16日以降.List(index - 16) = item
                       .lst日付_16日以降.Refresh()
                   Else
                       .lst日付_15日まで.List(index - 1) = item
                       .lst日付_15日まで.Refresh()
                   End If
                   If .radio黒色.Parent.Visible Then '.radio赤色に比べて、（比較的に。。）olくなく「ク」ライアントイベント発生直後に非表示になることがある
                       IsUpdate = True
                   End If
               Else
                   MsgBox("日付が選択されていません")
                   Return
               End If
           End With

       End Sub
       ''' <summary>
       ''' CheckedChanged fires for the radio that loses the check as well as the one that gains it;
       ''' only the newly checked one passes on, so each switch is applied once.
       ''' </summary>
       Private Sub クライアントForm_色Click(ByVal sender As Object, ByVal e As System.EventArgs)
           Dim rdo As System.Windows.Forms.RadioButton = CType(sender, System.Windows.Forms.RadioButton)
           If Not rdo.Checked Then Return

           With クライアントForm
               Call クライアントForm_btn色変更Click(.btn色変更, System.EventArgs.Empty)
           End With
       End Sub

       ''' <summary>
       ''' Accepts the login id admin in any letter case, or a staff record with a non-empty
       ''' SyokuinCode that has either the Admin or the 事業所予定表更新機能 right; any other user sees a
       ''' message on each refused attempt.
       ''' </summary>
       Private Function isログインユーザは管理者権限あり() As Boolean
           If LCase("admin") = LCase(PropRes.LoginUserId) Then Return True

           With mCashManager.Get職員情報(PropRes.LoginUserId)
               If "" <> .SyokuinCode Then
                   If .Is権限_Admin OrElse .Is権限_事業所予定表更新機能 Then
                       Return True
                   End If
               End If
           End With
           MsgBox("管理者ユーザーのみ設定できます")
           Return False
       End Function
       ''' <summary>
       ''' Clears the other list's selection and, on the office page, cancels the click through the
       ''' ByRef flag for users without the right.
       ''' </summary>
       Private Sub クライアントForm_lst日付_15日までClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef cd As cComboData)
           クライアントForm.lst日付_16日以降.ListIndex = -1
           With クライアントForm.lst日付_15日まで

               If Run.PageNo = en予定表は.事業所の予定表 Then
                   If Not isログインユーザは管理者権限あり() Then isCancel = True
                   Return
               End If

           End With
       End Sub

       Private Sub クライアントForm_lst日付_16日以降Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef cd As cComboData)
           クライアントForm.lst日付_15日まで.ListIndex = -1
           With クライアントForm.lst日付_16日以降

               If Run.PageNo = en予定表は.事業所の予定表 Then
                   If Not isログインユーザは管理者権限あり() Then isCancel = True
                   Return
               End If

           End With
       End Sub

       ''' <summary>
       ''' Sets the colour radios to match a record: an empty colour or "黒" checks black, and any
       ''' other unknown value leaves the radios as they were.
       ''' </summary>
       Private Sub set色情報(ByVal item As cデータ_予定表)
           With クライアントForm
               ' Hiding the panel must come before the Checked assignments and be undone only
               ' after them; keeping the panel hidden is what stops the radio handlers from
               ' writing the colour back.
               .radio黒色.Parent.Visible = False

               .btn色変更.Enabled = True   '× 事業所の予定表
               .radio黒色.Parent.Enabled = True   '○ 事業所の予定表

               Dim Iro As String = item.色
               If "" = Iro OrElse "黒" = Iro Then
                   .radio黒色.Checked = True
               ElseIf "青" = Iro Then
                   .radio青色.Checked = True
               ElseIf "緑" = Iro Then
                   .radio緑色.Checked = True
               ElseIf "赤" = Iro Then
                   .radio赤色.Checked = True
               End If

               .radio黒色.Parent.Visible = True
           End With
       End Sub

       ''' <summary>
       ''' Index is the zero-based row, so the day is Index+1; the radios are synced before the
       ''' input box opens.
       ''' </summary>
       Private Sub クライアントForm_lst日付_15日までClick(ByVal Index As Integer, ByRef cd As cComboData)
           mクリック日付_行Index = Index + 1
           set色情報(m日付別_予定表データ(mクリック日付_行Index))
           set公開モード情報(m日付別_予定表データ(mクリック日付_行Index))

           Dim x As Integer
           Dim y As Integer

           With クライアントForm
               ' The input box is laid over the clicked row: with the list at Top 100, a row
               ' height of 20 and Index 2, y = 54 + 100 + 40 = 194.
               y = 54 + .lst日付_15日まで.Top + Index * .lst日付_15日まで._My行の高さ
               x = 70 + .lst日付_15日まで.Left

               ' The box stays hidden while its text is loaded, because the TextChanged handler
               ' returns when the box is not visible, so loading a day does not mark it as
               ' changed.
               .txt内容入力行.Visible = False
               .txt内容入力行.Location = New System.Drawing.Point(x, y)
               .txt内容入力行.Text = m日付別_予定表データ(mクリック日付_行Index).内容
               If "赤" = m日付別_予定表データ(mクリック日付_行Index).色 Then
                   .txt内容入力行.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
               ElseIf "青" = m日付別_予定表データ(mクリック日付_行Index).色 Then
                   .txt内容入力行.ForeColor = System.Drawing.Color.Blue
               ElseIf "緑" = m日付別_予定表データ(mクリック日付_行Index).色 Then
                   .txt内容入力行.ForeColor = System.Drawing.Color.Green
               Else
                   .txt内容入力行.ForeColor = System.Drawing.Color.Black
               End If

               ' The box is shown only after its text and colour are set, so typing from this
               ' point on writes into the day's record.
               .txt内容入力行.Visible = True
               .txt内容入力行.Focus()
               .txt内容入力行.SelectAll()
           End With
       End Sub
       ''' <summary>
       ''' Row Index of the second list is day Index+16.
       ''' </summary>
       Private Sub クライアントForm_lst日付_16日からClick(ByVal Index As Integer, ByRef cd As cComboData)
           mクリック日付_行Index = Index + 16
           set色情報(m日付別_予定表データ(mクリック日付_行Index))
           set公開モード情報(m日付別_予定表データ(mクリック日付_行Index))

           Dim x As Integer
           Dim y As Integer

           With クライアントForm
               y = 54 + .lst日付_16日以降.Top + Index * .lst日付_16日以降._My行の高さ
               ' The second list uses its own x offset of 532; the y position is worked out the
               ' same way as for the first list.
               x = 532 + .lst日付_16日以降.Left

               .txt内容入力行.Visible = False
               .txt内容入力行.Location = New System.Drawing.Point(x, y)
               .txt内容入力行.Text = m日付別_予定表データ(mクリック日付_行Index).内容
               If "赤" = m日付別_予定表データ(mクリック日付_行Index).色 Then
                   .txt内容入力行.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
               ElseIf "青" = m日付別_予定表データ(mクリック日付_行Index).色 Then
                   .txt内容入力行.ForeColor = System.Drawing.Color.Blue
               ElseIf "緑" = m日付別_予定表データ(mクリック日付_行Index).色 Then
                   .txt内容入力行.ForeColor = System.Drawing.Color.Green
               Else
                   .txt内容入力行.ForeColor = System.Drawing.Color.Black
               End If

               .txt内容入力行.Visible = True
               .txt内容入力行.Focus()
               .txt内容入力行.SelectAll()
           End With
       End Sub
       ''' <summary>
       ''' Copies each edit of the input box into the selected day's record and redraws only that
       ''' row, so the list shows the text while it is being typed.
       ''' </summary>
       Private Sub クライアントForm_txt内容入力行TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
           Dim txt As System.Windows.Forms.TextBox
           ' The input box is hidden while it is loaded in code, so those changes are not written
           ' as edits.
           If Not クライアントForm.txt内容入力行.Visible Then Return

           ' After a month change the index is -1, so no text is written until a day has been
           ' clicked.
           If 1 <= mクリック日付_行Index Then
               Dim item As cComboData
               Dim data As cデータ_予定表
               txt = CType(sender, System.Windows.Forms.TextBox)
               data = m日付別_予定表データ(mクリック日付_行Index)
               data.内容 = txt.Text
               data.Is更新あり = True
               IsUpdate = True

               item = edit一日分の行(data)
               With クライアントForm
                   If 16 <= mクリック日付_行Index Then
                       .lst日付_16日以降.List(mクリック日付_行Index - 16) = item
                       .lst日付_16日以降.Refresh()
                   Else
                       .lst日付_15日まで.List(mクリック日付_行Index - 1) = item
                       .lst日付_15日まで.Refresh()
                   End If
               End With

           End If
       End Sub

       '月間予定表関係
       Private Sub クライアントForm_txt月間予定表TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
           ' Maps each memo box to its slot (box n to slot n−1) and marks that record as changed;
           ' any other sender is ignored.
           Dim data As cデータ_予定表 = Nothing
           Dim 内容txt As String = ""
           With クライアントForm
               If sender.Equals(.txtお知らせ1) Then
                   data = m月間_予定表データ(0)
                   内容txt = .txtお知らせ1.Text
               ElseIf sender.Equals(.txtお知らせ2) Then
                   data = m月間_予定表データ(1)
                   内容txt = .txtお知らせ2.Text
               ElseIf sender.Equals(.txtお知らせ3) Then
                   data = m月間_予定表データ(2)
                   内容txt = .txtお知らせ3.Text
               ElseIf sender.Equals(.txtお知らせ4) Then
                   data = m月間_予定表データ(3)
                   内容txt = .txtお知らせ4.Text
               ElseIf sender.Equals(.txtお知らせ5) Then
                   data = m月間_予定表データ(4)
                   内容txt = .txtお知らせ5.Text
               End If

               If data IsNot Nothing Then
                   data.内容 = 内容txt
                   data.Is更新あり = True
                   IsUpdate = True
               End If
           End With
       End Sub

       '公開モード関係
       Private Sub クライアントForm_lst日付_15日までDoubleClick(ByVal Index As Integer, ByRef cd As cComboData)
           ' The double-click is handled only on the personal page; it records the day the same
           ' way the single-click handlers do.
           If Run.PageNo <> en予定表は.自己行動予定表 Then Return
           mクリック日付_行Index = Index + 1
           showDig自己行動予定表の設定(mクリック日付_行Index)
       End Sub
       Private Sub クライアントForm_lst日付_16日以降DoubleClick(ByVal Index As Integer, ByRef cd As cComboData)
           If Run.PageNo <> en予定表は.自己行動予定表 Then Return
           mクリック日付_行Index = Index + 16
           showDig自己行動予定表の設定(mクリック日付_行Index)
       End Sub

       Private Sub showDig自己行動予定表の設定(ByVal i日付 As Integer)
           Dim DIG As d予定表_自己行動の設定
           Dim item As cComboData
           Dim m予定表データ As cデータ_予定表
       End Sub
#End Region

#Region "  予定表作成（取得し作成）  "
       ''' <summary>
       ''' Builds empty records for every day slot and memo slot of the month, then loads the
       ''' month's rows from the database over them.
       ''' </summary>
       Private Sub create予定表(ByVal i年月日 As Date)
           With クライアントForm
               Dim kairyu As cデータ_予定表 = Nothing
               Dim moonKairyu As cデータ_予定表 = Nothing
               Dim i As Integer

               ' Clearing the selection here keeps edits from landing on a day of the month that
               ' was previously shown.
               mクリック日付_行Index = -1

               For i = 1 To m日付別_予定表データ.Length - 1
                   m日付別_予定表データ(i) = New cデータ_予定表
                   kairyu = m日付別_予定表データ(i)
                   With kairyu
                       .対象年月 = fc.d日付関係.西暦YM_Int(i年月日)
                       .対象年月日 = fc.d日付関係.西暦YMD_Date日指定(i年月日, i)
                       ' Personal records are stamped with the login user, so new rows are saved
                       ' under that user.
                       If Run.PageNo = en予定表は.自己行動予定表 Then
                           .FK_職員コード = PropRes.LoginUserId
                           .職員名 = PropRes.LoginUserName
                       End If
                   End With
               Next

               For i = 0 To m月間_予定表データ.Length - 1
                   m月間_予定表データ(i) = New cデータ_予定表
                   moonKairyu = m月間_予定表データ(i)
                   With moonKairyu
                       .対象年月 = fc.d日付関係.西暦YM_Int(i年月日)
                       .対象年月日 = Nothing
                       ' Memo slots are numbered 1..n, the same number the load below uses to
                       ' place each memo row.
                       .お知らせ_個人メモ_表示番号 = CStr(i + 1)
                       If Run.PageNo = en予定表は.自己行動予定表 Then
                           .FK_職員コード = PropRes.LoginUserId
                           .職員名 = PropRes.LoginUserName
                       End If
                   End With
               Next

               '2016-10-13 Load対象を絞る
               Dim w職員 As String = "[FK_職員コード] Is Null"
               ' The office page loads rows with no staff code; the personal page loads only the
               ' login user's rows, with single quotes doubled inside the literal.
               If Run.PageNo = en予定表は.自己行動予定表 Then
                   w職員 = String.Format("[FK_職員コード] = '{0}'", Replace(PropRes.LoginUserId, "'", "''"))
               End If


               Dim ymDay As Date
               Dim 対象日, 項目番号 As Integer
               ' Rows are fetched for the month and sorted by memo number; each row goes either to
               ' a memo slot or to a day slot.
               For Each クライアントDB As cAdo In New SelectAll(cデータ_予定表._TBL名 _
                                                         , String.Format("[対象年月] = '{0}' And {1}", fc.d日付関係.西暦YM_Int(i年月日), w職員) _
                                                         , "お知らせ_個人メモ_表示番号", fc.AdoObj_Seq)

                   With CType(クライアントDB, cAdo)

                       ' A row with no date is a monthly memo; its number must be within 1 to the
                       ' slot count, and rows outside that range are skipped.
                       ymDay = .GetDate("対象年月日")
                       '月間予定表かどうか

                       If mAdo.isNullDate(ymDay) Then
                           項目番号 = .GetInt("お知らせ_個人メモ_表示番号")
                           If (1 <= 項目番号) AndAlso (項目番号 <= m月間_予定表データ.Length) Then
                               項目番号 -= 1
                               ' The row is loaded into the record already built for its slot, so
                               ' if two rows share a slot, the later row's fields overwrite the
                               ' earlier ones.
                               .Load_1レコード(m月間_予定表データ(項目番号), cデータ_予定表.MyPublicFieldList)

                               With m月間_予定表データ(項目番号)
                                   .内容 = fc.s文字関係.DecodeChar(.内容, True)
                                   .IsDBLoad = True
                                   .Is更新あり = False
                               End With
                           End If
                       Else
                           '日付予定表かどうか
                           対象日 = fc.d日付関係.日付D_Int(ymDay)
                           ' A dated row goes to the slot for its day of month; content is decoded
                           ' to match the encoding done in dbUpdateProc.
                           If 1 <= 対象日 Then
                               .Load_1レコード(m日付別_予定表データ(対象日), cデータ_予定表.MyPublicFieldList)

                               With m日付別_予定表データ(対象日)
                                   .内容 = fc.s文字関係.DecodeChar(.内容, True)
                                   .IsDBLoad = True
                                   .Is更新あり = False
                               End With
                           End If
                       End If
                   End With
               Next
           End With
       End Sub
#End Region

#Region "  公開モード関係  "
       ''' <summary>
       ''' Sets the publish radios to match the day, with the panel hidden meanwhile: a hidden
       ''' parent makes each radio's Visible read False, and クライアントForm_radio公開モード関係Click returns on
       ''' that.
       ''' </summary>
       Private Sub set公開モード情報(ByVal item As cデータ_予定表)
           If Run.PageNo <> en予定表は.自己行動予定表 Then Return
           Dim data As cデータ_予定表 = item

           With クライアントForm
               .radio公開する.Parent.Visible = False

               ' The same substring tests as in edit一日分の行, so the radio shown matches the row's
               ' publish column.
               If 0 < InStr(item.公開モード, "グループ") Then
                   .radio指定グループ限定.Checked = True
                   .radio指定グループ限定.Enabled = True      '使いまわし
               ElseIf 0 < InStr(item.公開モード, "非公開") Then
                   .radio非公開.Checked = True
               Else
                   .radio公開する.Checked = True
               End If

               .radio公開する.Parent.Visible = True
           End With
           data = Nothing
       End Sub
       ''' <summary>
       ''' Writes the checked publish mode into the selected day's record and redraws its row; the
       ''' stored values "", "グループ限定" and "非公開" are the ones the substring tests read back.
       ''' </summary>
       Private Sub クライアントForm_radio公開モード関係Click(ByVal sender As Object, ByVal e As System.EventArgs)
           Dim rdo As System.Windows.Forms.RadioButton
           rdo = CType(sender, System.Windows.Forms.RadioButton)
           ' The radio losing its check also raises CheckedChanged and is skipped here.
           If Not rdo.Checked Then Return
           If rdo.Equals(クライアントForm.radio指定グループ限定) Then
           Else
           End If
           ' False while set公開モード情報 has the panel hidden, so syncing the radios in code writes
           ' nothing.
           If Not rdo.Visible Then Return

           Dim index As Integer
           With クライアントForm
               index = mクリック日付_行Index
               If 1 <= index Then
                   If .radio公開する.Checked Then
                       m日付別_予定表データ(index).公開モード = ""
                   ElseIf .radio指定グループ限定.Checked Then
                       m日付別_予定表データ(index).公開モード = "グループ限定"
                   ElseIf .radio非公開.Checked Then
                       m日付別_予定表データ(index).公開モード = "非公開"
                   End If
                   ' The input box keeps the day's colour, which the day click and the colour
                   ' change already set.

                   m日付別_予定表データ(index).Is更新あり = True
                   Dim item As cComboData = edit一日分の行(m日付別_予定表データ(index))
                   If 16 <= index Then
                       .lst日付_16日以降.List(index - 16) = item
                       .lst日付_16日以降.Refresh()
                   Else
                       .lst日付_15日まで.List(index - 1) = item
                       .lst日付_15日まで.Refresh()
                   End If

                   m日付別_予定表データ(index).Is更新あり = True
                   IsUpdate = True

               Else
                   MsgBox("日付が選択されていません")
                   Return
               End If
           End With
       End Sub
#End Region

   End Class
