' Shared helpers for the care-record screens, plus module-level fields that hold list selections,
' modes and colours shared between screens. One group of methods recomputes a client's latest
' record date and record count or number in one table and writes them into the client's row in
' M_利用者_個人. These methods either use a caller's locked cAdo or take and release the LOCK_RIYOSYA
' lock themselves. Other helpers save, delete and reload entries of M_履歴 into combo boxes, map a
' date's distance from today to a colour read from color.ini, and build lists of c印刷_Cell for
' printing. DB経過記録や注意事項への保存Proc appends a progress note, a caution note or both, refreshes the
' client's counters after each insert, and can send the text to one mail group.
Imports System.Text.RegularExpressions
Module mBrivariaModule
    Public MyImage_DropingImg As System.Drawing.Image
    Public MyImage_DroppedBox As MyImage
    Public MyFileAndImage_DroppedBox As MyFileAndImage

    ''' <summary>
    ''' Set by Make対象年月Combo to the Western-calendar year-month integer of the month the combo's
    ''' default period starts in.
    ''' </summary>
    Private mYYYYMM As Integer
    ''' <summary>
    ''' Rebuilt from scratch on each call to make病院名or薬局名リスト. It holds only the 事業所 entries that
    ''' passed that method's service check.
    ''' </summary>
    Private m病院or薬局リスト() As cComboData

    Public mIs日誌_ひな型作成モード As Boolean = False

    Public m日誌作成モード As Integer = 1
    Public m日誌閲覧モード As Integer = 0

    Public m計画書1SelectedIndex As Integer = 0
    Public m予防計画書SelectedIndex As Integer = 0
    Public m担当者会議SelectedIndex As Integer = 0
    Public m照会内容SelectedIndex As Integer = 0
    Public mモニタリングJokyoListSelectedIndex As Integer = 0
    '提供計画書用
    Public m提供計画書SelectedIndex As Integer = 0
    Public m提供計画書_直前の計画書 As Integer = 0
    Public m居宅療養管理指導SelIndex As Integer = 0
    Public m提供計画書_指示書SelectedIndex As Integer = 0
    Public m提供計画書_計画書SelectedIndex As Integer = 0
    Public m提供計画書_記録書ⅠSelectedIndex As Integer = 0
    Public m提供計画書_記録書ⅡSelectedIndex As Integer = 0
    Public m提供計画書_報告書SelectedIndex As Integer = 0
    Public m提供計画書_情報提供書SelectedIndex As Integer = 0
    Public m包括的自立支援SelIndex As Integer = 0
    Public mリハビリ計画SelIndex As Integer = 0
    Public m栄養ケア計画SelIndex As Integer = 0


    Public m記録系_番号ソートフラグ As Boolean = False ''2010,5,5追加 True=番号のソートに変更
    Public m一覧_ソート項目_居宅S計画 As Integer = 0 '‘2009,4,15追加　第4章居宅S計画作成一覧表　ソート項目で初期表示では作成回数 表示   


    Public Is予防サービス評価表を複写しない As Boolean = False ''内部処理。作成時にフィルター用..past計画書データをクリアするため。


    ''' <summary>
    ''' Fixed RGB colours that screens share through this module. Unlike the deadline colours
    ''' further down, they are not read from color.ini.
    ''' </summary>
    Public m排尿Color As System.Drawing.Color = System.Drawing.Color.FromArgb(&H9F, &HBA, &HE3)
    Public m排便Color As System.Drawing.Color = System.Drawing.Color.FromArgb(&HE5, &HCA, &H9E)


    Public mPrintBackColor_Gray As Color = Color.FromArgb(&HE8, &HE8, &HE8) ''印刷モノクロ表示色

    ''' <summary>
    ''' Attaches a new cMyContextMenu, keyed by the table name and the item's DB field name, to each
    ''' item whose screen control is a TextBox or a TransTextbox. Items with any other kind of
    ''' control are skipped. Only TransTextbox items receive the dialog caption, and their menu goes
    ''' on the inner TextBox1.
    ''' </summary>
    Public Sub SetContextMenu(ByVal DB_TBL_NAME As String, ByVal itemList As System.Collections.Generic.List(Of cItemData), Optional ByVal iダイアログに表示する項目名 As String = "")
        Dim item As cItemData
        Dim txt As System.Windows.Forms.TextBox
        Dim trans As TransTextbox
        For Each item In itemList
            If TypeOf item.画面_コントロール Is System.Windows.Forms.TextBox Then
                txt = CType(item.画面_コントロール, System.Windows.Forms.TextBox)
                txt.ContextMenuStrip = New cMyContextMenu(DB_TBL_NAME, item.DB_項目名, "", Nothing, Nothing)
            ElseIf TypeOf item.画面_コントロール Is TransTextbox Then
                trans = CType(item.画面_コントロール, TransTextbox)
                trans.TextBox1.ContextMenuStrip = New cMyContextMenu(DB_TBL_NAME, item.DB_項目名, iダイアログに表示する項目名, Nothing, Nothing)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Recomputes two summary values for the selected client (mFirstCare_共通情報.Selected利用者Key) and
    ''' stores them in the client's M_利用者_個人 row: the latest FindDate value in TBLName, and either
    ''' the row count (i回数 True) or the largest FindNo value. i条件 is raw SQL added to both queries.
    ''' With iLockedAdo the caller owns the lock and this method never unlocks it.
    ''' </summary>
    Public Sub 利用者個人_計画書作成日_update(ByVal TBLName As String, ByVal FindNo As String, ByVal SetNoField As String, _
                                        ByVal FindDate As String, ByVal SetDateField As String, _
                                        Optional ByVal i回数 As Boolean = False, Optional ByVal i条件 As String = "", Optional ByVal iLockedAdo As cAdo = Nothing)
        ' The prefix lets the extra condition follow the client condition directly. For example
        ' "[区分] = '1'" becomes "And [区分] = '1'".
        If i条件 <> "" Then i条件 = "And " & i条件
        Dim ado As cAdo = iLockedAdo
        ' The method locks here only when the caller passed no cAdo. The unlock at the end checks
        ' the same condition, so the lock and unlock always pair up.
        If ado Is Nothing Then ado = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Dim d最新日 As Date
        Dim i最大番号 As Integer
        ' Single quotes in the key are doubled so the key stays inside its SQL string literal. The
        ' same escaping is used wherever a key is pasted into SQL in this module.
        ado.GetRs(String.Format("Select Max([{0}]) As [最新計画書基準日] From [{1}] {2} [FK_利用者] = '{3}' {4}", FindDate, TBLName, mAdo.AdoMakeSqlWhere("", False), Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"), i条件))
        ' If the recordset is empty, d最新日 keeps Date's default value, and that value is what gets
        ' written to the client row.
        If Not ado.EOF Then d最新日 = ado.GetDate("最新計画書基準日")
        ' Count and maximum differ when numbers have gaps. For rows numbered 1, 2 and 5, Count(*)
        ' stores 3 while Max stores 5.
        If i回数 Then
            ado.GetRs(String.Format("Select Count(*) As [最大番号]  From [{0}] {1} [FK_利用者] = '{2}' {3}", TBLName, mAdo.AdoMakeSqlWhere("", False), Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"), i条件))
        Else
            ado.GetRs(String.Format("Select Max([{0}]) As [最大番号]  From [{1}] {2} [FK_利用者] = '{3}' {4}", FindNo, TBLName, mAdo.AdoMakeSqlWhere("", False), Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"), i条件))
        End If
        If Not ado.EOF Then i最大番号 = ado.GetInt("最大番号")
        ' The client's own row is opened for update. If no row matches, nothing is written, but
        ' the lock is still released below.
        ado.GetRs_Update("M_利用者_個人", String.Format("[PK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")))
        If Not ado.EOF Then
            ado.SetDate(SetDateField, d最新日)
            ado.SetInt(SetNoField, i最大番号)
            ado.Update()
        End If
        If iLockedAdo Is Nothing Then mLock.UnLockDB(ado, "", Date.MinValue)
    End Sub

    ''' <summary>
    ''' Resets the two summary fields of the selected client's M_利用者_個人 row by writing Date.MinValue
    ''' and Integer.MinValue into them. It follows the same lock ownership rule as
    ''' 利用者個人_計画書作成日_update.
    ''' </summary>
    Public Sub 利用者個人_計画書作成日_Clear(ByVal SetNoField As String, ByVal SetDateField As String, Optional ByVal iLockedAdo As cAdo = Nothing)
        Dim ado As cAdo = iLockedAdo
        If ado Is Nothing Then ado = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        ado.GetRs_Update("M_利用者_個人", String.Format("[PK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")))
        If Not ado.EOF Then
            ado.SetDate(SetDateField, Date.MinValue)
            ado.SetInt(SetNoField, Integer.MinValue)
            ado.Update()
        End If
        If iLockedAdo Is Nothing Then mLock.UnLockDB(ado, "", Date.MinValue)
    End Sub

    ''' <summary>
    ''' Clears the combo's text and items, then adds one cComboData per M_履歴 row whose 項目名 equals
    ''' LoadKoumoku. Each item shows the row's 値 and carries its 更新キー as the key. The SQL has no
    ''' ORDER BY, so items appear in whatever order the database returns them. The same combo
    ''' instance is returned.
    ''' </summary>
    Public Function GetHistoryComboData(ByVal LoadKoumoku As String, ByRef LoadCombo As System.Windows.Forms.ComboBox) As System.Windows.Forms.ComboBox
        Dim ado As cAdo = fc.AdoObj_Seq
        ado.GetRs(String.Format("Select * From [{0}] {1} {2} '{3}' {4}", "M_履歴", mAdo.AdoMakeSqlWhere("", False), "[項目名] = ", Replace(LoadKoumoku, "'", "''"), ""))
        With LoadCombo
            .Text = ""
            .Items.Clear()
            Do Until ado.EOF
                .Items.Add(New cComboData(ado.GetString("値"), ado.GetString("更新キー")))
                ado.MoveNext()
            Loop
        End With
        Return LoadCombo
    End Function

    ''' <summary>
    ''' Returns the largest KeyName value plus one, or 1 when the recordset is empty. For example,
    ''' rows holding 3 and 7 give 8. SearchString is a raw SQL condition without "Where". When
    ''' adoObj is Nothing, fc.AdoObj_Upd is used.
    ''' </summary>
    Public Function Get最大_計画基準番号_改(ByVal adoObj As cAdo, ByVal TblName As String, ByVal KeyName As String, Optional ByVal i削除レコード含む As Boolean = False, Optional ByVal SearchString As String = "") As Integer
        If adoObj Is Nothing Then adoObj = fc.AdoObj_Upd
        Dim sWhere As String
        ' This builds four possible WHERE forms. Rows with a non-null [レコード削除情報] are left out
        ' unless i削除レコード含む is True, and SearchString is joined with And when it is present.
        If SearchString <> "" Then
            If i削除レコード含む Then
                sWhere = "Where " & SearchString
            Else
                sWhere = "Where [レコード削除情報] is null And " & SearchString
            End If
        Else
            If i削除レコード含む Then
                sWhere = ""
            Else
                sWhere = "Where [レコード削除情報] is null"
            End If
        End If
        Dim sql As String = String.Format("Select Max([{0}]) as [最大Key] From [{1}] {2}", KeyName, TblName, sWhere)
        adoObj.GetRs(sql)
        If Not adoObj.EOF Then
            ' An empty match makes Max return NULL. The value goes through Null2Int before the +1
            ' is added.
            Return mAdo.Null2Int(adoObj.GetInt("最大Key")) + 1
        Else
            Return 1
        End If
    End Function

    ''' <summary>A new record's numbers: the next 登録seq番号 over the table (deleted rows included) and the next 作成番号 among the client's.</summary>
    Public Sub Get新規_登録seq番号と作成番号(ByVal adoObj As cAdo, ByVal TblName As String, ByVal 利用者 As String, ByRef 登録seq番号 As Integer, ByRef 作成番号 As Integer)
        登録seq番号 = Get最大_計画基準番号_改(adoObj, TblName, "登録seq番号", True, "")
        作成番号 = Get最大_計画基準番号_改(adoObj.パラメータ("@利用者", 利用者), TblName, "作成番号", False, "[FK_利用者] = @利用者")
    End Sub

    ''' <summary>
    ''' Returns the largest KeyName value as it stands, without adding 1. It returns 0 when the
    ''' maximum is not positive or no row comes back. SearchString follows the table name directly,
    ''' so a caller that wants a filter must include "Where" itself. Deleted rows are not filtered
    ''' out here.
    ''' </summary>
    Public Function Get最大_計画基準番号(ByVal TblName As String, ByVal KeyName As String, _
    Optional ByVal SearchString As String = "") As Integer
        Dim ado As cAdo = fc.AdoObj_Seq
        Dim iMax As Integer
        Dim sql As String = String.Format("Select Max([{0}]) as [最大Key] From [{1}] {2}", KeyName, TblName, SearchString)
        ado.GetRs(sql)
        If Not ado.EOF Then
            If ado.GetInt("最大Key") > 0 Then
                iMax = ado.GetInt("最大Key")
            Else
                iMax = 0
            End If
        End If
        Return iMax
    End Function

    ''' <summary>
    ''' Appends one M_履歴 row under the LOCK_RIYOSYA lock. The row gets the next 登録Seq番号 and the
    ''' given item name and value. The maximum is read through fc.AdoObj_Seq before the updatable
    ''' recordset is opened.
    ''' </summary>
    Public Sub SaveHistory(ByVal KoumokuMei As String, ByVal Str値 As String)
        Dim ado As cAdo
        ado = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        Dim iSeq As Integer = Get最大_計画基準番号("M_履歴", "登録Seq番号", "") + 1
        ' The filter only serves to open an updatable recordset on M_履歴 for Append. The rows it
        ' matches are not changed.
        ado.GetRs_Update("M_履歴", String.Format("[{0}] Is Null", "更新キー"))
        ado.Append()
        ado.SetInt("登録Seq番号", iSeq)
        ado.SetString("項目名", KoumokuMei)
        ado.SetString("値", Str値)
        ado.Update()
        mLock.UnLockDB(ado, "", Date.MinValue)
    End Sub

    ''' <summary>
    ''' Deletes the M_履歴 row whose 更新キー equals Key, releases the lock, and then reloads cmbBox with
    ''' the entries remaining for KoumokuMei. The combo therefore shows the list after the deletion.
    ''' </summary>
    Public Sub DeleteHistory(ByVal Key As String, ByVal KoumokuMei As String, ByVal cmbBox As System.Windows.Forms.ComboBox)
        Dim ado As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        ado.GetRs_Update("M_履歴", String.Format("[{0}] = '{1}'", "更新キー", Replace(Key, "'", "''")))
        ado.Delete()
        ado.Update()
        mLock.UnLockDB(ado, "", Date.MinValue)
        GetHistoryComboData(KoumokuMei, cmbBox)
    End Sub

    ''' <summary>
    ''' Returns the TextBox that the context menu was opened over. It goes from the clicked item to
    ''' its owning ContextMenuStrip and then to SourceControl. If either object is of a different
    ''' type, CType throws InvalidCastException.
    ''' </summary>
    Public Function SendTextBox(ByVal Myself As System.Windows.Forms.ToolStripMenuItem, ByVal sender As Object) As System.Windows.Forms.TextBox
        Dim menu As System.Windows.Forms.ContextMenuStrip = CType(Myself.Owner, System.Windows.Forms.ContextMenuStrip)
        Dim txt As System.Windows.Forms.TextBox = CType(menu.SourceControl, System.Windows.Forms.TextBox)
        Return txt
    End Function

    ''' <summary>
    ''' Compares era year-month strings, so only the calendar month counts, not the day. A date in
    ''' the previous month gets 緑, a date in the current month gets 青, and anything else keeps the
    ''' starting グレー.
    ''' </summary>
    Public Function m更新期限カラー設定_モニタリングand支援経過(ByVal d As Date) As System.Drawing.Color
        Dim clr As System.Drawing.Color = Get更新期限カラー("グレー")
        If fc.d日付関係.和暦YM(d, False) = fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(Now, -1), False) Then
            clr = Get更新期限カラー("緑")
        ElseIf fc.d日付関係.和暦YM(d, False) = fc.d日付関係.和暦YM(Now, False) Then
            clr = Get更新期限カラー("青")
        ElseIf d <= fc.d日付関係.翌月または前月(Now, -2) Then
            clr = Get更新期限カラー("グレー")
        End If
        Return clr
    End Function

    ''' <summary>
    ''' Colours by how many calendar months the date lies before the current month: 0 gives 青, 1
    ''' gives 緑, 2 gives 紫 and 3 gives 小豆. Any other month, including future months, stays gray.
    ''' </summary>
    Public Function m更新期限カラー設定_予防S計画(ByVal d As Date) As System.Drawing.Color
        Dim clr As System.Drawing.Color = Get更新期限カラー("グレー")
        If fc.d日付関係.和暦YM(d, False) = fc.d日付関係.和暦YM(Now, False) Then
            clr = Get更新期限カラー("青")
        ElseIf fc.d日付関係.和暦YM(d, False) = fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(Now, -1), False) Then
            clr = Get更新期限カラー("緑")
        ElseIf fc.d日付関係.和暦YM(d, False) = fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(Now, -2), False) Then
            clr = Get更新期限カラー("紫")
        ElseIf fc.d日付関係.和暦YM(d, False) = fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(Now, -3), False) Then
            clr = Get更新期限カラー("小豆")
        ElseIf d <= fc.d日付関係.翌月または前月(Now, -4) Then
            clr = Get更新期限カラー("グレー")
        End If
        Return clr
    End Function

    ''' <summary>
    ''' Uses the same month steps as the 予防 version, shifted back three months. Year-months compared
    ''' as at or after the month three back get 青, four back get 緑, five back get 紫, six back get
    ''' 小豆, and the rest stay gray.
    ''' </summary>
    Public Function m更新期限カラー設定_アセスand居宅S計画(ByVal d As Date) As System.Drawing.Color
        Dim clr As System.Drawing.Color = Get更新期限カラー("グレー")
        ' This test uses >= on the 和暦YM results. Whatever the comparison ranks at or after the
        ' month three back is coloured 青, not only one exact month.
        If fc.d日付関係.和暦YM(d, False) >= fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(Now, -3), False) Then
            clr = Get更新期限カラー("青")
        ElseIf fc.d日付関係.和暦YM(d, False) = fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(Now, -4), False) Then
            clr = Get更新期限カラー("緑")
        ElseIf fc.d日付関係.和暦YM(d, False) = fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(Now, -5), False) Then
            clr = Get更新期限カラー("紫")
        ElseIf fc.d日付関係.和暦YM(d, False) = fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(Now, -6), False) Then
            clr = Get更新期限カラー("小豆")
        ElseIf d <= fc.d日付関係.翌月または前月(Now, -7) Then
            clr = Get更新期限カラー("グレー")
        End If
        Return clr
    End Function

    ''' <summary>
    ''' lDiff is the number of days from d to now, so it is positive once d is past. Today gives 赤,
    ''' a past date under 30 days gives 赤, and a date 30 or more days past gives グレー. For example,
    ''' 10 days past gives red and 45 days past gives gray. Future dates keep plain black, which is
    ''' not read from color.ini.
    ''' </summary>
    Public Function m更新期限カラー設定_被保険者証(ByVal d As Date) As System.Drawing.Color
        Dim clr As System.Drawing.Color = System.Drawing.Color.Black
        Dim lDiff As Long = DateDiff(DateInterval.Day, d, Now)
        ' The same-day test compares whole era dates before any time-based test. A d later today,
        ' where Now is still before d, is still red.
        If fc.d日付関係.和暦YMD(d, False) = fc.d日付関係.和暦YMD(Now, False) Then
            clr = Get更新期限カラー("赤")
        ElseIf Now > d And 30 > lDiff Then
            clr = Get更新期限カラー("赤")
        ElseIf Now > d And 30 <= lDiff Then
            clr = Get更新期限カラー("グレー")
        End If
        Return clr
    End Function

    ''' <summary>
    ''' Counts down to a future date with dots: under 30 days ahead gives ".", under 60 gives "..",
    ''' and under 90 gives "...". Today, past dates and dates 90 or more days ahead give "". For
    ''' example, 45 days ahead makes lDiff about -45, which fails the first test and passes the
    ''' second, so the result is "..".
    ''' </summary>
    Public Function m更新期限_ドット設定_被保険者証(ByVal d As Date) As String
        Dim lDiff As Long
        Dim sDot As String = ""
        lDiff = DateDiff(DateInterval.Day, d, Now)
        If Now < d And lDiff > -30 Then
            sDot = "."
        ElseIf Now < d And lDiff > -60 Then
            sDot = ".."
        ElseIf Now < d And lDiff > -90 Then
            sDot = "..."
        Else
            sDot = ""
        End If
        Return sDot
    End Function

    ''' <summary>
    ''' Reads the key "更新期限_" plus ColorName from the 更新期限色設定(BRIVARIA) section of color.ini and
    ''' converts it with PropIni.ToRGB. All the deadline-colour functions above take their colours
    ''' from here.
    ''' </summary>
    Public Function Get更新期限カラー(ByVal ColorName As String) As System.Drawing.Color
        Dim clr As System.Drawing.Color = PropIni.ToRGB(PropIni.GetString("更新期限色設定(BRIVARIA)", "更新期限_" & ColorName, "color.ini"), 255)
        Return clr
    End Function

    ''' <summary>
    ''' Highlights every match of serchText in yellow bold. serchText is used as a regular
    ''' expression pattern, so metacharacters keep their regex meaning, and an invalid pattern
    ''' throws when the Regex is built. Empty text or an empty pattern leaves the box unchanged.
    ''' </summary>
    Public Sub RichTextSetColor(ByVal RichTxtBox As System.Windows.Forms.RichTextBox, ByVal serchText As String)
        ' Carriage returns are removed before matching so that match indices count characters the
        ' same way the control's Select does, which counts line breaks as a single character.
        Dim sText As String = RichTxtBox.Text.Replace(vbCr, "")
        Dim mc As MatchCollection
        Dim rx As Regex
        Dim mt As Match
        If serchText.Length > 0 And RichTxtBox.Text.Length > 0 Then
            rx = New Regex(serchText)
            mc = rx.Matches(sText)
            ' With HideSelection set, the moving selection does not show while the loop formats
            ' each match.
            RichTxtBox.HideSelection = True
            For Each mt In mc
                RichTxtBox.Select(mt.Index, mt.Length)
                RichTxtBox.SelectionBackColor = System.Drawing.Color.Yellow
                RichTxtBox.SelectionFont = New System.Drawing.Font(RichTxtBox.Font.FontFamily, RichTxtBox.Font.Size, System.Drawing.FontStyle.Bold)
            Next
            ' Clearing the selection at the end keeps the last match from staying selected. The
            ' colour and font already applied remain.
            RichTxtBox.Select(0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Picks the month the default period starts in. After the 10th of the month it is the current
    ''' month; on the 10th or earlier it is the previous month. For example, the 5th yields the
    ''' first of last month, and DateSerial rolls month 0 back to December of the previous year. It
    ''' then refills the combo and selects the "すべて" entry.
    ''' </summary>
    Public Sub Make対象年月Combo(ByRef cb As System.Windows.Forms.ComboBox)
        Dim cData() As cComboData
        Dim dStart As Date
        If fc.d日付関係.日付D_Int(fc.d日付関係.当日()) > 10 Then
            dStart = DateSerial(Year(fc.d日付関係.当日()), Month(fc.d日付関係.当日()), 1)
        Else
            dStart = DateSerial(Year(fc.d日付関係.当日()), Month(fc.d日付関係.当日()) - 1, 1)
        End If
        mYYYYMM = fc.d日付関係.西暦YM_Int(dStart)
        cData = make対象年月combodata()
        Dim item As cComboData
        With cb
            .Items.Clear()
            For Each item In cData
                .Items.Add(item)
                If item.内部キー = "すべて" Then .SelectedItem = item
            Next
        End With
    End Sub

    ''' <summary>
    ''' Slot 0 is "すべて". Each following slot shows a month as 和暦YM and keys it by the Western YM
    ''' integer as text. The months run backward one at a time from three months after the current
    ''' month.
    ''' </summary>
    Private Function make対象年月combodata() As cComboData()
        Dim item As cComboData
        Dim i As Integer
        Dim cData(100) As cComboData
        item = New cComboData("すべて", "すべて")
        cData(0) = item
        Dim d As Date = DateSerial(Year(fc.d日付関係.当日()), Month(fc.d日付関係.当日()) + 3, 1)
        For i = 1 To 99
            cData(i) = New cComboData(fc.d日付関係.和暦YM(d, False), CStr(fc.d日付関係.西暦YM_Int(d)))
            d = DateSerial(Year(d), Month(d) - 1, 1)
            ' d has already moved back one month when it is tested. The month equal to the cutoff
            ' in the CDate literal is therefore still added, and the loop stops when the next
            ' month falls before the cutoff.
            If CDate("平成17年4月1日") > d Then
                Exit For
            End If
        Next
        ' After Exit For, i is the last filled slot, so trimming to i keeps entries 0 to i. A
        ' loop that runs out leaves i at 100, one past the last filled slot 99.
        ReDim Preserve cData(Math.Min(i, 99))
        Return cData
    End Function

    ''' <summary>
    ''' Relies on the cache lookup writing the 事業所 name back through its sName argument. If the
    ''' lookup fills nothing, the empty string set beforehand is returned.
    ''' </summary>
    Public Function Get事業所名称_サービス種別(ByVal JigyosyoNo As String, ByVal ServiceNo As Integer) As String
        Dim sName As String
        Dim sKey As String = ""
        sName = ""
        mCashManager.Get_サービス事業所情報_JigyosyoNo(ServiceNo, JigyosyoNo, sKey, sName, False, "", "")
        Return sName
    End Function

    ''' <summary>
    ''' Works in two steps: the 事業所 number and service number give a primary key through sKey, and
    ''' that key gives the cached cCashJigyosyo. The New object made above is replaced by the
    ''' lookup's result.
    ''' </summary>
    Public Function Get事業所情報From番号(ByVal JigyosyoNo As String, ByVal ServiceNo As Integer) As cCashJigyosyo
        Dim jigyo As New cCashJigyosyo
        Dim sName As String
        Dim sKey As String = ""
        sName = ""
        mCashManager.Get_サービス事業所情報_JigyosyoNo(ServiceNo, JigyosyoNo, sKey, sName, False, "", "")
        jigyo = mCashManager.Get_サービス事業所情報_PK_Key(sKey)
        Return jigyo
    End Function

    ''' <summary>
    ''' Returns the 家族図 text of the client whose PK_利用者 equals FK_Key. It returns "" when no row
    ''' matches.
    ''' </summary>
    Public Function Get家族構成図From基本情報(ByVal FK_Key As String) As String
        Dim ado As cAdo
        Dim sRet As String = ""
        ado = fc.AdoObj_Seq
        ado.GetRs(String.Format("Select * From [{0}] {1} [PK_利用者]= '{2}'", "M_利用者_個人", mAdo.AdoMakeSqlWhere("", False), Replace(FK_Key, "'", "''")))
        If Not ado.EOF Then sRet = ado.GetString("家族図")
        Return sRet
    End Function

    ''' <summary>
    ''' Adds a frameless square base cell of sizeInt at (t, l) to pdList. It then lays out
    ''' characters 1 to 280 of ks on a grid 20 cells wide, giving 14 rows. The first call moves
    ''' straight to a new row, so glyphs start one row below t and the base cell stays empty.
    ''' Positions beyond the end of ks get Mid's empty string as text.
    ''' </summary>
    Public Sub PrintCell家族図(ByRef pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal ks As String, ByVal t As Integer, ByVal l As Integer, ByVal FontSize As Integer, ByVal sizeInt As Integer)
        Dim pCell As New c印刷_Cell
        pdList.Add(pCell)
        Dim j As Integer
        With pCell
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = FontSize
            .top = t
            .left = l
            .height = sizeInt
            .width = sizeInt
        End With
        For j = 1 To 280
            PrintCell記号(pCell, pdList, ks, j, l, sizeInt)
        Next
    End Sub

    ''' <summary>
    ''' Advances the caller's cell one step to the right. At j = 1, 21, 41 and so on (j Mod 20 = 1)
    ''' it drops one row and returns to column l. Line characters become extra zero-width or
    ''' zero-height cells copied over the same square.
    ''' </summary>
    Public Sub PrintCell記号(ByRef pCell As c印刷_Cell, ByRef pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal ks As String, ByVal j As Integer, ByVal l As Integer, ByVal sizeInt As Integer)
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        Dim iHalf As Integer
        Dim iRow As Integer = 1
        If j Mod (20 * iRow) = 1 Then
            pCell.top = pCell.top + pCell.height
            pCell.left = l
        End If
        Dim iGap As Integer = 1
        ' CInt rounds halves to even. For sizeInt 15 the value 7.5 becomes 8, while for sizeInt 13
        ' the value 6.5 becomes 6, which sets where the middle lines fall.
        iHalf = CInt(sizeInt / 2)
        ' For every line character the grid cell itself stays without text, and only the copied
        ' line cells draw. The horizontal lines sit at top + iHalf and the vertical lines at left
        ' + iHalf.
        Select Case Mid(ks, j, 1)
            Case "─", "―"
                Dim c線1 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線1
                    .AttrLine = True
                    .top = .top + iHalf
                    .height = 0
                End With
            Case "｜", "│"
                Dim c線1 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線1
                    .AttrLine = True
                    .left = .left + iHalf
                    .width = 0
                End With
            ' Draws two full-width horizontal lines, iGap above and iGap below the middle.
            Case "＝"
                Dim c線1 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線1
                    .AttrLine = True
                    .top = .top + (iHalf - iGap)
                    .height = 0
                End With
                Dim c線2 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線2
                    .AttrLine = True
                    .top = .top + (iHalf + iGap)
                    .height = 0
                End With
            ' Draws the same pair of horizontal lines as ＝, plus a vertical line that starts at
            ' the lower line at the centre and runs down iHalf − iGap.
            Case "〒"
                Dim c線1 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線1
                    .AttrLine = True
                    .top = .top + (iHalf - iGap)
                    .height = 0
                End With
                Dim c線2 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線2
                    .AttrLine = True
                    .top = .top + (iHalf + iGap)
                    .height = 0
                End With
                Dim c線3 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線3
                    .AttrLine = True
                    .top = c線2.top
                    .left = .left + iHalf
                    .height = iHalf - iGap
                    .width = 0
                End With
            ' Draws two full-height vertical lines iGap either side of the centre, plus a
            ' horizontal line at mid-height from just right of the centre across half a cell.
            Case "≧"
                Dim c線1 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線1
                    .AttrLine = True
                    .left = .left + (iHalf - iGap)
                    .width = 0
                End With
                Dim c線2 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線2
                    .AttrLine = True
                    .left = .left + (iHalf + iGap)
                    .width = 0
                End With
                Dim c線3 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線3
                    .AttrLine = True
                    .top = .top + iHalf
                    .height = 0
                    .left = .left + iHalf + iGap
                    .width = iHalf
                End With
            Case "Ⅱ"
                Dim c線1 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線1
                    .AttrLine = True
                    .left = .left + (iHalf - iGap)
                    .width = 0
                End With
                Dim c線2 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線2
                    .AttrLine = True
                    .left = .left + (iHalf + iGap)
                    .width = 0
                End With
            Case "┼"
                Dim c線1 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線1
                    .AttrLine = True
                    .top = .top + iHalf
                    .height = 0
                End With
                Dim c線2 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線2
                    .AttrLine = True
                    .left = .left + iHalf
                    .width = 0
                End With
            ' Corner and tee shapes combine half or full lines meeting at the centre. ┌ draws the
            ' right half of the horizontal and the lower half of the vertical, while ┐ draws the
            ' left half and the lower half.
            Case "┌"
                Dim c線1 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線1
                    .AttrLine = True
                    .top = .top + iHalf
                    .height = 0
                    .left = .left + iHalf
                    .width = iHalf
                End With
                Dim c線2 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線2
                    .AttrLine = True
                    .top = .top + iHalf
                    .left = .left + iHalf
                    .width = 0
                    .height = iHalf
                End With
            Case "┐"
                Dim c線1 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線1
                    .AttrLine = True
                    .top = .top + iHalf
                    .height = 0
                    .width = iHalf
                End With
                Dim c線2 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線2
                    .AttrLine = True
                    .top = .top + iHalf
                    .left = .left + iHalf
                    .width = 0
                    .height = iHalf
                End With
            ' ┤ draws the left half of the horizontal with a full vertical, and ├ draws the right
            ' half with a full vertical.
            Case "┤"
                Dim c線1 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線1
                    .AttrLine = True
                    .top = .top + iHalf
                    .height = 0
                    .width = iHalf
                End With
                Dim c線2 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線2
                    .AttrLine = True
                    .left = .left + iHalf
                    .width = 0
                End With
            Case "├"
                Dim c線1 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線1
                    .AttrLine = True
                    .top = .top + iHalf
                    .height = 0
                    .left = .left + iHalf
                    .width = iHalf
                End With
                Dim c線2 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線2
                    .AttrLine = True
                    .left = .left + iHalf
                    .width = 0
                End With
            ' ┴ draws a full horizontal with the upper half of the vertical, keeping the
            ' vertical's top at the cell's top. ┬ draws a full horizontal with the lower half of
            ' the vertical.
            Case "┴"
                Dim c線1 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線1
                    .AttrLine = True
                    .top = .top + iHalf
                    .height = 0
                End With
                Dim c線2 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線2
                    .AttrLine = True
                    .left = .left + iHalf
                    .width = 0
                    .height = iHalf
                End With
            Case "┬"
                Dim c線1 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線1
                    .AttrLine = True
                    .top = .top + iHalf
                    .height = 0
                End With
                Dim c線2 As c印刷_Cell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With c線2
                    .AttrLine = True
                    .top = .top + iHalf
                    .left = .left + iHalf
                    .width = 0
                    .height = iHalf
                End With
            ' Any other character, including a space or the empty string past the end of ks, is
            ' written as centred text in the grid cell.
            Case Else
                pCell.Text1 = Mid(ks, j, 1)
                pCell.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End Select
    End Sub

    ''' <summary>
    ''' Sets the frame, text and face colours for each of the four button states (focused, disabled,
    ''' normal and selected), so all plan buttons look the same.
    ''' </summary>
    Public Sub 計画書系ボタンInit(ByRef btn As MyButton)
        With btn
            ._Myフォーカス_右下枠色 = System.Drawing.Color.FromArgb(255, 128, 0)
            ._Myフォーカス_左上枠色 = System.Drawing.Color.FromArgb(255, 192, 128)
            ._Myフォーカス_文字色 = System.Drawing.Color.Black
            ._Myフォーカス_表面色 = System.Drawing.Color.White
            ._My無効_右下枠色 = System.Drawing.Color.FromArgb(230, 230, 230)
            ._My無効_左上枠色 = System.Drawing.Color.Gray
            ._My無効_文字色 = System.Drawing.Color.White
            ._My無効_表面色 = System.Drawing.Color.Silver
            ._My通常_右下枠色 = System.Drawing.Color.FromArgb(160, 160, 160)
            ._My通常_左上枠色 = System.Drawing.Color.FromArgb(230, 230, 230)
            ._My通常_文字色 = System.Drawing.Color.Black
            ._My通常_表面色 = System.Drawing.Color.White
            ._My選択中_右下枠色 = System.Drawing.Color.FromArgb(230, 230, 230)
            ._My選択中_左上枠色 = System.Drawing.Color.FromArgb(128, 128, 128)
            ._My選択中_文字色 = System.Drawing.Color.White
            ._My選択中_表面色 = System.Drawing.Color.FromArgb(192, 192, 192)
        End With
    End Sub

    ''' <summary>
    ''' An empty Str is replaced by i行数 line breaks, so 3 gives three vbCrLf. Non-empty text is
    ''' returned unchanged, and i行数 of 0 or less leaves "" as it is.
    ''' </summary>
    Public Function Set空行Str(ByVal Str As String, ByVal i行数 As Integer) As String
        If Str = "" Then
            Dim i As Integer
            For i = 1 To i行数
                Str &= vbCrLf
            Next
        End If
        Return Str
    End Function

    ''' <summary>
    ''' Wraps Str to i文字数 characters per line through MakeSentence. When i行数 is 0 or smaller than
    ''' the wrapped line count, all lines are kept as they are. Otherwise ReDim Preserve uses i行数 as
    ''' the upper bound, so the array grows to i行数 + 1 elements and the new entries are Nothing. For
    ''' example, two lines with i行数 5 give six elements.
    ''' </summary>
    Public Function 行指定MakeSentence(ByVal Str As String, ByVal i文字数 As Integer, Optional ByVal i行数 As Integer = 0) As String()
        Dim sLines() As String = m印刷処理.MakeSentence(Str, i文字数, vbCrLf, False)
        If i行数 = 0 Or i行数 < sLines.Length Then
            ReDim Preserve sLines(sLines.Length - 1)
        Else
            ReDim Preserve sLines(i行数)
        End If
        Return sLines
    End Function

    ''' <summary>
    ''' Reads the first four characters as the year and the next two as the month, then builds the
    ''' first day of that month. It returns the first day of the month before it. Input that is
    ''' shorter than six characters, or that does not parse, makes CDate throw.
    ''' </summary>
    Public Function ToDateFrom年月String(ByVal 年月Str As String) As Date
        Dim d As Date = fc.d日付関係.翌月または前月(CDate(Left(年月Str, 4) & "/" & Mid(年月Str, 5, 2) & "/01 00:00:00"), -1)
        Return d
    End Function

    ''' <summary>
    ''' Appends the names of cached 事業所 whose GetTantoService(31) is true to cmb, with the primary
    ''' key as the item key. Existing combo items are not cleared first. Setting Sorted at the end
    ''' orders all items by their display text.
    ''' </summary>
    Public Sub make病院名or薬局名リスト(ByRef cmb As System.Windows.Forms.ComboBox)
        ' Starting from an empty array makes UBound −1, so the first ReDim creates index 0.
        m病院or薬局リスト = New cComboData() {}
        Dim jigyo As cCashJigyosyo
        Dim item As cComboData
        For Each jigyo In mCashManager.mJigyosyoJoho_V2
            If jigyo IsNot Nothing Then
                With jigyo
                    If .GetTantoService(31) Then
                        ReDim Preserve m病院or薬局リスト(UBound(m病院or薬局リスト) + 1)
                        m病院or薬局リスト(UBound(m病院or薬局リスト)) = New cComboData(.名称, .PK_サービス事業者)
                    End If
                End With
            End If
        Next
        For Each item In m病院or薬局リスト
            cmb.Items.Add(item)
        Next
        cmb.Sorted = True
    End Sub

    ''' <summary>
    ''' Builds the header cells by chaining CellCopy calls, each placed relative to the cell before
    ''' it. The header is a 180-wide 現状 cell, two 90-wide cells under it, and a 10-wide spacer
    ''' starting at t1 with height kihonH × kihonSu + 80. For example, 40 × 5 gives 280. After these
    ''' come an 80 × 80 予定 cell one font point smaller, then a 720-wide cell with the font restored.
    ''' pCell is passed ByVal, so the caller's cell does not move.
    ''' </summary>
    Public Sub Print包括的自立支援Header(ByVal t1 As Integer, ByVal kihonH As Integer, ByVal kihonSu As Integer, ByVal pCell As c印刷_Cell, ByRef pdList As System.Collections.Generic.List(Of c印刷_Cell))
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        pCell.Text1 = "現　状"
        pCell.height = 40
        pCell.width = 180
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        pCell.Text1 = "提供"
        pCell.height = 40
        pCell.width = 90
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        pCell.Text1 = "家族"
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        pCell.Text1 = ""
        pCell.top = t1
        pCell.height = kihonH * kihonSu + 80
        pCell.width = 10
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        pCell.Text1 = "予定"
        pCell.Fontsize -= 1
        pCell.height = 80
        pCell.width = 80
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        pCell.Text1 = "ケア提供の場所／使用器具等"
        pCell.width = 720
        pCell.Fontsize += 1
    End Sub

    ''' <summary>
    ''' Recomputes a client's latest 年月日 and row count in the table adoObj currently has open and
    ''' writes them into that client's M_利用者_個人 row. It then refreshes the cached client data. It
    ''' uses the caller's cAdo as it is and takes no lock itself.
    ''' </summary>
    Public Sub 経過記録作成日_Update(ByVal adoObj As cAdo, ByVal i利用者Key As String)
        Dim sFindDate As String
        Dim s条件 As String = ""
        sFindDate = "年月日"
        Dim sSetDateField As String, sSetNoField As String
        ' The target fields depend on the table, and for progress notes also on the program mode.
        ' The mode decides which サービス名称 rows are counted and which pair of fields receives the
        ' result.
        If adoObj.TableName = "T_サービス計画_介護支援経過" Then
            If fc.Is居住モード Then
                s条件 = "[サービス名称] = '居住'"
                sSetDateField = "居住_経過記録_最新作成日"
                sSetNoField = "居住_経過記録_回数"
            ElseIf fc.Is居宅支援モード Then
                ' In 居宅支援 mode, rows with an empty サービス名称 are counted along with the "43" rows.
                s条件 = "([サービス名称] = '43' Or [サービス名称] = '')"
                sSetDateField = "サービス計画書_支援経過_最終更新日"
                sSetNoField = "サービス計画書_支援経過_回数"
            Else
                s条件 = "[サービス名称] = '提供'"
                sSetDateField = "提供_支援経過_最終更新日"
                sSetNoField = "提供_支援経過_回数"
            End If
        ElseIf adoObj.TableName = "T_利用者情報_注意事項" Then
            sSetDateField = "注意事項_最新作成日"
            sSetNoField = "注意事項_回数"
        Else
            ' Any other table shows a message and returns before anything is written.
            MsgBox("TBL名が正しく有りません。", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If s条件 <> "" Then s条件 = "And " & s条件
        Dim d最新日 As Date
        Dim i回数 As Integer
        With adoObj
            .GetRs(String.Format("Select Max([{0}]) As [最新計画書基準日] From [{1}] {2} [FK_利用者] = '{3}' {4}", sFindDate, adoObj.TableName, mAdo.AdoMakeSqlWhere("", False), Replace(i利用者Key, "'", "''"), s条件))
            If Not .EOF Then d最新日 = .GetDate("最新計画書基準日")
            .GetRs(String.Format("Select Count(*) As [最大番号]  From [{0}] {1} [FK_利用者] = '{2}' {3}", adoObj.TableName, mAdo.AdoMakeSqlWhere("", False), Replace(i利用者Key, "'", "''"), s条件))
            If Not .EOF Then i回数 = .GetInt("最大番号")
            .GetRs_Update("M_利用者_個人", String.Format("[PK_利用者] = '{0}'", Replace(i利用者Key, "'", "''")))
            If Not .EOF Then
                .SetDate(sSetDateField, d最新日)
                .SetInt(sSetNoField, i回数)
                .Update()
            End If
        End With
        mCashManager.Update管理情報_利用者基本(adoObj, i利用者Key, False)
    End Sub

    Public Sub Print三つ折り線ガイド(ByVal printWidth As Integer, ByRef pdList As System.Collections.Generic.List(Of c印刷_Cell))
        Dim pCell As New c印刷_Cell
        pdList.Add(pCell)
        Dim pCell右 As c印刷_Cell
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 5
            .Text1 = "▼"
            .NoFrame = True
            .width = 100
            .left = -50
            .top = 1040
            .height = 0
        End With
        pCell右 = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell右
            .left = printWidth - 5
            .Text1 = "▼"
        End With
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .top = 2000
            .Text1 = "▲"
        End With
        pCell右 = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell右
            .left = printWidth - 5
            .Text1 = "▲"
        End With
    End Sub

    ''' <summary>
    ''' Maps the service type to the name stored with a progress note, and the result is always "43"
    ''' or "提供". "43" maps to itself and "5" maps to "提供". An empty type gives "43" only in 居宅支援
    ''' mode, and any other value gives "提供".
    ''' </summary>
    Private Function getサービス名称byエディション(ByVal argサービス種類 As String) As String
        Select Case argサービス種類
            Case CStr(43)
                Return "43"
            Case CStr(5)
                Return "提供"
            Case Else
                If argサービス種類 = "" Then
                    If fc.Is居宅支援モード Then
                        Return "43"
                    ElseIf fc.Is居住モード Then
                        Return "提供"
                    Else
                        Return "提供"
                    End If
                Else
                    Return "提供"
                End If
        End Select
    End Function

    ''' <summary>
    ''' Returns False only when a note was requested and no client with a key was found; every other
    ''' path returns True. Each note gets that client's next Seq番号 (the maximum plus one), and the
    ''' client's counters are refreshed right after each insert. Mail goes only to the first group
    ''' whose name matches, and nothing is sent if none matches.
    ''' </summary>
    Public Function DB経過記録や注意事項への保存Proc(ByVal Is支援経過にも登録 As Boolean, ByVal Is注意事項にも登録 As Boolean, ByVal Is連絡メールにも通知 As Boolean, ByVal iFK_利用者 As String, ByVal iDate登録日 As Date, ByVal iTime登録日 As Date, ByVal i分類 As String, ByVal i報告者 As String, ByVal i内容 As String, ByVal 連絡メール_グループ_リスト As System.Collections.Generic.List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ), ByVal i選択済み_連絡メール_グループ名 As String, ByVal i連絡メール送信日時 As Date, ByVal adoObj As cAdo, Optional ByVal iサービス種類 As String = "", Optional ByVal is印刷時に記録日時と対象日をフォーマットする As Boolean = False, Optional ByVal i対象日 As Date = #12:00:00 AM#) As Boolean
        Dim riyosya As cCashRiyosya = mCashManager.Get利用者情報(iFK_利用者)
        Dim iSeq支援経過 As Integer, iSeq注意事項 As Integer
        Dim s時刻 As String, s記録内容 As String, s時刻_内容 As String
        Dim d送信日時 As Date
        Dim grp As cデータ_連絡メール_グループ.cリスト_連絡メール_グループ
        Dim s時刻_メール As String, sLoginUser As String, sメール本文 As String, sメール本文2 As String
        With adoObj
            If Is支援経過にも登録 OrElse Is注意事項にも登録 Then
                If "" = riyosya.PK_Key Then Return False
            End If
            If Is支援経過にも登録 Then
                .GetRs(String.Format("Select Max([Seq番号]) as Cnt From [{0}] {1} [FK_利用者] = '{2}'", "T_サービス計画_介護支援経過", mAdo.AdoMakeSqlWhere("", False), Replace(riyosya.PK_Key, "'", "''")))
                iSeq支援経過 = mAdo.Null2Int(.GetInt("cnt"))
                ' The filter only opens an updatable recordset on the progress table for Append.
                ' 経過記録作成日_Update then runs on the same cAdo right after this table was opened and
                ' picks its fields from adoObj.TableName.
                .GetRs_Update("T_サービス計画_介護支援経過", "[更新キー] Is Not Null")
                .Append()
                .SetInt("Seq番号", iSeq支援経過 + 1)
                .SetString("FK_利用者", riyosya.PK_Key)
                .SetString("姓名", riyosya.simei)
                .SetDate("年月日", iDate登録日)
                .SetDate("時刻", iTime登録日)
                .SetBoolean("印刷オプション", True)
                .SetString("分類", i分類)
                .SetString("報告者", i報告者)
                .SetString("支援経過内容", fc.s文字関係.EncodeChar(i内容, True))
                .SetString("サービス種類", iサービス種類)
                ' Storing the mapped name lets the mode filters in 経過記録作成日_Update count this row
                ' ("43" in 居宅支援 mode, "提供" otherwise).
                .SetString("サービス名称", getサービス名称byエディション(iサービス種類))
                .SetString("設定画面ID", CStr(IIf(False, "3", "2")))
                .Update()
                経過記録作成日_Update(adoObj, riyosya.PK_Key)
            End If
            If Is注意事項にも登録 Then
                .GetRs(String.Format("Select Max([Seq番号]) as Cnt From [{0}] {1} [FK_利用者] = '{2}'", "T_利用者情報_注意事項", mAdo.AdoMakeSqlWhere("", False), Replace(riyosya.PK_Key, "'", "''")))
                iSeq注意事項 = mAdo.Null2Int(.GetInt("Cnt"))
                .GetRs_Update("T_利用者情報_注意事項", "[更新キー] Is Not Null")
                .Append()
                .SetInt("Seq番号", iSeq注意事項 + 1)
                .SetString("区分", "")
                .SetString("FK_利用者", riyosya.PK_Key)
                .SetString("姓名", riyosya.simei)
                .SetDate("年月日", iDate登録日)
                .SetString("分類", i分類)
                .SetString("報告者", i報告者)
                ' Content is cut to its first 1990 characters. This changes i内容 itself, so a mail
                ' sent later in the same call carries the shortened text, while the progress note
                ' written earlier keeps the full text.
                If i内容.Length >= 1990 Then i内容 = i内容.Substring(0, 1990)
                ' Formatted mode puts 記録日時 and 対象日 lines and a blank line before the content.
                ' Otherwise the first line holds the time and 分類. A time shown as 9:30 becomes
                ' 9時30分 followed by a space, and no time text is added when isNullDate reports the
                ' time as empty.
                If is印刷時に記録日時と対象日をフォーマットする Then
                    s時刻 = ""
                    If mAdo.isNullDate(iTime登録日) Then
                        s時刻 = ""
                    Else
                        s時刻 = Replace(fc.d日付関係.時間HM(iTime登録日, False), ":", "時") & "分 "
                    End If
                    s記録内容 = ""
                    s記録内容 = s記録内容 & "記録日時：" & fc.d日付関係.和暦YMD(iDate登録日, False) & " " & s時刻 & vbCrLf
                    s記録内容 = s記録内容 & "対象日　：" & fc.d日付関係.和暦YMD(i対象日, False) & vbCrLf
                    .SetString("内容", fc.s文字関係.EncodeChar(s記録内容 & vbCrLf & i内容, True))
                Else
                    s時刻_内容 = ""
                    If mAdo.isNullDate(iTime登録日) Then
                        s時刻_内容 = ""
                    Else
                        s時刻_内容 = Replace(fc.d日付関係.時間HM(iTime登録日, False), ":", "時") & "分 "
                    End If
                    .SetString("内容", fc.s文字関係.EncodeChar(s時刻_内容 & i分類 & vbCrLf & i内容, True))
                End If
                .Update()
                経過記録作成日_Update(adoObj, riyosya.PK_Key)
            End If
            ' Mail is sent even when no note is written. The sender is the logged-in user, the
            ' reporter's name comes from Get職員情報, and the 「さま」 line is left out when the client
            ' has no name.
            If Is連絡メールにも通知 Then
                d送信日時 = i連絡メール送信日時
                For Each grp In 連絡メール_グループ_リスト
                    If grp.グループ名 = i選択済み_連絡メール_グループ名 Then
                        sLoginUser = PropRes.LoginUserId
                        s時刻_メール = ""
                        If mAdo.isNullDate(iTime登録日) Then
                            s時刻_メール = ""
                        Else
                            s時刻_メール = Replace(fc.d日付関係.時間HM(iTime登録日, False), ":", "時") & "分 "
                        End If
                        If is印刷時に記録日時と対象日をフォーマットする Then
                            sメール本文 = ""
                            sメール本文 = sメール本文 & i分類 & " 【記録者】" & mCashManager.Get職員情報(i報告者).氏名 & vbCrLf & vbCrLf
                            sメール本文 = sメール本文 & "記録日時：" & fc.d日付関係.和暦YMD(iDate登録日, False) & " " & s時刻_メール & vbCrLf
                            sメール本文 = sメール本文 & "対象日　：" & fc.d日付関係.和暦YMD(i対象日, False) & vbCrLf & vbCrLf
                            sメール本文 &= CStr(IIf("" = riyosya.simei, "", riyosya.simei & " さま" & vbCrLf))
                            sメール本文 &= i内容
                            cデータ_連絡メール_グループ.メール_グループ送信(adoObj, grp, sLoginUser, d送信日時, i分類, fc.s文字関係.EncodeChar(sメール本文, True))
                        Else
                            sメール本文2 = CStr(IIf("" = riyosya.simei, "", riyosya.simei & " さま" & vbCrLf & vbCrLf)) & fc.d日付関係.和暦YMD(iDate登録日, False) & " " & s時刻_メール & i分類 & " 【記録者】" & mCashManager.Get職員情報(i報告者).氏名 & vbCrLf & vbCrLf & i内容
                            cデータ_連絡メール_グループ.メール_グループ送信(adoObj, grp, sLoginUser, d送信日時, i分類, fc.s文字関係.EncodeChar(sメール本文2, True))
                        End If
                        Exit For
                    End If
                Next
            End If
        End With
        Return True
    End Function

    ''' <summary>
    ''' Fills a 101-element flag array through m認証.Get新認証番号 and returns whether either of the two
    ''' flags checked here is set.
    ''' </summary>
    Public Function Is認証_GH() As Boolean
        Dim b認証(100) As Boolean
        m認証.Get新認証番号(b認証)
        Return b認証(32) Or b認証(37)
    End Function

    Public Function Is認証_特定施設() As Boolean
        Dim b認証(100) As Boolean
        m認証.Get新認証番号(b認証)
        Return b認証(33) Or b認証(35)
    End Function

    ''' <summary>
    ''' Writes GetKobetuMeisyo(iService) of the cached 事業所 found by sKey into Meisyo, then returns
    ''' the cached object for the same key. The cache lookup runs once for each of these two uses.
    ''' </summary>
    Public Function Get_BRIVARIA_施設系_自社事業所情報(ByRef Meisyo As String) As cCashJigyosyo
        Dim sKey As String = ""
        Dim iService As Integer
        Meisyo = mCashManager.Get_サービス事業所情報_PK_Key(sKey).GetKobetuMeisyo(iService)
        Return mCashManager.Get_サービス事業所情報_PK_Key(sKey)
    End Function

    ''' <summary>
    ''' Plain data holder with no behaviour of its own. Its fields carry the same names as several
    ''' parameters of DB経過記録や注意事項への保存Proc.
    ''' </summary>
    Public Class c経過記録や注意事項への保存
        Public サービス名称 As String
        Public FK_利用者 As String
        Public 姓名 As String
        Public Date登録日 As Date
        Public Time登録日 As Date
        Public 分類 As String
        Public 報告者 As String
        Public 内容 As String
        Public 選択済み_連絡メール_グループ名 As String
    End Class

End Module
