' Options dialog shown before a new record is created. The constructor takes the count of existing
' records and, depending on Run.MinorNo and Run.PageNo, hides or moves controls and fills cmb計画作成日
' from a MakeList query or a fixed list. OK_Button_Click validates the choices, then copies the
' creation date, the row picked in the combo and the combo text into public fields. The caller
' constructs the dialog, shows it, and reads those fields only when DialogResult is OK.
Imports TelmeVik.mAdo
Imports TelmeVik.fc.d日付関係
Imports TelmeVik.cデータ_基本
Imports TelmeVik.cデータ_計画書_計画書1
Imports TelmeVik.cデータ_日常業務_日誌_基本

Public Class d島村_新規作成_基本Dlg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Result fields, filled by OK_Button_Click for the caller to read after the dialog closes.
    ''' </summary>
    Public 新規作成日 As Date

    Public 新規_計画書1データ As cデータ_計画書_計画書1
    Public 新規サービス種類 As String
    Public 新規ひな型 As cデータ_日常業務_日誌_基本

    ''' <summary>
    ''' Set by the caller before showing the dialog; together with chk福祉用具様式 it blocks the copy
    ''' option in OK_Button_Click.
    ''' </summary>
    Public is福祉用具SecondEdition As Boolean = False

    ''' <summary>
    ''' Rows are kept in the same order they were added to cmb計画作成日, so the combo's SelectedIndex
    ''' picks the matching row.
    ''' </summary>
    Private mK1List As cデータ_計画書_計画書1()
    Private mHinagataList As cデータ_日常業務_日誌_基本()
    ''' <summary>
    ''' A zero count disables RadioButton2 and makes OK reject the copy option.
    ''' </summary>
    Private mDataCount As Integer = 0

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click

        ' Returning without setting DialogResult keeps the dialog open so the user can change the
        ' choice.
        If RadioButton2.Checked And mDataCount = 0 Then
            MsgBox("複写するデータが存在しません。")
            Return
        End If
        If is福祉用具SecondEdition AndAlso chk福祉用具様式.Checked AndAlso RadioButton2.Checked Then
            MsgBox("平成26年度版新様式データを旧様式に複写できません。")
            Return
        End If

        ' OK is set first; the template check below can still switch it back to Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        新規作成日 = Date作成日._My日付
        ' mK1List is filled only on the 居宅計画書 tab when PageNo is nonzero; on other tabs 新規_計画書1データ
        ' is left unchanged.
        If mK1List IsNot Nothing Then
            新規_計画書1データ = mK1List(cmb計画作成日.SelectedIndex)
        Else
            '基本計画書からは作成出来ません
        End If
        新規サービス種類 = cmb計画作成日.Text

        If Run.MinorNo = en.タブシート_番号.日常業務_業務日誌 Or Run.MinorNo = en.タブシート_番号.日常業務_提供_業務日誌 Or Run.MinorNo = en.タブシート_番号.フロント業務_業務日誌 Then
            ' Only mode 1 requires a template; the other modes skip this check.
            If m日誌作成モード = 1 Then
                If mHinagataList IsNot Nothing AndAlso mHinagataList.Length > 0 Then
                    新規ひな型 = mHinagataList(cmb計画作成日.SelectedIndex)
                Else
                    MsgBox("ひな型を選択してください。")
                    ' Setting Cancel on a modal form closes it, so the caller sees a cancelled
                    ' dialog.
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                    Return
                End If
            End If
        End If

        ' A shared module flag written on every accepted OK, whatever tab is active.
        mBrivariaModule.Is予防サービス評価表を複写しない = chkサービス評価表.Checked

        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Public Sub New(DataCount As Integer)
        mDataCount = DataCount

        Me.InitializeComponent()

        Me.RadioButton2.Enabled = mDataCount > 0
        Me.Date作成日._My日付 = Now
        Dim title As String = ""

        chkサービス評価表.Visible = False

        ' Set from RadioButton2 at construction; RadioButton_Click keeps it in step afterwards.
        chkサービス評価表.Enabled = Me.RadioButton2.Checked

        Select Case Run.MinorNo

            Case en.タブシート_番号.居宅サービス計画書_居宅計画書

                ' PageNo is used as a Boolean here, so any nonzero page takes this branch.
                If Run.PageNo Then

                    Me.gb作成日.Visible = False

                    ' Loads the selected user's 計画書1 rows with the highest 計画書番号 first, so index 0
                    ' is the newest.
                    mK1List = MakeList(Of cデータ_計画書_計画書1)("T_サービス計画_居宅_計画書1", String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), "Order By [計画書番号] desc", "")
                    With Me.cmb計画作成日
                        Dim txt As String
                        .Text = ""
                        .Items.Clear()
                        For Each k1 As cデータ_計画書_計画書1 In mK1List
                            txt = ""
                            ' Adds a prefix only when the 小規模多機能 edition is authenticated: "小："
                            ' for such plans, changed to "複：" under the 複合型 edition, and four
                            ' spaces for other plans.
                            If fc.Is小規模多機能版_認証済み Then
                                If k1.Is小規模多機能計画 Then
                                    txt = "小："
                                    If fc.Is複合型サービス版_認証済み Then txt = Replace(txt, "小", "複")
                                Else
                                    txt = Space(4)
                                End If
                            End If
                            ' The display text is the zero-padded number (3 becomes "03"), an
                            ' ideographic space and the 和暦 date; the stored value is FK_計画_基準.
                            .Items.Add(New cComboData(txt + Format(Null2Int(k1.計画書番号), "0#") + ChrW(12288) + fc.d日付関係.和暦YMD(k1.S計画変更日, False), k1.FK_計画_基準))
                        Next
                        If .Items.Count > 0 Then
                            .SelectedIndex = 0
                        End If
                    End With
                    Me.gbリスト.Text = "対応する計画書(1)を選択"
                    ' Moves the list group 25 pixels down.
                    Me.gbリスト.Top = Me.gbリスト.Top + 25
                    Select Case Run.PageNo
                        Case 3
                            title = "担当者会議"
                        Case 4
                            title = "照会内容"
                        Case 5
                            title = "モニタリング＆評価"
                    End Select
                Else

                    title = "居宅サービス計画書"
                    Me.gbリスト.Visible = False
                    Me.cmb計画作成日.Visible = False
                    Me.gb作成日.Top = Me.gb作成日.Top - 30

                End If

            Case en.タブシート_番号.居宅サービス計画書_サービス利用申込み

                title = "サービス利用申込み"
                Me.gbリスト.Text = "サービス種類"
                With Me.cmb計画作成日
                    .Items.Clear()
                    ' Plain strings with no key; OK reads the chosen text through cmb計画作成日.Text.
                    .Items.Add("11.訪問介護")
                    .Items.Add("12.訪問入浴介護")
                    .Items.Add("13.訪問看護")
                    .Items.Add("14.訪問リハビリ")
                    .Items.Add("15.通所介護")
                    .Items.Add("16.通所リハビリ")
                    .Items.Add("17.福祉用具貸与")
                    .Items.Add("21.短期入所・療養")
                    .SelectedIndex = 0
                End With

            Case en.タブシート_番号.日常業務_業務日誌, en.タブシート_番号.日常業務_提供_業務日誌, en.タブシート_番号.フロント業務_業務日誌

                If m日誌作成モード = 1 Then
                    title = "業務日誌"
                    Me.gb作成日.Visible = True
                Else
                    If m日誌作成モード = 2 Then
                        title = "業務日誌　ひな形作成"
                        Me.gb作成日.Visible = False
                    Else
                        'm日誌作成モード = 3 ユニット日誌
                    End If
                End If
                If mIs日誌_ひな型作成モード Then
                    Me.gbリスト.Visible = False
                Else
                    Me.gbリスト.Text = "ひな型選択"
                End If

                ' Templates are rows with a null 職員コード, highest ひな型番号 first, kept in step with the
                ' combo items added below.
                mHinagataList = MakeList(Of cデータ_日常業務_日誌_基本)("T_日常業務_業務日誌_基本", "[職員コード] is null", "[ひな型番号] desc", "")

                With Me.cmb計画作成日
                    .Items.Clear()
                    For Each k1 In mHinagataList
                        .Items.Add(New cComboData(k1.ひな型名, k1.ひな型番号))
                    Next
                    If mHinagataList.Length > 0 Then .SelectedIndex = 0
                End With

            Case en.タブシート_番号.提供サービス計画書_療養指導
                Me.gbリスト.Visible = False
                Me.gb作成日.Top = Me.gb作成日.Top - 30
                Me.gb作成日.Visible = False
                ' On this tab the copy option copies the previous month's content.
                Me.RadioButton2.Text = "前月の内容を複写します"

            Case Else

                Me.gbリスト.Visible = False
                Me.cmb計画作成日.Visible = False
                Me.gb作成日.Top = Me.gb作成日.Top - 30

                Select Case Run.MinorNo
                    Case en.タブシート_番号.アセスメント_簡易
                        title = "簡易アセスメント"
                    Case en.タブシート_番号.アセスメント_ガイドライン
                        title = "居宅サービス計画ガイドライン"
                    Case en.タブシート_番号.居宅サービス計画書_基本調査
                        title = "基本調査票"
                End Select
                If Run.MinorNo = en.タブシート_番号.居宅サービス計画書_予防計画書 Then
                    chkサービス評価表.Visible = True
                    chkサービス評価表.Checked = True
                End If

                If Run.MinorNo = en.タブシート_番号.提供サービス計画書_福祉用具 Then
                    Me.chk福祉用具様式.Enabled = True
                    Me.chk福祉用具様式.Visible = True
                    Me.lbl平成24年度版の旧様式で作成する.Visible = True
                    ' Enlarges the form to show the format checkbox and its label, and moves the
                    ' button panel down to match.
                    Me.Size = New Size(430, 250)
                    Me.TableLayoutPanel1.Location = New Point(224, 191)
                End If

        End Select

        ' Tabs not matched above leave title empty, so only the suffix is shown.
        Me.gbタイトル.Text = title + "  新規作成時のオプション"

    End Sub

    Private Sub RadioButton_Click(sender As System.Object, e As System.EventArgs) Handles RadioButton2.Click, RadioButton1.Click
        ' The list is usable only with RadioButton1, except on pages 3 to 5 of the 居宅計画書 tab,
        ' where it stays enabled.
        Me.gbリスト.Enabled = Me.RadioButton1.Checked
        Me.chkサービス評価表.Enabled = Me.RadioButton2.Checked
        Select Case Run.MinorNo
            Case en.タブシート_番号.居宅サービス計画書_居宅計画書
                Select Case Run.PageNo
                    Case 3, 4, 5
                        Me.gbリスト.Enabled = True
                End Select
        End Select

    End Sub

End Class
