' Shows the simple mail sent by the logged-in staff member, or by a staff member an administrator
' picks in a combo box, with read status for each recipient. renewList reads that sender's rows
' from T_日常業務_簡易メール情報. It merges rows that share a send time into one 送信_Data through 送信_Data.Add
' and 受信グループ情報.Add, then draws each merged message as one list row through edit1行編集. Clicking a
' row sets m選択行_送信データ and m選択行_Index, which the color-change and delete handlers rely on.
' renewList rebuilds the list and clears that selection after a delete, after the new-mail dialog
' closes, and when the staff picker or the 30-day checkbox changes.
Imports jp.or.med.jma.FcSerchTayouSys.V2.Lib

Public Class cV4_日常業務_TOP_送信メール画面
    Inherits c画面_基本

    ''' <summary>
    ''' The form this controller drives; it is cleared by クライアントForm_Nothing, and クライアントForm_最小化
    ''' returns early when it is Nothing.
    ''' </summary>
    Private WithEvents クライアントForm As New fV4_日常業務_TOP_送信メール画面

    ''' <summary>
    ''' The merged message of the last clicked row; it is Nothing until a row is clicked and is
    ''' reset by every renewList, so the delete and color handlers test it first.
    ''' </summary>
    Private m選択行_送信データ As 送信_Data
    ''' <summary>
    ''' Row position in lst送信ボックス, which equals the index into m送信データ_リスト because renewList adds
    ''' rows in list order; the color handler writes the redrawn row back at this index.
    ''' </summary>
    Private m選択行_Index As Integer
    ''' <summary>
    ''' Holds one entry per distinct send time, newest first as the query returns them, and is
    ''' rebuilt from scratch by each renewList.
    ''' </summary>
    Private m送信データ_リスト As New List(Of 送信_Data)

    ''' <summary>
    ''' Handlers are attached only at the end, so selecting the login user in make職員Combo here does
    ''' not fire SelectedIndexChanged into renewList before the screen starts.
    ''' </summary>
    Public Sub New()
        '======================================================================
        'プロパティの返却無しで全コントロール非表示で開始
        '======================================================================
        初期処理前_コントロール非表示()

        '----------------------------------------------------------------------
        'グローバルフラグ: プロパティの返却を有効とする
        '----------------------------------------------------------------------
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        '----------------------------------------------------------------------
        'データオブジェクトコントロールロック
        '----------------------------------------------------------------------
        MyBase.CreateControlList()

        With Me.クライアントForm
            '----------------------------------------------------------------------
            '初期表示
            '----------------------------------------------------------------------
            .zBase背景_サービス提供.Image = My.Resources.BK_支援_5_日常業務_背景
            .zBase連絡メール.Width = 1020
            .zBase連絡メール.Height = 667
            .zBase連絡メール.Top = 0
            .zBase連絡メール.Left = 0

            'デフォルトで無効化
            With .btn表示内容_機能説明
                .Visible = True
                ' The disabled-state colors are set to the selected-state colors, so this button
                ' keeps its selected look when it is disabled.
                ._My無効_文字色 = ._My選択中_文字色
                ._My無効_表面色 = ._My選択中_表面色
                ._My無効_左上枠色 = ._My選択中_左上枠色
                ._My無効_右下枠色 = ._My選択中_右下枠色
            End With
            Dim col As System.Drawing.Color
            '機能説明, 共通リスト
            With .btn表示内容_連絡メール
                .Visible = True
                ._My無効_文字色 = ._My選択中_文字色
                ._My無効_表面色 = ._My選択中_表面色
                ._My無効_左上枠色 = ._My選択中_左上枠色
                ._My無効_右下枠色 = ._My選択中_右下枠色
            End With
            .lbl送信日時.Text = ""
            .lblタイトル.Text = ""
            .txt内容.Text = ""
            .btn色変更.Enabled = False


            ' The picker panel shows only for an administrator whose id is not "admin"
            ' (case-insensitive); renewList reads the picker only while it is visible, so other
            ' users always see their own sent mail.
            .cmb職員.Parent.Visible = PropRes.IsUserAdmin AndAlso ("admin" <> LCase(PropRes.LoginUserId))
            ' The combo is filled even while hidden; the entry for the login user becomes its
            ' default selection.
            make職員Combo(.cmb職員)

            ' Restores the saved checkbox state; the checkbox Click handler writes it back after
            ' reloading.
            .chk送信_30日以前のメールを非表示.Checked = PropIni.Is連絡メール_30日以前の送信メールを表示しない
        End With

        クライアントForm.lbl送信ボックス_表示件数.Text = " 0件"
        AddHandler_Sub()
    End Sub

    ''' <summary>
    ''' Adds one item per cached staff record that has a login set up, keyed by staff code and
    ''' labelled with the name plus " *無効*" when inactive; Nothing records are skipped. For example,
    ''' three records with one lacking a login give two items. The item whose code equals the login
    ''' id is selected after the loop.
    ''' </summary>
    Private Sub make職員Combo(ByVal combo As ComboBox)
        Dim meSelected As cComboData = Nothing
        For Each spi As cデータ_ログイン In mCashManager.mSyokuinJoho
            If spi Is Nothing Then Continue For
            If spi.Isユーザログイン設定済み = False Then Continue For
            Dim c職員名 As String = spi.氏名
            If spi.IsYuko = False Then c職員名 &= " *無効*"
            Dim cd As New cComboData(c職員名, spi.SyokuinCode)
            If spi.SyokuinCode = PropRes.LoginUserId Then
                meSelected = cd
            End If
            combo.Items.Add(cd)
        Next
        If meSelected IsNot Nothing Then
            combo.SelectedItem = meSelected
        End If
    End Sub

    ''' <summary>
    ''' The first list load happens here rather than in the constructor, after all controls are
    ''' shown.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        With クライアントForm
            'グローバルフォーム: クライアントフォームを有効とする
            初期処理前_コントロール全表示()
            .Cursor = Cursors.Default
        End With

        ' LCase makes "Admin" and "ADMIN" take the admin branch too; that branch shows no list and
        ' disables new mail.
        If LCase(PropRes.LoginUserId) <> "admin" Then
            renewList()

        Else
            If PropIni.IsDebugメール警告メッセージ抑止 = False Then
                MsgBox("Admin以外のユーザでログインしている場合のみ" & vbCr &
                    "当画面の連絡メールを利用できます" & vbCr & vbCr &
                    "※ ユーザの登録は、維持管理のログインユーザ設定画面で行います")
            End If
            クライアントForm.btn連絡メール_新規作成.Enabled = False
        End If
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    ''' <summary>
    ''' No single data object backs this screen, so Nothing is returned.
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function


    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' Nothing is validated here; the result is True for either value of isNew.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' VisibleChanged handler: it shows the shared category list while the form is visible and
    ''' hides it otherwise.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then
            Return
        End If

        If クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
            ' Both _MyClicking hooks go to a handler that sets isCancel, so clicks on these two
            ' buttons are cancelled.
            AddHandler .btn連絡メール_送信._MyClicking, AddressOf クライアントForm_btn表示内容_連絡メールClicking
            AddHandler .btn連絡メール_受信._MyClick, AddressOf クライアントForm_btn連絡メール_受信Click
            AddHandler .btn表示内容_連絡メール._MyClicking, AddressOf クライアントForm_btn表示内容_連絡メールClicking
            AddHandler .btn表示内容_機能説明._MyClick, AddressOf クライアントForm_btn表示内容_機能説明Click
            AddHandler .lst送信ボックス._MyListClick, AddressOf クライアントForm_lst送信ボックスClick
            AddHandler .lst送信先._MyListDoubleClick, AddressOf クライアントForm_lst送信先DoubleClick
            AddHandler .chk送信_30日以前のメールを非表示.Click, AddressOf クライアントForm_chk送信_30日以前のメールを非表示Click

            AddHandler .btn色変更.Click, AddressOf クライアントForm_btn色変更Click
            AddHandler .btn連絡メール_新規作成.Click, AddressOf クライアントForm_btn連絡メール_新規作成Click
            ' Choosing another staff member reloads the list for that sender.
            AddHandler .cmb職員.SelectedIndexChanged, AddressOf クライアントForm_cmb職員Click

            AddHandler .btn１件削除.Click, AddressOf クライアントForm_btn送信メール削除Click
        End With
    End Sub

    ''' <summary>
    ''' After a Yes confirmation, this deletes every row that matches the selected message's sender
    ''' ID and send time. Because 送信_Data merged rows by send time, this removes the row for every
    ''' recipient of that message.
    ''' </summary>
    Private Sub クライアントForm_btn送信メール削除Click(sender As Object, e As EventArgs)
        With クライアントForm
            ' With no row selected the click does nothing and shows no message.
            If m選択行_送信データ Is Nothing Then
            Else
                If MsgBox(m選択行_送信データ.送信データ.タイトル & " " & "のメールを削除してもよろしいですか？", vbYesNo) = MsgBoxResult.No Then Exit Sub

                '削除は、自分自身が、送信者である場合のみ可能
                For Each tAdo As cAdo In New SelectUpdate("T_日常業務_簡易メール情報",
                      mV4_Ado.SQL_検索_任意のキー("送信者ID", Me.m選択行_送信データ.送信データ.送信者ID, False) & " And " &
                      mV4_Ado.SQL_検索_任意のキー("送信日時", fc.d日付関係.西暦YMDHMS(Me.m選択行_送信データ.送信データ.送信日時), False),
                      fc.AdoObj_Upd)
                    ' Each matched row is deleted and committed one by one.
                    tAdo.Delete()
                    tAdo.Update()
                Next
                ' renewList clears the detail pane, disables the delete button and resets
                ' m選択行_送信データ.
                renewList()
                MsgBox("削除しました")
            End If
        End With
    End Sub

    Private Sub クライアントForm_cmb職員Click(sender As Object, e As EventArgs)
        renewList()
    End Sub

    Private Sub クライアントForm_btn連絡メール_新規作成Click(sender As Object, e As EventArgs)
        ' When this dialog closes, 利用者一覧リスト付き_ダイアログ_Closed reloads the list so newly sent mail
        ' appears.
        Run.Show利用者一覧リスト付き_ダイアログ(New cV4_日常業務吹き出し_メール_新規作成, False, False, False)
    End Sub
    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
        renewList()
    End Sub

    Private Sub クライアントForm_btn連絡メール_受信Clicking(sender As MyButton, ByRef isCancel As Boolean)
        isCancel = True
    End Sub


    Private Sub クライアントForm_btn連絡メール_受信Click(sender As Object, e As EventArgs)
        ' Dispatches to page 0 under the current major and minor numbers; the description button
        ' uses page 2.
        Run.DispatchPage(Run.MajorNo, Run.MinorNo, 0, False)
    End Sub
    Private Sub クライアントForm_btn表示内容_連絡メールClicking(sender As MyButton, ByRef isCancel As Boolean)
        isCancel = True
    End Sub
    Private Sub クライアントForm_btn表示内容_機能説明Click(sender As Object, e As EventArgs)
        Run.DispatchPage(Run.MajorNo, Run.MinorNo, 2, False)
    End Sub

    ''' <summary>
    ''' Maps the checked radio button to a color word, stores it on the selected message and its
    ''' database row, then redraws only that list row instead of reloading.
    ''' </summary>
    Private Sub クライアントForm_btn色変更Click(sender As Object, e As EventArgs)
        If m選択行_送信データ Is Nothing OrElse クライアントForm.lst送信ボックス.List.Count = 0 Then
            MsgBox("行が選択されていません。")
        Else
            With クライアントForm
                ' If no radio button is checked, the current color word is kept but still written
                ' back.
                If .radio黒色.Checked Then
                    m選択行_送信データ.送信データ.表示色 = "黒"
                ElseIf .radio青色.Checked Then
                    m選択行_送信データ.送信データ.表示色 = "青"
                ElseIf .radio緑色.Checked Then
                    m選択行_送信データ.送信データ.表示色 = "緑"
                ElseIf .radio赤色.Checked Then
                    m選択行_送信データ.送信データ.表示色 = "赤"
                End If

                ' Only the first row that matches the update key is changed (Exit For); doubling
                ' quotes keeps a key that contains an apostrophe inside the SQL literal.
                For Each tAdo As cAdo In New SelectUpdate("T_日常業務_簡易メール情報", "[更新キー] = '" & Replace(m選択行_送信データ.送信データ.更新キー, "'", "''") & "'", fc.AdoObj_Upd)
                    tAdo.SetString("表示色", m選択行_送信データ.送信データ.表示色)
                    tAdo.Update()
                    Exit For
                Next

                Dim ce As cComboData = edit1行編集(m選択行_送信データ)
                .lst送信ボックス.List(m選択行_Index) = ce

                ' Clearing the highlight leaves m選択行_送信データ set, so another color can be applied
                ' without clicking again.
                .lst送信ボックス.ListIndex = -1
                .lst送信ボックス.Refresh()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Index comes from the list control and is used directly on m送信データ_リスト, relying on both having
    ''' the same order.
    ''' </summary>
    Private Sub クライアントForm_lst送信ボックスClick(Index As Integer, ByRef cd As cComboData)
        With クライアントForm
            m選択行_送信データ = m送信データ_リスト(Index)
            m選択行_Index = Index

            .btn１件削除.Enabled = True

            .lbl送信日時.Text = fc.d日付関係.__和暦HYYdotMMdotDD_内部用(m選択行_送信データ.送信データ.送信日時) & " " & fc.d日付関係.時間HM(m選択行_送信データ.送信データ.送信日時, False)
            ' The title is cut to 50 half-width characters and the body is passed through
            ' DecodeChar before display.
            .lblタイトル.Text = fc.s文字関係.Mid_半角文字数指定(m選択行_送信データ.送信データ.タイトル, 50, True)
            .txt内容.Text = fc.s文字関係.DecodeChar(m選択行_送信データ.送信データ.内容, True)

            ' Any word other than 青, 緑 or 赤, including an empty one, selects black, matching the
            ' default in edit1行編集.
            If "青" = m選択行_送信データ.送信データ.表示色 Then
                .radio青色.Checked = True
            ElseIf "緑" = m選択行_送信データ.送信データ.表示色 Then
                .radio緑色.Checked = True
            ElseIf "赤" = m選択行_送信データ.送信データ.表示色 Then
                .radio赤色.Checked = True
            Else
                .radio黒色.Checked = True
            End If

            Dim col既読 As Color = Color.Black
            Dim col未読 As Color = Color.FromArgb(192, 0, 0)


            ' Recipients with an empty group name become top-level rows; each named group becomes
            ' one expandable row whose children are its members. Each person gets a 既読 item, or 未読
            ' in red (192,0,0) when the stored read date is a null date.
            Dim meLst As New List(Of MyTreeList.TreeView_Data)
            For iGrp As Integer = 0 To m選択行_送信データ.受信グループ情報_リスト.Count - 1
                Dim gName As String = m選択行_送信データ.受信グループ情報_リスト(iGrp).グループ名
                Dim str既読情報 As String
                Dim col文字 As Color
                Dim i文字幅半角 As Integer
                Dim me1行 As MyTreeList.TreeView_Data
                Dim r受信Data As cデータ_ログイン
                Dim str受信 As String
                If "" = gName Then
                    '個人宛
                    For iUser As Integer = 0 To m選択行_送信データ.受信グループ情報_リスト(iGrp).受信者IDリスト.Count - 1
                        Dim s受信Id As String = m選択行_送信データ.受信グループ情報_リスト(iGrp).受信者IDリスト(iUser)
                        r受信Data = mCashManager.Get職員情報(s受信Id)

                        str受信 = r受信Data.氏名
                        ' When the cache returns a record with an empty staff code, the name saved
                        ' with the mail is shown after "(削除)".
                        If "" = r受信Data.SyokuinCode Then
                            str受信 = "(削除)" & m選択行_送信データ.受信グループ情報_リスト(iGrp).参考受信者名リスト(iUser)
                        End If

                        me1行 = New MyTreeList.TreeView_Data(" " & str受信, r受信Data.SyokuinCode)

                        str既読情報 = "既読"
                        col文字 = col既読
                        ' Top-level rows pass 184 for the read item while group children pass 160.
                        i文字幅半角 = 184
                        If mAdo.isNullDate(m選択行_送信データ.受信グループ情報_リスト(iGrp).受信既読リスト(iUser)) Then
                            str既読情報 = "未読"
                            col文字 = col未読
                        End If
                        me1行._MyAddItem(str既読情報, True, col文字, i文字幅半角)

                        meLst.Add(me1行)
                    Next
                Else
                    Dim strグループ名 As String = ""
                    Dim col文字Parent As Color = Color.Black
                    Dim i文字幅半角Parent As Integer = 130
                    ' The group name serves as both the text and the key of the expandable row.
                    Dim gMe As New MyTreeList.TreeView_Data(MyTreeList.行_種別_展開行など.展開行, gName, strグループ名, col文字Parent, i文字幅半角Parent, gName)
                    For iUser As Integer = 0 To m選択行_送信データ.受信グループ情報_リスト(iGrp).受信者IDリスト.Count - 1
                        Dim s受信Id As String = m選択行_送信データ.受信グループ情報_リスト(iGrp).受信者IDリスト(iUser)
                        r受信Data = mCashManager.Get職員情報(s受信Id)

                        str受信 = r受信Data.氏名
                        If "" = r受信Data.SyokuinCode Then
                            str受信 = "(削除)" & m選択行_送信データ.受信グループ情報_リスト(iGrp).参考受信者名リスト(iUser)
                        End If
                        gMe.子リスト.Add(New MyTreeList.TreeView_Data(str受信, r受信Data.SyokuinCode))

                        str既読情報 = "既読"
                        col文字 = col既読
                        i文字幅半角 = 160

                        If mAdo.isNullDate(m選択行_送信データ.受信グループ情報_リスト(iGrp).受信既読リスト(iUser)) Then
                            str既読情報 = "未読"
                            col文字 = col未読
                        End If

                        'グループ内 受信既読情報
                        gMe.子リスト(gMe.子リスト.Count - 1)._MyAddItem(str既読情報, True, col文字, i文字幅半角)
                    Next
                    'メール一覧:送信先列表示
                    meLst.Add(gMe)
                End If
            Next

            ' Assigning Items replaces the whole tree with the newly built rows.
            .lst送信先.Items = meLst
            .btn色変更.Enabled = True
        End With
    End Sub

    Private Sub クライアントForm_lst送信ボックスDoubleClick(Index As Integer, ByRef cd As cComboData)
        Run.利用者一覧リスト付き_ダイアログ_補足情報 = cd.内部キー
        Run.Show利用者一覧リスト付き_ダイアログ(New cV4_日常業務吹き出し_メール_受信ボックス, False, True, False)
    End Sub

    ''' <summary>
    ''' A double click only clears the highlight and redraws; it opens nothing.
    ''' </summary>
    Private Sub クライアントForm_lst送信先DoubleClick(Index As Integer, ByRef cd As cComboData)
        With クライアントForm.lst送信先
            .ListIndex = -1
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' One sent message built from its per-recipient rows: 送信データ is the first row loaded for that
    ''' send time, and 既読Count counts rows with a non-null read date.
    ''' </summary>
    Private Class 送信_Data
        Public 受信グループ情報_リスト As List(Of 受信グループ情報)
        Public 既読Count As Integer
        Public 送信データ As cデータ_連絡メール
        ''' <summary>
        ''' Merges by an exact 送信日時 match. If an entry with that send time exists, only the new
        ''' row's recipient is added and its read count raised; otherwise the new entry gets its own
        ''' group list and is appended. For example, three rows with the same send time, two of them
        ''' read, give one entry with 既読Count 2.
        ''' </summary>
        Public Shared Sub Add(ByVal ioリスト As List(Of 送信_Data), ByVal i追加する_送信データ As 送信_Data)
            Dim is既存あり As Boolean = False
            For Each o As 送信_Data In ioリスト
                If i追加する_送信データ.送信データ.送信日時 = o.送信データ.送信日時 Then
                    is既存あり = True
                    受信グループ情報.Add(o.受信グループ情報_リスト, i追加する_送信データ.送信データ.グループ名, i追加する_送信データ.送信データ.受信者ID, i追加する_送信データ.送信データ.受信者名, i追加する_送信データ.送信データ.既読日時)
                    If mAdo.isNullDate(i追加する_送信データ.送信データ.既読日時) = False Then
                        o.既読Count += 1
                    End If
                    Exit For
                End If
            Next
            If is既存あり = False Then
                i追加する_送信データ.受信グループ情報_リスト = New List(Of 受信グループ情報)
                受信グループ情報.Add(i追加する_送信データ.受信グループ情報_リスト, i追加する_送信データ.送信データ.グループ名, i追加する_送信データ.送信データ.受信者ID, i追加する_送信データ.送信データ.受信者名, i追加する_送信データ.送信データ.既読日時)
                If mAdo.isNullDate(i追加する_送信データ.送信データ.既読日時) = False Then
                    i追加する_送信データ.既読Count += 1
                End If
                ioリスト.Add(i追加する_送信データ)
            End If
        End Sub

        ''' <summary>
        ''' edit1行編集 uses this count to decide whether the recipient text gets " 他".
        ''' </summary>
        Public Function Count_グループ数() As Integer
            Dim uniq As New cSqlString
            For Each grp As 受信グループ情報 In Me.受信グループ情報_リスト
                uniq.Add(grp.グループ名, True, "", ",", "")
            Next
            Return uniq.List.Length
        End Function
        ''' <summary>
        ''' Used as the denominator of the "read/total" text, for example 2/3.
        ''' </summary>
        Public Function Count_受信者数() As Integer
            Dim ret As Integer = 0
            For Each grp As 受信グループ情報 In Me.受信グループ情報_リスト
                ret += grp.受信者IDリスト.Count
            Next
            Return ret
        End Function
    End Class

    Private Sub クライアントForm_chk送信_30日以前のメールを非表示Click(sender As Object, e As EventArgs)
        renewList()
        ' renewList reads the checkbox itself, so the setting can be saved after reloading.
        PropIni.Is連絡メール_30日以前の送信メールを表示しない = クライアントForm.chk送信_30日以前のメールを非表示.Checked
    End Sub

    ''' <summary>
    ''' Resets the list and selection, reads the chosen sender's rows newest first (optionally only
    ''' the last 30 days), merges them, draws one row each, clears the detail pane and finally calls
    ''' メール着信_設定.
    ''' </summary>
    Private Sub renewList()
        Dim LocalAdo As cAdo = fc.AdoObj_Seq
        With LocalAdo
            m送信データ_リスト = New List(Of 送信_Data)
            m選択行_送信データ = Nothing

            Dim s送信Where As String
            Dim d30日前 As Date
            Dim srch送信者ID As String
            ' d30日前 keeps Date's default unless the checkbox is checked; the time condition is
            ' added only when isNullDate rejects it.
            d30日前 = Nothing
            If クライアントForm.chk送信_30日以前のメールを非表示.Checked Then
                ' Today minus 30 days, passed through 西暦YMD and back so that only the date part
                ' remains.
                d30日前 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.翌日または前日(fc.d日付関係.当日(), -30)))
            End If
            srch送信者ID = PropRes.LoginUserId
            ' The picker overrides the login user only when it is visible and has a selection.
            If クライアントForm.cmb職員.Visible AndAlso クライアントForm.cmb職員.SelectedItem IsNot Nothing Then
                srch送信者ID = CType(クライアントForm.cmb職員.SelectedItem, cComboData).内部キー
            End If

            s送信Where = "[送信者ID] = '" & Replace(srch送信者ID, "'", "''") & "'"
            If mAdo.isNullDate(d30日前) = False Then
                s送信Where &= " And [送信日時] > '" & fc.d日付関係.西暦YMD(d30日前) & "'"
            End If
            ' Descending send time puts newest mail first and decides which row of each send time
            ' becomes the entry's 送信データ.
            .GetRs_SelectAll("T_日常業務_簡易メール情報", s送信Where, "[送信日時] desc")
            While .EOF = False
                Dim 送信One As New 送信_Data
                送信One.送信データ = New cデータ_連絡メール(New List(Of cItemData), "T_日常業務_簡易メール情報")
                送信One.送信データ.LoadData_Ado(LocalAdo)
                送信_Data.Add(m送信データ_リスト, 送信One)
                .MoveNext()
            End While

            クライアントForm.lst送信ボックス.ListClear()
            ' Rows are added in the same order as m送信データ_リスト, which the click handler's index
            ' depends on.
            For Each 送信 As 送信_Data In m送信データ_リスト
                Dim cbo As cComboData = edit1行編集(送信)
                クライアントForm.lst送信ボックス.ListAdd(cbo)
            Next
            クライアントForm.lst送信ボックス.Refresh()
        End With
        With クライアントForm
            ' "#,##0" groups thousands, so 1234 rows show as "1,234 件".
            .lbl送信ボックス_表示件数.Text = Format(クライアントForm.lst送信ボックス.List.Count, "#,##0") & " 件"
            .lblタイトル.Text = ""
            .lbl送信日時.Text = ""
            .lst送信先.ListClear()
            .lst送信先.Refresh()
            .txt内容.Text = ""
            .btn１件削除.Enabled = False
        End With

        'グレーのボタンを消す
        mCashManager.メール着信_設定()
    End Sub

    ''' <summary>
    ''' Builds one list row keyed by 更新キー with five items: send date and time, title (32 half-width
    ''' characters, in the stored color), recipient summary, read status, and the first line of the
    ''' body.
    ''' </summary>
    Private Function edit1行編集(ByVal iデータ As 送信_Data) As cComboData
        With iデータ.送信データ
            edit1行編集 = New cComboData("", .更新キー)
            Dim cci As cComboData.ComboTextItem = Nothing

            Dim str1行 As String = ""
            Dim col文字 As System.Drawing.Color
            Dim 送信日時 As Date = .送信日時
            edit1行編集._MyAddItem(fc.d日付関係.__和暦HYYdotMMdotDD_内部用(送信日時) & " " & fc.d日付関係.時間HM(送信日時, False), False, Color.Black, 0)
            col文字 = System.Drawing.Color.Black
            If "青" = .表示色 Then
                col文字 = System.Drawing.Color.Blue
            ElseIf "赤" = .表示色 Then
                col文字 = System.Drawing.Color.FromArgb(192, 0, 0)
            ElseIf "緑" = .表示色 Then
                col文字 = System.Drawing.Color.Green
            End If
            str1行 = fc.s文字関係.Mid_半角文字数指定(.タイトル, 32, True)
            edit1行編集._MyAddItem(str1行, False, col文字, 100)

            Dim gCount As Integer = iデータ.Count_グループ数()
            Dim uCount As Integer = iデータ.Count_受信者数()
            ' The first recipient of the first group supplies the default name; merging always
            ' creates at least one recipient per entry.
            Dim 受信者名 As String = mCashManager.Get職員情報(iデータ.受信グループ情報_リスト(0).受信者IDリスト(0)).氏名
            str1行 = fc.s文字関係.Mid_半角文字数指定(受信者名, 20, False)
            ' For several recipients: one group "A" with three members shows "A"; two direct
            ' recipients show the first name plus " 他"; a second group also adds " 他".
            If 1 < uCount Then
                Dim gName As String = iデータ.受信グループ情報_リスト(0).グループ名
                If "" <> gName Then
                    str1行 = fc.s文字関係.Mid_半角文字数指定(gName, 20, False)
                End If
                If 1 < gCount OrElse "" = gName Then
                    str1行 &= " 他"
                Else
                    If uCount <> iデータ.受信グループ情報_リスト(0).受信者IDリスト.Count Then
                        str1行 &= " 他"
                    End If
                End If
            End If
            edit1行編集._MyAddItem(str1行, False, System.Drawing.Color.Black, 300)

            Dim 入力日付 As Date = .既読日時
            Dim str既読情報 As String = "既読"
            col文字 = System.Drawing.Color.Black
            ' With several recipients the text is read/total, red unless all have read, so 1/3 is
            ' red and 3/3 is black; a single recipient uses that row's own 既読日時.
            If 1 < uCount Then
                str既読情報 = String.Format("{0}/{1}", iデータ.既読Count, uCount)
                If iデータ.既読Count <> uCount Then
                    col文字 = System.Drawing.Color.FromArgb(192, 0, 0)
                End If
            Else
                If mAdo.isNullDate(入力日付) Then
                    str既読情報 = "未読"
                    col文字 = System.Drawing.Color.FromArgb(192, 0, 0)
                End If
            End If
            edit1行編集._MyAddItem(str既読情報, False, col文字, 492)

            col文字 = System.Drawing.Color.Black
            ' Only the text before the first vbCr is shown, cut to 52 half-width characters.
            str1行 = fc.s文字関係.Mid_半角文字数指定(fc.s文字関係.Mid_指定文字直前まで(.内容, vbCr), 52, True)

            edit1行編集._MyAddItem(str1行, False, col文字, 540)

        End With
    End Function

