' Drives the screen that lists, edits and saves a selected user's public-expense medical records.
' mData is the record being edited and mViewList holds the rows shown in lst公費, with each list
' index equal to its mViewList index. Choosing a user runs クライアントForm_Myプログラム開始, which reloads the
' list. Clicking a row loads one record by 更新キー and shows it through InvokeData2Screen. A program
' is picked with one of the radioList buttons: table programs come from c医療_請求_公費情報.KohiIryoData,
' while RadioButton18 takes 法別番号, 給付率, priority and name by hand and stores them in the history
' combo as comma-joined text. A save passes through InvokeScreen2Data, IsDataOK and the
' duplicate-number check, and a successful save or delete reruns the month-by-month billing
' recalculation and refreshes the cached user data and user list.
Partial Public Class c利用者_医療保険_公費画面
    Inherits c画面_基本

    ''' <summary>
    ''' Form created with the controller; クライアントForm_Nothing releases it, after which the visibility
    ''' handler does nothing.
    ''' </summary>
    Private WithEvents クライアントForm As New f利用者_医療保険_公費画面

    Public Sub New()
        '----- クライアントForm_Load開始時点の 基本メソッド共通処理 -----
        Me.初期処理前_コントロール非表示()
        Me.AddHandler_Sub()
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True
        '----------------------------------------------------------

        'コレクションクラス初期化
        mData = New cデータ_利用者_医療保険_公費(MyBase.CreateControlList, DB_TBL_NAME)

        'ラジオボタンコレクション初期化
        With クライアントForm
            ' Scan order used by getSel制度 and InvokeData2Screen; getSel制度 reads the table index
            ' from each button's Text, not its position here, so this order only decides which
            ' checked button is found first.
            Me.radioList = {.RadioButton1, .RadioButton2, .RadioButton3, .RadioButton4, .RadioButton5, _
                            .RadioButton6, .RadioButton7, .RadioButton8, .RadioButton9, .RadioButton10, _
                            .RadioButton11, .RadioButton12, .RadioButton13, .RadioButton14, .RadioButton15, _
                            .RadioButton16, .RadioButton17, .RadioButton18, .RadioButton19}

        End With
    End Sub
    '20120421
    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' Resets the screen for the selected user: clears the form, reloads the records newest
        ' first, re-enables controls, refreshes the user panel and lobby list, and recomputes
        ' whether the priority dialog may open. It runs on a user change, after a save outside a
        ' screen switch, after a delete and after the priority dialog closes.
        With Me.クライアントForm

        End With

        '共通処理
        MyBase.InvokeClearData()

        'Selectedによる選択は動作しない。
        クライアントForm.lst公費.ListIndex = -1

        クライアントForm.txt法別番号.Text = ""
        クライアントForm.RadioButton18.Checked = False
        クライアントForm.hist医療公費_その他._Myデータ取得または設定 = ""
        クライアントForm.rdo医療保険優先.Checked = False
        クライアントForm.rdo公費優先.Checked = False
        クライアントForm.rdo医療保険優先.Enabled = False
        クライアントForm.rdo公費優先.Enabled = False
        ' Data controls are enabled only when a user is selected; with an empty key the screen
        ' stays read-only.
        Me.InvokeEnabledControls(Me.mData.ItemList, "" <> mFirstCare_共通情報.Selected利用者Key)
        ' The user key goes into the {0} slot with single quotes doubled, and rows come ordered by
        ' end date then start date, both descending, so the newest period is on top.
        Me.InvokeMakeList("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key, , , , "[有効期間_終了] Desc, [有効期間_開始] Desc")

        'mDataはSQL側で操作（削除や新規） 後で入れないと、インスを参照不可でエラーになる
        Me.mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        Me.初期処理前_コントロール全表示()
        MyBase.初期状態_コントロール全有効化(False, Nothing)
        ' The list's container is enabled only when at least one row was loaded, so an empty list
        ' cannot be clicked.
        Me.クライアントForm.lst公費.Parent.Enabled = Me.クライアントForm.lst公費.List.Count > 0
        クライアントForm.btn切替_被保.Enabled = True
        クライアントForm.btn切替_公費.Enabled = True

        'Pカテゴリ
        Me.bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)
        'リスト更新後ロビー画面の［カテゴリ別共通リスト］を再表示する
        Me.Notifyカテゴリ別共通リスト_Refresh()
        ' Clearing IsUpdate last makes the resets above count as no edit.
        Me.IsUpdate = False

        '優先度設定ボタンの使用制限
        Dim h_list As New List(Of String)
        ' Collects distinct 制度 codes, leaving out any whose 法別番号 matches a default table program;
        ' e.g. codes A, A, B with none default give {A, B}, two entries, which enables 優先度設定.
        For Each data As cデータ_利用者_医療保険_公費 In Me.mViewList
            If c医療_請求_公費情報.Isデフォルト公費と同じ法別番号(data.制度) = True Then
                Continue For
            End If
            If h_list.Contains(data.制度) Then
                Continue For
            End If
            h_list.Add(data.制度)
        Next

        If 2 <= h_list.Count Then
            クライアントForm.btn優先度設定.Enabled = True
        Else
            クライアントForm.btn優先度設定.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Copying the current record into a new one is always offered on this screen.
    ''' </summary>
    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            'Trueで複写可。Falseで複写なし。デフォルトはTrue
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Copy-into-new is enabled only while a row is selected in lst公費; ListIndex -1 means there is
    ''' nothing to copy from.
    ''' </summary>
    Public Overrides ReadOnly Property Is新規作成時のダイアログで複写を有効にする() As Boolean
        '動的に[複写して新規作成]を有効にするか？戻り値が「Is新規作成時のダイアログで複写を有効にするか？」戻り値2の時のみ有効
        Get
            Return クライアントForm.lst公費.ListIndex >= 0
        End Get
    End Property
    ''' <summary>
    ''' Drops the form reference; クライアントForm_最小化 checks for Nothing after this.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Me.mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function
    ''' <summary>
    ''' Checks mData after InvokeScreen2Data and stops at the first failure, showing a message and
    ''' usually focusing the field; True comes back only when every rule passes. The free-entry
    ''' program is recognised by getSel制度 returning KohiIryoData.Length, the index just past the
    ''' table.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Dim kbn制度 As Integer = getSel制度()
        Dim index As Integer
        With Me.mData
            If .公費負担者番号 = "" Then
                PropMsg.Show("6201", vbOKOnly, "公費負担者番号")
                Me.クライアントForm.cmb負担者番号.Focus()
                Return False
            End If
            ' The payer number must be exactly 8 digits; e.g. "1234567" (7 digits) and "12A45678"
            ' both fail.
            If Not fc.s文字関係.Is数値(.公費負担者番号, True, True) OrElse Len(.公費負担者番号) <> 8 Then
                PropMsg.Show("7033", vbOKOnly, "")
                Me.クライアントForm.cmb負担者番号.Focus()
                Return False
            End If

            If .公費受給者番号 = "" Then
                PropMsg.Show("6201", vbOKOnly, "公費受給者番号")
                Me.クライアントForm.cmb受給者番号.Focus()
                Return False
            End If
            ' The recipient number must be exactly 7 digits.
            If Not fc.s文字関係.Is数値(.公費受給者番号, True, True) OrElse Len(.公費受給者番号) <> 7 Then
                PropMsg.Show("7034", vbOKOnly, "")
                Me.クライアントForm.cmb受給者番号.Focus()
                Return False
            End If

            ' An index equal to KohiIryoData.Length means RadioButton18 is checked, so the
            ' hand-typed fields are validated here.
            If kbn制度 = c医療_請求_公費情報.KohiIryoData.Length Then
                If .制度名称 = "" Then
                    PropMsg.Show("6201", vbOKOnly, "その他の制度名称")
                    Me.クライアントForm.hist医療公費_その他.Focus()
                    Return False
                End If

                '新規追加の時、二つ目以降でなく一つ目の公費の点検
                If Not fc.s文字関係.Is数値(.制度, True, True) OrElse Len(.制度) <> 2 Then
                    MsgBox("[法別番号] は2桁の数字です。")
                    Me.クライアントForm.txt法別番号.Focus()
                    Return False
                End If

                ' 給付率 must lie from 1 to 100; the 0 test also catches non-numeric text, which
                ' InvokeScreen2Data turns into 0.
                If .給付率 = 0 Then
                    PropMsg.Show("6201", vbOKOnly, "公費の給付率")
                    Me.クライアントForm.txt公費の給付率.Focus()
                    Return False
                End If
                If .給付率 > 100 Then
                    MsgBox("[公費の給付率] は100以下の値です。")
                    Me.クライアントForm.txt公費の給付率.Focus()
                    Return False
                End If

                ' Priority is required for a free entry; for table programs it comes from the
                ' table.
                If "" = .優先_公費or医療保険 Then
                    PropMsg.Show("6202", vbOKOnly, "公費の優先度")
                    Return False
                End If

                '新規や法別・給付率・優先度の変更によるデータの点検
                For index = 0 To UBound(c医療_請求_公費情報.KohiIryoData)
                    ' A free entry whose 法別番号, 給付率 and priority all equal a table program's is
                    ' rejected, and the message names that table program.
                    If .制度 = c医療_請求_公費情報.KohiIryoData(index).法別番号 And
                                .給付率 = c医療_請求_公費情報.KohiIryoData(index).給付率 And
                                .優先_公費or医療保険 = c医療_請求_公費情報.KohiIryoData(index).優先区分 Then
                        MsgBox("法別番号、給付率、優先度が " & vbCrLf & _
                               "  " & c医療_請求_公費情報.KohiIryoData(index).名称 & vbCrLf & _
                               "と同一です。" & vbCrLf & _
                               "制度を選択し直すか、法別番号等の条件を確認してください。")
                        Me.クライアントForm.txt法別番号.Focus()
                        Return False
                    End If
                Next

                ' A name already in the history must carry the same 法別番号, 給付率 and priority as
                ' stored: a 法別番号 or 給付率 difference falls through to the error, equal priority
                ' moves on to the next entry, and a priority difference also reaches the error.
                ' 給付率 is compared as text through CStr, e.g. 90 against "90".
                For Each obj As 医療公費_その他 In my公費その他リスト
                    If obj.名称 = .制度名称 Then
                        If obj.法別番号 <> .制度 OrElse obj.給付率 <> CStr(.給付率) Then

                        ElseIf obj.優先 = .優先_公費or医療保険 Then
                            Continue For
                        End If
                        PropMsg.Show("6204", vbOKOnly, obj.名称)
                        Me.クライアントForm.hist医療公費_その他.Focus()
                        Return False
                    End If
                Next

            Else
                ' For a table program only the presence of 制度 is checked, since its values come
                ' from the table.
                If .制度 = "" Then
                    PropMsg.Show("6202", vbOKOnly, "制度")
                    Return False
                End If
            End If

            ' The first two characters of the payer number must equal the 制度 code; e.g. 制度 "12"
            ' accepts payer "12345678" and rejects "13345678".
            If Mid(.公費負担者番号, 1, 2) <> Mid(.制度, 1, 2) Then
                PropMsg.Show("3361", vbOKOnly, "")
                Me.クライアントForm.cmb負担者番号.Focus()
                Return False
            End If
            ' Both period ends are required and the start may not come after the end; equal dates
            ' pass because only a Compare result above 0 fails.
            If mAdo.isNullDate(.有効期間_開始) Then
                PropMsg.Show("6201", vbOKOnly, "有効期間(開始)")
                Me.クライアントForm.date有効期間_開始.Focus()
                Return False
            End If
            If mAdo.isNullDate(.有効期間_終了) Then
                PropMsg.Show("6201", vbOKOnly, "有効期間(終了)")
                Me.クライアントForm.date有効期間_終了.Focus()
                Return False
            End If

            If Date.Compare(.有効期間_開始, .有効期間_終了) > 0 Then
                PropMsg.Show("7031", vbOKOnly, "")
                Me.クライアントForm.date有効期間_終了.Focus()
                Return False
            End If

            ' Returns False when this helper finds the start date too early for the 制度; no message
            ' is shown in this method for that case.
            If c医療_請求_公費情報.is有効期間開始before難病法公費_施行日(.制度, .有効期間_開始) Then
                Return False
            End If

        End With
        Return True
    End Function
    ''' <summary>
    ''' Runs on VisibleChanged: shows the category list in its normal form while the form is visible
    ''' and hides it otherwise; once the form is released nothing happens.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.クライアントForm Is Nothing Then
        ElseIf Me.クライアントForm.Visible Then
            Me.カテゴリ別共通リスト_通常表示()
        Else
            Me.カテゴリ別共通リスト_非表示()
        End If
    End Sub
    ''' <summary>
    ''' Syncs the dependent fields to the checked program button. For a table program it copies
    ''' 法別番号, 給付率 and priority from KohiIryoData and locks them. For the free-entry index it unlocks
    ''' them and, when mData holds a 制度 that matches no table row, puts mData's own values back.
    ''' InvokeData2Screen calls it with Nothing as the event argument after filling the form.
    ''' </summary>
    Private Sub クライアントForm_Click制度(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim rdo As RadioButton = DirectCast(sender, RadioButton)
        Dim index As Integer = getSel制度()

        ' With Shift held in debug mode, a table button fills sample values: for 法別番号 "12" and a
        ' time text such as "10:23:45", removing colons gives "102345", so the payer becomes
        ' "12102345" (8 digits) and the recipient "12" plus "02345", "1202345" (7 digits), the
        ' lengths IsDataOK demands; the period is set to the current month.
        If My.Computer.Keyboard.ShiftKeyDown Then
            If Not sender.Equals(クライアントForm.RadioButton18) AndAlso DirectCast(sender, RadioButton).Checked Then
                If fc._IsDebug Then
                    With Me.クライアントForm
                        .cmb負担者番号.Text = c医療_請求_公費情報.KohiIryoData(index).法別番号 & Replace(fc.d日付関係.時間HMS(fc.d日付関係.当日, False), ":", "")
                        .cmb受給者番号.Text = c医療_請求_公費情報.KohiIryoData(index).法別番号 & Mid(Replace(fc.d日付関係.時間HMS(fc.d日付関係.当日, False), ":", ""), 2)
                        .date有効期間_開始._My日付 = fc.d日付関係.月初(fc.d日付関係.当日)
                        .date有効期間_終了._My日付 = fc.d日付関係.月末(fc.d日付関係.当日)
                    End With
                End If
            End If
        End If

        Dim rdo18 As Boolean
        ' Only the index just past the table selects the free-entry layout.
        If index = c医療_請求_公費情報.KohiIryoData.Length Then
            rdo18 = True
        Else
            rdo18 = False
        End If

        With Me.クライアントForm
            If Not rdo18 Then

                '共通中は左側のデータを利用
                .txt法別番号.Text = c医療_請求_公費情報.KohiIryoData(index).法別番号
                .txt法別番号.Refresh()
                .txt法別番号.Enabled = False

                .txt公費の給付率.Text = c医療_請求_公費情報.KohiIryoData(index).給付率
                .txt公費の給付率.Refresh()
                .txt公費の給付率.Enabled = False

                ' The priority radios follow the table's 優先区分; any other value leaves them as they
                ' were.
                Select Case c医療_請求_公費情報.KohiIryoData(index).優先区分
                    Case "医療保険"
                        .rdo医療保険優先.Checked = True
                        .rdo公費優先.Checked = False
                    Case "公費"
                        .rdo医療保険優先.Checked = False
                        .rdo公費優先.Checked = True
                End Select
                ' The free-entry name is cleared and locked while a table program is chosen.
                .hist医療公費_その他.Enabled = False
                .hist医療公費_その他._Myデータ取得または設定 = ""
                .rdo医療保険優先.Enabled = False
                .rdo公費優先.Enabled = False
            Else
                .RadioButton18.Checked = True
                .txt法別番号.Text = ""
                .txt公費の給付率.Text = ""
                .hist医療公費_その他._Myデータ取得または設定 = ""

                '修正時、新規時は操作可能
                ' rdo18(その他の場合)の選択時の初期化は 法別番号等と優先度
                ' 「その他の内、各住所データ」から選択した公費(rdo18でない公費)はそのデータを入れる.
                '         基本的に[修正の時]であり、[新規の時]は空白欄

                If "" <> Me.mData.制度 Then
                    '共通データにある制度は除外.
                    Dim sameFlag As Boolean = False
                    ' Looks for a table row equal to mData in 法別番号, 給付率 and name; when none
                    ' matches, mData is a free entry being edited and its values are restored into
                    ' the unlocked fields, otherwise the fields stay blank.
                    For index = 0 To UBound(c医療_請求_公費情報.KohiIryoData)
                        If Me.mData.制度 = c医療_請求_公費情報.KohiIryoData(index).法別番号 And
                                Me.mData.給付率 = c医療_請求_公費情報.KohiIryoData(index).給付率 And
                                c医療_請求_公費情報.is公費の名称が同一(Me.mData.制度名称, c医療_請求_公費情報.KohiIryoData(index).名称) Then
                            sameFlag = True

                        End If
                    Next
                    If Not sameFlag Then
                        .txt法別番号.Text = Me.mData.制度
                        .txt公費の給付率.Text = Me.mData.給付率
                        .hist医療公費_その他._Myデータ取得または設定 = Me.mData.制度名称
                        .rdo医療保険優先.Checked = False
                        .rdo公費優先.Checked = False
                        Select Case Me.mData.優先_公費or医療保険
                            Case "医療保険"
                                .rdo医療保険優先.Checked = True
                            Case "公費"
                                .rdo公費優先.Checked = True
                        End Select
                    End If
                End If

                ' The free-entry fields become editable at the end of this branch, both for a new
                ' and an edited record.
                .txt法別番号.Enabled = True
                .txt公費の給付率.Enabled = True
                .hist医療公費_その他.Enabled = True
                .rdo医療保険優先.Enabled = True
                .rdo公費優先.Enabled = True
            End If
        End With


    End Sub
    ''' <summary>
    ''' Runs before a row change. mIs画面切替え直前 is set around the base handling so that bc保存成功, when
    ''' reached during this call, skips the screen restart. When the save status reports success,
    ''' mData is copied into the mViewList entry at the current list index and that row's text is
    ''' rebuilt, relying on List2MySelectList having added rows in mViewList order.
    ''' </summary>
    Private Sub クライアントForm_My公費リストClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)

        With クライアントForm
            Me.mIs画面切替え直前 = True

            MyBase.カテゴリ別共通リスト_Clicking(isCancel)
            Me.mIs画面切替え直前 = False

            If Me.mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then
                If .lst公費.ListIndex >= 0 Then
                    cデータ_基本.CopyTo(Me.mData, Me.mViewList(.lst公費.ListIndex))
                    .lst公費.List(.lst公費.ListIndex) = Me.editLine(Me.mData)
                End If
            End If

            .lst公費.Refresh()
        End With
    End Sub
    ''' <summary>
    ''' Loads the clicked record by its hidden 更新キー, shows it, and enables all controls except
    ''' 優先度設定. That button is decided by querying every row of the user directly from the table
    ''' rather than from mViewList.
    ''' </summary>
    Private Sub クライアントForm_My公費リストClick(ByVal Index As Integer, ByRef obj As cComboData)
        With クライアントForm

            Me.InvokeLoadData("[更新キー] = '{0}'", obj.内部キー, "", "", "", "")
            Me.InvokeData2Screen()
            MyBase.初期状態_コントロール全有効化(True, {クライアントForm.btn優先度設定})

            Dim adoSeq As cAdo = fc.AdoObj_Seq
            Dim sqlStr As String = _
                    String.Format("Select * From [{0}] {1} [FK_利用者] = '{2}' ", _
                    DB_TBL_NAME, _
                    mAdo.AdoMakeSqlWhere("", False), _
                    Replace(Me.mData.FK_利用者, "'", "''"))

            adoSeq.GetRs(sqlStr)

            '優先度設定ボタンの使用制限
            Dim h_list As New List(Of String)
            ' A row is skipped when it is a default program as a whole or shares 法別番号 with one,
            ' and repeated 法別番号 count once; two distinct remaining codes enable the button. Each
            ' skip path calls MoveNext before continuing, so the loop always advances.
            While Not adoSeq.EOF
                If c医療_請求_公費情報.Isデフォルト公費(adoSeq.GetString("制度"), adoSeq.GetInt("給付率"), adoSeq.GetString("制度名称"), adoSeq.GetString("優先_公費or医療保険")) Then
                    adoSeq.MoveNext()
                    Continue While
                End If

                Dim s法別 As String = adoSeq.GetString("制度")
                If c医療_請求_公費情報.Isデフォルト公費と同じ法別番号(s法別) Then
                    adoSeq.MoveNext()
                    Continue While
                End If
                If h_list.Contains(s法別) Then
                    adoSeq.MoveNext()
                    Continue While
                End If
                h_list.Add(s法別)

                adoSeq.MoveNext()
            End While

            If 2 <= h_list.Count Then
                クライアントForm.btn優先度設定.Enabled = True
            Else
                クライアントForm.btn優先度設定.Enabled = False
            End If

        End With
    End Sub
    ''' <summary>
    ''' Runs after the base has copied the selected record into a new one. The list selection and
    ''' both period dates are cleared so the new record needs its own period, and the history names
    ''' are reloaded into the name combo. An empty history leaves the combo's list as it was.
    ''' </summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()
        'このトリガー動作時点では初期セットは完了されている
        With クライアントForm
            .lst公費.ListIndex = -1
            .date有効期間_開始._My日付 = DateTime.MinValue
            .date有効期間_終了._My日付 = DateTime.MinValue

            Call その他公費セッティング()
            Dim dataArray As String() = New String() {}
            Dim index As Integer = -1
            ' ReDim Preserve grows the array by one slot per history entry, collecting only the
            ' names for the combo.
            For Each ob As 医療公費_その他 In Me.my公費その他リスト
                index += 1
                ReDim Preserve dataArray(index)
                dataArray(index) = my公費その他リスト(index).名称
            Next
            If 0 < dataArray.Length Then
                .hist医療公費_その他._Myデータリスト作成(dataArray)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Wires form events to this controller; the constructor calls it once, and a second call would
    ''' attach each handler twice.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With クライアントForm
            '全てのフォームに追加
            AddHandler Me.クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化

            AddHandler Me.クライアントForm.btn新規作成.Click, AddressOf Me.クライアントForm_btn新規_Click

            '利用者リスト
            AddHandler .lst公費._MyListClicking, AddressOf Me.クライアントForm_My公費リストClicking
            AddHandler .lst公費._MyListClick, AddressOf Me.クライアントForm_My公費リストClick

            'Pカテゴリ、[L]ListとMyListが異なる
            '左のカテゴリ別選択ボタン
            AddHandler .RadioButton1.Click, AddressOf Me.クライアントForm_Click制度
            AddHandler .RadioButton2.Click, AddressOf Me.クライアントForm_Click制度
            AddHandler .RadioButton3.Click, AddressOf Me.クライアントForm_Click制度
            AddHandler .RadioButton4.Click, AddressOf Me.クライアントForm_Click制度
            AddHandler .RadioButton5.Click, AddressOf Me.クライアントForm_Click制度
            AddHandler .RadioButton6.Click, AddressOf Me.クライアントForm_Click制度
            AddHandler .RadioButton7.Click, AddressOf Me.クライアントForm_Click制度
            AddHandler .RadioButton8.Click, AddressOf Me.クライアントForm_Click制度
            AddHandler .RadioButton9.Click, AddressOf Me.クライアントForm_Click制度
            AddHandler .RadioButton10.Click, AddressOf Me.クライアントForm_Click制度
            AddHandler .RadioButton11.Click, AddressOf Me.クライアントForm_Click制度
            AddHandler .RadioButton12.Click, AddressOf Me.クライアントForm_Click制度
            AddHandler .RadioButton13.Click, AddressOf Me.クライアントForm_Click制度
            AddHandler .RadioButton14.Click, AddressOf Me.クライアントForm_Click制度
            AddHandler .RadioButton15.Click, AddressOf Me.クライアントForm_Click制度
            ' RadioButton16 runs クライアントForm_Click制度 only when this ini setting is on; otherwise
            ' clicking it does not sync the dependent fields.
            If PropIni.Is公費_中国残留邦人 Then
                AddHandler .RadioButton16.Click, AddressOf Me.クライアントForm_Click制度
            End If
            AddHandler .RadioButton17.Click, AddressOf Me.クライアントForm_Click制度
            AddHandler .RadioButton18.Click, AddressOf Me.クライアントForm_Click制度
            AddHandler .RadioButton19.Click, AddressOf Me.クライアントForm_Click制度

            AddHandler .date有効期間_開始._MyTextChanged, AddressOf Me.クライアントForm_有効期間開始Changed


            AddHandler .btn切替_被保._MyClick, AddressOf btn切替_被保Click
            AddHandler .btn切替_公費._MyClick, AddressOf btn切替_公費Click
            AddHandler .btn切替_被保._MyClicking, AddressOf btn切替_被保Clicking
            AddHandler .btn切替_公費._MyClicking, AddressOf btn切替_公費Clicking

            'ステータスバー変更
            AddHandler .txt法別番号.TextChanged, AddressOf Me.Event_値変更
            AddHandler .txt公費の給付率.TextChanged, AddressOf Me.Event_値変更

            'ステータスバー変更
            AddHandler .hist医療公費_その他._MySelectedValueChanged, AddressOf Me.クライアントForm_Changed公費その他
            ' The deleting and deleted events let the controller supply the full stored record
            ' text and refresh the combo afterwards.
            AddHandler .hist医療公費_その他._MyTextDeleting, AddressOf Me.クライアントForm_Deleting公費その他
            AddHandler .hist医療公費_その他._MyTextDeleted, AddressOf Me.クライアントForm_Deleted公費その他
            'ステータスバー変更
            AddHandler .hist医療公費_その他._MyTextChanged, AddressOf Me.クライアントForm_TextChanged公費その他

            AddHandler .btn優先度設定.Click, AddressOf Me.クライアントForm_優先度設定Click

            ' Watching the save button lets 優先度設定 be switched off whenever save becomes enabled.
            AddHandler .btn保存.EnabledChanged, AddressOf Me.クライアントForm_保存btn状態Changed

        End With
    End Sub
    'ステータスバー変更
    Private Sub クライアントForm_TextChanged公費その他(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Any typing in the free-entry name marks the record as changed.
        Me.IsUpdate = True
    End Sub
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        'DB登録されている値をコンボの初期値とする場合に使用
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub
        Dim comboName As String = CType(combo.Tag, String)
        Dim dataArray() As String
        dataArray = Nothing
        With combo
        End With
    End Sub
    ''' <summary>
    ''' Fills the payer-number combo with each distinct non-empty 公費負担者番号 in mViewList, in
    ''' first-seen order, after a leading blank item.
    ''' </summary>
    Private Sub makeCmb公費負担者番号(ByVal No As String)
        '公費受給者番号'--------------------------------------------------------------
        Dim data As cデータ_利用者_医療保険_公費
        Dim index As Integer
        Dim buf As String
        Dim outArray() As String = {}
        For Each data In Me.mViewList
            If data Is Nothing Then
                Continue For
            End If
            If "" = data.公費負担者番号 Then
                Continue For
            End If

            ' The search leaves index at the match, or at outArray.Length when the loop ends
            ' without Exit For, including the empty array where the body never runs; that length
            ' is then the slot ReDim Preserve adds. E.g. with 2 stored numbers and a new one,
            ' index ends at 2 and the array grows to 3.
            For index = 0 To outArray.Length - 1
                If outArray(index) = data.公費負担者番号 Then
                    Exit For
                End If
            Next
            If index < outArray.Length Then
                '存在した場合
            Else
                ReDim Preserve outArray(index)
                outArray(index) = data.公費負担者番号
            End If
        Next
        With クライアントForm.cmb負担者番号
            .Items.Clear()
            .Items.Add("")
            For Each buf In outArray
                .Items.Add(buf)
            Next
        End With

    End Sub
    ''' <summary>
    ''' Same distinct-value build as makeCmb公費負担者番号, here for the recipient-number combo.
    ''' </summary>
    Private Sub makeCmb公費受給者番号(ByVal No As String)
        '公費受給者番号'--------------------------------------------------------------
        Dim data As cデータ_利用者_医療保険_公費
        Dim index As Integer
        Dim buf As String
        Dim outArray() As String = {}
        For Each data In Me.mViewList
            If data Is Nothing Then
                Continue For
            End If
            If "" = data.公費受給者番号 Then
                Continue For
            End If

            For index = 0 To outArray.Length - 1
                If outArray(index) = data.公費受給者番号 Then
                    Exit For
                End If
            Next
            If index < outArray.Length Then
                '存在した場合
            Else
                ReDim Preserve outArray(index)
                outArray(index) = data.公費受給者番号
            End If
        Next
        With クライアントForm.cmb受給者番号
            .Items.Clear()
            .Items.Add("")
            For Each buf In outArray
                .Items.Add(buf)
            Next
        End With

    End Sub
    ''' <summary>
    ''' Same build for amounts: zero amounts are skipped and stored texts are compared as integers
    ''' through fc.ToInt, so 1500 appears once however many records carry it.
    ''' </summary>
    Private Sub makeCmb支払い額(ByVal No As Integer)
        Dim data As cデータ_利用者_医療保険_公費
        Dim index As Integer
        Dim buf As String
        Dim outArray() As String = {}
        For Each data In Me.mViewList
            If data Is Nothing Then
                Continue For
            End If
            If 0 = data.利用者負担額 Then
                Continue For
            End If

            For index = 0 To outArray.Length - 1
                If fc.ToInt(outArray(index), False) = data.利用者負担額 Then
                    Exit For
                End If
            Next
            If index < outArray.Length Then
                '存在した場合
            Else
                ReDim Preserve outArray(index)
                outArray(index) = data.利用者負担額
            End If
        Next
        With クライアントForm.cmb支払い額
            .Items.Clear()
            .Items.Add("")
            For Each buf In outArray
                .Items.Add(buf)
            Next

        End With

    End Sub
    ''' <summary>
    ''' Non-empty arguments overwrite the remembered filter, keys and order, while empty ones keep
    ''' earlier values, so a later call without arguments repeats the last filter. Keys have single
    ''' quotes doubled before filling the {0} to {3} slots. The list and the three combos are then
    ''' rebuilt, all reading the fresh mViewList.
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", _
                Optional ByVal key1 As String = "", _
                Optional ByVal key2 As String = "", _
                Optional ByVal key3 As String = "", _
                Optional ByVal key4 As String = "", _
                Optional ByVal orderStr As String = "")
        '初期KEY整理
        If findStr <> "" Then mFindStr = findStr
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr

        Dim buf1, buf2 As String
        buf1 = ""
        buf2 = ""
        Dim buf3 As String = ""
        ' The order text given in this call is the one passed to MakeList.
        Me.mViewList = _
             cデータ_基本.MakeList(Of cデータ_利用者_医療保険_公費)( _
             Me.mData.SQL_TblName, _
             String.Format(Me.mFindStr, Replace(Me.mKey1, "'", "''"), Replace(Me.mKey2, "'", "''"), Replace(Me.mKey3, "'", "''"), Replace(Me.mKey4, "'", "''")), _
             orderStr, _
             buf1)

        Me.List2MySelectList()
        Me.makeCmb公費負担者番号("")
        Me.makeCmb公費受給者番号("")
        Me.makeCmb支払い額(0)

    End Sub
    ''' <summary>
    ''' Builds one lst公費 row keyed by the hidden 更新キー. The row holds the period as era dates, 制度 at
    ''' 2 characters, 給付率 with % at 3, and 利用者負担額 formatted "###,##0" with 円 at 7 (1500 gives
    ''' "1,500円"), followed by the two numbers and the program name. Each text after the first is
    ''' paired with one of the tab values.
    ''' </summary>
    Private Function editLine(ByVal data As cデータ_利用者_医療保険_公費) As cComboData
        '・改行コード"\n"
        '・タブ文字"\t"

        Dim buf As String = "" '隠し項目 データ操作キー
        Dim buf1 As String = "" '有効期間
        Dim buf2 As String = "" '制度
        Dim buf3 As String = "" '給付率
        Dim buf4 As String = "" '利用者負担額
        Dim buf5 As String = "" '公費番号
        Dim buf6 As String = "" '公費被保番号

        Dim tab1 As Integer = 280
        Dim tab2 As Integer = 352
        Dim tab3 As Integer = 408
        Dim tab4 As Integer = 510
        Dim tab5 As Integer = 585
        Dim tab6 As Integer = 660

        Dim buf7 As String = "" '制度名称

        With data


            buf1 = "   " & fc.d日付関係.和暦YMD(.有効期間_開始, False) & " ～ " & fc.d日付関係.和暦YMD(.有効期間_終了, False)
            buf2 = fc.s文字関係.To文字列_半角文字数桁固定(.制度, 2, True)
            buf3 = fc.s文字関係.To文字列_半角文字数桁固定(.給付率 & "%", 3, False)
            buf4 = fc.s文字関係.To文字列_半角文字数桁固定(Format(.利用者負担額, "###,##0") & "円", 7, False)
            buf5 = .公費負担者番号
            buf6 = .公費受給者番号

            ' Two stored names are rewritten to another spelling when 法別番号, rate and empty
            ' priority match; the assignment goes to the passed record itself, not just to the row
            ' text.
            If InStr(.制度名称, "04.心身喪失等") > 0 Then
                If "30" = buf2 AndAlso
                        "100%" = buf3 AndAlso
                        "" = ._優先_公費or医療保険 Then

                    .制度名称 = "04.心神喪失等"
                End If
            End If

            If InStr(.制度名称, "07.障害者自立支援法・厚生医療") > 0 Then
                If "15" = buf2 Then
                    If "90%" = buf3 OrElse "100%" = buf3 Then
                        ' Here the rewrite also applies when 優先度 is 0, and for 給付率 of either 90%
                        ' or 100%.
                        If "" = ._優先_公費or医療保険 OrElse 0 = .優先度 Then

                            .制度名称 = "07.障害者自立支援法・更生医療"
                        End If
                    End If
                End If
            End If

            buf7 = .制度名称
            buf = .更新キー
        End With


        editLine = New cComboData(buf1, buf2, tab1, buf3, tab2, buf4, tab3, buf5, tab4, buf6, tab5, buf7, tab6, buf)

    End Function
    ''' <summary>
    ''' Rebuilds lst公費 with one row per mViewList entry in the same order, so a list index is also
    ''' an mViewList index, as クライアントForm_My公費リストClicking assumes.
    ''' </summary>
    Private Sub List2MySelectList()
        Dim buf As String = ""
        Dim s As MyGradSelectList
        Dim i As Integer

        With クライアントForm
            s = .lst公費
            s.ListClear()
            '単に１行新規作成
            For i = 0 To Me.mViewList.Length - 1
                s.ListAdd(Me.editLine(Me.mViewList(i)))
            Next
            'リスト展開終了
            s.Refresh()
        End With
        s = Nothing
    End Sub
    ''' <summary>
    ''' Loads one record into mData. Non-empty arguments are remembered in the same mFindStr and key
    ''' fields that InvokeMakeList uses, so after a load by 更新キー a list reload should pass its own
    ''' filter, as クライアントForm_Myプログラム開始 does. The filter is formatted with this call's keys, quotes
    ''' doubled.
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", _
               Optional ByVal key1 As String = "", _
               Optional ByVal key2 As String = "", _
               Optional ByVal key3 As String = "", _
               Optional ByVal key4 As String = "", _
               Optional ByVal orderStr As String = "")
        '初期KEY整理
        If findStr <> "" Then mFindStr = findStr
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr

        Me.mData.LoadData( _
                "", _
                String.Format(Me.mFindStr, Replace(key1, "'", "''"), Replace(key2, "'", "''"), Replace(key3, "'", "''"), Replace(key4, "'", "''")), _
                "")

    End Sub
    '20120429
    Public Overrides Sub InvokeData2Screen()
        ' After the base fills the bound controls, the program buttons and free-entry fields are
        ' set from mData. A record matching a table row in 法別番号, 給付率 and name leaves the free
        ' fields blank; any other non-empty 制度 checks RadioButton18 and copies its values in. The
        ' history is reloaded and クライアントForm_Click制度 rerun for the first checked button so the
        ' locked state matches. IsUpdate is cleared last because these assignments fire change
        ' handlers.
        Dim isNamedType As Boolean = False
        MyBase.InvokeData2Screen()

        With Me.クライアントForm

            Dim index As Integer

            ' Without a user key the free-entry controls and the priority button stay off.
            If Me.mData.FK_利用者 = "" Then
                .RadioButton18.Enabled = False
                .hist医療公費_その他.Enabled = False
                .txt法別番号.Enabled = False
                .btn優先度設定.Enabled = False
                .btn優先度設定.Refresh()
            Else
                .RadioButton18.Enabled = True
                .hist医療公費_その他.Enabled = True
                .txt法別番号.Enabled = True

                ' This count includes every non-default record, repeats of one 法別番号 too; two or
                ' more enable 優先度設定.
                Dim cnt As Integer = 0
                For Each data As cデータ_利用者_医療保険_公費 In Me.mViewList
                    If c医療_請求_公費情報.Isデフォルト公費(data) Then
                        Continue For
                    End If
                    cnt += 1
                Next
                If 2 <= cnt Then
                    クライアントForm.btn優先度設定.Enabled = True
                Else
                    クライアントForm.btn優先度設定.Enabled = False
                End If
            End If

            If "" <> Me.mData.制度 Then
                For index = 0 To UBound(c医療_請求_公費情報.KohiIryoData)
                    If Me.mData.制度 = c医療_請求_公費情報.KohiIryoData(index).法別番号 And
                                Me.mData.給付率 = c医療_請求_公費情報.KohiIryoData(index).給付率 And
                                c医療_請求_公費情報.is公費の名称が同一(Me.mData.制度名称, c医療_請求_公費情報.KohiIryoData(index).名称) Then
                        '標準地域に存在する.
                        .hist医療公費_その他._Myデータ取得または設定 = ""
                        .txt法別番号.Text = ""
                        .txt公費の給付率.Text = ""
                        .rdo公費優先.Checked = False
                        .rdo医療保険優先.Checked = False
                        isNamedType = True
                        Exit For
                    End If
                Next
                '標準地域に存在しない
                If Not isNamedType Then
                    ' All program buttons are unchecked first so that only RadioButton18 ends up
                    ' checked.
                    For Each ob As System.Windows.Forms.RadioButton In Me.radioList
                        ob.Checked = False
                    Next
                    .RadioButton18.Checked = True
                    .hist医療公費_その他._Myデータ取得または設定 = Me.mData.制度名称
                    .txt法別番号.Text = Me.mData.制度
                    .txt公費の給付率.Text = Me.mData.給付率

                    .rdo医療保険優先.Checked = False
                    .rdo公費優先.Checked = False
                    Select Case Me.mData.優先_公費or医療保険
                        Case "医療保険"
                            .rdo医療保険優先.Checked = True
                        Case "公費"
                            .rdo公費優先.Checked = True
                    End Select
                End If

            End If

            ' my公費その他リスト is rebuilt here before the combo list is filled from its names.
            Me.その他公費セッティング()

            Dim dataArray As String()
            dataArray = New String() {}
            Dim i As Integer = -1
            For Each hist As 医療公費_その他 In my公費その他リスト
                i += 1
                ReDim Preserve dataArray(i)
                dataArray(i) = my公費その他リスト(i).名称

            Next
            If 0 < dataArray.Length Then
                .hist医療公費_その他._Myデータリスト作成(dataArray)
            End If

            Dim checkRdo As RadioButton
            ' Only the first checked button is synced; passing it as sender lets Click制度 handle it
            ' as if clicked.
            For Each checkRdo In Me.radioList
                If checkRdo.Checked Then
                    Me.クライアントForm_Click制度(checkRdo, Nothing)
                    Exit For
                End If
            Next
        End With

        Me.IsUpdate = False

    End Sub

    '---- 20110427 追加分 ------------
    Private Class 医療公費_その他
        ''' <summary>
        ''' One history entry parsed from "name,法別番号,給付率,優先" text as saved by bc保存成功; all four parts
        ''' stay text.
        ''' </summary>
        Public 名称 As String = ""
        Public 法別番号 As String = ""
        Public 給付率 As String = ""
        Public 優先 As String = ""

        ''' <summary>
        ''' ReDim Preserve resizes the parts to exactly four: extra parts are dropped and missing
        ''' ones become Nothing, e.g. "A,12,90" leaves 優先 as Nothing.
        ''' </summary>
        Public Sub add(ByVal 公費データ() As String)
            ReDim Preserve 公費データ(3)
            名称 = 公費データ(0)
            法別番号 = 公費データ(1)
            給付率 = 公費データ(2)
            優先 = 公費データ(3)
        End Sub
    End Class
    ''' <summary>
    ''' Filled by その他公費セッティング and Nothing until that first runs, which クライアントForm_Changed公費その他
    ''' checks for.
    ''' </summary>
    Private my公費その他リスト As List(Of 医療公費_その他)
    ''' <summary>
    ''' Rebuilds my公費その他リスト from the history combo, keeping only entries that contain a comma, that
    ''' is full records; plain name entries are ignored here and removed from M_履歴 by bc保存成功.
    ''' </summary>
    Public Sub その他公費セッティング()
        Dim arrayList As New List(Of String)
        Dim 検索 As String
        For Each 検索 In クライアントForm.hist医療公費_その他._Myデータ読込み("")
            If InStr(検索, ",") > 0 Then
                arrayList.Add(検索)
            End If
        Next
        Me.my公費その他リスト = New List(Of 医療公費_その他)
        Dim arrayData As 医療公費_その他
        Dim x As Integer = -1
        For Each buf As String In arrayList
            x += 1
            arrayData = New 医療公費_その他
            arrayData.add(Split(buf, ","))
            Me.my公費その他リスト.Add(arrayData)
            '名称、各データを取得できる。
        Next
    End Sub
    ''' <summary>
    ''' Shows the cached user data in the form's user panel, passing Date.MinValue as the third
    ''' argument.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        Dim data As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
        With Me.クライアントForm
            m利用者パネル情報.Set利用者パネル情報( _
                .My利用者パネル1, _
                data, _
                Date.MinValue)
        End With
    End Sub
    ''' <summary>
    ''' After a successful save, a free-entry program is stored in the history as
    ''' "name,法別番号,給付率,priority", with an empty priority when neither radio is checked, e.g.
    ''' "X,12,90,公費". History values without a comma under this combo's item name are then deleted
    ''' from M_履歴. The screen restarts unless a switch is under way.
    ''' </summary>
    Public Overrides Sub bc保存成功()
        With Me.クライアントForm

            Dim SQL As String

            If .RadioButton18.Checked Then
                Dim buf As String = ""
                If .rdo医療保険優先.Checked Then
                    buf = "医療保険"
                ElseIf .rdo公費優先.Checked Then
                    buf = "公費"
                End If
                SQL = .hist医療公費_その他._Myデータ取得または設定 & "," & .txt法別番号.Text & "," & .txt公費の給付率.Text & "," & buf
                .hist医療公費_その他._Myデータ保存(SQL)
            End If

            'ヒストリーに存在しない名前はDELETE
            Dim strList As New cSqlString
            Dim buf2 As String
            For Each buf2 In .hist医療公費_その他._Myデータ読込み("")
                ' Only comma-free values are collected into the delete condition on the 値 column.
                If InStr(buf2, ",") = 0 Then
                    strList.Add(buf2, "'", ",", "")
                End If
            Next
            If Not strList.IsEmpty Then
                Dim adoCmd As cAdo = fc.AdoObj_Upd
                Dim sqlStr As String = String.Format("Delete From [{0}] {1} [項目名] = '{2}' {3} ", _
                                                    "M_履歴", mAdo.AdoMakeSqlWhere("", False), _
                                                    Replace(.hist医療公費_その他._Myヒストリ項目名, "'", "''"), _
                                                    strList.Text("値", True, False))

                adoCmd.ExecCmd(sqlStr, False)
            End If
        End With

        With Me.mData
            ' mIs画面切替え直前 is True while a list-row change or category switch is handled, and a
            ' restart then would reload the list in the middle of that move.
            If Me.mIs画面切替え直前 = False Then
                Me.クライアントForm_Myプログラム開始()
            End If
        End With
    End Sub
    ''' <summary>
    ''' Looks for a record of a different user with the same payer and recipient numbers. If one
    ''' exists, the user is asked, with this user's name in the message, and No returns False to
    ''' stop the save; no match or Yes returns True.
    ''' </summary>
    Public Overrides Function bc保存時に二重登録の可否確認() As Boolean
        With Me.mData
            Dim adoSeq As cAdo = fc.AdoObj_Seq
            adoSeq.GetRs(String.Format("select * From {0} {1} ([FK_利用者] <> '{2}' And [公費負担者番号] = '{3}' And [公費受給者番号] = '{4}')", _
                        DB_TBL_NAME, _
                        mAdo.AdoMakeSqlWhere("", False), _
                        Replace(.FK_利用者, "'", "''"), _
                        Replace(.公費負担者番号, "'", "''"), _
                        Replace(.公費受給者番号, "'", "''")))
            If Not adoSeq.EOF Then
                If PropMsg.Show("7032", vbYesNo, Me.クライアントForm.My利用者パネル1._My氏名_姓 & " " & Me.クライアントForm.My利用者パネル1._My氏名_名) = vbNo Then
                    Return False
                End If
            End If
        End With
        Return True
    End Function
    ''' <summary>
    ''' After the base copies bound controls, the program fields are set from the checked button. No
    ''' button clears 制度, name, 給付率 and priority; a table program sets name and priority from the
    ''' table. The free-entry index reads 法別番号, name and 給付率 from the form, turning non-numeric rate
    ''' text into 0, which IsDataOK then rejects.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If Not MyBase.InvokeScreen2Data Then
            Return False
        End If

        Dim index As Integer = getSel制度()

        With クライアントForm
            If index = -1 Then
                Me.mData.制度 = ""
                Me.mData.制度名称 = ""
                Me.mData.給付率 = 0
                Me.mData.優先_公費or医療保険 = ""
            ElseIf index < c医療_請求_公費情報.KohiIryoData.Length Then
                '共通行和テーブルにある制度の選択
                Me.mData.制度名称 = c医療_請求_公費情報.KohiIryoData(index).名称
                Me.mData.優先_公費or医療保険 = c医療_請求_公費情報.KohiIryoData(index).優先区分
            Else
                '標準行和テーブル以外の制度
                Me.mData.制度 = .txt法別番号.Text
                Me.mData.制度名称 = .hist医療公費_その他._Myデータ取得または設定
                If fc.s文字関係.Is数値(.txt公費の給付率.Text, True, True) Then
                    Me.mData.給付率 = .txt公費の給付率.Text
                Else
                    Me.mData.給付率 = 0
                End If

            End If

        End With

        Return True
    End Function
    ''' <summary>
    ''' The billing recalculation and cache refresh run only after a successful save; a failed save
    ''' returns False with nothing else done here.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim result As Boolean = MyBase.InvokeSaveData(isNew)

        If result Then
            c利用者_医療保険_公費画面.m_変更後の請求再計算処理_医療(Me.mData.FK_利用者)
            mCashManager.ReloadCashData(False)
            m利用者リスト.RefreshRiyosyaList()
        End If
        Return result
    End Function
    ''' <summary>
    ''' Same follow-up as InvokeSaveData, and the screen is also restarted so the deleted row leaves
    ''' the list.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        Dim result As Boolean = MyBase.InvokeDeleteData()
        If result Then
            c利用者_医療保険_公費画面.m_変更後の請求再計算処理_医療(Me.mData.FK_利用者)
            mCashManager.ReloadCashData(False)
            m利用者リスト.RefreshRiyosyaList()
            Me.クライアントForm_Myプログラム開始()
        End If
        Return result
    End Function

    ''' <summary>
    ''' FK_利用者 is set again right after the base clear so the cleared record stays tied to the
    ''' selected user; the free-entry fields, list selection and priority radios are reset as well.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean

        MyBase.InvokeClearData()
        Me.mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key

        With クライアントForm

            .RadioButton18.Enabled = True
            .RadioButton18.Checked = False
            .txt法別番号.Text = ""
            .txt法別番号.Refresh()
            .txt公費の給付率.Text = ""
            .txt公費の給付率.Refresh()
            .lst公費.ListIndex = -1
            .lst公費.Refresh()
            .hist医療公費_その他._Myデータ取得または設定 = ""
            .rdo医療保険優先.Checked = False
            .rdo公費優先.Checked = False


        End With
        Return True
    End Function

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Me.Notifyカテゴリ別共通リスト_Refresh()
    End Sub
    ''' <summary>
    ''' Marks a switch in progress while the base handles the click, so bc保存成功 reached meanwhile
    ''' skips the restart.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        Me.mIs画面切替え直前 = True

        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        Me.mIs画面切替え直前 = False
    End Sub
    ''' <summary>
    ''' Last user key handled by カテゴリ別共通リスト_Click.
    ''' </summary>
    Private mOld_PK_Riyosya As String = ""
    ''' <summary>
    ''' Restarts the screen only for a non-empty key that differs from the last one, so a repeated
    ''' event for the same user does nothing.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        If PK_Riyosya = "" Then

        ElseIf mOld_PK_Riyosya <> PK_Riyosya Then            'リスト選択ボタンの場合Enter(KeyPress)も発生する.
            mOld_PK_Riyosya = PK_Riyosya
            Me.クライアントForm_Myプログラム開始()
        End If

    End Sub
    '20130406
    Private Sub クライアントForm_有効期間開始Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        If mAdo.isNullDate(クライアントForm.date有効期間_終了._My日付) Then
            Dim syori_ok As Integer = 0
        End If
    End Sub

    ''' <summary>
    ''' Recalculates the user's medical billing month by month and writes each actual month's totals
    ''' back. It returns True at once without recalculating when PropIni.IsDebug請求_再計算あり is off, or
    ''' when Shift is held after the announcement message. Otherwise it returns True once the month
    ''' loop ends, even after a cancel, and False when an exception was caught and shown.
    ''' </summary>
    Public Shared Function m_変更後の請求再計算処理_医療(ByVal iFK_利用者 As String, _
                                            Optional ByVal i開始年月日 As DateTime = #12:00:00 AM#, _
                                            Optional ByVal i終了年月日 As DateTime = #12:00:00 AM#, _
                                            Optional ByVal iNoProgBarMsg As Boolean = False) As Boolean
        'パラメータの「Optional ByVal iNoProgBarMsg As Boolean = False」は、専用の進行状況画面ではなくMsgBox()を表示する場合に使う。

        Dim cashRiyosya As cCashRiyosya = mCashManager.Get利用者情報(iFK_利用者)
        If PropIni.IsDebug請求_再計算あり Then
            If iNoProgBarMsg Then

            Else
                MsgBox(cashRiyosya.simei & " さんの医療保険請求・利用者請求などの再計算を行います。")
                If My.Computer.Keyboard.ShiftKeyDown Then
                    Return True
                End If
            End If
        Else
            Return True
        End If

        Dim set年限 As en.請求_初期DB読込み_オプション = Nothing
        Dim dlg As d請求計算_進行状況 = Nothing
        Dim isReCalc As Boolean = False
        Try
            ' The wait cursor is held for the whole run and released by Using even when an error
            ' occurs.
            Using cSelectCursor As New cWaitカーソル(Run.メインフレームForm, True)

                Dim cOneRiyosyaShiharai As New c医療_請求_利用者情報
                set年限 = en.請求_初期DB読込み_オプション.暫定または確定の実績のみ

                d請求計算_進行状況.Is強制終了 = False
                dlg = New d請求計算_進行状況
                dlg.Show()

                ' Default range runs from 3 years before the first of the current month to 6
                ' months after it, and given dates are moved to their month's first day; with
                ' current month M this covers M-36 to M+6.
                Dim 当日 As DateTime = fc.d日付関係.月初(fc.d日付関係.当日)
                If mAdo.isNullDate(i開始年月日) Then
                    i開始年月日 = fc.d日付関係.翌年または前年(当日, -3)
                Else
                    i開始年月日 = fc.d日付関係.月初(i開始年月日)
                End If
                If mAdo.isNullDate(i終了年月日) Then
                    i終了年月日 = fc.d日付関係.翌月または前月(当日, 6)
                Else
                    i終了年月日 = fc.d日付関係.月初(i終了年月日)
                End If
                Dim i対象年月 As DateTime = i開始年月日


                With dlg.pbar進行状況
                    .Value = 0
                    ' Maximum is the inclusive month count: M-36 to M+6 differ by 42 months, so
                    ' Maximum is 43. The loop runs index 0 to 43 and the final pass, where Value
                    ' equals Maximum, does no work, so exactly 43 months are processed.
                    .Maximum = DateDiff(DateInterval.Month, i開始年月日, i終了年月日) + 1
                    .Refresh()
                End With

                Dim preFK_メイン_予定 As String = ""
                Dim preFK_メイン_実績 As String = ""
                For index As Integer = 0 To dlg.pbar進行状況.Maximum
                    dlg.pbar進行状況.Value = index
                    fc._DoEvents()
                    If dlg.pbar進行状況.Value = dlg.pbar進行状況.Maximum Then

                    Else
                        Dim adoCmd As cAdo = fc.AdoObj_Upd
                        ' Rows in 試算 state are excluded, and 対象年月 is matched in the integer
                        ' year-month form.
                        Dim sqlWhere As String = (String.Format("[FK_利用者] = '{0}' And [対象年月] = '{1}' And [状態] {2}", _
                                    Replace(iFK_利用者, "'", "''"), _
                                    fc.d日付関係.西暦YM_Int(i対象年月), _
                                    "<> '試算'"))

                        ' A fresh object per month keeps one month's loaded state out of the next.
                        cOneRiyosyaShiharai = New c医療_請求_利用者情報
                        ' A month is skipped when neither a plan nor an actual row exists, or when
                        ' both FK_メイン equal the previous month's pair; the pair is remembered
                        ' after every month, skipped or not.
                        With cOneRiyosyaShiharai
                            '■月単位情報_予定
                            adoCmd.GetRs_SelectAll(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.プラン), sqlWhere, "")
                            If Not adoCmd.EOF Then
                                .DB月単位情報_予定.LoadData_Ado(adoCmd)
                            End If
                            '■月単位情報_実績
                            adoCmd.GetRs_SelectAll(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), sqlWhere, "")
                            If Not adoCmd.EOF Then
                                .DB月単位情報_実績.LoadData_Ado(adoCmd)
                            End If

                            '■もし同一なら処理をスキップ
                            If .DB月単位情報_予定.FK_メイン Is Nothing AndAlso .DB月単位情報_実績.FK_メイン Is Nothing Then

                            ElseIf preFK_メイン_予定 = .DB月単位情報_予定.FK_メイン AndAlso preFK_メイン_実績 = .DB月単位情報_実績.FK_メイン Then

                            Else
                                If iNoProgBarMsg Then
                                    dlg.lblMsg.Text = cashRiyosya.simei & " さんの " & fc.d日付関係.和暦YM(i対象年月, False) & " 分を再計算しています"
                                Else
                                    dlg.lblMsg.Text = fc.d日付関係.和暦YM(i対象年月, False) & " 分を再計算しています"
                                End If

                                '■InitLoad
                                If "" = .FK_利用者 Then
                                    ' InitLoad runs only while the object has no FK_利用者.
                                    .InitLoad(iFK_利用者, i対象年月, set年限, .DB月単位情報_予定.FK_メイン, .DB月単位情報_実績.FK_メイン, True)
                                Else

                                End If
                                '請求情報の各セット&計算
                                .calc請求計算_医療()
                                .Calc医療_請求計算_利用者請求書など(en.プランまたは実績.実績)

                                'DBへ反映
                                If .DB月単位情報_実績.FK_メイン Is Nothing Then

                                Else
                                    ' Totals are written back only when an actual row exists; each
                                    ' cAdo the SelectUpdate enumeration returns for that FK_メイン
                                    ' gets the four totals and is updated.
                                    .DB月単位情報_実績.請求金額 = ._合計_請求金額
                                    .DB月単位情報_実績.保険給付額 = ._合計_保険分
                                    .DB月単位情報_実績.公費請求額 = ._合計_公費分
                                    .DB月単位情報_実績.利用者負担額 = ._合計_利用者負担分

                                    'Resqlの使用
                                    sqlWhere = (String.Format("[FK_メイン] = '{0}' ", _
                                        Replace(.DB月単位情報_実績.FK_メイン, "'", "''")))

                                    For Each ob As cAdo In New SelectUpdate(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), sqlWhere, adoCmd)
                                        adoCmd.SetInt("請求金額", .DB月単位情報_実績.請求金額)
                                        adoCmd.SetInt("保険給付額", .DB月単位情報_実績.保険給付額)
                                        adoCmd.SetInt("公費請求額", .DB月単位情報_実績.公費請求額)
                                        adoCmd.SetInt("利用者負担額", .DB月単位情報_実績.利用者負担額)
                                        ob.Update()
                                    Next
                                End If
                            End If
                            preFK_メイン_予定 = .DB月単位情報_予定.FK_メイン
                            preFK_メイン_実績 = .DB月単位情報_実績.FK_メイン
                        End With

                        i対象年月 = fc.d日付関係.翌月または前月(i対象年月, 1)

                        ' A cancel request is confirmed first; No clears the flag and the loop
                        ' goes on with the next month.
                        If dlg.Is強制終了 Then
                            If MsgBox("請求再計算をキャンセルしますか？", vbYesNo) = vbYes Then
                                Exit For
                            Else
                                dlg.Is強制終了 = False
                            End If
                        End If

                    End If

                Next
                If dlg.Is強制終了 Then
                    MsgBox("請求再計算をキャンセルしました")
                    d請求計算_進行状況.Is強制終了 = False
                Else
                    If iNoProgBarMsg Then

                    Else
                        MsgBox("請求再計算が終了しました")
                    End If
                End If
                ' isReCalc becomes True whether the run finished or was cancelled.
                isReCalc = True

            End Using
        Catch ex As Exception
            ' Errors are shown with message and stack trace and the method returns False; the
            ' progress dialog is closed in Finally.
            MsgBox("請求再計算でエラーが発生しました。 - " & ex.Message & vbCr & ex.StackTrace)
        Finally
            dlg.Close()
        End Try

        Return isReCalc

    End Function
    Private Shared Sub calc請求計算(ByVal iFK_利用者List() As String, ByVal i対象年月_1日 As DateTime, ByVal msgCount As Integer, ByVal dlg As d請求計算_進行状況)

    End Sub


    '----------------------------------------------------------------------

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function
    ''' <summary>
    ''' The caller's ignore list is replaced by btn優先度設定 alone, so this path never toggles that
    ''' button and its state comes only from the record counts.
    ''' </summary>
    Public Overrides Sub 初期状態_コントロール全有効化(ByVal isEnable As Boolean, Optional ByVal i無視するコントロールリスト() As System.Windows.Forms.Control = Nothing)
        MyBase.初期状態_コントロール全有効化(isEnable, {クライアントForm.btn優先度設定})
    End Sub
    Private Sub btn切替_被保Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Switches to page 0 of the current major and minor numbers.
        Run.DispatchPage(Run.MajorNo, Run.MinorNo, 0, False)
    End Sub

    ''' <summary>
    ''' A click on the already selected switch button is cancelled. Otherwise the leaving flag is
    ''' set before the category-list check and cleared again if that check cancels, so it stays True
    ''' only when the move goes ahead.
    ''' </summary>
    Private Sub btn切替_被保Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        '   被保険者証　

        If sender._MyIs選択状態 Then
            isCancel = True
        Else
            '3315 ↑カンペキじゃないかも
            Me.Is他の画面へ移ろうとしているとき = True

            Me.カテゴリ別共通リスト_Clicking(isCancel)
            If isCancel Then
                Me.Is他の画面へ移ろうとしているとき = False
            End If
        End If
    End Sub
    Private Sub btn切替_公費Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm

        End With
    End Sub
    Private Sub btn切替_公費Clicking(ByVal sender As Object, ByRef isCancel As Boolean)
        With Me.クライアントForm

        End With
    End Sub
    Private Sub クライアントForm_btn新規_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The history entries are reloaded when a new record is started.
        Call その他公費セッティング()
        With Me.クライアントForm

        End With
    End Sub

    ''' <summary>
    ''' Every history entry whose name equals the selected text fills 法別番号, 給付率 and priority, so
    ''' with repeated names the last one wins; a priority other than the two known values leaves the
    ''' radios unchanged. The record is marked changed either way.
    ''' </summary>
    Private Sub クライアントForm_Changed公費その他(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            If Not my公費その他リスト Is Nothing Then
                For Each ob As 医療公費_その他 In my公費その他リスト
                    If ob.名称 = .hist医療公費_その他._Myデータ取得または設定 Then
                        .txt法別番号.Text = ob.法別番号
                        .txt公費の給付率.Text = ob.給付率
                        Select Case ob.優先
                            Case "医療保険"
                                .rdo医療保険優先.Checked = True
                                .rdo公費優先.Checked = False
                            Case "公費"
                                .rdo医療保険優先.Checked = False
                                .rdo公費優先.Checked = True
                        End Select
                    End If
                Next
            Else
            End If

            IsUpdate = True
        End With
    End Sub
    ''' <summary>
    ''' Gives the history combo the full comma-joined record for the selected name, so the stored
    ''' record text, not just the name, is used as the delete key; with no match the key is left as
    ''' it was.
    ''' </summary>
    Private Sub クライアントForm_Deleting公費その他(ByVal sender As Object, ByVal e As MyHistoryCombo.EventArgsMyHistoryCombo)
        With クライアントForm
            For Each kekka As 医療公費_その他 In my公費その他リスト
                If kekka.名称 = .hist医療公費_その他._Myデータ取得または設定 Then
                    e.SQLキー文字列 = kekka.名称 & "," & kekka.法別番号 & "," & kekka.給付率 & "," & kekka.優先
                    Exit For
                End If
            Next

        End With

    End Sub
    Private Sub クライアントForm_Deleted公費その他(ByVal sender As Object, ByVal e As MyHistoryCombo.EventArgsMyHistoryCombo)
        クライアントForm.hist医療公費_その他.Refresh()
    End Sub

    ''' <summary>
    ''' Opens the priority dialog for the user. Its list starts with the saved order from M_利用者_個人;
    ''' then every non-default table row is placed by its 優先度, has 優先度 reset to 0 and saved, all
    ''' before the dialog is shown. On OK the form is read back and billing is recalculated, and the
    ''' screen restarts in any case.
    ''' </summary>
    Private Sub クライアントForm_優先度設定Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim dlg As New dlg優先度設定２_医療保険(Me.mData.FK_利用者)

        With dlg
            'その他の公費項目追加
            Dim adoUpd As cAdo = fc.AdoObj_Upd
            Dim sSql As String = String.Format(" [PK_利用者] = '{0}' ", Replace(mData.FK_利用者, "'", "''"))
            adoUpd.GetRs_SelectAll("M_利用者_個人", sSql, "")

            Dim arrayHaken0() As String = {}
            If Not adoUpd.EOF AndAlso adoUpd.GetString("医療保険_公費優先度") IsNot Nothing _
                AndAlso "" <> adoUpd.GetString("医療保険_公費優先度") Then
                ReDim arrayHaken0(Split(adoUpd.GetString("医療保険_公費優先度"), ",").Length + 1)
                ' The decoded saved order is split on commas, and parts are added from the second
                ' one on; the first part is not listed.
                arrayHaken0 = Split(fc.s文字関係.DecodeChar(adoUpd.GetString("医療保険_公費優先度"), True), ",")
            End If
            sSql = String.Format(" [FK_利用者] = '{0}' ", Replace(mData.FK_利用者, "'", "''"))
            adoUpd.GetRs_Update(DB_TBL_NAME, sSql)

            .list法別番号_その他公費.BeginUpdate()
            Dim count As Integer
            If 0 < arrayHaken0.Length Then
                For count = 1 To UBound(arrayHaken0)
                    .list法別番号_その他公費.Items.Add(arrayHaken0(count))
                Next
            End If
            Dim arrays(99) As String
            Dim buf1 As String
            Dim buf2 As String
            Dim buf3 As Integer
            Dim index As Integer
            Do Until adoUpd.EOF
                If c医療_請求_公費情報.Isデフォルト公費(adoUpd.GetString("制度"), adoUpd.GetInt("給付率"), adoUpd.GetString("制度名称"), adoUpd.GetString("優先_公費or医療保険")) Then
                    adoUpd.MoveNext()
                    Continue Do
                End If

                If c医療_請求_公費情報.Isデフォルト公費と同じ法別番号(adoUpd.GetString("制度")) Then
                    adoUpd.MoveNext()
                    Continue Do
                End If
                buf1 = adoUpd.GetString("制度")
                buf2 = adoUpd.GetString("制度名称")
                buf3 = mAdo.Null2Int(adoUpd.GetInt("優先度"))
                ' 50 moves the code to the top and 55 to the second place; e.g. list [A, B] with
                ' code C gives [C, A, B] for 50 and [A, C, B] for 55, or [C] for 55 on an empty
                ' list. Other values keep a code already listed where it is, append it for 0, and
                ' otherwise insert it at that value as an index.
                If 50 = buf3 Then
                    '上位に配置
                    If .list法別番号_その他公費.Items.Contains(buf1) Then
                        .list法別番号_その他公費.Items.Remove(buf1)
                    End If
                    .list法別番号_その他公費.Items.Insert(0, buf1)

                ElseIf 55 = buf3 Then
                    '一位の場合
                    If .list法別番号_その他公費.Items.Contains(buf1) Then
                        .list法別番号_その他公費.Items.Remove(buf1)
                    End If
                    If 0 = .list法別番号_その他公費.Items.Count Then
                        .list法別番号_その他公費.Items.Add(buf1)
                    Else
                        .list法別番号_その他公費.Items.Insert(1, buf1)
                    End If
                Else
                    '上記以外
                    If .list法別番号_その他公費.Items.Contains(buf1) Then
                        '指定優先度にあり→配置位置は変えず..後で比較に利用
                    Else
                        '指定優先度にない→新規追加
                        If 0 = buf3 Then
                            .list法別番号_その他公費.Items.Add(buf1)
                        Else
                            .list法別番号_その他公費.Items.Insert(buf3, buf1)
                        End If
                    End If
                End If
                '法別番号ごとの名称 テキストボックス情報
                If 0 < InStr("," & arrays(buf1), "," & buf2 & ",") AndAlso "" <> arrays(buf1) AndAlso arrays(buf1) IsNot Nothing Then
                Else
                    ' arrays collects each 法別番号's names, each followed by a comma, using the code
                    ' text converted to a number as the index; a name already present is not added
                    ' again.
                    arrays(buf1) += buf2 & ","
                End If
                ' 優先度 is reset to 0 and saved for every row reaching this point, before the dialog
                ' opens and whatever it returns.
                adoUpd.SetInt("優先度", 0)
                adoUpd.Update()
                adoUpd.MoveNext()
            Loop
            For count = 0 To UBound(arrays)
                For index = 0 To .list法別番号_その他公費.Items.Count - 1
                    If 0 < InStr(count, .list法別番号_その他公費.Items(index)) Then
                        ' A matched item gets its names appended in parentheses, with the trailing
                        ' comma removed, and is cut to 40 half-width characters.
                        .list法別番号_その他公費.Items(index) = fc.s文字関係.Mid_半角文字数指定(.list法別番号_その他公費.Items(index) & " (" & Mid(arrays(count), 1, Len(arrays(count)) - 1) & ") ", 40, True)
                        Exit For
                    End If
                Next
            Next
            .list法別番号_その他公費.EndUpdate()

            ' OK reads the form back into mData without saving it and reruns the billing
            ' recalculation for the user.
            If .ShowDialog(Me.クライアントForm) = Windows.Forms.DialogResult.OK Then
                ' Me.mData.SaveDataは行わない
                Me.InvokeScreen2Data()
                m_変更後の請求再計算処理_医療(Me.mData.FK_利用者)
            End If

        End With

        Me.クライアントForm_Myプログラム開始()     'とりすぎかな

    End Sub
    ''' <summary>
    ''' Whenever 保存 turns enabled, 優先度設定 is turned off; turning 保存 off does not turn it back on
    ''' here.
    ''' </summary>
    Private Sub クライアントForm_保存btn状態Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            If .btn保存.Enabled Then


                If .btn優先度設定.Enabled Then
                    .btn優先度設定.Enabled = False
                End If
            Else


            End If
        End With
    End Sub
    ''' <summary>
    ''' Returns the checked button's Text as a number minus one, or -1 when none is checked; e.g. a
    ''' button showing 3 gives table index 2. The value KohiIryoData.Length stands for the
    ''' free-entry program.
    ''' </summary>
    Private Function getSel制度() As Integer
        '17*13*15*18*16*19*11*14*12
        Dim ret As Integer = -1
        Dim checkRdo As RadioButton
        For Each checkRdo In Me.radioList
            If checkRdo.Checked Then
                ret = fc.ToInt(checkRdo.Text, False) - 1
                '                  ^^^^^ - 1 順番留意
                Exit For
            End If

        Next
        Return ret
    End Function

    ''' <summary>
    ''' Table holding this screen's records; also read by the duplicate check and the priority
    ''' dialog.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "M_利用者情報_公費_医療"
    ''' <summary>
    ''' Default filter with one {0} slot for the user key; replaced by any non-empty filter given to
    ''' InvokeMakeList or InvokeLoadData.
    ''' </summary>
    Private mFindStr As String = "[FK_利用者] = '{0}'"
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = "Order By [有効期間_開始] desc, [有効期間_終了] desc"
    ''' <summary>
    ''' Record being edited; its FK_利用者 ties new records to the selected user.
    ''' </summary>
    Private mData As cデータ_利用者_医療保険_公費
    ''' <summary>
    ''' Records shown in lst公費, in the same order as its rows.
    ''' </summary>
    Private mViewList() As cデータ_利用者_医療保険_公費
    '変数
    Private radioList() As RadioButton
    ''' <summary>
    ''' True while a list-row change or category switch is being handled; bc保存成功 then skips the
    ''' restart.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False

End Class
