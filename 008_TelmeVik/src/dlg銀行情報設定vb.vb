''' <summary>
''' A modal dialog for editing bank account details that live on a caller's form. The caller assigns
''' the public control references and FK_利用者 before showing it, and Form_Load copies their values
''' into the dialog's own controls. Form_Load also fills the bank grid from the shared dictionary
''' and preselects the stored bank, and entering a bank row or typing a branch reading rebuilds the
''' branch grid. OK writes the chosen bank and branch rows and the edited fields back to the
''' caller's controls, while Cancel writes nothing back.
''' </summary>
Public Class dlg銀行情報設定vb
    ''' <summary>
    ''' One dictionary instance serves the bank list, the bank reading filter and the branch
    ''' lookups.
    ''' </summary>
    Dim c銀行コード辞書 As New fc銀行コード辞書()

    ''' <summary>
    ''' From its third character onward this is passed to fc.ToInt, so a value such as "XX42" yields
    ''' 42; the result feeds the default account number and the customer number checkbox.
    ''' </summary>
    Public FK_利用者 As String

    ''' <summary>
    ''' References to the caller's controls: read in Form_Load and written back only by OK; the bank
    ''' and branch codes also choose which grid rows are preselected.
    ''' </summary>
    Public pHist銀行コード As MyHistoryCombo
    Public pHist銀行名カナ As MyHistoryCombo
    Public pHist銀行名漢字 As MyHistoryCombo

    Public pHist支店コード As MyHistoryCombo
    Public pHist支店名カナ As MyHistoryCombo
    Public pHist支店名漢字 As MyHistoryCombo

    Public pTxt口座名義人カナ As TextBox
    Public pTxt口座名義人漢字 As TextBox
    Public pCmb預金種別 As ComboBox
    Public pTxt口座番号 As TextBox

    Public pDate開始日 As MyDate
    Public pTxt顧客番号 As TextBox

    Public pTxt姓_漢字 As TextBox
    Public pTxt姓_カナ As TextBox
    Public pTxt名_漢字 As TextBox
    Public pTxt名_カナ As TextBox
    Public pTxt連絡先1氏名 As TextBox
    Public pTxt連絡先2氏名 As TextBox
    Public pTxt連絡先3氏名 As TextBox

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim l選択済み As Boolean = False

        If view銀行一覧.CurrentRow IsNot Nothing Then
            ' A selection counts only when both grids have a current row; otherwise the caller's
            ' bank and branch values stay as they were.
            If view支店一覧.CurrentRow IsNot Nothing AndAlso view支店一覧.CurrentRow.Index >= 0 Then
                l選択済み = True

                ' Grid cells 0, 1 and 2 are read as the code, kana name and kanji name, in that
                ' order.
                pHist銀行コード._Myデータ取得または設定 = view銀行一覧.CurrentRow.Cells(0).Value
                pHist銀行名カナ._Myデータ取得または設定 = view銀行一覧.CurrentRow.Cells(1).Value
                pHist銀行名漢字._Myデータ取得または設定 = view銀行一覧.CurrentRow.Cells(2).Value

                pHist支店コード._Myデータ取得または設定 = view支店一覧.CurrentRow.Cells(0).Value
                pHist支店名カナ._Myデータ取得または設定 = view支店一覧.CurrentRow.Cells(1).Value
                pHist支店名漢字._Myデータ取得または設定 = view支店一覧.CurrentRow.Cells(2).Value
            End If
        End If

        If l選択済み = False Then
            If MsgBox("銀行名・支店名を選択していませんが、続行しますか？", _
                      MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                ' Answering No leaves the dialog open and copies nothing back.
                Return
            End If
        End If

        ' The account fields are copied back whether or not a bank and branch were chosen.
        pTxt口座名義人カナ.Text = txt口座名義人カナ.Text
        pTxt口座名義人漢字.Text = txt口座名義人漢字.Text
        pCmb預金種別.Text = cmb預金科目.Text
        pTxt口座番号.Text = txt口座番号.Text

        pDate開始日._My日付 = date利用開始日._My日付
        pTxt顧客番号.Text = txt顧客番号.Text

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txt口座名義人カナ.Text = pTxt口座名義人カナ.Text
        txt口座名義人漢字.Text = pTxt口座名義人漢字.Text

        cmb預金科目.Text = pCmb預金種別.Text

        For Each 項目 As Object In pCmb預金種別.Items
            cmb預金科目.Items.Add(項目)
        Next

        If pCmb預金種別.SelectedItem Is Nothing Then
            ' Selecting index 0 replaces the text copied above and needs the caller's combo to
            ' hold at least one item.
            cmb預金科目.SelectedIndex = 0
        End If

        txt口座番号.Text = pTxt口座番号.Text
        If "" = txt口座番号.Text Then
            ' An empty account number defaults to 1000000 plus the number from FK_利用者, so 42 gives
            ' 1000042.
            txt口座番号.Text = 1000000 + fc.ToInt(Mid(FK_利用者, 3), False)
        End If

        date利用開始日._My日付 = pDate開始日._My日付
        If mAdo.isNullDate(date利用開始日._My日付) = True Then
            date利用開始日._My日付 = fc.d日付関係.月初(fc.d日付関係.当日())
        End If

        txt顧客番号.Text = pTxt顧客番号.Text

        ' Pixel sizes shared by both grids: the height, then the code, bank name and branch name
        ' column widths.
        Dim 日銀行情報 As Integer = 148
        Dim 日コード As Integer = 70
        Dim 日名称_銀行 As Integer = 100
        Dim 日名称_支店 As Integer = 144

        With view銀行一覧
            Dim l銀行情報_リスト() As fc銀行コード辞書.c銀行情報 = c銀行コード辞書.Get銀行情報_リスト("")

            .DataSource = l銀行情報_リスト
            .AllowDrop = False

            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .ClearSelection()

            Dim i As Integer = 0
            For i = 0 To l銀行情報_リスト.Length - 1
                If l銀行情報_リスト(i).コード = pHist銀行コード._Myデータ取得または設定 Then
                    ' Moving the current cell makes this the current row, and RowEnter then loads
                    ' that bank's branches.
                    .CurrentCell = .Rows.Item(i).Cells(0)
                    Exit For
                End If
            Next

            .Height = 日銀行情報
            .Columns(0).Width = 日コード
            .Columns(1).Width = 日名称_銀行
            .Columns(2).Width = 日名称_支店
        End With

        With view支店一覧
            .Height = 日銀行情報
            .Columns(0).Width = 日コード
            .Columns(1).Width = 日名称_銀行
            .Columns(2).Width = 日名称_支店
        End With

        ' Entries hold kanji and kana joined by the full-width separator, which cmb本人や連絡先Click
        ' splits on; the placeholder has none.
        With cmb本人や連絡先.Items
            .Clear()

            .Add("(口座名義人を選択できます)")

            Dim 区切り As String = "　"

            Dim iSel As Integer = 0

            Dim s漢字 As String = pTxt姓_漢字.Text & " " & pTxt名_漢字.Text
            Dim sカナ As String = pTxt姓_カナ.Text & " " & pTxt名_カナ.Text

            .Add(s漢字 & 区切り & sカナ)

            If s漢字 = pTxt口座名義人漢字.Text Then
                iSel = .Count - 1
            End If

            If "" <> pTxt連絡先1氏名.Text Then
                ' Full-width spaces become half-width so the contact name compares against the
                ' holder text in the same form as the own name above.
                Dim s = Replace(pTxt連絡先1氏名.Text, "　", " ")

                If s = pTxt口座名義人漢字.Text Then
                Else
                    ' Contact entries end in the separator with no kana, so picking one fills the
                    ' kanji holder and clears the kana holder.
                    .Add(s & 区切り)
                End If
            End If

            If "" <> pTxt連絡先2氏名.Text Then
                Dim s = Replace(pTxt連絡先2氏名.Text, "　", " ")

                If s = pTxt口座名義人漢字.Text Then
                Else
                    .Add(s & 区切り)
                End If
            End If

            If "" <> pTxt連絡先3氏名.Text Then
                Dim s = Replace(pTxt連絡先3氏名.Text, "　", " ")

                If s = pTxt口座名義人漢字.Text Then
                Else
                    .Add(s & 区切り)
                End If
            End If

            ' A non-empty holder that is not the own name is inserted at index 1 and selected; one
            ' equal to a contact was skipped above, so it does not appear twice.
            If 0 = iSel AndAlso "" <> Trim(pTxt口座名義人漢字.Text) Then
                .Insert(1, pTxt口座名義人漢字.Text & 区切り & pTxt口座名義人カナ.Text)
                iSel = 1
            End If

            cmb本人や連絡先.SelectedIndex = iSel

            ' The handler is attached only after the initial selection, so loading does not
            ' overwrite the holder text boxes.
            AddHandler cmb本人や連絡先.SelectedIndexChanged, AddressOf cmb本人や連絡先Click
        End With
    End Sub

    Private Sub cmb本人や連絡先Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim s() As String = Split(cmb本人や連絡先.SelectedItem, "　", )
        If s.Length <= 1 Then
            txt口座名義人カナ.Text = ""
            txt口座名義人漢字.Text = ""
            Return
        End If

        txt口座名義人漢字.Text = s(0)
        txt口座名義人カナ.Text = s(s.Length - 1)
    End Sub

    Private Sub chkPK_利用者の数字をセットClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Checked uses the number from FK_利用者; unchecked restores the caller's original customer
        ' number.
        If CType(sender, CheckBox).Checked Then
            txt顧客番号.Text = fc.ToInt(Mid(FK_利用者, 3), False)
        Else
            txt顧客番号.Text = pTxt顧客番号.Text
        End If
    End Sub

    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles view銀行一覧.RowEnter
        Dim l銀行情報 As fc銀行コード辞書.c銀行情報 = CType(view銀行一覧.DataSource, fc銀行コード辞書.c銀行情報())(e.RowIndex)

        ' Clearing the filter raises TextChanged, which reloads the branches of the row still
        ' current (this row is not current yet); the branches of this row are loaded after it.
        If "" <> txt支店ヨミ.Text Then
            txt支店ヨミ.Text = ""
        End If
        ' The entering row's index is passed on because CurrentRow still points at the previous
        ' row.
        s_show支店View(e.RowIndex)
    End Sub

    Private Sub txt支店ヨミ_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt支店ヨミ.TextChanged
        ' With no current row there is no bank whose branches could be listed.
        If view銀行一覧.CurrentRow Is Nothing Then
            Return
        End If

        s_show支店View(view銀行一覧.CurrentRow.Index)
    End Sub

    ''' <summary>
    ''' Lists the branches of the bank at the given index, filtered by the branch reading, and
    ''' preselects the caller's stored branch code if it is present.
    ''' </summary>
    Private Sub s_show支店View(ByVal 銀行情報Index As Integer)
        Dim l銀行情報 As fc銀行コード辞書.c銀行情報 = CType(view銀行一覧.DataSource, fc銀行コード辞書.c銀行情報())(銀行情報Index)

        With view支店一覧
            Dim l支店情報_リスト() As fc銀行コード辞書.c銀行情報 = c銀行コード辞書.Get支店情報_リスト(l銀行情報.コード, txt支店ヨミ.Text)

            .DataSource = l支店情報_リスト
            .AllowDrop = False

            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False

            Dim i As Integer = 0
            For i = 0 To l支店情報_リスト.Length - 1
                If l支店情報_リスト(i).コード = pHist支店コード._Myデータ取得または設定 Then
                    .CurrentCell = .Rows.Item(i).Cells(0)
                    Exit For
                End If
            Next
        End With
    End Sub

    Private Sub txt銀行ヨミ_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt銀行ヨミ.TextChanged
        ' Unlike Form_Load, refiltering does not reselect the stored bank.
        view銀行一覧.DataSource = c銀行コード辞書.Get銀行情報_リスト(txt銀行ヨミ.Text)
        view銀行一覧.ClearSelection()
    End Sub
End Class
