' Drives the insurer registration form, binding its controls to a cデータ_登録_保険者 record. On start it
' loads the record whose update key is in mFirstCare_共通情報.Selected保険者Key and shows it. It also
' lists the users whose current-month insured-person insurer number matches that insurer, using
' the cached user data. Saving checks required fields and number uniqueness first, then writes the
' saved record's key back to that shared selection. Deleting is refused for the temporary insurer
' and for any insurer that listed users refer to.
Imports TelmeVik.cListDef
Imports TelmeVik.cScreenEx
Imports TelmeVik.cScreenEx.en_EditMode
Imports TelmeVik.cFreeTokubetuComboData
Imports TelmeVik.g1
Imports TelmeVik.mFirstCare_共通定数

Public Class c登録_保険者画面
    Inherits c画面_基本
#Region "メンバ"
    ''' <summary>
    ''' The VisibleChanged handler checks this for Nothing, because クライアントForm_Nothing clears it.
    ''' </summary>
    Private WithEvents クライアントForm As f登録_保険者画面
    Public Const DB_TBL_NAME = "M_登録情報_保険者"

    ''' <summary>
    ''' Only {0} is used, so the first key fills it; for example, key "K01" gives "[更新キー] = 'K01'".
    ''' </summary>
    Private mFindStr As String = "[更新キー] = '{0}'"
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = ""

    Private mData As cデータ_登録_保険者
    ''' <summary>
    ''' Users that refer to this insurer, rebuilt on each screen refresh; a non-empty array blocks
    ''' deletion.
    ''' </summary>
    Private mViewList As cCashRiyosya()
#End Region
#Region "コンストラクタ"
    ''' <summary>
    ''' The form is created first because the Furigana helper and the event handlers need its
    ''' controls. mData is built last from the base's control list, after the form is registered
    ''' with Run.
    ''' </summary>
    Sub New()
        'Sub Main() にてインスタンス化すること
        クライアントForm = New f登録_保険者画面
        '本フォームをアクティブにしない起動時の初期化要件をここに記述
        '-------------------------------------------------------------
        初期処理前_コントロール非表示()

        ' Watches IME conversion in the name box; its Converted event appends the reading to the
        ' kana box.
        mふりがな = New IMEComp.Furigana(クライアントForm.txt保険者名)
        Call AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim ctlList As List(Of cItemData)
        ctlList = MyBase.CreateControlList
        mData = New cデータ_登録_保険者(ctlList, DB_TBL_NAME)
    End Sub
#End Region
    Overrides Sub クライアントForm_Myプログラム開始()
        '起動時表示やフォーム間フォーム遷移用に非アクティブな初期化要件をここに記述
        '-------------------------------------------------------------
        Call Me.InvokeLoadData("", mFirstCare_共通情報.Selected保険者Key)
        ' Loads the selected record before this runs; the screen refresh also rebuilds the user
        ' list.
        Call Me.InvokeData2Screen()
        '-----------------------------------------------------------------------------
        Call bcShow利用者パネル(mFirstCare_共通情報.Selected保険者Key)

        Call 初期処理前_コントロール全表示()

        ' True when an insurer is selected; an empty key means the screen starts in new-entry
        ' state.
        MyBase.初期状態_コントロール全有効化( _
                Not mFirstCare_共通情報.Selected保険者Key = "")
        クライアントForm.btn県別に登録.Enabled = True

        Notifyカテゴリ別共通リスト_Refresh()
    End Sub
    Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return False
        End Get
    End Property
    Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function
    'カスタマイズして記述
    '--------------------
    Overrides Function IsDataOK( _
                ByVal isNew As Boolean) As Boolean
        Dim sim保険者 As cデータ_保険者
        With mData
            ' The temporary insurer must stay valid. This is checked before the other rules, so it
            ' is reported first.
            If .保険者番号 = d被保険者証新規作成.Prefix仮保険者番号 Then
                If .有効フラグ Then
                Else
                    Call MsgBox("「" & d被保険者証新規作成.Prefix仮保険者名 & "」は、無効にできません。")
                    Return False
                End If
            End If
            '
            If .保険者番号 = "" Then
                ' Each failed check shows one message, focuses the offending box and returns, so
                ' only the first problem is reported.
                Call PropMsg.Show("6201", MsgBoxStyle.OkOnly, "保険者番号")
                クライアントForm.txt保険者番号.Focus()
                Return False
            End If
            '
            sim保険者 = mCashManager.Get保険者情報(.保険者番号)
            ' Passes when the cached insurer for this number has an empty update key, or the same
            ' key as this record. For example, number 123456 cached under key A passes while
            ' editing A, but fails with message 8101 while editing B or a new record.
            If Not (sim保険者.更新キー = "" OrElse _
                sim保険者.更新キー = .更新キー) Then
                Call PropMsg.Show("8101", MsgBoxStyle.OkOnly, _
                                  "名称[" & sim保険者.保険者名 & "]")
                クライアントForm.txt保険者番号.Focus()
                Return False
            End If
            '
            If .保険者名_フリガナ = "" Then
                Call PropMsg.Show("6201", MsgBoxStyle.OkOnly, "ふりがな")
                クライアントForm.txtふりがな.Focus()
                Return False
            End If
            '
            If .保険者名 = "" Then
                Call PropMsg.Show("6201", MsgBoxStyle.OkOnly, "保険者名")
                クライアントForm.txt保険者名.Focus()
                Return False
            End If
        End With
        Return True
    End Function

#Region "クライアントFormイベント"
    ''' <summary>
    ''' Shows the shared category list while the form is visible and hides it when the form is
    ''' hidden.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then
            Exit Sub
        ElseIf クライアントForm.Visible Then
            Call カテゴリ別共通リスト_通常表示()
        Else
            Call カテゴリ別共通リスト_非表示()
        End If
    End Sub
