''' <summary>
''' A dialog that shows how the in-home care support fee tier is worked out for a month, using
''' values read from its public Shared fields. On load, calc支援費 fills the labels with user counts,
''' the number of benefit-management cases and the staffing hours. It gets the average caseload and
''' the fee tier from c統計情報, both with and without users marked as pending. OK asks for confirmation
''' and returns DialogResult.OK, and Button1 returns Cancel.
''' </summary>
Public Class dlg_居宅介護支援_支援費自動計算
    Inherits System.Windows.Forms.Form

    Public Shared 対象年月 As Date

    Public Shared 利用者数_居宅_申請中 As Integer
    Public Shared 利用者数_居宅_申請済み As Integer
    Public Shared 利用者数_予防_申請中 As Integer
    Public Shared 利用者数_予防_申請済み As Integer
    Public Shared 勤務時間延べ時間数 As Double 'このフォームで参照しているが、計算はしていない
    Public Shared 常勤換算値_現在値 As Double

    '未適用支援員等を確認するため追加_2015.12.17
    Public Shared 職員_設定済み_人数 As Integer
    Public Shared 職員_未設定_人数 As Integer

    ''' <summary>
    ''' These three values and the three tier headcounts below are shown as they are, in the
    ''' "applied" labels. They are not recalculated here.
    ''' </summary>
    Public Shared 勤務_延べ時間数 As Double
    Public Shared 給付管理平均_件数 As Double
    Public Shared 給付管理_延べ件数 As Double
    Public Shared 自動計算後の支援費Ⅰ_人数 As Integer
    Public Shared 自動計算後の支援費Ⅱ_人数 As Integer
    Public Shared 自動計算後の支援費Ⅲ_人数 As Integer


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Answering No leaves the dialog open and leaves DialogResult unchanged.
        If MsgBox("自動計算値で、居宅介護支援費を設定します。よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub dlg自社_居宅介護支援_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The same weekly full-time hours value decides at the range check in calc支援費 whether
        ' anything beyond the blank labels is shown.
        lbl常勤勤務時間数.Text = PropIni.週当たりの常勤換算時間数
        calc支援費()
    End Sub

    Private Sub calc支援費()

        If mIsDisableEvent = True Then Exit Sub


        ' The flag stops a second call from running while one is in progress. Finally clears it
        ' even after an early Exit Sub or an exception.
        mIsDisableEvent = True

        Try

            With Me
                '初期表示
                .lbl利用者数_居宅_申請中.Text = "名"
                .lbl利用者数_居宅_申請済み.Text = "名"
                .lbl利用者数_居宅_合計.Text = "名"
                .lbl利用者数_予防_申請中.Text = "名"
                .lbl利用者数_予防_申請済み.Text = "名"
                .lbl利用者数_予防_合計.Text = "名"

                .lbl_給付管理延べ件数_申請中を除く.Text = ""
                .lbl_給付管理延べ件数_申請中を含む.Text = ""
                .lbl勤務延べ時間数.Text = ""
                .lbl従事した時間の設定状況.Text = ""
                .lbl未設定者あり.Visible = False
                .lbl常勤換算算定員数.Text = ""
                .lbl平均給付管理件数_申請中を除く.Text = ""
                .lbl平均給付管理件数_申請中を含む.Text = ""
                .lbl平均給付管理件数_申請中を含む_支援費X.Text = ""
                .lbl平均給付管理_申請中を除く_支援費X.Text = ""

                .lbl適用_平均給付管理件数.Text = ""

                ' Only weekly full-time hours from 32 to 40 inclusive are accepted. For example,
                ' 30 exits here and leaves every figure blank.
                If 32 <= PropIni.週当たりの常勤換算時間数 AndAlso _
                    PropIni.週当たりの常勤換算時間数 <= 40 Then
                Else
                    Exit Sub
                End If
                '###################
                '処遇改善加算のため、平均給付管理件数において小数点第３位で四捨五入するよう統一
                .lbl適用_給付管理延べ件数.Text = Format(給付管理_延べ件数, "#0.0")
                .lbl適用_平均給付管理件数.Text = Format(給付管理平均_件数, "0.00")
                .panel適用_勤務延べ時間数._My文字列 = Format(勤務_延べ時間数, "0.0")

                Dim pre3or2 As Boolean = 給付管理_延べ件数 >= 40 AndAlso 給付管理平均_件数 >= 60
                Dim is2 As Boolean = 給付管理_延べ件数 >= 40 AndAlso 給付管理平均_件数 >= 40

                .lbl適用_常勤換算算定員数.Text = 常勤換算値_現在値
                ' The warning is hidden only when some staff are set and none are unset.
                .lbl未設定者あり.Visible = Not (職員_設定済み_人数 <> 0 AndAlso 職員_未設定_人数 = 0)
                '###################

                .lbl利用者数_居宅_申請中.Text = 利用者数_居宅_申請中 & " 名"
                .lbl利用者数_居宅_申請済み.Text = 利用者数_居宅_申請済み & " 名"
                .lbl利用者数_居宅_合計.Text = 利用者数_居宅_申請済み + 利用者数_居宅_申請中 & " 名"

                .lbl利用者数_予防_申請中.Text = 利用者数_予防_申請中 & " 名"
                .lbl利用者数_予防_申請済み.Text = 利用者数_予防_申請済み & " 名"
                .lbl利用者数_予防_合計.Text = 利用者数_予防_申請済み + 利用者数_予防_申請中 & " 名"

                .lbl勤務延べ時間数.Text = Format(勤務_延べ時間数, "0.0") & ""
                .lbl従事した時間の設定状況.Text = String.Format("{0}名／{1}名", 職員_設定済み_人数, 職員_未設定_人数)

                Dim n, m As Double

                'ＸＸＸ.Ｘ
                n = Val(.lbl利用者数_予防_申請中.Text) / 2
                m = Val(.lbl利用者数_予防_申請済み.Text) / 2
                '給付管理延べ件数は介護給付と予防給付を足してから小数点第1位を切り捨てではない
                .lbl_給付管理延べ件数_申請中を除く.Text = m + 利用者数_居宅_申請済み
                .lbl_給付管理延べ件数_申請中を含む.Text = m + n + Val(.lbl利用者数_居宅_合計.Text)


                'ＸＸＸ.Ｘ
                '###################
                .lbl常勤換算算定員数.Text = 常勤換算値_現在値

                '-------------------------------------------------------------------
                '1.「申請中」に設定している人数を除く場合、
                '   XX.XX (支援費X)で計算
                '-------------------------------------------------------------------
                .lbl平均給付管理件数_申請中を除く.Text = Format(c統計情報.Calc支援費_取り扱い件数(m + 利用者数_居宅_申請済み, 勤務時間延べ時間数), "0.00")
                ' The &= appends to a label that was cleared at the start, so it holds only this
                ' tier.
                .lbl平均給付管理_申請中を除く_支援費X.Text &= c統計情報.Get支援費_区分(m + 利用者数_居宅_申請済み, 勤務時間延べ時間数)

                '-------------------------------------------------------------------
                '2.「申請中」に設定している人数を含む場合、
                '   X X.XX (支援費X)で計算
                '-------------------------------------------------------------------
                .lbl平均給付管理件数_申請中を含む.Text = Format(c統計情報.Calc支援費_取り扱い件数(m + n + 利用者数_居宅_申請済み + 利用者数_居宅_申請中, 勤務時間延べ時間数), "0.00")
                .lbl平均給付管理件数_申請中を含む_支援費X.Text = c統計情報.Get支援費_区分(m + n + 利用者数_居宅_申請済み + 利用者数_居宅_申請中, 勤務時間延べ時間数)
                '###################

                .lbl適用結果_支援費Ⅰ.Text = Strings.Right("   " & 自動計算後の支援費Ⅰ_人数, 3) & " 名"
                .lbl適用結果_支援費Ⅱ.Text = Strings.Right("   " & 自動計算後の支援費Ⅱ_人数, 3) & " 名"
                .lbl適用結果_支援費Ⅲ.Text = Strings.Right("   " & 自動計算後の支援費Ⅲ_人数, 3) & " 名"

                'tooltip
                Dim 勤務時間 As String = ""
                Dim 未設定者 As String = ""
                Dim 警告 As String = ""
                c統計情報.GetLog延べ勤務時間数と未設定職員名(勤務時間, 未設定者, 警告)
                ' The hours label gets 勤務時間 as its tooltip. The staff-status label gets 未設定者
                ' followed by 警告.
                ToolTip1.SetToolTip(.lbl勤務延べ時間数, 勤務時間)
                ToolTip1.SetToolTip(.lbl従事した時間の設定状況, 未設定者 & 警告)

            End With

        Catch ex As Exception

        Finally
            mIsDisableEvent = False
        End Try

    End Sub

    ''' <summary>
    ''' Declared after its first use, this flag guards calc支援費 against running again while a run is
    ''' still in progress.
    ''' </summary>
    Private mIsDisableEvent As Boolean = False
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Cancel is returned without any confirmation.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
