''' <summary>
''' A dialog that lists every detail row of one person in a combo box and, for the chosen row, shows
''' that row's units, unit price, cost and public-expense amounts in many labels. The constructor
''' stores the caller's lists and a clamped start index. Load fills the combo, and setting its
''' SelectedIndex raises SelectedIndexChanged, which runs dispBepyo. dispBepyo filters 公費リスト by the
''' row's service type into サービス種類別公費リスト, which stays readable on the form after each redraw.
''' </summary>
Public Class dlg公費確認

    Public 別表リスト As List(Of c請求_基本)     ' 該当者の全明細
    Public 公費リスト As List(Of c請求_公費情報)
    Public SelectIndex As Integer               ' 該当ユーザーの対象明細行

    ''' <summary>
    ''' Rebuilt on every selection, so it always reflects the row shown last.
    ''' </summary>
    Public サービス種類別公費リスト As List(Of c請求_公費情報)  ' サービス種類の一致する公費情報のリスト

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub d公費確認_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim axitem As cComboData
        Dim ldx As Integer
        Dim kbn As c請求_基本
        cmb別表行.Items.Clear()
        cmb別表行.BeginUpdate()
        ldx = 0
        For Each kbn In 別表リスト
            ' Item text is the list position, the service type and the name, e.g. position 3 gives
            ' "3:(type)name"; the value is that same position, so combo index equals index into
            ' 別表リスト.
            axitem = New cComboData(Format(ldx, "#0") & ":(" & kbn.サービス種類 & ")" & kbn.サービス名称, ldx)
            cmb別表行.Items.Add(axitem)
            ldx += 1
        Next
        cmb別表行.EndUpdate()
        ' An empty list leaves nothing to select, so setting SelectedIndex is skipped and no
        ' labels are filled.
        If 別表リスト.Count > 0 Then
            cmb別表行.SelectedIndex = SelectIndex
        End If

    End Sub

    Public Sub New(ByRef i別表リスト As List(Of c請求_基本), ByRef i公費リスト As List(Of c請求_公費情報), ByVal iSelIndex As Integer)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        別表リスト = i別表リスト
        公費リスト = i公費リスト
        ' An index at or past the end falls back to row 0, e.g. Count 3 with iSelIndex 5 gives 0.
        If iSelIndex < i別表リスト.Count Then
            SelectIndex = iSelIndex
        Else
            SelectIndex = 0
        End If

    End Sub

