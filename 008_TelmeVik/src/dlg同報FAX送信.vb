''' <summary>
''' Lets the user pick a sender (one of their own offices, or the facility) and tick recipient
''' offices from the cached office list, then send them one FAX with a shared title and comment.
''' Load fills the form from K_管理情報 and the cache. The ItemCheck handler and the bulk-check buttons
''' limit ticks to rows that have a FAX number. OK validates, writes the title and comment back to
''' K_管理情報, then previews a c同報FAX built from the form. Each ListView row carries its cCashJigyosyo
''' in Tag, which the send and bulk-check code read back.
''' </summary>
Public Class dlg同報FAX送信

    Private Sub dlg同報FAX送信_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Blanks each text box placed directly on the form; text boxes nested inside containers
        ' are not reached by this loop.
        For Each Obj As Object In Me.Controls
            Dim Text As System.Windows.Forms.TextBoxBase = TryCast(Obj, System.Windows.Forms.TextBoxBase)
            If Text IsNot Nothing Then
                Text.Text = ""
            End If
        Next

        ucFaX送信元Selector.Select自社事業所(Nothing, False, Nothing)

        Dim Ado As cAdo = fc.AdoObj_Seq
        Ado.GetRs(String.Format("select * From {0}", "K_管理情報"))
        histタイトル._Myデータ取得または設定 = Ado.GetString("到達確認FAXタイトル")
        If histタイトル._Myデータ取得または設定 = "" Then histタイトル._Myデータ取得または設定 = "FAX送信票"

        ' Stored comments use vertical tabs as line breaks, so they become CR LF for the multiline
        ' box.
        txtコメント.Text = Replace(Ado.GetString("到達確認FAXコメント"), vbVerticalTab, vbCrLf)
        txtコメント.SelectionStart = 0

        Ado = Nothing


        Me.txtコメント.ContextMenuStrip = New cMyContextMenu("K_管理情報", "到達確認FAXコメント", "同報FAXコメント", Nothing, Nothing)

        Fill事業所一覧()

        ' The title history is read after the database value, so a remembered entry can replace
        ' it; the default is reapplied if the result is empty.
        histタイトル._Myデータ読込み(histタイトル._Myヒストリ項目名)
        If histタイトル._Myデータ取得または設定 = "" Then histタイトル._Myデータ取得または設定 = "FAX送信票"

    End Sub
    Private Sub Fill事業所一覧()

        lv事業所.Items.Clear()

        For Each CashJigyosyoRecord As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2

            If CashJigyosyoRecord Is Nothing Then Continue For      '事実上ありえないはず

            If String.IsNullOrEmpty(CashJigyosyoRecord.PK_サービス事業者) Then Continue For

            If String.IsNullOrEmpty(CashJigyosyoRecord.有効フラグ) Then Continue For


            ' Compares the record's key against own-office slots 0 to 99; a match means it is one
            ' of the user's own offices, which never appear as recipients.
            Dim 自社IF As Boolean = False
            For i As Integer = 0 To 99
                If cCashJigyosyo.Is自社_FK_事業所(i, CashJigyosyoRecord.PK_サービス事業者) Then
                    自社IF = True
                    Exit For
                End If
            Next
            If 自社IF Then Continue For
            If CashJigyosyoRecord.事業所番号 = d被保険者証新規作成.Prefix仮事業所番号_自己作成 Then Continue For

            ' The columns are target marker, name, FAX number and key; ItemCheck reads the number
            ' through chFAX番号.Index, so the order must match the column headers.
            Dim lv As New ListViewItem(New String() {If(CashJigyosyoRecord.FAX送信対象フラグ = True, "楽らく", ""), CashJigyosyoRecord.名称, CashJigyosyoRecord.FAX, CashJigyosyoRecord.PK_サービス事業者})
            lv.Tag = CashJigyosyoRecord

            ' A row starts ticked only when it is flagged as a FAX target and has a number; a
            ' flagged row with an empty FAX stays unticked.
            lv.Checked = If(CashJigyosyoRecord.FAX送信対象フラグ = True AndAlso (String.IsNullOrEmpty(CashJigyosyoRecord.FAX) = False), True, False)

            lv事業所.Items.Add(lv)

        Next
    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click

        ' History is saved before validation, so it is kept even when a check fails.
        histタイトル._Myデータ保存("")

        If Me.ValidateForSend() = False Then Exit Sub

        Call Send同報FAX()

        Me.Close()
    End Sub
    ''' <summary>
    ''' Checks stop at the first failure and focus the offending control; a facility sender needs no
    ''' office selection.
    ''' </summary>
    Private Function ValidateForSend() As Boolean

        If String.IsNullOrEmpty(histタイトル._Myデータ取得または設定) Then
            MsgBox("タイトルが入力されていません。")
            histタイトル.Focus()
            Return False
        End If
        If String.IsNullOrEmpty(txtコメント.Text) Then
            MsgBox("コメントが入力されていません。")
            txtコメント.Focus()
            Return False
        End If
        If ucFaX送信元Selector.送信元Is施設 = False AndAlso ucFaX送信元Selector.送信元事業所情報 Is Nothing Then
            MsgBox("送信元事業所が選択されていません。")
            ucFaX送信元Selector.cbo自社事業所.Focus()
            Return False
        End If
        If lv事業所.CheckedItems.Count = 0 Then
            MsgBox("送信対象事業所が１つもチェックされていません。")
            lv事業所.Focus()
            Return False
        End If

        ' Reached only after every check passes; the title and comment are saved so the next Load
        ' shows them.
        Dim Ado As cAdo = fc.AdoObj_Upd
        Ado.GetRs_Update("K_管理情報", "")
        Ado.SetString("到達確認FAXタイトル", histタイトル._Myデータ取得または設定)
        Ado.SetString("到達確認FAXコメント", txtコメント.Text)
        Ado.Update()
        Ado = Nothing


        Return True
    End Function
    Private Sub Send同報FAX()

        Dim obj As New c同報FAX
        obj.送信元事業所情報 = ucFaX送信元Selector.送信元事業所情報
        obj.送信元事業所名 = ucFaX送信元Selector.送信元事業所名
        obj.送信元Is施設 = ucFaX送信元Selector.送信元Is施設
        obj.送信者名 = ucFaX送信元Selector.送信者名
        obj.タイトル = histタイトル._Myデータ取得または設定
        obj.コメント = Me.txtコメント.Text
        Dim JigyosyoList As New List(Of cCashJigyosyo)
        For Each lv As ListViewItem In lv事業所.CheckedItems
            JigyosyoList.Add(CType(lv.Tag, cCashJigyosyo))
        Next
        obj.送信先事業所Array = JigyosyoList.ToArray

        ' c同報FAX takes over from its preview; the dialog closes once this returns.
        obj.ShowPreview()

    End Sub

    Private Sub lv事業所_ItemCheck(sender As Object, e As System.Windows.Forms.ItemCheckEventArgs) Handles lv事業所.ItemCheck


        ' Vetoes ticking a row whose FAX column is empty; unticking is never blocked.
        If e.NewValue = CheckState.Checked Then
            Dim lv As ListViewItem = lv事業所.Items(e.Index)

            Dim 送信先Fax As String = lv.SubItems(Me.chFAX番号.Index).Text

            If String.IsNullOrEmpty(送信先Fax) Then
                MsgBox("FAX番号が登録されていません。")
                e.NewValue = CheckState.Unchecked
            End If
        End If
    End Sub

    Private Sub btn送信対象のみ選択_Click(sender As System.Object, e As System.EventArgs) Handles btn送信対象のみ選択.Click
        Me.SetCheckStatuses(Function(cj) cj.FAX送信対象フラグ)
    End Sub

    Private Sub btnすべて選択_Click(sender As System.Object, e As System.EventArgs) Handles btnすべて選択.Click
        Me.SetCheckStatuses(Function(cj) True)
    End Sub

    Private Sub btnすべてクリア_Click(sender As System.Object, e As System.EventArgs) Handles btnすべてクリア.Click
        Me.SetCheckStatuses(Function(cj) False)
    End Sub

    ''' <summary>
    ''' Ticks a row only when it has a FAX number and the predicate agrees, so "select all" still
    ''' skips rows without one. The ItemCheck events this raises therefore never show the message.
    ''' </summary>
    Private Sub SetCheckStatuses(ByVal predidate As Predicate(Of cCashJigyosyo))
        For Each lv As ListViewItem In Me.lv事業所.Items

            Dim cj As cCashJigyosyo = CType(lv.Tag, cCashJigyosyo)

            lv.Checked = If(String.IsNullOrEmpty(cj.FAX) = False AndAlso _
                            predidate(cj), True, False)
        Next
    End Sub
End Class
