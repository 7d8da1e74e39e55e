' Runs a yearly check of visit-care first-visit add-on charges for every cached user and shows the
' results as an on-screen list, a print preview and a CSV file. The OK handler clears the shared
' per-user dictionary on cデータ_利用者請求書_訪問介護初回加算チェック. It then feeds that dictionary each user and
' each month of the chosen year, and lists the months where the add-on appears with
' life-assistance-only schedules. Printing reads the shared dictionary back and turns each user
' into one row of twelve month marks, laid out by printヘッダ, print明細 and printフッタ. The CSV export
' reads only the rows shown in the list, so both printing and export depend on an earlier check
' run in the same session.
Imports FcReports
Imports FcReports.ZZZコンバートヘルパー
Imports Fc.fcCSV.fCSVReader

Public Class dlg訪問介護初回加算_チェック

    ''' <summary>
    ''' Disables or re-enables the three buttons that start a run, print or export, so none of them
    ''' can be pressed while a check loop is pumping events.
    ''' </summary>
    Private Sub enabledControls(ByVal isEnabled As Boolean)
        Me.OK_Button.Enabled = isEnabled
        Me.btn印刷.Enabled = isEnabled
        Me.btnチェックリストCSV出力.Enabled = isEnabled
    End Sub
    ''' <summary>
    ''' Holds the year start chosen in the combo box on the last run; it is shared so printヘッダ can
    ''' title the report with the checked year.
    ''' </summary>
    Public Shared 対象年月 As DateTime

    ''' <summary>
    ''' Set by Cancel_Button_Click while the loop yields through fc._DoEvents, and polled once per
    ''' user-month to stop a run.
    ''' </summary>
    Private mIs処理中断 As Boolean

    ''' <summary>
    ''' Walks every cached user across twelve months starting at the selected year's first month.
    ''' Each user-month goes to a single cデータ_利用者請求書_訪問介護初回加算チェック instance, and months that come
    ''' back flagged are listed. The progress bar counts user-months, so three users give a maximum
    ''' of 36.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ProgressBar1.Value = 0
        ProgressBar1.Refresh()
        MyGradSelectList1.ListClear()
        MyGradSelectList1.Refresh()

        If MsgBox("計算開始しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The cancel button's caption doubles as a mode flag. While it reads キャンセル,
        ' Cancel_Button_Click requests an interruption instead of closing the dialog, so the
        ' original caption is kept here to restore later.
        Dim buf_CancelButtonText As String = Cancel_Button.Text
        Cancel_Button.Text = "キャンセル"
        Cancel_Button.Refresh()
        ' Clears the results of any earlier run; the count shown afterwards, printing and the
        ' print footer all read this shared dictionary.
        cデータ_利用者請求書_訪問介護初回加算チェック.Dic訪問介護初回加算_利用者別.Clear()

        Dim cb月 As cComboData = ComboBox1.SelectedItem
        Dim tgt年 As DateTime = cb月.内部キー
        対象年月 = tgt年
        Dim tgt期間 As Integer = 12
        With ProgressBar1
            .Value = 0
            .Maximum = tgt期間 * mCashManager.mRiyosya.Length
            .Refresh()
        End With
        With MyGradSelectList1
            .ListClear()
            .Refresh()
        End With
        With Label4
            .Text = "件数：" & 0 & " 件"
            .Refresh()
        End With
 
        Dim cnt利用者 As Integer = 0
        Dim cnt該当者 As Integer = 0

        Dim cTgt As New cデータ_利用者請求書_訪問介護初回加算チェック
        mIs処理中断 = False
        Try
            Me.enabledControls(False)


            ' Null entries and users with an empty key are skipped without advancing the progress
            ' bar, which is why the bar is forced to its maximum after the loop.
            For Each cr As cCashRiyosya In mCashManager.mRiyosya
                cnt利用者 += 1
                If cr Is Nothing Then
                    Continue For
                End If
                If "" = cr.PK_Key Then
                    Continue For
                End If

                Dim i年 As DateTime = tgt年
                ' Runs twelve times, from the first month of tgt年 through the month eleven months
                ' later, e.g. January to December of the chosen year.
                Do Until i年 > fc.d日付関係.翌月または前月(tgt年, 11)

                    c印刷_利用者請求書.Is処理中断 = False

                    lbl進行状況.Text = cr.simei & " さんの " & fc.d日付関係.和暦YM(i年, False) & "分を処理しています... (" & cnt利用者 & "/" & mCashManager.mRiyosya.Length & ")"
                    lbl進行状況.Refresh()


                    '保険証有を判断するため、利用者データを先ず委譲する
                    cTgt.Add(cr, i年)

                    ' Checked after Add, so an interruption requested during the previous
                    ' fc._DoEvents takes effect before the month is looked up. This branch returns
                    ' without reaching the final re-enable step, so it restores the caption and
                    ' buttons itself.
                    If mIs処理中断 Then
                        Run.メインフレームForm.Enabled = False
                        MsgBox("処理を中断しました")
                        Me.Cancel_Button.Text = buf_CancelButtonText
                        Me.enabledControls(True)
                        Exit Sub
                    End If

                    ' Find returns Nothing when nothing was recorded for that user-month. Only
                    ' months with a first-visit add-on reach addList, which filters them further.
                    Dim buf項目 As cデータ_利用者請求書_訪問介護初回加算チェック.c訪問介護内容 = cTgt.Find(cr, i年)
                    If Not buf項目 Is Nothing Then
                        If buf項目.Is当月内に初回加算あり Then
                            addList(i年, cr, buf項目)
                        End If
                    End If

                    i年 = fc.d日付関係.翌月または前月(i年, 1)

                    ProgressBar1.Value += 1
                    ProgressBar1.Refresh()
                    ' Lets the form repaint and lets a cancel click run between months.
                    fc._DoEvents()

                Loop

                Debug.Print(cr.simei & "の処理終了")
            Next

            ProgressBar1.Value = ProgressBar1.Maximum
            ProgressBar1.Refresh()

            Me.lbl進行状況.Text = ""
            Me.lbl進行状況.Refresh()

            Run.メインフレームForm.Enabled = False
            Me.Cancel_Button.Text = buf_CancelButtonText

            ' Counts every user the checker recorded. This can exceed the listed rows, because
            ' addList lists only life-assistance-only months, so the message reports both figures.
            cnt該当者 = cデータ_利用者請求書_訪問介護初回加算チェック.Dic訪問介護初回加算_利用者別.Count
            If 0 = cnt該当者 Then
                MsgBox("チェック該当者は、存在しませんでした")
            Else
                MsgBox("チェック該当者は、" & cnt該当者 & " 名でした" & vbCrLf & _
                        "初回加算があり、かつ生活援助のみの実績がある、" & Me.MyGradSelectList1.List.Count & " 名のみを表示します。")
            End If
        Catch ex As Exception
            ' On any error the caption is restored and control falls through to re-enable the
            ' buttons.
            MsgBox("チェック中にエラーが発生しました。- " & ex.Message)
            Me.Cancel_Button.Text = buf_CancelButtonText
        End Try

        Me.enabledControls(True)

    End Sub
    ''' <summary>
    ''' Builds one list row for a flagged user-month. Display entries go in a fixed order: the era
    ''' year-month passed to the constructor, a validity marker, the name, then the message. The CSV
    ''' export reads entries 0, 2 and 3 by position, so reordering the _MyAddItem calls changes the
    ''' exported columns. A fresh GUID key keeps every row distinct.
    ''' </summary>
    Private Sub addList(ByVal i請求年月日 As DateTime, ByVal cr As cCashRiyosya, ByVal item As cデータ_利用者請求書_訪問介護初回加算チェック.c訪問介護内容)

        Dim b As New cComboData(fc.d日付関係.和暦YM(i請求年月日, False), System.Guid.NewGuid.ToString)
        Dim gcol As Color = Color.Black
        Dim w選択 As Integer = 80
        Dim w有効 As Integer = 150
        Dim wメッセージ As Integer = 180
        Dim メッセージ As String
        ' Users that are not valid get a dark red (無効) marker and name; valid users get an empty
        ' marker so the columns stay aligned.
        If Not cr.IsYuko Then
            gcol = Color.FromArgb(192, 0, 0)
            b._MyAddItem("(無効)", False, gcol, w有効)
        Else
            b._MyAddItem("", False, gcol, w有効)
        End If
        b._MyAddItem(cr.simei, False, gcol, w選択)
        gcol = Color.Black

        gcol = Color.Blue
        メッセージ = ""

        ' Only the life-assistance-only case adds a message entry and appends the row; a month
        ' with body care or transport scheduling sets the message but produces no row.
        If item.Is当月内に初回加算あり Then
            If item.Is身体生活_あり Then
                メッセージ = "初回加算の算定あり、かつ、身体介護中心または通院乗降のスケジュールあり"
            ElseIf item.Is生活援助のみ_あり Then
                メッセージ = "初回加算の算定あり、かつ、生活援助中心のスケジュールのみ＜再提出の可能性あり＞"
                ' The message is cut to 200 half-width characters before display.
                b._MyAddItem(fc.s文字関係.Mid_半角文字数指定(メッセージ, 200, True), False, gcol, wメッセージ)

                MyGradSelectList1.ListAdd(b)
            End If
        End If

        MyGradSelectList1.Refresh()

        ' The count label reflects listed rows, not the checker's total.
        Label4.Text = "件数：" & MyGradSelectList1.List.Count & " 件"

    End Sub
    ''' <summary>
    ''' Acts as a cancel request during a run (caption キャンセル) and as close otherwise. A confirmed
    ''' request only sets mIs処理中断, which the running loop picks up after its next DoEvents.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        If Me.Cancel_Button.Text = "キャンセル" Then
            If MsgBox("処理を中断しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                mIs処理中断 = True

            End If
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If


    End Sub

  
    ''' <summary>
    ''' The load handler only populates the year combo.
    ''' </summary>
    Private Sub dlg医療費控除額_チェック_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        initControls()


    End Sub
    ''' <summary>
    ''' Fills the year combo with one entry per year, each keyed by its January date. The start is
    ''' 2012-04-01 shifted back three months, i.e. 2012-01-01. The default end is the month start of
    ''' 2012-04-01 plus three years and eight months, i.e. 2015-12-01, which gives 2012 to 2015
    ''' unless the ini setting supplies another last month.
    ''' </summary>
    Private Sub initControls()

        Dim s開始対象年月 As DateTime = fc.d日付関係.翌月または前月(#4/1/2012#, -3)
        Dim s最大対象年月 As DateTime = fc.d日付関係.月初(fc.d日付関係.翌月または前月(fc.d日付関係.翌年または前年(#4/1/2012#, 3), 8))
        If Not mAdo.isNullDate(PropIni.IsDebug_利用者請求書_医療費控除対象者チェック_最終対象年月) Then
            s最大対象年月 = PropIni.IsDebug_利用者請求書_医療費控除対象者チェック_最終対象年月
        End If

        With ComboBox1
            .Items.Clear()

            Dim cb As cComboData = Nothing
            Dim i年 As DateTime = s開始対象年月
            Do Until i年 > s最大対象年月
                cb = New cComboData(fc.d日付関係.和暦Y(i年, False) & "", fc.d日付関係.西暦YMD(i年))
                .Items.Add(cb)
                i年 = fc.d日付関係.翌月または前月(i年, 12)
            Loop

            ' Selects the earliest year by default.
            .SelectedIndex = 0
        End With

        Me.lbl進行状況.Text = ""
    End Sub

    ''' <summary>
    ''' Turns the shared per-user results into one row per user, optionally keeping only users with
    ''' a life-assistance-only first-visit month. It then paginates the rows into cell lists and
    ''' opens the preview.
    ''' </summary>
    Private Sub btn印刷Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn印刷.Click

        If 0 = cデータ_利用者請求書_訪問介護初回加算チェック.Dic訪問介護初回加算_利用者別.Count Then
            MsgBox("印刷データは、ありません")
            Return
        End If

        If MsgBox("印刷しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Return
        End If
        ' Stored in a field because the header and the last page's footer change their wording
        ' with it. mPage and the counter are reset so page numbers and totals start fresh for each
        ' print.
        Me.mIs該当者のみ印刷 = CheckBox1.Checked
        mPage = 0
        m生活のみの初回加算_該当者Cnt = 0

        Dim i年 As DateTime
        i年 = Nothing

        Dim a出力list As List(Of cデータ_利用者請求書_訪問介護初回加算チェック.c訪問介護初回加算) = cデータ_利用者請求書_訪問介護初回加算チェック.Sort利用者_対象年月データリスト()
        Dim dList As New List(Of c訪問介護_１行データ)

        For Each item As cデータ_利用者請求書_訪問介護初回加算チェック.c訪問介護初回加算 In a出力list

            Dim cr As cCashRiyosya = mCashManager.Get利用者情報(item.FK_利用者)

            Dim is初回加算_生活のみ_あり As Boolean = False
            Dim d As New c訪問介護_１行データ
            With d
                .印刷用_氏名 = cr.simei
                .FK_利用者 = item.FK_利用者

                ' Months without data keep the dash mark. The array has indexes 0 to 12; index 0
                ' is unused, so a month number can index it directly.
                For i As Integer = 1 To 12
                    .年月別マーク(i) = "－－"
                Next

                Dim k年月別 As Integer = 0

                For Each kvp As KeyValuePair(Of DateTime, cデータ_利用者請求書_訪問介護初回加算チェック.c訪問介護内容) In item.Dic訪問介護内容_対象年月別
                    Dim ci請求 As cデータ_利用者請求書_訪問介護初回加算チェック.c訪問介護内容 = kvp.Value
                    With ci請求
                        ' The month number 1 to 12 of the entry's date picks the column, so
                        ' entries land by calendar month whatever the dictionary order.
                        k年月別 = fc.d日付関係.西暦M_Int(.対象年月日)

                        ' The insured number comes from the insurance record of the first entry
                        ' visited, and later months do not overwrite it. A field still Nothing
                        ' also compares equal to the empty string in VB.
                        If "" = d.印刷用_被保険者番号 Then
                            Dim buf保険証 As cCashHokensyo = cr.GetHokensyoInf(.対象年月日, False, "")
                            d.印刷用_被保険者番号 = buf保険証.HihoNo
                        End If

                        ' Marks build up as follows: a life-assistance-only month with the add-on
                        ' gives 初○, and a month with body care gives ●, or 初● with the add-on. A
                        ' month with neither schedule flag shows blank, or just 初.
                        d.年月別マーク(k年月別) = ""

                        If .Is生活援助のみ_あり AndAlso Not .Is身体生活_あり Then
                            d.年月別マーク(k年月別) &= "○"
                        ElseIf .Is身体生活_あり Then
                            d.年月別マーク(k年月別) &= "●"  '身体介護中心または通院乗降      
                        End If
                        If .Is当月内に初回加算あり Then
                            d.年月別マーク(k年月別) = "初" & d.年月別マーク(k年月別)
                            If .Is生活援助のみ_あり AndAlso Not .Is身体生活_あり Then
                                is初回加算_生活のみ_あり = True
                                d.Is初回加算_生活のみ_あり = True

                            End If
                        End If
                    End With

                Next
            End With

            ' Counted regardless of the filter, so the footer can report the number of 初○ users in
            ' both print modes.
            If is初回加算_生活のみ_あり Then
                m生活のみの初回加算_該当者Cnt += 1
            End If
            If Me.mIs該当者のみ印刷 Then
                If is初回加算_生活のみ_あり Then
                    dList.Add(d)
                End If

            Else
                dList.Add(d)
            End If
        Next

        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        '印刷長辺チェック
        Dim printWidth As Integer = 1700     'たて長
        Dim printPage As Integer = 0

        Dim pdList As List(Of c印刷_Cell) = New List(Of c印刷_Cell)

        Dim oColList As List(Of c印刷_Cell) = Nothing
        Dim iPageNo As Integer = 0
        Dim iLinePerPage As Integer = 0
        ' Up to 50 detail rows fit per page. A page's footer is written and its cell list stored
        ' only when the next row starts a new page, or after the loop for the final page.
        Dim iLineMax As Integer = 50
        Dim iCnt As Integer = 0
        Dim is改頁された As Boolean = False
        For Each item As c訪問介護_１行データ In dList

            is改頁された = False
            iCnt += 1
            If 0 = iLinePerPage Then
                iPageNo += 1
                If 1 < iPageNo Then
                    ' At this point oColList(0) is the first-column cell of the previous page's
                    ' last row, so the footer is placed just below the last printed row.
                    printフッタ(pdList, oColList(0), printWidth, False, iPageNo)
                    m印刷処理.PrintDataListOfList.Add(pdList)
                End If
                pdList = New List(Of c印刷_Cell)  '印刷オブジェクトリスト
                ' printヘッダ replaces oColList with the new page's header cells, which print明細 then
                ' chains rows beneath.
                printヘッダ(pdList, oColList, iPageNo, printWidth)
            End If
            iLinePerPage += 1

            print明細(pdList, oColList, item, iCnt, iLinePerPage)

            If iLinePerPage = iLineMax Then
                is改頁された = True
                iLinePerPage = 0
            End If

        Next

        ' Closes the final page when it holds rows or when the last row exactly filled a page.
        ' With 100 rows, row 51 closes page 1; row 100 resets the line count and sets is改頁された, so
        ' page 2 is closed here. With no rows nothing is stored and iPageNo stays 0.
        If 0 < iLinePerPage OrElse is改頁された Then
            printフッタ(pdList, oColList(0), printWidth, True, iPageNo)
            m印刷処理.PrintDataListOfList.Add(pdList)
        End If

        Dim p As New c印刷プレビュー(en.印刷_方向.たて, "訪問介護 初回加算 チェックリスト")
        ' Page indexes are zero-based, so the last page is iPageNo - 1.
        p.Show(0, iPageNo - 1)
        Return

    End Sub

    ''' <summary>
    ''' Adds the page title block to pdList and rebuilds oColList, passed ByRef, with fifteen header
    ''' cells: a margin column, name, insured number and twelve month columns. Each detail row
    ''' copies downward from these cells, which start at top 260.
    ''' </summary>
    Private Sub printヘッダ(ByVal pdList As List(Of c印刷_Cell), ByRef oColList As List(Of c印刷_Cell), ByVal iPageNo As Integer, ByVal printWidth As Integer)


        oColList = New List(Of c印刷_Cell)
        mGrayColor = Color.FromArgb(230, 230, 230)

        Dim baseCell As New c印刷_Cell(pdList)
        With baseCell
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = fc.d日付関係.和暦YMD(fc.d日付関係.当日, False)
            .top = 50
            .width = printWidth
        End With

        baseCell = New c印刷_Cell(pdList)
        With baseCell
            .NoFrame = True
            .top = 80
            .height = 50
            .width = printWidth
            .WithUnderLine = 4
            .FontSet(12, "ＭＳ ゴシック", True)
            .Text1 = "訪問介護（含む予防）における初回加算・医療費控除対象状況一覧"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
        End With

        baseCell = baseCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With baseCell

            .top += 35

            .FontSet(7, "ＭＳ ゴシック", True)
            .Text1 = "（介護保険最新情報 Vol.128参照）             "
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ

        End With

        baseCell = baseCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With baseCell
            .top += 45

            .FontSet(11, "ＭＳ ゴシック", True)
            .Text1 = "対象年月：" & fc.d日付関係.和暦Y(対象年月, False) & "1月～12月"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        If Me.mIs該当者のみ印刷 Then
            With baseCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                .top += 40
                .FontSet(8, "ＭＳ ゴシック", False)
                .Text1 = "(対象者：医療費控除対象額に初回加算が未算定の利用者)"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = 20
            End With
        End If

        baseCell = baseCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With baseCell
            .top += 40
            .FontSet(8, "ＭＳ ゴシック", False)
            .Text1 = "　　　○：生活援助のみ算定　　　　初：初回加算算定　　　　"
            .Text2 = "　　　●：生活援助以外の算定あり、または予防訪問介護の場合"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
        End With

        '先頭にマージン列
        baseCell = New c印刷_Cell(pdList)
        With baseCell
            .NoFrame = True
            .FrameBold = 4
            .BackColor = Color.FromArgb(210, 210, 210)
            .left = 20
            .width = 60
            .height = 45
            .top = 260
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        oColList.Add(baseCell)

        ' Each column is copied to the right of the previous one and pulled left by 4, so
        ' adjoining frames overlap.
        baseCell = baseCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With baseCell
            .left -= 4
            .NoFrame = True
            .FrameBold = 4
            .width = 200
            .Text1 = "利用者名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With
        oColList.Add(baseCell)

        baseCell = baseCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With baseCell
            .left -= 4
            .width = 200
            .Text1 = "被保険者番号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With
        oColList.Add(baseCell)

        baseCell = baseCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
        With baseCell
            .width = 104
            .Text1 = "１月"
        End With
        oColList.Add(baseCell)


        For index As Integer = 2 To 12

            baseCell = baseCell.CellCopy(pdList, en.印刷セル_コピー方向.右)
            baseCell.Text1 = StrConv(index, VbStrConv.Wide) & "月"
            ' Before April, July and October no overlap is applied, so those columns sit 4 units
            ' further right than the overlap used elsewhere.
            If index = 4 OrElse index = 7 OrElse index = 10 Then
                baseCell.left -= 0
            Else
                baseCell.left -= 4
            End If
            oColList.Add(baseCell)

        Next 'for col

    End Sub
    Private mGrayColor As Color
    Private mIs該当者のみ印刷 As Boolean
    Private m生活のみの初回加算_該当者Cnt As Integer = 0
    Private m行の境界線width As Integer

    ''' <summary>
    ''' Appends one row by copying each column's current bottom cell downward and storing the copy
    ''' back into iColList. That is the same list object the caller holds, so the next row stacks
    ''' beneath this one. The first row on a page is pushed down a further 10 to clear the header,
    ''' and rows with a life-assistance-only first-visit month get a gray background.
    ''' </summary>
    Private Sub print明細(ByVal pdList As List(Of c印刷_Cell), ByVal iColList As List(Of c印刷_Cell), ByVal item As c訪問介護_１行データ, ByVal iLineCnt As Integer, ByVal iLinePerPage As Integer)

        Dim colIndex As Integer = -1
        Dim bc As Integer = 0
        If iLinePerPage = 1 Then
            bc += 10
        End If
        Dim wColor As Color = Color.White
        If item.Is初回加算_生活のみ_あり Then
            wColor = mGrayColor
        End If

        colIndex += 1
        Dim cell As c印刷_Cell = iColList(colIndex).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cell
            .BackColor = wColor
            .top += bc
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = iLineCnt & " "

        End With
        iColList(colIndex) = cell

        colIndex += 1
        cell = iColList(colIndex).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cell
            .BackColor = wColor
            .top += bc
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = item.印刷用_氏名

        End With
        iColList(colIndex) = cell

        colIndex += 1
        cell = iColList(colIndex).CellCopy(pdList, en.印刷セル_コピー方向.下)
        With cell
            .BackColor = wColor
            .top += bc
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " " & item.印刷用_被保険者番号

        End With
        iColList(colIndex) = cell

        For index As Integer = 1 To 12

            colIndex += 1
            cell = iColList(colIndex).CellCopy(pdList, en.印刷セル_コピー方向.下)

            With cell

                .BackColor = wColor
                .top += bc
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = item.年月別マーク(index)
            End With
            iColList(colIndex) = cell

        Next
        ' The right edge of the December cell sets the width of the row separator here and of the
        ' footer's line and band.
        m行の境界線width = cell.left + cell.width
        cell = New c印刷_Cell(pdList)
        With cell
            .AttrLine = True
            .FontColor = Color.Black
            ' The separator is drawn along the top of the row just added, from x 20 to that right
            ' edge.
            .top = iColList(0).top - 0
            .height = 0
            .left = 20
            .width = m行の境界線width - .left
        End With

    End Sub
    ''' <summary>
    ''' Draws a closing line under the last row, then a gray band and the page number at fixed
    ''' positions near the bottom. On the final page it also adds a summary placed relative to the
    ''' last row. mPage counts calls, so page numbers run on across the pages of one print.
    ''' </summary>
    Private Sub printフッタ(ByVal pdList As List(Of c印刷_Cell), ByVal iLastCell As c印刷_Cell, ByVal printWidth As Integer, ByVal isLastPage As Boolean, ByVal pageNo As Integer)

        Dim ト As Integer = iLastCell.top + iLastCell.height + 10
        Dim cell As c印刷_Cell
     
        ト += 10 ' ソロシメとしてセパレータ
        cell = New c印刷_Cell(pdList)
        With cell
            .AttrLine = True
            .FontColor = Color.Black
            .top = iLastCell.top + iLastCell.height - 2
            .height = 0
            .left = 20
            .width = m行の境界線width - .left
        End With

        cell = New c印刷_Cell(pdList)
        With cell
            .NoFrame = True
            .BackColor = Color.FromArgb(210, 210, 210)
            .top = 2665
            .height = 20
            .left = 20
            .width = m行の境界線width - .left

        End With

        cell = New c印刷_Cell(pdList)
        With cell
            .NoFrame = True
            .top = 2715
            .width = printWidth

            mPage += 1
            .Text1 = "- " & mPage & " -"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        If Not isLastPage Then
            Return
        End If

        ト = ト + 40 + 50
        ' For example, a last row at top 2400 with height 45 gives ト = 2445 + 10 + 10 = 2465, then
        ' 2555, so the summary sits at top 2525, below the closing line at 2443.
        cell = New c印刷_Cell(pdList)
        With cell
            .top = ト + 10 - 40
            .NoFrame = True
            .FontSet(9, "ＭＳ ゴシック", False)
            ' When only matching users are printed, the total is the 初○ count; otherwise it is
            ' every user the check recorded, with the 初○ count in parentheses.
            If mIs該当者のみ印刷 Then
                .Text1 = "   対象者：" & m生活のみの初回加算_該当者Cnt & "名"
            Else
                .Text1 = "   対象者：" & cデータ_利用者請求書_訪問介護初回加算チェック.Dic訪問介護初回加算_利用者別.Count & "名"

                .Text1 &= "（内 「初○」の該当者：" & m生活のみの初回加算_該当者Cnt & "名）"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With


        ' The note line is a copy placed 50 above the summary and spanning the full print width.
        cell = cell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cell
            .top -= 50
            .width = printWidth
            .FontSet(8, "ＭＳ ゴシック", False)
            If Not mIs該当者のみ印刷 Then
                .Text1 = "※「初○」の利用者の医療費控除対象額は、初回加算が除かれて計算されています。"

            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
        End With

    End Sub
    Private mPage As Integer
    ''' <summary>
    ''' One printed row: the base result type plus the display name, the insured number, the 初○ flag
    ''' that selects the gray background, and a mark per month indexed 1 to 12.
    ''' </summary>
    Private Class c訪問介護_１行データ
        Inherits cデータ_利用者請求書_訪問介護初回加算チェック.c訪問介護初回加算


        Public 印刷用_氏名 As String
        Public 印刷用_被保険者番号 As String
        Public Is初回加算_生活のみ_あり As Boolean
        Public 年月別マーク(12) As String

    End Class

    ''' <summary>
    ''' The prompt names a sort order taken from the checkbox, but csvデータ_書出し writes the rows in
    ''' list order.
    ''' </summary>
    Private Sub btnチェックリストCSV出力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnチェックリストCSV出力.Click

        Dim sort項目 As String = "対象年月"
        If CheckBox1.Checked Then
            sort項目 = "名前"
        End If

        If MsgBox(sort項目 & "順にCSVデータを出力しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Return
        End If

        With SaveFileDialog1
            .Title = "訪問介護初回加算チェックリストCSVデータを保存するフォルダとファイル名を指定してください。"
            .CheckPathExists = True
            .FileName = "訪問介護初回加算チェックリスト_" & fc.d日付関係.和暦YMD(fc.d日付関係.当日, False)
            .InitialDirectory = ""
            .Filter = "CSVファイル(*.CSV)|*.CSV|全てのファイル(*.*)|*.*"
            Dim sFilePath As String = ""
            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Return
            End If
            sFilePath = .FileName

            If csvデータ_書出し(sFilePath) Then
                MsgBox("CSVファイルの書出しが終了しました")
            End If
        End With
    End Sub
    ''' <summary>
    ''' Writes the list rows to CSV and returns True only when the write succeeds. On failure it
    ''' shows the error and returns False, so no completion message appears.
    ''' </summary>
    Private Function csvデータ_書出し(ByVal csvFilePath As String) As Boolean
        Me.mIs該当者のみ印刷 = CheckBox1.Checked
        csvデータ_書出し = False

        Try
            ' The array's upper bound is the row count, leaving index 0 for the header line and
            ' indexes 1 to Count for the rows.
            Dim fields(MyGradSelectList1.List.Count) As String

            fields(0) = "対象年,氏名,メッセージ"
            Dim cnt行 As Integer = 0
            For Each item As cComboData In MyGradSelectList1.List

                With item
                    Dim 行データ As String = ""
                    cnt行 += 1
                    ' Takes display entries 0, 2 and 3, which addList filled with the year-month,
                    ' name and message, each wrapped in double quotes.
                    fields(cnt行) = """" & item.表示テキスト情報(0).表示テキスト & """,""" & item.表示テキスト情報(2).表示テキスト & """,""" & item.表示テキスト情報(3).表示テキスト & """"
                End With
            Next

            ' WriteAllLines replaces any existing file at the chosen path.
            System.IO.File.WriteAllLines( _
                csvFilePath, fields, System.Text.Encoding.Default)

            '成功
            csvデータ_書出し = True

        Catch ex As Exception
            MsgBox("ファイル " & csvFilePath & " の書出しに失敗しました" & vbCr & ex.Message)
        End Try
    End Function
  
End Class
