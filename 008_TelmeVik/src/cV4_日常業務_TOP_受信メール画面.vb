' Drives the inbox page of the daily-business contact mail. It loads the mails for the logged-in
' user from T_日常業務_簡易メール情報, shows one formatted row per mail, and fills a detail pane when a row
' is clicked. renewList rebuilds m送信データ_リスト and the list box in the same order, so a list index
' also indexes m送信データ_リスト. The click handler stores the picked mail and its index, and the colour
' button reuses both to save and redraw that row. Clicking a row also stamps its read time in the
' table unless Shift is held.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms

Public Class cV4_日常業務_TOP_受信メール画面
    Inherits c画面_基本

    ''' <summary>
    ''' The form is created along with this object and handed to Run in the constructor; once
    ''' クライアントForm_Nothing clears it, the VisibleChanged handler returns early.
    ''' </summary>
    Private WithEvents クライアントForm As New fV4_日常業務_TOP_受信メール画面
    ''' <summary>
    ''' Mail picked by the last row click. renewList resets it to Nothing, and the colour button
    ''' does nothing until a row is chosen.
    ''' </summary>
    Private m選択行_送信データ As cデータ_連絡メール
    ''' <summary>
    ''' Row position of that mail; the colour button writes its redrawn row back here, so it only
    ''' holds while the list has not been rebuilt.
    ''' </summary>
    Private m選択行_Index As Integer

    ''' <summary>
    ''' Per-row holder kept in the same order as the list box rows.
    ''' </summary>
    Private Class 送信_Data
        Public 受信者Idリスト As List(Of String)
        Public 既読Count As Integer
        Public 送信データ As cデータ_連絡メール
    End Class
    Private m送信データ_リスト As New List(Of 送信_Data)

    ' Constructor
    Public Sub New()
        MyBase.New()
        ' Controls stay hidden until クライアントForm_Myプログラム開始 shows them again.
        Me.初期処理前_コントロール非表示()
        ' The form is registered with Run and marked loaded before the layout below is applied.
        Run.クライアントForm = Me.クライアントForm : Run.クライアントFormLoadCompeted = True
        Dim aList As List(Of cItemData) = MyBase.CreateControlList()
        With Me.クライアントForm

            ' 背景設定
            .zBase背景_サービス提供.Image = My.Resources.Resources.BK_支援_5_日常業務_背景

            ' 表示項目設定
            .zBase連絡メール.Width = 1020 : .zBase連絡メール.Height = 667
            .zBase連絡メール.Top = 0 : .zBase連絡メール.Left = 0

            ' ボタン状態設定
            With .btn表示内容_機能説明
                .Visible = True
                ' Copying the selected colours into the disabled colours makes both page buttons
                ' keep their selected look when disabled.
                ._My無効_文字色 = ._My選択中_文字色
                ._My無効_表面色 = ._My選択中_表面色
                ._My無効_左上枠色 = ._My選択中_左上枠色
                ._My無効_右下枠色 = ._My選択中_右下枠色
            End With
            With .btn表示内容_連絡メール
                .Visible = True
                ._My無効_文字色 = ._My選択中_文字色
                ._My無効_表面色 = ._My選択中_表面色
                ._My無効_左上枠色 = ._My選択中_左上枠色
                ._My無効_右下枠色 = ._My選択中_右下枠色
            End With

            .lbl受信日時.Text = ""
            .lblタイトル.Text = "" : .lbl職員グループ名.Text = ""
            .lbl送信者名.Text = "" : .txt内容.Text = ""
            .btn色変更.Enabled = False
            ' The 30-day checkbox starts from the saved ini setting, so the first renewList
            ' filters the same way as the last session.
            .chk受信_30日以前のメールを非表示.Checked = PropIni.Is連絡メール_30日以前の受信メールを表示しない
        End With
        Me.クライアントForm.lbl受信ボックス_表示件数.Text = " 0件"

        Me.AddHandler_Sub()

    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        With Me.クライアントForm
            Me.初期処理前_コントロール全表示()
            .Cursor = System.Windows.Forms.Cursors.Default
        End With
        ' Only non-admin users get a list here. The login id is lower-cased first, so any casing
        ' of admin gets the notice instead, unless the debug setting suppresses it.
        If LCase(PropRes.LoginUserId) <> "admin" Then
            Me.renewList()
        Else
            If PropIni.IsDebugメール警告メッセージ抑止 = False Then
                MsgBox( _
                        "Admin以外のユーザでログインしている場合のみ" & vbCr &
                        "当画面の連絡メールを利用できます" & vbCr & vbCr &
                        "※ ユーザの登録は、維持管理のログインユーザ設定画面で行います" _
                )
            End If
        End If

    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return Me.クライアントForm
    End Function

    Public Overrides Function IsDataOK( _
            ByVal isNew As Boolean _
    ) As Boolean
        Return True
    End Function

    Private Sub クライアントForm_最小化(sender As Object, e As System.EventArgs)
        If Me.クライアントForm Is Nothing Then Exit Sub
        ' On VisibleChanged the shared category list follows the form: it is shown with it and
        ' hidden with it.
        If Me.クライアントForm.Visible Then
            Me.カテゴリ別共通リスト_通常表示()
        Else
            Me.カテゴリ別共通リスト_非表示()
        End If
    End Sub

    Private Sub AddHandler_Sub()
        With Me.クライアントForm
            AddHandler .VisibleChanged, AddressOf Me.クライアントForm_最小化
            ' The receive button and the contact-mail page button are both cancelled by the same
            ' handler, as this page is already the one shown.
            AddHandler .btn連絡メール_受信._MyClicking, AddressOf Me.クライアントForm_btn表示内容_連絡メールClicking
            AddHandler .btn連絡メール_送信._MyClick, AddressOf Me.クライアントForm_btn連絡メール_送信Click
            AddHandler .btn表示内容_連絡メール._MyClicking, AddressOf Me.クライアントForm_btn表示内容_連絡メールClicking
            AddHandler .btn表示内容_機能説明._MyClick, AddressOf Me.クライアントForm_btn表示内容_機能説明Click
            AddHandler .lst受信ボックス._MyListClick, AddressOf Me.クライアントForm_lst受信ボックスClick
            AddHandler .chk受信_30日以前のメールを非表示.Click, AddressOf Me.クライアントForm_chk受信_30日以前のメールを非表示Click
            AddHandler .btn色変更.Click, AddressOf Me.クライアントForm_btn色変更Click
        End With
    End Sub

    Private Sub クライアントForm_btn連絡メール_受信Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        isCancel = True
    End Sub

    ''' <summary>
    ''' Switches to page 1 of the current major/minor section.
    ''' </summary>
    Private Sub クライアントForm_btn連絡メール_送信Click(sender As Object, e As EventArgs)
        ' 日常業務 連絡メール 送信の場合
        Run.DispatchPage(
            Run.MajorNo, Run.MinorNo, 1, False
        )
    End Sub

    Private Sub クライアントForm_btn表示内容_連絡メールClicking( _
            ByVal sender As MyButton, _
            ByRef isCancel As Boolean _
    )
        ' Setting isCancel cancels the click, so choosing the page already on screen does nothing.
        isCancel = True
    End Sub

    ''' <summary>
    ''' Switches to page 2 of the current major/minor section.
    ''' </summary>
    Private Sub クライアントForm_btn表示内容_機能説明Click(sender As Object, e As EventArgs)
        ' 機能説明
        Run.DispatchPage(
            Run.MajorNo, Run.MinorNo, 2, False
        )
    End Sub

    Private Sub クライアントForm_btn色変更Click(
            ByVal sender As Object,
            ByVal e As EventArgs
    )
        ' Exits when no row has been clicked yet, or when renewList has since cleared the
        ' selection.
        If Me.m選択行_送信データ Is Nothing Then Exit Sub
        With Me.クライアントForm
            ' If none of the four options is checked, 表示色 keeps its old value and that value is
            ' written back unchanged.
            If .radio黒色.Checked Then
                Me.m選択行_送信データ.表示色 = "黒"

            ElseIf .radio青色.Checked Then
                Me.m選択行_送信データ.表示色 = "青"

            ElseIf .radio緑色.Checked Then
                Me.m選択行_送信データ.表示色 = "緑"

            ElseIf .radio赤色.Checked Then
                Me.m選択行_送信データ.表示色 = "赤"

            End If
            ' Single quotes in 更新キー are doubled for the filter, and Exit For limits the write to
            ' the first row the key matches.
            For Each aAdo As cAdo In New SelectUpdate( _
                     "T_日常業務_簡易メール情報", _
                         "[更新キー] = '" & Replace(Me.m選択行_送信データ.更新キー, "'", "''") & "'", fc.AdoObj_Upd _
                )
                aAdo.SetString("表示色", Me.m選択行_送信データ.表示色)
                aAdo.Update()
                Exit For
            Next
            ' Rebuilds the row text so the new colour shows in the title column, puts it back at
            ' the stored index, and clears the list selection.
            Dim aNewCd As cComboData = Me.edit1行編集(Me.m選択行_送信データ)
            .lst受信ボックス.List(Me.m選択行_Index) = aNewCd
            .lst受信ボックス.ListIndex = -1
            .lst受信ボックス.Refresh()
        End With
    End Sub

    Private Sub クライアントForm_lst受信ボックスClick(ByVal Index As Integer, ByRef cd As cComboData)
        With Me.クライアントForm
            ' Index is the clicked row, which matches the position in m送信データ_リスト because renewList
            ' adds to both in the same order.
            Me.m選択行_送信データ = Me.m送信データ_リスト(Index).送信データ
            Me.m選択行_Index = Index
            ' Holding Shift views a mail without marking it read. Otherwise every click sets the
            ' read time to 当日, even for a mail already read, and then refreshes the mail
            ' notification.
            If My.Computer.Keyboard.ShiftKeyDown = False Then
                For Each aAdo As cAdo In New SelectUpdate( _
                    "T_日常業務_簡易メール情報", _
                        "[更新キー] = '" & Replace(Me.m選択行_送信データ.更新キー, "'", "''") & "'", fc.AdoObj_Upd _
                )
                    Me.m選択行_送信データ.既読日時 = fc.d日付関係.当日()
                    aAdo.SetDate("既読日時", Me.m選択行_送信データ.既読日時)
                    aAdo.Update()
                    Exit For
                Next
                mCashManager.メール着信_設定()
            End If

            ' The row is redrawn so its flag shows 既読 right after the write.
            cd = Me.edit1行編集(Me.m選択行_送信データ)
            .lst受信ボックス.List(Index) = cd
            .lst受信ボックス.Refresh()
            .lbl受信日時.Text = fc.d日付関係.和暦YMDHM(Me.m選択行_送信データ.送信日時)
            .lblタイトル.Text = fc.s文字関係.Mid_半角文字数指定(Me.m選択行_送信データ.タイトル, 50, True)
            ' A staff record with an empty SyokuinCode counts as deleted; the name stored in the
            ' mail is then shown after a (削除) prefix.
            Dim 職員情報 As cデータ_ログイン = mCashManager.Get職員情報(Me.m選択行_送信データ.送信者ID)
            Dim x As String = 職員情報.氏名
            If "" = 職員情報.SyokuinCode Then
                x = "(削除)" & Me.m選択行_送信データ.送信者名
            End If
            .lbl送信者名.Text = x
            .lbl職員グループ名.Text = Me.m選択行_送信データ.グループ名
            ' An empty group shows the trimmed placeholder ---, without the leading spaces used in
            ' the list row.
            If "" = Me.クライアントForm.lbl職員グループ名.Text Then
                Me.クライアントForm.lbl職員グループ名.Text = Trim(グループ_未指定_文字列)
            End If
            .txt内容.Text = fc.s文字関係.DecodeChar(Me.m選択行_送信データ.内容, True)

            ' Mirrors the stored colour into the radio buttons, so pressing the colour button
            ' without a change writes the same value back.
            If "黒" = Me.m選択行_送信データ.表示色 Then
                .radio黒色.Checked = True

            ElseIf "青" = Me.m選択行_送信データ.表示色 Then
                .radio青色.Checked = True

            ElseIf "緑" = Me.m選択行_送信データ.表示色 Then
                .radio緑色.Checked = True

            ElseIf "赤" = Me.m選択行_送信データ.表示色 Then
                .radio赤色.Checked = True

            End If
            .btn色変更.Enabled = True
        End With
    End Sub

    Private Sub クライアントForm_lst受信ボックスDoubleClick( _
            ByVal Index As Integer, _
            ByRef cd As cComboData _
    )
        Run.利用者一覧リスト付き_ダイアログ_補足情報 = cd.内部キー
        Run.Show利用者一覧リスト付き_ダイアログ(New cV4_日常業務吹き出し_メール_受信ボックス, False, True, False)
    End Sub

    Private Sub クライアントForm_chk受信_30日以前のメールを非表示Click(sender As Object, e As EventArgs)
        Me.renewList()
        ' renewList reads the checkbox directly, so saving the setting after the reload does not
        ' change what is shown.
        PropIni.Is連絡メール_30日以前の受信メールを表示しない = _
                Me.クライアントForm.chk受信_30日以前のメールを非表示.Checked
    End Sub


    ''' <summary>
    ''' Placeholder text for a mail without a group; it is Shared, so it is readable from outside an
    ''' instance.
    ''' </summary>
    Public Shared グループ_未指定_文字列 As String = "---"
    Private Sub renewList()
        ' Reading goes through fc.AdoObj_Seq, while the row updates in this class use
        ' fc.AdoObj_Upd.
        Dim aAdo As cAdo = fc.AdoObj_Seq
        With aAdo

            ' The rows, the selection and the colour button are reset together, so no old index
            ' can point into the new rows.
            Me.m送信データ_リスト = New List(Of 送信_Data)
            Me.m選択行_送信データ = Nothing
            Me.クライアントForm.btn色変更.Enabled = False
            Dim 既読日時 As DateTime
            ' When the box is checked, the cutoff is today minus 30 days as a date, and only mails
            ' sent strictly after it are kept. When unchecked, the variable keeps its DateTime
            ' default, and the date condition depends on mAdo.isNullDate reporting that value as
            ' empty.
            If Me.クライアントForm.chk受信_30日以前のメールを非表示.Checked Then
                既読日時 = fc.d日付関係.西暦YMD(
                        fc.d日付関係.翌日または前日(fc.d日付関係.当日(), -30)
                )
            End If
            Dim aWhere As String = "[受信者ID] = '" & Replace(PropRes.LoginUserId, "'", "''") & "'"
            If mAdo.isNullDate(既読日時) = False Then
                aWhere = aWhere & " And [送信日時] > '" & fc.d日付関係.西暦YMD(既読日時) & "'"
            End If
            ' For the admin login the filter is dropped, so every mail in the table is listed.
            If LCase("admin") = LCase(PropRes.LoginUserId) Then
                aWhere = ""
            End If
            ' Newest mails come first, ordered by 送信日時 descending.
            .GetRs_SelectAll( _
                    "T_日常業務_簡易メール情報", aWhere, "[送信日時] desc" _
            )
            Me.クライアントForm.lst受信ボックス.ListClear()
            Do Until .EOF

                Dim x As New 送信_Data
                x.送信データ = New cデータ_連絡メール(
                    New List(Of cItemData), "T_日常業務_簡易メール情報"
                )
                x.送信データ.LoadData_Ado(aAdo)
                Me.m送信データ_リスト.Add(x)
                Dim aNewCd As cComboData = Me.edit1行編集(x.送信データ)
                Me.クライアントForm.lst受信ボックス.ListAdd(aNewCd)
                .MoveNext()
            Loop
            Me.クライアントForm.lst受信ボックス.Refresh()
        End With
        ' The count uses thousands separators, so 1234 rows show as "1,234 件".
        Me.クライアントForm.lbl受信ボックス_表示件数.Text = _
            Format( _
                Me.クライアントForm.lst受信ボックス.List.Count, _
                    "#,##0" _
            ) & " 件"
        mCashManager.メール着信_設定()

    End Sub

    ''' <summary>
    ''' Builds one list row keyed by 更新キー, with text items at x offsets 0, 100, 300, 380, 507 and
    ''' 540. They hold the send date and time, the title cut to 32, the sender, the group, the read
    ''' flag, and the first body line cut to 52.
    ''' </summary>
    Private Function edit1行編集( _
            ByVal iDB_データ As cデータ_連絡メール
    ) As cComboData
        Dim aNewCd As New cComboData("", iDB_データ.更新キー)
        Dim aItem As New cComboData.ComboTextItem
        Dim aText As String = ""
        Dim s送信日時 As DateTime = iDB_データ.送信日時
        aNewCd._MyAddItem(
                fc.d日付関係.__和暦HYYdotMMdotDD_内部用(s送信日時) _
                        & " " & fc.d日付関係.時間HM(s送信日時, False),
                    False, Color.Black, 0
        )
        ' The title colour follows 表示色: 青 is blue, 赤 is dark red (C0,00,00) and 緑 is green; 黒 and
        ' any other value stay black.
        Dim aColor As Color = Color.Black
        If "青" = iDB_データ.表示色 Then
            aColor = Color.Blue ' "青"

        ElseIf "赤" = iDB_データ.表示色 Then
            aColor = Color.FromArgb(&HC0, &H0, &H0) ' "赤"

        ElseIf "緑" = iDB_データ.表示色 Then
            aColor = Color.Green ' "緑"

        End If
        aText = fc.s文字関係.Mid_半角文字数指定(iDB_データ.タイトル, 32, True)
        aNewCd._MyAddItem(aText, False, aColor, 100)
        Dim 職員情報 As cデータ_ログイン = mCashManager.Get職員情報(iDB_データ.送信者ID)
        Dim x As String = 職員情報.氏名
        If "" = 職員情報.SyokuinCode Then
            x = "(削除)" & iDB_データ.送信者名
        End If
        aText = fc.s文字関係.Mid_半角文字数指定(x, 11, False)
        aNewCd._MyAddItem(aText, False, Color.Black, 300)
        Dim aVal As String = iDB_データ.グループ名
        If "" = aVal Then
            aVal = "  " & Trim(グループ_未指定_文字列)
        End If
        aNewCd._MyAddItem(aVal, False, Color.Black, 380) ' グループ名
        Dim aReadFlg As String = "既読"
        Dim aDateRead As DateTime = iDB_データ.既読日時
        aColor = Color.Black
        ' A mail with no read time is flagged 未読, in the same dark red as the 赤 title colour.
        If mAdo.isNullDate(aDateRead) Then
            aReadFlg = "未読" : aColor = Color.FromArgb(&HC0, &H0, &H0)
        End If
        aNewCd._MyAddItem(aReadFlg, False, aColor, 507)
        aColor = Color.Black
        ' Only the body text before the first vbCr is shown, and it is then cut to 52.
        aText = fc.s文字関係.Mid_半角文字数指定(
                    fc.s文字関係.Mid_指定文字直前まで(iDB_データ.内容, vbCr), 52, True
            )
        aNewCd._MyAddItem(aText, False, aColor, 540)
        Return aNewCd
    End Function

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()

    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(hokensyaNo As String)

    End Sub

    ''' <summary>
    ''' Returns リスト表示なし, so this page asks for no shared category list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() _
            As en.XXリスト表示

        Return en.XXリスト表示.リスト表示なし

    End Function


End Class
