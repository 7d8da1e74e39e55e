''' <summary>
''' A dialog that gathers the settings for a fax cover sheet and hands them to the printing code. On
''' load it restores saved options from PropIni and reads the comment text from the K_管理情報 table.
''' The sender and office values live in ucFaX送信元Selector and are exposed through read-only
''' properties. SaveSettings checks the input, writes it back to PropIni and the table, and copies
''' it into shared members of c印刷_利用提供票_別表; it runs before the detail print dialog opens and again
''' when the form closes with OK. fc.Isサービス提供モード picks which comment column is read and written.
''' </summary>
Public Class dlg利用提供票_送信票

    ''' <summary>
    ''' This and the next four properties read live from ucFaX送信元Selector, so they return whatever
    ''' the selector holds when they are read.
    ''' </summary>
    Public ReadOnly Property 送信元事業所情報() As cCashJigyosyo
        Get
            Return ucFaX送信元Selector.送信元事業所情報
        End Get
    End Property

    Public ReadOnly Property 送信元事業所名() As String
        Get
            Return ucFaX送信元Selector.送信元事業所名
        End Get
    End Property

    Public ReadOnly Property 送信元Is施設() As Boolean
        Get
            Return ucFaX送信元Selector.送信元Is施設
        End Get
    End Property

    Public ReadOnly Property 送信者キー() As String
        Get
            Return ucFaX送信元Selector.送信者キー
        End Get
    End Property

    Public ReadOnly Property 送信者名() As String
        Get
            Return ucFaX送信元Selector.送信者名
        End Get
    End Property

    Public ReadOnly Property コメント() As String
        Get
            Return txtコメント.Text
        End Get
    End Property

    Public ReadOnly Property 明細出力() As Boolean
        Get
            Return chk明細出力.Checked
        End Get
    End Property

    Public Sub New(ByVal 対象年月 As Date)
        InitializeComponent()
        ' The year-month text from 和暦YM is converted to full-width characters before display.
        lbl対象年月.Text = StrConv(fc.d日付関係.和暦YM(対象年月, False), VbStrConv.Wide)
    End Sub
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        ' Only text boxes placed directly on the form are cleared, not ones nested in containers;
        ' the comment is filled again further down.
        For Each Ctl As Object In Me.Controls
            Dim TextBox As TextBoxBase = TryCast(Ctl, TextBoxBase)
            If TextBox IsNot Nothing Then
                TextBox.Text = ""
            End If
        Next

        '■画面制御初期値設定
        Me.chk送信票出力.Checked = PropIni.PrintOption利用提供票別表_送信票出力
        Dim oUser As cデータ_ログイン = mCashManager.Get職員情報(PropRes.LoginUserId)

        '■送信票の設定初期値
        If oUser.Is権限_Admin Then
            Dim 送信者キー As String = PropIni.PrintOption利用提供票別表_送信票_送信者キー
            If Not String.IsNullOrEmpty(送信者キー) Then
                Me.ucFaX送信元Selector.Select送信者(送信者キー)
            End If
        End If

        Dim 送信元事業所PK_Key As String = PropIni.PrintOption利用提供票別表_送信票_送信元事業所PK_Key
        Dim 送信元事業所名 As String = PropIni.PrintOption利用提供票別表_送信票_送信元事業所名
        Dim 送信元Is施設 As Boolean = PropIni.PrintOption利用提供票別表_送信票_送信元Is施設
        ' An office is restored when the saved sender was a facility or a key was saved; an empty
        ' key with the facility flag off leaves the selector untouched.
        If 送信元Is施設 OrElse (Not String.IsNullOrEmpty(送信元事業所PK_Key)) Then
            Me.ucFaX送信元Selector.Select自社事業所(送信元事業所PK_Key, 送信元Is施設, 送信元事業所名)
        End If
        ' A saved name overrides whatever name the selector set during Select自社事業所.
        If Not String.IsNullOrEmpty(送信元事業所名) Then
            Me.ucFaX送信元Selector.送信元事業所名 = 送信元事業所名
        End If
        ' The option is stored inverted ("no detail"), so an unset value turns detail output on.
        Me.chk明細出力.Checked = Not PropIni.PrintOption利用提供票別表_送信票_明細出力なし

        With fc.AdoObj_Seq
            If fc.Isサービス提供モード Then
                ' With no saved name in service-provision mode, the name comes from the サービス提供票用名称
                ' column of M_登録情報_自社.
                If String.IsNullOrEmpty(送信元事業所名) Then
                    .GetRs(String.Format("select * From {0}", "M_登録情報_自社"))
                    Me.ucFaX送信元Selector.送信元事業所名 = .GetString("サービス提供票用名称")
                End If

                .GetRs(String.Format("select * From {0}", "K_管理情報"))
                ' Vertical tabs stored in the column are turned into CRLF line breaks for the
                ' multi-line box.
                Me.txtコメント.Text = Replace(.GetString("実績報告FAX送信票コメント"), vbVerticalTab, vbCrLf)
                Me.txtコメント.SelectionStart = 0

            Else
                .GetRs(String.Format("select * From {0}", "K_管理情報"))
                Me.txtコメント.Text = Replace(.GetString("提供票別表FAX送信票コメント"), vbVerticalTab, vbCrLf)
                Me.txtコメント.SelectionStart = 0

            End If
        End With
        Me.txtコメント.ContextMenuStrip = New cMyContextMenu("K_管理情報", "実績報告FAX送信票コメント", "", Nothing, Nothing)

        ' Called explicitly because restoring Checked raises CheckedChanged only when the value
        ' actually changes.
        SetEnabled()

    End Sub

    Private Sub btn印刷詳細設定_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn印刷詳細設定.Click
        ' Settings are saved first so the detail dialog sees current values; on a validation
        ' failure nothing opens.
        If SaveSettings() = False Then
            Exit Sub
        End If

        Dim form As New c印刷ダイアログ_一括_提供票や別表など(True)
        form.モーダルダイアログから起動 = True

        ' After a preview the shared return value becomes Cancel and this dialog closes; since
        ' DialogResult is not OK, OnFormClosing also records Cancel.
        AddHandler form.Afterプレビュー, Sub()
                                             Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.Cancel
                                             Me.Close()
                                         End Sub
        AddHandler form.クライアントForm.FormClosed, Sub()
                                                       Me.Enabled = True
                                                   End Sub

        ' The dialog stays disabled while the detail dialog is shown and is re-enabled by the
        ' FormClosed handler above.
        Me.Enabled = False
        Call Run.Show利用者一覧リスト付き_ダイアログ(form, True, False, False)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        '●出力動作確認
        Using frm As New dlg利用提供票別表印刷()
            ' A trial run of the print settings; if the batch print was cancelled there, OK is
            ' dropped and this dialog stays open.
            frm.InitControls(True)
            frm.ApplySettings()
            If frm.Is一括印刷_取消し Then
                Exit Sub
            End If
        End Using

        ' Setting DialogResult closes the modal dialog, which leads to OnFormClosing where the
        ' settings are saved.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Protected Overrides Sub OnFormClosing(ByVal e As System.Windows.Forms.FormClosingEventArgs)
        MyBase.OnFormClosing(e)

        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            If SaveSettings() = False Then
                ' A failed validation keeps the form open so the user can correct the highlighted
                ' field.
                e.Cancel = True
            Else
                Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
            End If
        Else
            Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.Cancel
        End If

    End Sub

    Private Function SaveSettings() As Boolean

        ' Validation applies only when the cover sheet is to be printed; a facility sender needs
        ' no office selection.
        If Me.chk送信票出力.Checked Then
            If String.IsNullOrEmpty(Me.txtコメント.Text) Then
                MsgBox("コメントが入力されていません。")
                Me.txtコメント.Focus()
                Return False
            End If

            If Me.送信元Is施設 = False AndAlso Me.送信元事業所情報 Is Nothing Then
                MsgBox("送信元事業所が選択されていません。")
                Me.ucFaX送信元Selector.cbo自社事業所.Focus()
                Return False
            End If
        End If

        ' Options are persisted even when the cover sheet is turned off.
        PropIni.PrintOption利用提供票別表_送信票出力 = Me.chk送信票出力.Checked
        If mCashManager.Get職員情報(PropRes.LoginUserId).Is権限_Admin Then
            PropIni.PrintOption利用提供票別表_送信票_送信者キー = 送信者キー
        End If

        ' No office info, as with a facility sender, is saved as an empty key, which OnLoad skips
        ' unless the facility flag is set.
        If 送信元事業所情報 Is Nothing Then
            PropIni.PrintOption利用提供票別表_送信票_送信元事業所PK_Key = ""
        Else
            PropIni.PrintOption利用提供票別表_送信票_送信元事業所PK_Key = 送信元事業所情報.PK_サービス事業者
        End If
        PropIni.PrintOption利用提供票別表_送信票_送信元事業所名 = 送信元事業所名
        PropIni.PrintOption利用提供票別表_送信票_送信元Is施設 = 送信元Is施設
        PropIni.PrintOption利用提供票別表_送信票_明細出力なし = Not Me.chk明細出力.Checked

        ' The column written depends on the same mode check OnLoad used to read it.
        With fc.AdoObj_Upd()
            If fc.Isサービス提供モード Then
                .GetRs_Update("K_管理情報", "")
                .SetString("実績報告FAX送信票コメント", Me.コメント)
                .Update()
            Else
                .GetRs_Update("K_管理情報", "")
                .SetString("提供票別表FAX送信票コメント", Me.コメント)
                .Update()
            End If
        End With


        ' Assigned through the class name, so these shared values stay set for the printing code
        ' after this dialog closes.
        c印刷_利用提供票_別表.送信票出力 = Me.chk送信票出力.Checked
        c印刷_利用提供票_別表.送信票_送信元事業所情報 = Me.送信元事業所情報
        c印刷_利用提供票_別表.送信票_送信元事業所名 = Me.送信元事業所名
        c印刷_利用提供票_別表.送信票_送信元Is施設 = Me.送信元Is施設
        c印刷_利用提供票_別表.送信票_送信者名 = Me.送信者名
        c印刷_利用提供票_別表.送信票_コメント = Me.コメント
        c印刷_利用提供票_別表.送信票_明細出力 = Me.明細出力

        Return True

    End Function
    ''' <summary>
    ''' The comment and sender controls are usable only while cover-sheet output is checked.
    ''' </summary>
    Private Sub SetEnabled()
        Dim blnEnabled As Boolean = Me.chk送信票出力.Checked
        Me.lblコメント.Enabled = blnEnabled
        Me.txtコメント.Enabled = blnEnabled
        Me.ucFaX送信元Selector.Enabled = blnEnabled
    End Sub

    Private Sub chk送信票出力_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk送信票出力.CheckedChanged
        SetEnabled()
    End Sub
End Class
