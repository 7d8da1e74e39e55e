' A print dialog for home-care management plan records: the user picks a target month, a patient
' or all patients, the print date, the number of copies and which documents to include, and the
' dialog then opens a print preview. The constructor fills the combos, and picking a month in
' cmb対象年月 loads mViewList from the plan table and rebuilds the patient combo. OK relies on that
' list, filters it by the chosen patient key, and stores the print settings in PropRes and
' PropIni. It then resets m印刷処理.PrintDataListOfList, has each record print into it, and shows the
' preview.
Option Strict Off
Option Explicit On
Imports TelmeVik.fc

Public Class dlg居宅療養管理指導計画書_病院診療所向け_印刷

    Public Sub New()
        InitializeComponent()
        Dim i As Integer
        Dim S As String

        Abstract画面_居宅療養管理指導計画書_薬剤師.make基準年月コンボ(cmb対象年月, DateTime.MinValue)
        For Each m As cComboData In cmb対象年月.Items
            ' Characters 1–4 and 6–7 of the key are joined, so a key shaped "YYYY/MM…" becomes
            ' "YYYYMM" for comparison; selecting the item fires the month handler below.
            S = Mid(m.内部キー, 1, 4) & Mid(m.内部キー, 6, 2)
            If S = Abstract画面_居宅療養管理指導計画書_薬剤師.mSelected対象年月 Then
                cmb対象年月.SelectedItem = m
            End If
        Next

        date印刷日._My日付 = Now()

        With cmb印刷部数
            .Text = ""
            .Items.Clear()
            ' Items are labelled "1部" to "10部" with keys "1" to "10", so index 0 means one copy.
            For i = 1 To 10
                .Items.Add(New cComboData(i & "部", CStr(i)))
            Next
            .SelectedIndex = 0
        End With

        ' Only page numbers 6 and 7 preset the document checkboxes; other pages keep the designer
        ' defaults.
        Select Case Run.PageNo

            Case 6 ' 在宅医療計画書
                chk在宅医療計画書.Checked = True
                chk診療情報提供書.Checked = False
            Case 7
                chk在宅医療計画書.Checked = False
                chk診療情報提供書.Checked = True
        End Select
        ' OK stores this setting as "1" or "", so any non-empty value restores the checked state.
        If PropIni.計画書_療養管理指導_控印刷 <> "" Then
            chk控印刷.Checked = True
        End If
    End Sub

    Private Sub cmb対象年月_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmb対象年月.SelectedValueChanged
        'コンボで選択している期の文字があっている居宅療養管理指導計画書一覧を作成
        Dim XXXsel As String
        Dim date対象年月 As DateTime
        XXXsel = CType(cmb対象年月.SelectedItem, cComboData).内部キー
        date対象年月 = CDate(XXXsel)
        Dim strWhere As String = String.Format("[対象年月] = '{0}'", d日付関係.西暦YM_Int(date対象年月))
        mViewList = cデータ_基本.MakeList(Of cデータ_療養管理_在宅医療計画書)("T_サービス計画_療養管理_病院_在宅医療計画書",
                                        strWhere, "[患者氏名]", "")

        With cmb利用者
            .Items.Clear()
            ' When the month has no plans, the patient combo stays empty and OK stops with its "no
            ' patient selected" message.
            If mViewList.Length <> 0 Then
                ' An empty key stands for all patients, which OK checks for.
                .Items.Add(New cComboData("(すべての利用者)", ""))
                For Each m As cデータ_療養管理_在宅医療計画書 In mViewList
                    .Items.Add(New cComboData(s文字関係.To文字列_半角文字数桁固定(mCashManager.Get利用者情報(m.FK_利用者).simei, 18, True), m.FK_利用者))
                Next
                For Each mm As cComboData In .Items
                    ' Reselects the patient chosen elsewhere, if that patient has a plan this
                    ' month.
                    If mm.内部キー = mFirstCare_共通情報.Selected利用者Key Then
                        .SelectedItem = mm
                    End If
                Next
            Else
                Exit Sub
            End If

        End With

    End Sub

    Private mViewList() As cデータ_療養管理_在宅医療計画書

    Private Sub cmb利用者_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmb利用者.SelectedValueChanged

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If Me.chk控印刷.Checked Then
            PropIni.計画書_療養管理指導_控印刷 = "1"
        Else
            PropIni.計画書_療養管理指導_控印刷 = ""
        End If
        Dim i As Integer = 0
        Dim list印刷選択List As New List(Of cデータ_療養管理_在宅医療計画書)
        If Me.cmb利用者.SelectedItem Is Nothing Then
            MsgBox("利用者が選択されていません")
            Exit Sub
        Else

            If CType(Me.cmb利用者.SelectedItem, cComboData).内部キー = "" Then
                For Each m As cデータ_療養管理_在宅医療計画書 In mViewList
                    list印刷選択List.Add(m)
                Next
            Else
                For Each m As cデータ_療養管理_在宅医療計画書 In mViewList
                    If m.FK_利用者 = CType(Me.cmb利用者.SelectedItem, cComboData).内部キー Then
                        list印刷選択List.Add(m)
                    End If
                Next
            End If
            ' The combo key is the copy count itself, e.g. "3" gives 3.
            PropRes.DlgPrintBusu = CType(Me.cmb印刷部数.SelectedItem, cComboData).内部キー.ToInt(False)
            PropRes.印刷設定_居宅サービス計画_枠外作成年月日 = Me.date印刷日._My日付

            Dim Print = New c印刷プレビュー(en.印刷_方向.たて, "提供サービス計画書")

            Dim printWidth As Integer = m印刷処理.PrintableSize.Width

            ' A new list means the preview covers only this run's output, pages 0 to Count−1.
            m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
            For Each r As cデータ_療養管理_在宅医療計画書 In list印刷選択List
                Dim strWhere As String = String.Format("[PK_計画基準] = '{0}'", r.PK_計画基準)
                If Me.chk日常生活自立度説明書.Checked Then
                    r.Print説明書(printWidth)
                End If

                If Me.chk在宅医療計画書.Checked Then
                    r.Is事業所控 = False
                    r.PrintKeikakusyo(printWidth)
                    ' The customer copy is printed first, then the office copy with Is事業所控 set.
                    If PropIni.計画書_療養管理指導_控印刷 <> "" Then
                        r.Is事業所控 = True
                        r.PrintKeikakusyo(printWidth)
                    End If
                End If


                If Me.chk診療情報提供書.Checked Then
                    Dim r診療情報提供書 As New cデータ_療養管理_支援向け診療情報提供書
                    ' The referral document is loaded by the same PK_計画基準 as the current plan.
                    r診療情報提供書.LoadData("", strWhere, "")
                    r診療情報提供書.PrintKeikakusyo(printWidth)
                End If

            Next
            Print.Show(0, m印刷処理.PrintDataListOfList.Count - 1)

        End If
        Me.Close()
    End Sub

End Class
