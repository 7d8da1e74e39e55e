' Composes a new contact mail in a balloon dialog and stores one row per recipient. Recipients sit
' in the tree list lst送信先 as top-level staff items or as group items with staff children. They are
' added from the common staff list (カテゴリ別共通リスト_Click), the group combo or the send-to-all check
' box, and removed by double-click; make登録可能_職員コードリスト filters candidates against what is already
' listed. Each change ends in InvokeScreen2Data, which copies title, content, color and a
' flattened recipient list into mData and mList送信者, and enables OK only when all are present.
' After a confirm, insertProc writes the rows under a DB lock.
Option Explicit On

Imports TelmeVik.CommonConst
Imports System.Collections.Generic
Imports System.Windows.Forms

Public Class cV4_日常業務吹き出し_メール_新規作成
    Inherits c日常業務吹き出し_共通
    Public WithEvents クライアントForm As fV4_吹き出し_連絡メール_新規作成
    Public mData As cデータ_連絡メール
    Private mIs初期化中 As Boolean = True
    ''' <summary>
    ''' Set while the send-to-all handler runs, because that handler changes the check box itself
    ''' and would otherwise re-enter through CheckedChanged; each exit path of the handler resets
    ''' it.
    ''' </summary>
    Private mIs再入禁止 As Boolean
    ''' <summary>
    ''' Flattened recipients rebuilt by InvokeScreen2Data: the first text is the group name, or ""
    ''' for a single staff member, and 内部キー is the staff code.
    ''' </summary>
    Private mList送信者 As List(Of cComboData)
    ''' <summary>
    ''' Group definitions loaded once in the constructor; make登録可能_職員コードリスト expands group names from
    ''' this list.
    ''' </summary>
    Private m連絡メール_グループ_リスト As List(Of cデータ_連絡メール_グループ.cリスト_連絡メール_グループ)

    '初期化 ----------------------------------
    Public Sub New()
        'セッティング
        クライアントForm = New fV4_吹き出し_連絡メール_新規作成

        With クライアントForm
            .lblサービス種類タイトル.Visible = True
            .histタイトル._Myデータ取得または設定 = ""
            .txt内容.Text = ""
            ' Items starts as Nothing, which is why the code below tests for Nothing or
            ' substitutes an empty list before walking it.
            .lst送信先.Items = Nothing
            m連絡メール_グループ_リスト = cデータ_連絡メール_グループ.Get連絡メール_グループ_リスト(Nothing, "") 'WHERE条件指定された行のINFO全列を得る
            cデータ_連絡メール_グループ.MakeメールグループCombo(.cmbグループ選択, m連絡メール_グループ_リスト, "", False)
            ' The group combo's container is shown only when the debug flag
            ' PropIni.IsDebug_その他情報タブ表示 is on.
            If PropIni.IsDebug_その他情報タブ表示 = False Then
                .cmbグループ選択.Parent.Visible = False
            End If
        End With

        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        AddHandler_Sub()

        'データクラス
        Dim lst As List(Of cItemData) = CreateControlList() 'プロパティを使って検索項目のコントロールリストを作成"
        mData = New cデータ_連絡メール(lst, "T_日常業務_簡易メール情報")

    End Sub

#Region " データ参照 "

    '=== 起動時等に参照するため必須 ===============
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    '=== /起動時等に参照するため必須 ==============

#End Region

    '--------------------------------------------
    '☆画面、各コントロール系☆ ---
    '--------------------------------------------
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        Return True
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_base背景() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl姓名() As System.Windows.Forms.Label
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblMsg() As System.Windows.Forms.Label
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_OK_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_picタイトル() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_text時間() As MyTime
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ() As System.Windows.Forms.ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン() As System.Windows.Forms.Button
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl年月日() As System.Windows.Forms.Label
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間() As System.Windows.Forms.Label
        Get
            Return Nothing
        End Get
    End Property


    '=== フォームがロードされた後、必ず最後に読まれる関数 =========================
    Public Overrides Sub クライアントForm_Myプログラム開始()
        Dim o画面 As fV4_吹き出し_連絡メール_新規作成 = クライアントForm
        InitContorols() 'コントロールの入力情報初期化
        initList()
        '初期表示
        初期表示処理()
    End Sub
    Private Sub AddHandler_Sub()

        'こちらでAddHandlerしないと、クライアントForm変数にイベントハンドラーが作成されない ----
        AddHandler クライアントForm.chk全員に送信.CheckedChanged, AddressOf クライアントForm_chk全員に送信Click
        AddHandler クライアントForm.histタイトル._MyTextChanged, AddressOf クライアントForm_ValueChanged
        AddHandler クライアントForm.txt内容.TextChanged, AddressOf クライアントForm_ValueChanged

        AddHandler クライアントForm.RadioButton1.CheckedChanged, AddressOf クライアントForm_ValueChanged
        AddHandler クライアントForm.RadioButton2.CheckedChanged, AddressOf クライアントForm_ValueChanged
        AddHandler クライアントForm.RadioButton3.CheckedChanged, AddressOf クライアントForm_ValueChanged
        ' Title, content and the four color radios all lead to InvokeScreen2Data, so mData and the
        ' OK state follow every edit.
        AddHandler クライアントForm.RadioButton4.CheckedChanged, AddressOf クライアントForm_ValueChanged

        AddHandler クライアントForm.lst送信先._MyListDoubleClick, AddressOf クライアントForm_lst送信先DoubleClick
        AddHandler クライアントForm.cmbグループ選択.SelectedIndexChanged, AddressOf クライアントForm_cmbグループ選択Click
    End Sub
    ''' <summary>
    ''' Returns the staff codes that may still be added for a group name, a single staff code or,
    ''' when the argument is "", the whole of i全職員リスト. Codes already in lst送信先 are dropped, then
    ''' invalid staff, the login user and staff without login setup. is自分自身を含む is only ever set to
    ''' True here, so callers start it as False.
    ''' </summary>
    Private Function make登録可能_職員コードリスト(ByVal i職員コードorグループ名 As String, ByVal i全職員リスト As List(Of String), ByRef is自分自身を含む As Boolean) As List(Of String)
        Dim lst選択可能_職員コードs As New List(Of String)
        Dim lst指定_職員コードs As New List(Of String)
        If "" = i職員コードorグループ名 Then
            lst指定_職員コードs = i全職員リスト
        Else
            ' A value equal to its full-width form is taken as a group name and collects codes
            ' from every group with that name; for example "12345" widens to "１２３４５", differs, and
            ' is taken as one staff code.
            If StrConv(i職員コードorグループ名, VbStrConv.Wide, 0) = i職員コードorグループ名 Then
                'グループ名
                For Each itm As cデータ_連絡メール_グループ.cリスト_連絡メール_グループ In m連絡メール_グループ_リスト
                    If itm.グループ名 = i職員コードorグループ名 Then
                        For Each str職員コード As String In itm.職員コード_リスト
                            lst指定_職員コードs.Add(str職員コード)
                        Next
                    End If
                Next
            Else
                '職員コード
                lst指定_職員コードs.Add(i職員コードorグループ名)
            End If
        End If

        With クライアントForm.lst送信先
            For Each s職員コード As String In lst指定_職員コードs
                '追加可能なコード
                Dim b登録済み As Boolean = False
                If Nothing IsNot .Items Then
                    ' A code counts as listed when it matches a top-level item's key or any group
                    ' child's key.
                    For Each d As MyTreeList.TreeView_Data In .Items
                        For Each d_SUB As MyTreeList.TreeView_Data In d.子リスト
                            If s職員コード = d_SUB.内部キー Then
                                b登録済み = True
                                Exit For
                            End If
                        Next
                        If s職員コード = d.内部キー Then
                            b登録済み = True
                        End If
                        If b登録済み Then
                            Exit For
                        End If
                    Next
                End If
                If Not b登録済み Then
                    lst選択可能_職員コードs.Add(s職員コード)
                End If
            Next
            ' Walks backwards so RemoveAt does not shift entries still to be checked. Validity is
            ' tested before the login user, so is自分自身を含む is set only when the login user passes
            ' the validity check.
            For idx As Integer = lst選択可能_職員コードs.Count - 1 To 0 Step -1
                Dim cli As cデータ_ログイン = mCashManager.Get職員情報(lst選択可能_職員コードs(idx))
                If Not cli.IsYuko Then
                    lst選択可能_職員コードs.RemoveAt(idx)
                    Continue For
                End If
                If cli.SyokuinCode = PropRes.LoginUserId Then
                    is自分自身を含む = True
                    lst選択可能_職員コードs.RemoveAt(idx)
                    Continue For
                End If
                If Not cli.Isユーザログイン設定済み Then
                    lst選択可能_職員コードs.RemoveAt(idx)
                    Continue For
                End If
            Next

        End With
        Return lst選択可能_職員コードs
    End Function
    Private Sub クライアントForm_cmbグループ選択Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim strグループ名 As String
        With クライアントForm
            strグループ名 = DirectCast(.cmbグループ選択.SelectedItem, cComboData).内部キー
            ' A group counts as already chosen only when a top-level item with children has the
            ' same key.
            For Each d As MyTreeList.TreeView_Data In If(.lst送信先.Items, New List(Of MyTreeList.TreeView_Data))
                If 0 < d.子リスト.Count Then
                    If strグループ名 = d.内部キー Then
                        MsgBox("同一グループが選択済みです")
                        Exit Sub
                    End If
                End If
            Next
            Dim is自分自身を含む As Boolean = False
            Dim lst登録対象_職員コードs As List(Of String) = make登録可能_職員コードリスト(strグループ名, Nothing, is自分自身を含む)
            ' For example, members A, B and the login user, with A already listed and B not set up
            ' for login, leave nothing and produce the message ending "か、自分自身です".
            If 0 = lst登録対象_職員コードs.Count Then
                'メッセージ
                Dim str As String = "指定のグループ内の職員は、全て選択済み"
                If is自分自身を含む Then
                    str &= "か、自分自身です"
                Else
                    str &= "です"
                End If
                MsgBox(str)
                Exit Sub
            Else
                ' The group becomes a parent node keyed by its name, with one child per eligible
                ' staff member; members A and B with A already listed give a parent with only B.
                Dim d_p As New MyTreeList.TreeView_Data(MyTreeList.行_種別_展開行など.展開行, strグループ名, "名", Color.Black, 115, strグループ名)

                d_p.Is展開あり = False '１段目では＋で開くボタンは無し
                For idx As Integer = 0 To lst登録対象_職員コードs.Count - 1

                    'ログイン情報
                    Dim cログイン As cデータ_ログイン = mCashManager.Get職員情報(lst登録対象_職員コードs(idx))

                    Dim d_子 As New MyTreeList.TreeView_Data(cログイン.氏名, cログイン.SyokuinCode)
                    d_p.子リスト.Add(d_子)

                Next
                クライアントForm.lst送信先.ItemsAdd(d_p)

            End If
        End With
        ' Recomputes recipients and the OK state; the early exits above leave both unchanged.
        InvokeScreen2Data()
    End Sub
    ''' <summary>
    ''' Removes the double-clicked entry by key. A single staff item goes at once; a group item asks
    ''' first (default No) and goes with its children; a child leaves its group, and the group goes
    ''' too when it becomes empty. Each removal is followed straight by Exit Sub, so no For Each
    ''' continues over the changed list.
    ''' </summary>
    Private Sub クライアントForm_lst送信先DoubleClick(ByVal Index As Integer, ByRef cd As cComboData)
        '親を削除すると、下位要素も消す
        Dim itm_p As MyTreeList.TreeView_Data
        With クライアントForm.lst送信先
            For Each itm_p In .Items
                If cd.内部キー = itm_p.内部キー Then
                    If 0 = itm_p.子リスト.Count Then
                        .ListIndex = -1
                        .Items.Remove(itm_p)
                        .Items = .Items
                        ' After each removal the selection in m職員リスト is cleared and
                        ' InvokeScreen2Data recomputes the recipients.
                        m職員リスト.UnSelectSyokuinList()
                        InvokeScreen2Data()
                        Exit Sub
                    End If
                    If MsgBoxResult.No = MsgBox("グループ[ " & itm_p.内部キー & " ]を削除しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) Then
                        .ListIndex = -1
                        .Refresh()
                        Exit Sub
                    End If
                    Dim itmDel_p As MyTreeList.TreeView_Data
                    For Each itmDel_p In .Items
                        If cd.内部キー = itmDel_p.内部キー Then
                            .ListIndex = -1
                            .ItemsDel(itmDel_p)
                            m職員リスト.UnSelectSyokuinList()
                            InvokeScreen2Data()
                            Exit Sub
                        End If
                    Next
                ElseIf 0 < itm_p.子リスト.Count Then
                    '子要素　削除
                    Dim itmDel_p As MyTreeList.TreeView_Data
                    ' Reached for a group whose own key differs from the clicked one; its children
                    ' are searched for the key instead.
                    For Each itmDel_p In itm_p.子リスト
                        If itmDel_p.内部キー = cd.内部キー Then
                            .ListIndex = -1
                            itm_p.子リスト.Remove(itmDel_p)
                            If 0 = itm_p.子リスト.Count Then
                                .ItemsDel(itm_p)
                            End If
                            .Items = .Items
                            m職員リスト.UnSelectSyokuinList()
                            InvokeScreen2Data()
                            Exit Sub
                        End If
                    Next
                End If
            Next
        End With
    End Sub
    Private Sub クライアントForm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        InvokeScreen2Data()
    End Sub

    ''' <summary>
    ''' Checking adds each eligible staff member as a single top-level item after a confirm.
    ''' Unchecking, after a confirm, replaces Items with an empty list, dropping groups as well. A
    ''' refusal puts the check box back, which raises CheckedChanged again, and mIs再入禁止 makes that
    ''' nested call return at once.
    ''' </summary>
    Private Sub クライアントForm_chk全員に送信Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIs再入禁止 Then Exit Sub
        mIs再入禁止 = True
        Dim lst全員に送信 As New List(Of String)
        Dim bx As CheckBox = CType(sender, CheckBox)
        If bx.Checked Then

            '全職員コードリストを作成 ---------------------
            Dim lst送信可能 As New List(Of String)
            ' Empty slots in the staff cache are skipped.
            For Each cli As cデータ_ログイン In mCashManager.mSyokuinJoho
                If cli Is Nothing Then Continue For
                lst送信可能.Add(cli.SyokuinCode)
            Next

            '選択可能_職員コードリストの作成 ------------------------
            Dim is自分自身を含む As Boolean = False
            ' An empty first argument makes the helper start from this full list, then filter it
            ' like any other candidate list.
            lst全員に送信 = make登録可能_職員コードリスト("", lst送信可能, is自分自身を含む)

            'グルーピング
            With クライアントForm.lst送信先

                ' With nothing to add the box is unchecked again, and the message tells whether
                ' the login user was among those excluded.
                If 0 = lst全員に送信.Count Then
                    bx.Checked = False
                    'メッセージ
                    Dim str As String = "職員は、全て選択済み"
                    If is自分自身を含む Then
                        str &= "か、自分自身です"
                    Else
                        str &= "です"
                    End If
                    MsgBox(str)
                    mIs再入禁止 = False
                    Exit Sub
                End If
                ' The confirm text is built from the check box caption.
                Dim strMsg As String = bx.Text & "しますか？"
                If MsgBoxResult.No = MsgBox(strMsg, MsgBoxStyle.YesNo) Then
                    bx.Checked = False
                    mIs再入禁止 = False
                    Exit Sub
                End If
                .ListIndex = -1
                For Each str職員コード As String In lst全員に送信
                    Dim cli As cデータ_ログイン = mCashManager.Get職員情報(str職員コード)
                    Dim d_p As New MyTreeList.TreeView_Data(cli.氏名, str職員コード)
                    d_p.Is展開あり = False 'false.ならクリックしても、展開行でよる"＋"は表示されない
                    .ItemsAdd(d_p)
                Next
            End With
        Else
            'クリア
            If MsgBoxResult.No = MsgBox("全職員を削除しますか？", MsgBoxStyle.YesNo) Then
                ' Re-checking restores the box to match the list, which was left unchanged.
                bx.Checked = True
                mIs再入禁止 = False
                Exit Sub
            Else
                クライアントForm.lst送信先.Items = New List(Of MyTreeList.TreeView_Data)
            End If
        End If
        InvokeScreen2Data()
        mIs再入禁止 = False
    End Sub

    ''' <summary>
    ''' Adds one staff member picked from the common staff list as a single top-level item. Staff
    ''' without login setup are refused, and so is anyone already listed, alone or inside a group.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        With クライアントForm.lst送信先
            Dim cli As cデータ_ログイン = mCashManager.Get職員情報(PK_Key)
            If Not cli.Isユーザログイン設定済み Then
                MsgBox("維持管理のログインユーザ設定画面で" _
                   & vbCr & "登録されているユーザのみ、指定できます。")
                Exit Sub
            End If
            Dim strエラー As String = ""
            '重複チェック
            For Each d_p_tm As MyTreeList.TreeView_Data In If(.Items, New List(Of MyTreeList.TreeView_Data))
                Dim b選択済_エラー As Boolean = False

                If 0 < d_p_tm.子リスト.Count Then
                    ' strエラー is reset for each item, so the message names a group only when the
                    ' match was found inside that group.
                    strエラー = "グループ( " & d_p_tm.内部キー & " )内で" & vbCr
                    For Each d_p_tm_子 As MyTreeList.TreeView_Data In d_p_tm.子リスト
                        If d_p_tm_子.内部キー = PK_Key Then
                            b選択済_エラー = True
                            Exit For
                        End If
                    Next
                Else
                    strエラー = ""
                    If d_p_tm.内部キー = PK_Key Then
                        b選択済_エラー = True
                    End If
                End If
                If b選択済_エラー Then
                    MsgBox("職員[ " & cli.氏名 & " ]さんは、" & strエラー & "すでに選択済みです")
                    Exit Sub
                End If
            Next

            Dim d_p As New MyTreeList.TreeView_Data(cli.氏名, cli.SyokuinCode)

            ' Items is Nothing before the first addition, so a new list is made and then assigned
            ' back.
            Dim lst As List(Of MyTreeList.TreeView_Data) = .Items
            If Nothing Is lst Then
                lst = New List(Of MyTreeList.TreeView_Data)
            End If
            lst.Add(d_p)
            .Items = lst
        End With
        InvokeScreen2Data()
    End Sub
    Private Sub initList()
    End Sub
    '=== 初期表示時 ================================================================
    Public Sub 初期表示処理()
        Dim o画面 As fV4_吹き出し_連絡メール_新規作成 = クライアントForm
        初期表示_共通()
        ' Cleared before the screen is filled here, so the RadioButton2 change below already runs
        ' InvokeScreen2Data.
        mIs初期化中 = False
        ' The title history is kept per login user under this name; btnOK_Click_Extra saves the
        ' title back to it.
        o画面.histタイトル._Myヒストリ項目名 = "連絡メール_タイトル_" & PropRes.LoginUserId
        o画面.histタイトル._Myデータ読込み("")
        m職員リスト.UnSelectSyokuinList()
        InvokeData2Screen()

        If "" = mData.更新キー Then
            ' RadioButton2 is the only color radio InvokeScreen2Data does not test, so it stands
            ' for the default black.
            o画面.RadioButton2.Checked = True
        End If

    End Sub

    '=== 画面をデータクラスに入れるために読まれる関数　クライアントFormイベントハンドラより最後に呼ばれる ==========================
    Public Overrides Function InvokeScreen2Data() As Boolean
        'カテゴリリスト以外にデータがある場合、下記に書く
        '----------------------------------------
        If mIs初期化中 Then Return True

        MyBase.InvokeScreen2Data()
        With クライアントForm
            ' The sender is always the login user.
            mData.送信者ID = PropRes.LoginUserId
            mData.送信者名 = PropRes.LoginUserName
            mData.タイトル = .histタイトル._Myデータ取得または設定
            mData.同報送信フラグ = .chk全員に送信.Checked
            mData.内容 = .txt内容.Text
            ' Black unless RadioButton3 (blue), RadioButton4 (green) or RadioButton1 (red) is
            ' checked, tested in that order.
            mData.表示色 = "黒"
            If .RadioButton3.Checked Then
                mData.表示色 = "青"
            ElseIf .RadioButton4.Checked Then
                mData.表示色 = "緑"
            ElseIf .RadioButton1.Checked Then
                mData.表示色 = "赤"
            End If

            '送信者リスト更新
            mList送信者 = New List(Of cComboData)
            ' For example, items [staff A, group 営業 with B and C] flatten to ("", A), ("営業", B),
            ' ("営業", C).
            If Nothing IsNot .lst送信先.Items Then
                For Each d As MyTreeList.TreeView_Data In .lst送信先.Items
                    Dim cd As cComboData
                    If 0 = d.子リスト.Count Then
                        cd = New cComboData("", d.内部キー)
                        mList送信者.Add(cd)
                    Else
                        For Each d_sub As MyTreeList.TreeView_Data In d.子リスト
                            cd = New cComboData(d.内部キー, d_sub.内部キー)
                            mList送信者.Add(cd)
                        Next
                    End If
                Next
            End If
        End With

        'カテゴリリスト以外にデータがある場合、下記に書く
        '----------------------------------------

        画面_OK_ボタン.Enabled = False
        ' OK needs at least one recipient, a non-empty title and non-empty content; any missing
        ' one leaves it disabled.
        If 0 < mList送信者.Count Then
            If "" <> mData.タイトル Then
                If "" <> mData.内容 Then
                    画面_OK_ボタン.Enabled = True
                End If
            End If
        End If

        Return 画面_OK_ボタン.Enabled
    End Function

    '=== 保存処理 OKボタンから呼ばれる ============================================
    '   個々の保存処理はここには書かない
    '   関数XXXXを呼ぶのみ
    Public Overrides Sub Click_保存ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Answering No records Cancel as the dialog result and saves nothing.
        If MsgBoxResult.No = MsgBox("送信しますか？", MsgBoxStyle.YesNo) Then
            Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.Cancel
            Exit Sub
        End If
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        InvokeSaveData(True)
    End Sub

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean

        Dim adoObj As cAdo = fc.AdoObj_Upd  '共通
        ' insertProc runs inside LockありのDB更新; True is returned whatever that call does.
        adoObj.LockありのDB更新(AddressOf insertProc)
        Return True
    End Function
    '=== DB更新 =====================
    Private Function insertProc(ByVal adoObj As cAdo) As Boolean
        ' The recordset is opened on rows with a null 更新キー, and the loop writes through it with
        ' SaveData_Ado(…, True).
        With adoObj
            'DBの出し入れ
            .GetRs_Update("T_日常業務_簡易メール情報", "[更新キー] Is Null")    '0.5秒

            ' Set once before the loop, so all rows of one send share the same 送信日時.
            mData.送信日時 = fc.d日付関係.当日

            For Each cd As cComboData In mList送信者
                Dim cli As cデータ_ログイン = mCashManager.Get職員情報(cd.内部キー)
                ' Recipients whose lookup yields an empty staff code are skipped.
                If "" = cli.SyokuinCode Then
                    Continue For
                End If
                ' The same mData is reused for every recipient; only receiver ID, name and group
                ' change between saves, so the rows share title, content, color and sender.
                mData.受信者ID = cli.SyokuinCode
                mData.受信者名 = cli.氏名
                ' The first text is the group name, or "" for a single staff member, as stored
                ' when mList送信者 was built.
                mData.グループ名 = cd.表示テキスト情報(0).表示テキスト '送信先グループ
                mData.SaveData_Ado(adoObj, True) '空のarryもTrue
            Next

        End With

        Return True
    End Function

    ''' <summary>
    ''' Saves the current title into the per-user history loaded in 初期表示処理.
    ''' </summary>
    Public Overrides Sub btnOK_Click_Extra()
        クライアントForm.histタイトル._Myデータ保存("")
    End Sub

End Class
