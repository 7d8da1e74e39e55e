''' <summary>
''' A dialog that collects print options for a preventive care plan and turns the chosen sheets into
''' pages for a print preview. The constructor lists the valid users, selects the one whose key
''' matches the shared mFirstCare_共通情報.Selected利用者Key, and loads that user's plans through
''' List2MySelectList. It then restores saved settings from PropIni and PropRes, and InitPrintSettei
''' enables only the sheets that suit the calling tab (Run.MinorNo) and page (Run.PageNo). On OK the
''' choices are saved back, each selected sheet is loaded by the chosen plan key and appended to
''' m印刷処理.PrintDataListOfList, a creation-date cell is added to every page, and the preview opens.
''' </summary>
Public Class Dlg印刷_予防計画書
    ''' <summary>
    ''' Reloaded in btnOK_Click from the selected plan key; most sheet printers take it as their
    ''' header data.
    ''' </summary>
    Private DataKeikakusyo1 As New cデータ_予防計画書_基本情報1
    ''' <summary>
    ''' Filled by List2MySelectList, newest plan number first; btnOK_Click refuses to print while it
    ''' is empty.
    ''' </summary>
    Private Keikakusyo1List() As cデータ_予防計画書_基本情報1
    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        With cmb利用者リスト
            .Items.Clear()
            ' Only non-null users flagged IsYuko are offered, each shown by name and keyed by
            ' PK_Key.
            For Each o As cCashRiyosya In mCashManager.mRiyosya
                If o IsNot Nothing Then
                    If o.IsYuko Then
                        .Items.Add(New cComboData(o.simei, o.PK_Key))
                    End If
                End If
            Next
            ' For Each gives no position, so intI counts items to find the index of the entry
            ' whose key equals the shared selected key.
            Dim intI As Integer = 0
            Dim IsSet As Boolean
            For Each o As cComboData In .Items
                With o
                    If .内部キー = mFirstCare_共通情報.Selected利用者Key Then
                        mFirstCare_共通情報.Selected利用者Key = .内部キー
                        ' Setting SelectedIndex raises cmb利用者リスト_SelectedIndexChanged, which also
                        ' rebuilds the plan list.
                        cmb利用者リスト.SelectedIndex = intI
                        IsSet = True
                        Exit For
                    End If
                End With
                intI = intI + 1
            Next
            ' With no match the combo is left blank, but the shared key is unchanged, so the next
            ' call still queries that user's plans.
            If Not IsSet Then
                .SelectedIndex = -1
            End If
        End With

        List2MySelectList()

        ' The outside-frame creation date defaults to today, in Japanese era format.
        txtWakugaiInsatuBi.TextBox1.Text = fc.d日付関係.和暦YMD(Now, False)
        chk署名_利用者.Checked = PropIni.計画書_予防_利用者同意欄印刷
        If PropIni.計画書_予防_支援計画フォント大 = True Then
            rbフォント大.Checked = True
        Else
            rbフォント小.Checked = True
        End If

        ' Copies 1 to 10; each item's internal key is the count that SetPropres stores.
        With cmbBusu
            .Text = ""
            .Items.Clear()
            For i As Integer = 1 To 10
                .Items.Add(New cComboData(i & "部", i))
            Next
            .SelectedIndex = 0
        End With


        ' Restores the saved support-plan layout, and any unknown value falls back to A3;
        ' InitPrintSettei later clears rbA3 again unless its own cases re-check it.
        Select Case PropRes.Dlg予防計画書_支援計画表_印刷形式
            Case tpPrintType.A4_三枚分割
                rbA4Triple.Checked = True
            Case tpPrintType.A4_二枚分割
                rbA4Double.Checked = True
            Case tpPrintType.A4_三枚_二枚_両立
                rbTwin.Checked = True
            Case tpPrintType.A3
                rbA3.Checked = True
            Case Else
                rbA3.Checked = True
        End Select

        ' Must follow the radio restore above, because it unchecks rbA3 and resets every sheet
        ' checkbox.
        InitPrintSettei()
        chk確認印.Checked = PropIni.予防支援計画表_確認印印刷しない
    End Sub

#Region "印刷設定表示処理"
    ''' <summary>
    ''' Everything is disabled first and then re-enabled per tab; for example, on the plan tab at
    ''' PageNo 3 only chkKeikaku4 and the layout group become usable.
    ''' </summary>
    Private Sub InitPrintSettei()
        With Me
            .cmb計画書1作成日.Enabled = False
            .cmb利用者リスト.Enabled = False
            .chkKeikaku1.Enabled = False
            .chkKeikaku2.Enabled = False
            .chkKeikaku3.Enabled = False
            .chkKeikaku4.Enabled = False
            .chkKeikaku5.Enabled = False
            .chkKeikaku6.Enabled = False
            ' The signature option is fixed to radioSyomei2 and both radios are locked, so the
            ' user cannot change the value SetPropres stores.
            .radioSyomei2.Checked = True
            .radioSyomei1.Enabled = False
            .radioSyomei2.Enabled = False

            .gb支援計画印刷形式.Enabled = False
            .rbA3.Checked = False
            Select Case Run.MinorNo
                ' From the plan list tab the newest plan is preselected, sheets 1 to 4 are
                ' checked, sheets 5 and 6 are off and the layout can be chosen.
                Case en.タブシート_番号.居宅サービス計画書_一覧
                    If cmb計画書1作成日.Items.Count > 0 Then
                        cmb計画書1作成日.SelectedIndex = 0
                    Else
                        cmb計画書1作成日.SelectedIndex = -1
                    End If
                    .cmb計画書1作成日.Enabled = True
                    .cmb利用者リスト.Enabled = True
                    .chkKeikaku1.Enabled = True
                    .chkKeikaku1.Checked = True
                    .chkKeikaku2.Enabled = True
                    .chkKeikaku2.Checked = True
                    .chkKeikaku3.Enabled = True
                    .chkKeikaku3.Checked = True
                    .chkKeikaku4.Enabled = True
                    .chkKeikaku4.Checked = True
                    .chkKeikaku5.Enabled = False
                    .chkKeikaku5.Checked = False
                    .chkKeikaku6.Enabled = False
                    .gb支援計画印刷形式.Enabled = True
                    .gb_A3.Enabled = True
                    If PropRes.Dlg予防計画書_支援計画表_印刷形式 = tpPrintType.A3 Then
                        rbA3.Checked = True
                    End If
                ' From the plan tab the plan index chosen there is kept, and PageNo 0 to 5 enables
                ' and checks only the matching chkKeikaku1 to chkKeikaku6.
                Case en.タブシート_番号.居宅サービス計画書_予防計画書
                    If cmb計画書1作成日.Items.Count > 0 Then
                        cmb計画書1作成日.SelectedIndex = m予防計画書SelectedIndex
                    End If
                    Select Case Run.PageNo
                        Case 0
                            .chkKeikaku1.Enabled = True
                            .chkKeikaku1.Checked = True
                        Case 1
                            .chkKeikaku2.Enabled = True
                            .chkKeikaku2.Checked = True
                        Case 2
                            .chkKeikaku3.Enabled = True
                            .chkKeikaku3.Checked = True
                        ' Page 3 is the only page that offers the layout choice and the saved
                        ' row-alignment option.
                        Case 3
                            .chkKeikaku4.Enabled = True
                            .chkKeikaku4.Checked = True
                            .gb支援計画印刷形式.Enabled = True

                            If PropRes.Dlg予防計画書_支援計画表_印刷形式 = tpPrintType.A3 Then
                                rbA3.Checked = True
                            End If
                            chk行整列.Checked = PropIni.予防支援計画表_A3行整列
                        Case 4
                            .chkKeikaku5.Enabled = True
                            .chkKeikaku5.Checked = True
                        Case 5
                            .chkKeikaku6.Enabled = True
                            .chkKeikaku6.Checked = True
                    End Select
            End Select
        End With

    End Sub
#End Region
    ''' <summary>
    ''' Writing the key back keeps the shared selection in step, so the plan list is requeried for
    ''' the new user; a null selection leaves the key as it was.
    ''' </summary>
    Private Sub cmb利用者リスト_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb利用者リスト.SelectedIndexChanged
        Dim o As cComboData = CType(cmb利用者リスト.SelectedItem, cComboData)
        If o IsNot Nothing Then
            mFirstCare_共通情報.Selected利用者Key = o.内部キー
        End If
        List2MySelectList()
    End Sub
    Private Sub List2MySelectList()
        ' Plans for the selected user, ordered by plan number descending, so index 0 is the
        ' newest.
        Keikakusyo1List = cデータ_基本.MakeList(Of cデータ_予防計画書_基本情報1)("T_サービス計画_予防_基本情報1", String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), "[計画書番号] desc", "")
        With cmb計画書1作成日
            .Text = ""
            .Items.Clear()
            For Each o As cデータ_予防計画書_基本情報1 In Keikakusyo1List
                .Items.Add(New cComboData(Format(o.計画書番号, "0#") & "　" & fc.d日付関係.和暦YMD(o.計画基準日, False), CStr(o.PK_計画_基準)))
            Next
            If .Items.Count <> 0 Then
                .SelectedIndex = 0
            End If
        End With
    End Sub


    ''' <summary>
    ''' Copies dialog values into PropRes for the print routines; it must run before pages are
    ''' built, because print枠外作成年月日 reads the creation date from there.
    ''' </summary>
    Private Sub SetPropres()
        With Me
            PropRes.印刷設定_居宅サービス計画_枠外作成年月日 = .txtWakugaiInsatuBi._My日付
            PropRes.DlgKeikakusyoPrtSyomei = .radioSyomei2.Checked
            ' The constructor selects the first copy count, so SelectedItem is set unless the user
            ' blanks the combo.
            PropRes.DlgPrintBusu = fc.ToInt(CType(.cmbBusu.SelectedItem, cComboData).内部キー, False)

        End With
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If mFirstCare_共通情報.Selected利用者Key = "" Then
            MsgBox("利用者が選択されていません。")
            Exit Sub
        End If
        If Keikakusyo1List.Length = 0 Then
            MsgBox("計画書(1)が選択されていません。")
            Exit Sub
        End If

        PropIni.計画書_予防_利用者同意欄印刷 = chk署名_利用者.Checked
        PropIni.予防支援計画表_確認印印刷しない = chk確認印.Checked

        ' The A3 options are saved only when opened on page 3; on other pages the row-alignment
        ' flag read at the A3 branch keeps its earlier saved value.
        If Run.PageNo = 3 Then
            PropIni.予防支援計画表_A3印刷 = rbA3.Checked
            PropIni.予防支援計画表_A3行整列 = chk行整列.Checked
        End If

        ' Select Case True picks the first checked radio; if none is checked, the saved layout
        ' stays unchanged.
        Dim CheckFlg As Boolean = True
        Select Case CheckFlg
            Case rbA4Triple.Checked
                PropRes.Dlg予防計画書_支援計画表_印刷形式 = tpPrintType.A4_三枚分割
            Case rbA4Double.Checked
                PropRes.Dlg予防計画書_支援計画表_印刷形式 = tpPrintType.A4_二枚分割
            Case rbTwin.Checked
                PropRes.Dlg予防計画書_支援計画表_印刷形式 = tpPrintType.A4_三枚_二枚_両立
            Case rbA3.Checked
                PropRes.Dlg予防計画書_支援計画表_印刷形式 = tpPrintType.A3
        End Select

        PropIni.計画書_予防_支援計画フォント大 = rbフォント大.Checked

        ' A fresh list of pages, where each inner list holds the cells of one page.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        SetPropres()

        Dim p As c印刷プレビュー
        ' IsA3 shifts the creation-date cell in print枠外作成年月日 and is reset once the preview has
        ' been shown.
        If rbA3.Checked Then
            m印刷処理.IsA3 = True
            p = New c印刷プレビュー(en.印刷_方向.よこ, "予防支援計画(A3)")
        Else
            ' Landscape when the weekly plan or the evaluation sheet is included, otherwise
            ' portrait.
            Dim v As Integer = If(chkKeikaku5.Checked = False AndAlso chkKeikaku6.Checked = False, 0, 1)
            p = New c印刷プレビュー(CType(IIf(v <> 0, en.印刷_方向.よこ, en.印刷_方向.たて), en.印刷_方向), "予防サービス計画書")
        End If


        Dim c別CD As cComboData = CType(cmb計画書1作成日.SelectedItem, cComboData)

        Dim DataKeikakusyo2 As New cデータ_予防計画書_基本情報2
        Dim Data予防チェックリスト As New cデータ_予防_基本チェックリスト
        Dim DataSiennkeikakuhyou As New cデータ_予防計画書_支援計画表
        Dim DataHihyouhyou As New cデータ_予防計画書_サービス評価表
        Dim DataWeekKeikakusyo As New cデータ_計画書_計画書3("T_サービス計画_予防_週間計画表01_基本", "T_サービス計画_予防_週間計画表02_スケジュール")
        ' Loaded first because the other sheets print its plan details in their headers.
        DataKeikakusyo1.LoadData("T_サービス計画_予防_基本情報1", String.Format("[PK_計画_基準] = '{0}'", c別CD.内部キー), "")

        With Me
            ' The A3 path prints only the support plan table and ignores the sheet checkboxes.
            If rbA3.Checked Then
                DataSiennkeikakuhyou.LoadData("T_サービス計画_予防_支援計画表01_基本", String.Format("[FK_計画_基準] = '{0}'", c別CD.内部キー), "")
                If PropIni.予防支援計画表_A3行整列 Then
                    DataSiennkeikakuhyou.PrintA3_各行を揃えて印刷(1, m印刷処理.PrintDataListOfList, DataKeikakusyo1)
                Else
                    DataSiennkeikakuhyou.PrintA3_通常(1, m印刷処理.PrintDataListOfList, DataKeikakusyo1)
                End If

            Else
                If .chkKeikaku1.Checked Then
                    DataKeikakusyo1.PrintKeikakusyo(1, m印刷処理.PrintDataListOfList)
                End If

                If .chkKeikaku2.Checked Then
                    DataKeikakusyo2.LoadData("T_サービス計画_予防_基本情報2", String.Format("[FK_計画_基準] = '{0}'", c別CD.内部キー), "")
                    DataKeikakusyo2.PrintKeikakusyo(1, m印刷処理.PrintDataListOfList, DataKeikakusyo1)
                End If
                If .chkKeikaku3.Checked Then
                    Data予防チェックリスト.LoadData("T_サービス計画_予防_基本チェックリスト", String.Format("[FK_計画_基準] = '{0}'", c別CD.内部キー), "")
                    Data予防チェックリスト.PrintKeikakusyo(1, m印刷処理.PrintDataListOfList, DataKeikakusyo1)
                End If

                If .chkKeikaku4.Checked Then
                    DataSiennkeikakuhyou.LoadData("T_サービス計画_予防_支援計画表01_基本", String.Format("[FK_計画_基準] = '{0}'", c別CD.内部キー), "")
                    Select Case PropRes.Dlg予防計画書_支援計画表_印刷形式
                        Case tpPrintType.A4_三枚分割
                            DataSiennkeikakuhyou.PrintA4_三枚分割(1, m印刷処理.PrintDataListOfList, DataKeikakusyo1)
                        Case tpPrintType.A4_二枚分割
                            DataSiennkeikakuhyou.PrintA4_二枚分割(1, m印刷処理.PrintDataListOfList, DataKeikakusyo1)
                        ' The combined layout appends the three-way split pages followed by the
                        ' two-way split pages.
                        Case tpPrintType.A4_三枚_二枚_両立
                            DataSiennkeikakuhyou.PrintA4_三枚分割(1, m印刷処理.PrintDataListOfList, DataKeikakusyo1)
                            DataSiennkeikakuhyou.PrintA4_二枚分割(1, m印刷処理.PrintDataListOfList, DataKeikakusyo1)
                    End Select
                End If

                If .chkKeikaku5.Checked Then
                    ' The weekly plan is keyed by the loaded plan's PK_計画_基準, and the non-weekly
                    ' services text is then read by a separate query and decoded before printing.
                    DataWeekKeikakusyo.LoadData("", String.Format("[FK_計画_基準] = '{0}'", DataKeikakusyo1.PK_計画_基準), "")
                    With fc.AdoObj_Seq
                        .GetRs(String.Format("Select [週単位以外のサービス] From [{0}] {1} [FK_計画_基準] = '{2}'", "T_サービス計画_予防_週間計画表01_基本", mAdo.AdoMakeSqlWhere("", False), DataKeikakusyo1.PK_計画_基準))
                        DataWeekKeikakusyo.週単位以外のサービス = fc.s文字関係.DecodeChar(.GetString("週単位以外のサービス"), True)
                    End With
                    Dim O As cCashJigyosyo
                    ' The office record is looked up by the plan's 包括_名称 value and supplies the
                    ' care plan office name for the weekly sheet.
                    O = mCashManager.Get_サービス事業所情報_PK_Key(DataKeikakusyo1.包括_名称)

                    DataWeekKeikakusyo.Print週間計画書(DataKeikakusyo1.利用者氏名, DataKeikakusyo1.利用者性別, DataKeikakusyo1.計画基準日, DataKeikakusyo1.計画書番号, O.GetKobetuMeisyo(PrintMeisyo_create種別.ケアプラン_事業者名), m印刷処理.PrintDataListOfList)
                End If

                If .chkKeikaku6.Checked Then
                    DataHihyouhyou.LoadData("T_サービス計画_予防_サービス評価表01_基本", String.Format("[FK_計画_基準] = '{0}'", c別CD.内部キー), "")
                    DataHihyouhyou.PrintKeikakusyo(1, m印刷処理.PrintDataListOfList, DataKeikakusyo1)
                End If

            End If

        End With

        ' Every page, whichever sheet produced it, gets the creation-date cell.
        For Each PList As List(Of c印刷_Cell) In m印刷処理.PrintDataListOfList
            print枠外作成年月日(PList, m印刷処理.PrintableSize.Width)
        Next

        p.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
        m印刷処理.IsA3 = False
        Me.Close()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

#Region "各種印刷"
    ''' <summary>
    ''' Adds the cell only when a date is set; it is 570 wide and right-aligned at the top, so a
    ''' printable width of 1100 gives left 530, or 330 on A3 after the extra 200 shift.
    ''' </summary>
    Private Sub print枠外作成年月日(ByVal pdList As List(Of c印刷_Cell), ByVal printwidth As Integer)
        Dim pd As New c印刷_Cell
        If Not mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
            pd = New c印刷_Cell
            pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .FontBold = False
                .Text1 = "作成年月日" & "　" & fc.d日付関係.__和暦YMD_MyDate内部用(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, "")
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

                .width = 570
                .left = printwidth - .width
                If m印刷処理.IsA3 Then
                    .left -= 200
                End If
                .top = 0
                .height = 35
            End With
        End If

    End Sub
#End Region

    Private Sub chkA3Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The font-size group is disabled only for the three-way split, and the A3 group is usable
    ''' only while A3 is checked.
    ''' </summary>
    Private Sub rbA4Triple_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbA4Triple.CheckedChanged

        gbFontSize.Enabled = False

        gb_A3.Enabled = rbA3.Checked
        gb印刷対象.Enabled = True
    End Sub

    Private Sub rbA4Double_CheckedChanged(sender As Object, e As EventArgs) Handles rbA4Double.CheckedChanged
        gbFontSize.Enabled = True

        gb_A3.Enabled = rbA3.Checked
        gb印刷対象.Enabled = True
    End Sub

    Private Sub rbTwin_CheckedChanged(sender As Object, e As EventArgs) Handles rbTwin.CheckedChanged
        gbFontSize.Enabled = True
        gb_A3.Enabled = rbA3.Checked
        gb印刷対象.Enabled = True
    End Sub

    ''' <summary>
    ''' On the plan list tab, choosing A3 disables sheet selection, matching the A3 print path,
    ''' which ignores those checkboxes.
    ''' </summary>
    Private Sub rbA3_CheckedChanged(sender As Object, e As EventArgs) Handles rbA3.CheckedChanged
        gbFontSize.Enabled = True
        gb_A3.Enabled = rbA3.Checked
        If Run.MinorNo = en.タブシート_番号.居宅サービス計画書_一覧 Then
            gb印刷対象.Enabled = Not rbA3.Checked
        End If
    End Sub
End Class