#Region "TreeList_共通_下段"
    '----------------------------------------------------------------------------------
    'カテゴリ別共通リスト
    '----------------------------------------------------------------------------------
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(hokensyaNo As String)
    End Sub

    ''' <summary>
    ''' This screen uses no shared category list, so the category hooks above are empty.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function
#End Region


#Region "受信グループ情報"
    ''' <summary>
    ''' Recipients of one message under one group name; the empty name holds direct addressees. The
    ''' three lists are parallel, so index i in each refers to the same person.
    ''' </summary>
    Public Class 受信グループ情報
        Public グループ名 As String
        Public 受信者IDリスト As List(Of String)
        Public 参考受信者名リスト As List(Of String)
        Public 受信既読リスト As List(Of Date)
        ''' <summary>
        ''' Finds the entry with the same group name, where empty matches empty. A recipient ID
        ''' already in that entry is ignored; otherwise all three lists are extended together to
        ''' keep their indices aligned.
        ''' </summary>
        Public Shared Sub Add(ByVal ioリスト As List(Of 受信グループ情報), ByVal iグループ名 As String, ByVal i受信者ID As String, ByVal i受信者名 As String, ByVal i既読日時 As Date)
            For Each o As 受信グループ情報 In ioリスト
                If "" = o.グループ名 Then
                    If "" = iグループ名 Then
                        For Each s受信者ID As String In o.受信者IDリスト
                            If s受信者ID = i受信者ID Then
                                Exit Sub
                            End If
                        Next
                        o.受信者IDリスト.Add(i受信者ID)
                        o.参考受信者名リスト.Add(i受信者名)
                        o.受信既読リスト.Add(i既読日時)
                        Exit Sub
                    End If
                Else
                    If o.グループ名 = iグループ名 Then
                        For Each s受信者ID As String In o.受信者IDリスト
                            If s受信者ID = i受信者ID Then
                                Exit Sub
                            End If
                        Next
                        o.受信者IDリスト.Add(i受信者ID)
                        o.参考受信者名リスト.Add(i受信者名)
                        o.受信既読リスト.Add(i既読日時)
                        Exit Sub
                    End If
                End If
            Next
            ' No entry with this group name exists yet, so a new one starts with this recipient.
            Dim ne As New 受信グループ情報
            ne.グループ名 = iグループ名
            ne.受信者IDリスト = New List(Of String)
            ne.受信者IDリスト.Add(i受信者ID)
            ne.参考受信者名リスト = New List(Of String)
            ne.参考受信者名リスト.Add(i受信者名)
            ne.受信既読リスト = New List(Of Date)
            ne.受信既読リスト.Add(i既読日時)
            ioリスト.Add(ne)
        End Sub
    End Class
#End Region

End Class