#Region "当面のテスト用表示"

    Private Sub dispBepyo()

        ' Every label is blanked first so values from the previously selected row do not linger
        ' where later branches skip a label.
        lbl_合計単位数.Text = ""
        lbl_単位数単価.Text = ""
        lbl_総費用額.Text = ""
        lbl_利用者負担額の全額自費分.Text = ""
        lbl_10Percent.Text = ""
        lbl_公費1法別番号.Text = ""
        lbl_公費2法別番号.Text = ""
        lbl_公費1給付率.Text = ""
        lbl_公費2給付率.Text = ""
        lbl_公費1本人負担.Text = ""
        lbl_公費2本人負担.Text = ""
        lbl_公費1請求額.Text = ""
        lbl_公費2請求額.Text = ""
        lbl_公費1_b1_c1単位数.Text = ""
        lbl_公費2_c2単位数.Text = ""
        lbl_公費2単位数.Text = ""
        lbl_公費1_b1_c1単価.Text = ""
        lbl_公費2単価.Text = ""
        lbl_公費1_b1_c1割合.Text = ""
        lbl_公費2割合.Text = ""
        lbl_公費2_c2割合.Text = ""
        lbl_公費1_b1_c1計算請求額.Text = ""
        lbl_公費2計算請求額.Text = ""
        lbl_公費2_c2計算請求額.Text = ""
        lbl_給付率.Text = ""
        lbl_a.Text = ""
        lbl_b1_c1.Text = ""
        lbl_c2.Text = ""
        lbl_d2.Text = ""
        lbl_c2_d2.Text = ""
        lbl_b3_e3.Text = ""
        lbl明細_単位数.Text = ""
        lbl明細_回数.Text = ""
        lbl明細_合計単位数.Text = ""

        Dim kbn As c請求_基本
        Dim idx As Integer = cmb別表行.SelectedIndex

        ' -1 means nothing is selected; the labels then stay blank.
        If idx < 0 Then
        Else
            Dim i件数1 As Integer = 0
            Dim i件数2 As Integer = 0
            Dim axse As Integer

            ' kbn = 選択された別表のデータエンティティ
            kbn = 別表リスト(idx)
            With kbn
                ' The service type as an integer indexes 公費対象_サービス種類リスト of each public-expense
                ' entry.
                axse = fc.ToInt(.サービス種類, False)   ' axse = サービス種類

                ' 公費毎の請求額・本人負担額を、サービス種類の一致する公費の順に保存する
                Dim sub_kourec() As Integer = {0, 0, 0}
                ' zz is the position in 公費リスト and axcnt the position among matches, so amounts are
                ' read by full-list position and stored compacted; if only entries 1 and 2 match,
                ' sub_kourec(0)=公費請求額(1) and sub_kourec(1)=公費請求額(2).
                Dim sub_imp() As Integer = {0, 0, 0}
                Dim axcnt As Integer = 0
                Dim zz As Integer = 0

                Dim axentity As c請求_公費情報

                サービス種類別公費リスト = New List(Of c請求_公費情報)
                For Each axentity In 公費リスト
                    If axentity.公費対象_サービス種類リスト(axse) Then
                        サービス種類別公費リスト.Add(axentity)
                        sub_kourec(axcnt) = .公費請求額(zz)
                        sub_imp(axcnt) = .公費本人負担額(zz)
                        axcnt += 1
                    End If
                    zz += 1
                Next

                lbl明細_単位数.Text = Format(.サービス単位数, "#,###")
                lbl明細_回数.Text = Format(.公費含む回数(0), "##")
                ' Total units are count times units, e.g. 5 × 300 gives "1,500".
                lbl明細_合計単位数.Text = Format(.公費含む回数(0) * .サービス単位数, "#,###,###")

                ' サービス欄
                ' lbl_合計単位数 = 公費含む 区分支給限度基準内単位数  + 公費含む区分支給限度対象外_単位数  (単位）
                lbl_合計単位数.Text = Format(.公費含む区分支給限度基準内単位数(0) + kbn.公費含む区分支給限度対象外_単位数(0), "###,##0") & "単位"

                ' lbl_単位数 単価  （円）
                lbl_単位数単価.Text = Format(.単位数単価 / 100, "#.00") & "円"
                lbl_公費1_b1_c1単価.Text = lbl_単位数単価.Text
                lbl_公費2_c2単価.Text = lbl_単位数単価.Text
                lbl_公費2単価.Text = lbl_単位数単価.Text

                ' lbl_総費用額         費用総額          （円）
                lbl_総費用額.Text = Format(.費用総額, "#,###,##0") & "円"

                ' 公費関連
                ' 公費１（第一公費） 法別 給付率 本人 請求額
                ' 公費２（第二公費） 法別 給付率 本人 請求額
                If サービス種類別公費リスト.Count > 0 And サービス種類別公費リスト.Count <= 2 Then

                    ' *** 第一公費項目 ***
                    lbl_公費1法別番号.Text = サービス種類別公費リスト(0).制度
                    lbl_公費1給付率.Text = サービス種類別公費リスト(0).公費の給付率 & "%"

                    i件数1 = .公費計算用_データ.第一公費のみの対象単位数 _
                                + .公費計算用_データ.第一と第二公費の対象単位数
                    lbl_公費1_b1_c1単位数.Text = Format(i件数1, "#,##0") & "単位"
                    lbl_公費1_b1_c1割合.Text = .公費計算用_データ.第一公費割合 & "%"
                    i件数2 = Fix(i件数1 * .単位数単価 / 100)
                    ' Amount is units times price truncated, then times the gap between public and
                    ' insurance rates, truncated; e.g. 1000 units at 1000 gives 10000, then rates
                    ' 100 and 90 give 1000円.
                    i件数2 = Fix(i件数2 * (サービス種類別公費リスト(0).公費の給付率 - .保険給付率) / 100)
                    lbl_公費1_b1_c1計算請求額.Text = Format(i件数2, "#,##0") & "円"

                End If

                ' Second public-expense labels are filled only when exactly two entries match.
                If サービス種類別公費リスト.Count = 2 Then

                    lbl_公費2法別番号.Text = サービス種類別公費リスト(1).制度
                    lbl_公費2給付率.Text = サービス種類別公費リスト(1).公費の給付率 & "%"

                    '   第二公費の表示
                    i件数1 = .公費計算用_データ.第一と第二公費の対象単位数
                    lbl_公費2_c2単位数.Text = Format(i件数1, "#,##0") & "単位"
                    lbl_公費2_c2割合.Text = .公費計算用_データ.第一と第二混合公費割合 & "%"
                    i件数2 = Fix(i件数1 * .単位数単価 / 100)
                    ' Same two truncating steps as the first section, using the combined ratio for
                    ' units covered by both.
                    i件数2 = Fix(i件数2 * .公費計算用_データ.第一と第二混合公費割合 / 100)
                    lbl_公費2_c2計算請求額.Text = Format(i件数2, "#,##0") & "円"

                    '   第二公費計算  公費２はc2単独もアリ
                    i件数1 = .公費計算用_データ.第二公費のみの対象単位数
                    lbl_公費2単位数.Text = Format(i件数1, "#,##0") & "単位"
                    lbl_公費2割合.Text = .公費計算用_データ.第二公費割合 & "%"
                    i件数2 = Fix(i件数1 * .単位数単価 / 100)
                    ' Units covered by the second public expense alone are priced the same way
                    ' with its own ratio.
                    i件数2 = Fix(i件数2 * .公費計算用_データ.第二公費割合 / 100)
                    lbl_公費2計算請求額.Text = Format(i件数2, "#,##0") & "円"

                End If

                ' Unfilled slots stay 0, so these labels show "0円" when fewer entries matched.
                lbl_公費1本人負担.Text = Format(sub_imp(0), "#,###,##0") & "円"
                lbl_公費2本人負担.Text = Format(sub_imp(1), "#,###,##0") & "円"

                lbl_給付率.Text = .保険給付率 & "%"

                lbl_a.Text = Format(.保険給付額, "###,##0") & "円"
                ' Shows total cost minus the insurance benefit, e.g. 10000 − 9000 gives "1,000円".
                lbl_10Percent.Text = Format(.費用総額 - .保険給付額, "###,##0") & "円"

                ' These amounts are the stored results in 公費計算用_データ, shown beside the figures
                ' recomputed above.
                lbl_b1_c1.Text = Format(.公費計算用_データ.第一公費請求額, "###,##0") & "円"
                lbl_c2.Text = Format(.公費計算用_データ.第一と第二公費請求額_併用分, "###,##0") & "円"
                lbl_d2.Text = Format(.公費計算用_データ.第二公費請求額_保険併用分, "###,##0") & "円"
                lbl_c2_d2.Text = Format(.公費計算用_データ.第二公費請求額, "###,##0") & "円"
                lbl_b3_e3.Text = Format(.利用者負担額_保険対象分, "###,##0") & "円"
                lbl_利用者負担額の全額自費分.Text = Format(.利用者負担額_全額自費分, "###,##0") & "円"

                lbl_公費1請求額.Text = Format(sub_kourec(0), "###,##0") & "円"
                lbl_公費2請求額.Text = Format(sub_kourec(1), "###,##0") & "円"
            End With
        End If

    End Sub

    ''' <summary>
    ''' Runs on each selection change, including the one set during Load.
    ''' </summary>
    Private Sub cmb別表行_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb別表行.SelectedIndexChanged

        ' 表示の初期化

        dispBepyo()

    End Sub
#End Region


End Class