#End Region
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
            ' Subscribes to the inner TextBox1 of the number control, not to the control itself.
            AddHandler .txt保険者番号.TextBox1.TextChanged, AddressOf txt保険者番号_Changed
            AddHandler .txt保険者名.TextChanged, AddressOf txt保険者名_Changed
            AddHandler .txtふりがな.TextChanged, AddressOf txtふりがな_Changed
            AddHandler .btn県別に登録.Click, AddressOf btn県別に登録_Click
        End With
    End Sub
    Private Sub btn県別に登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As dlg保険者県別設定
        Dim r As DialogResult

        ' The permission check runs before the dialog is created, so an unpermitted user never
        ' sees it.
        If Not PropRes.Is権限_保存または新規_可否確認() Then
            Call MsgBox("現在のログインユーザーでは、登録できません。")
            Exit Sub
        End If

        frm = New dlg保険者県別設定
        ' The dialog is disposed right after its result is read.
        r = frm.ShowDialog
        frm.Dispose()
        If r = DialogResult.OK Then

        End If
    End Sub
    Private Sub txt保険者番号_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'TextBox1のtextチェンジイベント
        With クライアントForm
            Dim s As m保険者_初期データ.保険者_初期データ
            ' Looks up default data only for numeric text exactly six characters long; "12345" is
            ' skipped and "123456" is looked up.
            If fc.s文字関係.Is数値(.txt保険者番号.TextBox1.Text, True, True) AndAlso _
                6 = Len(.txt保険者番号.TextBox1.Text) Then
                s = m保険者_初期データ.Find保険者_初期データ(.txt保険者番号.TextBox1.Text)
                ' An empty kana means no match. On a match the kana is always overwritten, but the
                ' name is filled only when blank, so a typed name is kept.
                If "" = s.保険者カナ Then
                Else
                    .txtふりがな.Text = s.保険者カナ
                    If "" = .txt保険者名.Text Then
                        .txt保険者名.Text = s.保険者名称
                    End If
                End If
            End If
        End With
    End Sub

    Private Sub txtふりがな_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'フリガナのチェンジイベント
        If mIsEnter Then
            '再入の場合
            Exit Sub
        End If
        ' The flag is raised around the label update, so a nested change event exits at once
        ' instead of recursing.
        mIsEnter = True
        クライアントForm.lbl名称ふりがな.Text = クライアントForm.txtふりがな.Text
        mIsEnter = False
    End Sub
    Private Sub txt保険者名_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        クライアントForm.lbl名称.Text = クライアントForm.txt保険者名.Text
    End Sub
    Public Overrides Function InvokeClearData() As Boolean

        Call MyBase.InvokeClearData()

        Dim rtn As Boolean

        With クライアントForm

            ' A zero-length array, so the delete check sees no referring users until the list is
            ' rebuilt.
            ReDim mViewList(-1)

            Dim lst As MyGradSelectList
            lst = .lst利用者一覧
            Call lst.ListClear()
            Call lst.Refresh()


            '設定が必要ならここの記述
            .txt保険者番号.Focus()

        End With

        Call Notifyカテゴリ別共通リスト_非選択状態()
    End Function
    ''' <summary>
    ''' Non-empty arguments are remembered, but the query is formatted from the arguments passed in
    ''' this call.
    ''' </summary>
    Overloads Sub InvokeLoadData(Optional ByVal findStr As String = "", _
                                 Optional ByVal key1 As String = "", _
                                 Optional ByVal key2 As String = "", _
                                 Optional ByVal key3 As String = "", _
                                 Optional ByVal key4 As String = "", _
                                 Optional ByVal orderStr As String = "")


        If findStr <> "" Then
            mFindStr = findStr
        End If
        If key1 <> "" Then
            mKey1 = key1
        End If
        If key2 <> "" Then
            mKey2 = key2
        End If
        If key3 <> "" Then
            mKey3 = key3
        End If
        If key4 <> "" Then
            mKey4 = key4
        End If
        If orderStr <> "" Then
            mOrderStr = orderStr
        End If

        With Me.mData
            .LoadData("", String.Format(mFindStr, key1, key2, key3, key4), "")
        End With

    End Sub
    Overrides Sub InvokeData2Screen()
        Call MyBase.InvokeData2Screen()

        Dim hokensyabango As String
        ' The user list is keyed by the insurer code found from the shared selected key, not by
        ' mData's number.
        hokensyabango = mCashManager.Get保険者コード_From更新キー(mFirstCare_共通情報.Selected保険者Key)
        '↓被保険者番号リスト作成
        Call make保険者一覧リスト(hokensyabango)

        Call List2MySelectList()

        ' The number can be typed only while the record has none, i.e. a new insurer; it is locked
        ' once saved.
        Me.クライアントForm.txt保険者番号.Enabled = ("" = Me.mData.保険者番号)

    End Sub
    '↓被保険者番号リスト作成
    Private Sub make保険者一覧リスト(ByVal hokensyaNo As String)
        Dim hihoRiyosya As cCashRiyosya
        ' Starts empty, so an insurer with no matching users leaves a zero-length list.
        ReDim mViewList(-1)
        Dim j As Integer = 0

        For i As Integer = 0 To mCashManager.mRiyosya.Length - 1
            hihoRiyosya = mCashManager.mRiyosya(i)
            ' Skips empty cache slots and users without a primary key.
            If hihoRiyosya Is Nothing OrElse _
                    hihoRiyosya.PK_Key = "" Then
                Continue For
            End If

            ' An empty insurer code matches nothing. Each match grows the array by one, so 3
            ' matches give indices 0 to 2.
            If hokensyaNo <> "" AndAlso _
                hihoRiyosya.システム当月_HihoHokensyaNo = hokensyaNo Then
                ReDim Preserve mViewList(j)
                mViewList(j) = hihoRiyosya
                j += 1
            End If
        Next
    End Sub

    Private Sub List2MySelectList()
        Dim Key As String = ""
        Dim d As cComboData

        With クライアントForm.lst利用者一覧
            Call .ListClear()
            For i As Integer = 0 To mViewList.Length - 1
                Dim x_pos1 As Integer = 170
                Dim x_pos2 As Integer = 260
                Dim x_pos3 As Integer = 320
                Dim x_pos4 As Integer = 590
                Dim x_pos5 As Integer = 680

                Dim str利用者名 As String = ""
                Dim str被保険者番号 As String = ""
                Dim str要介護度 As String = ""
                Dim str有効期間 As String = ""
                Dim str担当者 As String = ""
                Dim str居宅事業所 As String = ""

                With mViewList(i)

                    str利用者名 = " " & .simei
                    ' The insured-person number is shown only when the user has an insurer number.
                    If "" = .システム当月_HihoHokensyaNo Then
                        str被保険者番号 = ""
                    Else
                        str被保険者番号 = .システム当月_HihoHihoNo
                    End If
                    str要介護度 = .システム当月_HihoYokaigodo
                    ' A null start date gives a blank period; otherwise both dates are shown in
                    ' Japanese era form as "start ～ end".
                    If mAdo.isNullDate(.システム当月_HihoKaisiBi) Then
                        str有効期間 = ""
                    Else
                        str有効期間 = "   " & _
                        fc.d日付関係.和暦YMD(.システム当月_HihoKaisiBi, False) & _
                        " ～ " & _
                        fc.d日付関係.和暦YMD(.システム当月_HihoSyuryoBi, False)
                    End If
                    str担当者 = .TantosyaSimei
                    Dim r_JigyosyoBangou As String = ""
                    Dim r_JigyosyoMei As String = ""
                    ' Looks up the office name from the user's 43 office number; only the name is
                    ' shown.
                    Call mCashManager.Get_サービス事業所情報_JigyosyoNo( _
                                                                    43, _
                                                                    .システム当月_HihoJigyosyo43, _
                                                                    r_JigyosyoBangou, _
                                                                    r_JigyosyoMei, _
                                                                    False)
                    str居宅事業所 = r_JigyosyoMei

                    ' The user's primary key becomes the row key of the list entry.
                    Key = .PK_Key
                End With

                d = New cComboData(str利用者名, _
                         str被保険者番号, _
                         x_pos1, _
                         str要介護度, _
                         x_pos2, _
                         str有効期間, _
                         x_pos3, str担当者, x_pos4, _
                         str居宅事業所, _
                         x_pos5, Key)
                Call .ListAdd(d)
            Next
            Call .Refresh()
        End With
    End Sub
    ''' <summary>
    ''' The labels are filled from mData, so they show the record currently loaded, not the cached
    ''' lookup.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal 更新キー As String)

        Dim iryokikanData As cデータ_保険者
        Dim hokensyaNo As String


        hokensyaNo = mCashManager.Get保険者コード_From更新キー(更新キー)
        iryokikanData = mCashManager.Get保険者情報(hokensyaNo)

        With クライアントForm
            .lbl名称ふりがな.Text = mData.保険者名_フリガナ
            .lbl名称.Text = mData.保険者名
        End With
    End Sub
    Public Overrides Sub Click_保存ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        Call MyBase.Click_保存ボタン(sender, e)
    End Sub
    Public Overrides Sub bc保存成功()
        Dim d As cデータ_登録_保険者
        d = mData
        ' mIs画面切替え直前 is True only during カテゴリ別共通リスト_Clicking. A save made then skips the reload,
        ' because another insurer is about to be shown.
        If Not mIs画面切替え直前 Then
            Call クライアントForm_Myプログラム開始()
        Else
            'リスト移動直前の保存なので、既にリスト選択確定している
            Call Debug.Print("bc保存成功(): " & _
                             "別利用者のクリック時は、利用者リストのリフレッシュは最低必要なはず")
        End If
    End Sub

    Public Overrides Function bc保存時に二重登録の可否確認() As Boolean
        Dim ado As cAdo
        With mData
            ado = fc.AdoObj_Seq

            With ado
                ' Selects rows with a different number but the same name. Apostrophes are doubled,
                ' so a name such as A'B becomes A''B inside the quotes.
                .GetRs(String.Format( _
                       "select * From {0} {1} " & _
                       "[保険者番号] <> '{2}' And " & _
                       "([保険者名] = '{3}')", _
                       DB_TBL_NAME, _
                       mAdo.AdoMakeSqlWhere("", False), _
                       Replace(mData.保険者番号, "'", "''"), _
                       Replace(mData.保険者名, "'", "''")))
                If .EOF Then
                    'OK
                Else

                End If
            End With
        End With
        Return True
    End Function

    Public Overrides Function InvokeSaveData( _
                            ByVal isNew As Boolean) As Boolean
        Dim r As Boolean
        r = MyBase.InvokeSaveData(isNew)

        If r Then
            ' Storing the saved key lets the next reload show this record, including a newly added
            ' one.
            mFirstCare_共通情報.Selected保険者Key = Me.mData.更新キー
        End If
        Return r
    End Function
    Public Overrides Sub Click_削除ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Deletion is refused for the temporary insurer, and also when the user list built for
        ' this insurer is not empty.
        If (mData.保険者番号) = d被保険者証新規作成.Prefix仮保険者番号 Then
            '仮登録の場合
            Call MsgBox("「" & d被保険者証新規作成.Prefix仮保険者名 & "」は、削除できません。")
            Exit Sub

        ElseIf Not (mViewList Is Nothing) AndAlso _
                  (mViewList.Length > 0) Then
            Call MsgBox("この保険者は、利用者の被保険者証に指定されているので" & _
                         "削除できません。")
            Exit Sub
        End If
        Call MyBase.Click_削除ボタン(sender, e)
    End Sub

    Public Overrides Function InvokeDeleteData() As Boolean
        Dim allDel As Boolean = True
        Dim r As Boolean
        r = MyBase.InvokeDeleteData()
        If r Then
            ' Clearing the number leaves no deleted insurer selected, and the shared insurer list
            ' is deselected too.
            mData.保険者番号 = ""
            Call m保険者リスト.UnSelectHokensyaList()
        End If
        Return r
    End Function

#Region "ふりがなを入力"

    Private WithEvents mふりがな As IMEComp.Furigana
    Private mIsEnter As Boolean
    Private Sub mふりがな_Converted(ByVal sender As Object, ByVal e As IMEComp.ConvertedEventArgs) _
    Handles mふりがな.Converted
        With クライアントForm.txtふりがな
            ' Appends rather than replaces, so readings from several conversions build up the full
            ' kana.
            .Text &= e.FuriganaString
        End With
    End Sub
#End Region

    Overrides Sub bcカテゴリ別共通リスト_Refresh()
        Call MyBase.bcカテゴリ別共通リスト_Refresh()
        Call Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    Dim mIs画面切替え直前 As Boolean = False
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        ' The flag is set only while the base handling runs, so bc保存成功 can tell a save caused by
        ' switching.
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub

    'サブクラスでオーバーライド
    Public Overrides Sub カテゴリ別共通リスト_Click( _
                                    ByVal 更新キー As String)
        ' An empty key is ignored; otherwise the selection is changed and the whole screen is
        ' reloaded for it.
        If 更新キー = "" Then
            Exit Sub
        Else
            mFirstCare_共通情報.Selected保険者Key = 更新キー
            クライアントForm_Myプログラム開始()
        End If
    End Sub
    'サブクラスでオーバーライド
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' Tells the shared category list to show the insurer list for this screen.
        Return en.XXリスト表示.保険者情報リスト
    End Function

End Class
