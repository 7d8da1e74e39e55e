''' <summary>
''' Connects the FAX contact sheet record screen to the shared record-screen base class. Its
''' overridden properties hand the base the form's controls, and it copies each record between row
''' controls and data objects. Records load only for the logged-in author unless the user id is
''' "admin". The constructor must build the form, wire handlers and create the row controls before
''' any loading, and the start routine restores the saved display order from PropIni before calling
''' the base start. A separate search panel filters every stored record in memory by six criteria
''' and stacks result rows. Printing, saving and the update-date order share the IsPrint and IsSaved
''' flags to decide when the list is started again.
''' </summary>
Public Class c日常業務_FAX連絡票
    Inherits Abstract画面_記録系クラス


    ''' <summary>
    ''' Every control-returning property below reads through this field, so they can only be used
    ''' between construction and クライアントForm_Nothing.
    ''' </summary>
    Private WithEvents クライアントForm As f日常業務_FAX連絡票
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    ''' <summary>
    ''' Holds the loaded records; created in the constructor and exposed to the base class through
    ''' mData.
    ''' </summary>
    Private myData As cデータ_日常業務_FAX連絡票
    Private my詳細行 As My日常業務_FAX連絡票_行

    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property
    ''' <summary>
    ''' Returns a new panel on every read rather than one placed on the form.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return New My利用者パネル
        End Get
    End Property
    Public Overrides ReadOnly Property DB_TBL_NAME() As String
        Get
            ' Table used by loading, saving and the search query alike.
            Return "T_日常業務_FAX連絡票"   'データベーステーブル名
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_My検索パネル() As My記録系_検索パネル
        Get
            Return New My記録系_検索パネル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Pnl追加行() As System.Windows.Forms.Panel
        Get
            Return クライアントForm.Panel追加行
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Pnl追加行ベース() As System.Windows.Forms.Panel
        Get
            Return クライアントForm.Panel追加行ベース
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn先頭() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn先頭
        End Get
    End Property
    ''' <summary>
    ''' The base's previous-page button maps to the form's btn前10件 control, and the next-page button
    ''' to btn次10件.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_btn前ページ表示() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn前10件
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn次ページ表示() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn次10件
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn末尾() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn末尾
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl現在表示件数() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl現在表示件数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_rb昇順() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.rb昇順
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_rb降順() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.rb降順
        End Get
    End Property
    ''' <summary>
    ''' This screen has no number order: each read returns a new radio button that is not on the
    ''' form, so settings made through it are not kept.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_rb番号順() As System.Windows.Forms.RadioButton
        Get
            Return New System.Windows.Forms.RadioButton
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl登録件数() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl登録件数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn行追加() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn行追加
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn行削除() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn行削除
        End Get
    End Property
    ''' <summary>
    ''' As with the number-order button, each read returns a new button that is not on the form; the
    ''' same holds for the move-down button.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_btn上移動() As System.Windows.Forms.Button
        Get
            Return New System.Windows.Forms.Button
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn下移動() As System.Windows.Forms.Button
        Get
            Return New System.Windows.Forms.Button
        End Get
    End Property
    ''' <summary>
    ''' Its first selectable month is set in Init画面Cntrls before the base initialisation runs.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_cmb対象年月() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb対象年月
        End Get
    End Property

    ''' <summary>
    ''' The form must exist first, because Init画面Cntrls and AddHandler_Sub both read controls from
    ''' it.
    ''' </summary>
    Public Sub New()
        クライアントForm = New f日常業務_FAX連絡票
        Me.Init画面Cntrls()
        Me.AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        Dim myControlList As List(Of cItemData) = MyBase.CreateControlList

        myData = New cデータ_日常業務_FAX連絡票
        Dim gyo As My日常業務_FAX連絡票_行
        ' Creates one row control per display line, passing its index; with 表示行数 = 10 the rows get
        ' indexes 0 to 9.
        For i = 0 To Me.表示行数 - 1
            gyo = New My日常業務_FAX連絡票_行  '唯一New しているところ
            Me.行Init(gyo, i)
        Next i

        ' With no user key selected, the order radio buttons are disabled.
        If mFirstCare_共通情報.Selected利用者Key = "" Then
            画面_rb昇順.Enabled = False
            画面_rb降順.Enabled = False
            画面_rb番号順.Enabled = False
        Else
        End If
        ' Shows the current logo setting status in the form's label.
        dlg日常業務_FAX連絡票_ロゴ設定.Set設定状況(クライアントForm.lblロゴ設定)
        Me.カテゴリ別共通リスト_非表示()
    End Sub


    ''' <summary>
    ''' Setting False then True makes CheckedChanged fire even when the button is already checked,
    ''' so rb更新日降順_Click always runs. An empty or "降順" value selects descending, and "昇順" selects
    ''' ascending. Any other value leaves the radio buttons as they are.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        If PropIni.FAX連絡票_表示順 = "更新日降順" Then
            クライアントForm.rb更新日降順.Checked = False
            クライアントForm.rb更新日降順.Checked = True
        ElseIf PropIni.FAX連絡票_表示順 = "" Or _
                PropIni.FAX連絡票_表示順 = "降順" Then
            Me.画面_rb降順.Checked = True
        ElseIf PropIni.FAX連絡票_表示順 = "昇順" Then
            Me.画面_rb昇順.Checked = True
        End If

        ' The order choice is already in place when the base start runs.
        MyBase.クライアントForm_Myプログラム開始()

        ' Rows filled during start are marked unchanged and the saved flag is reset. Every control
        ' in the row panel must be a My記録系_行_基本, or the loop throws a cast exception.
        For Each ctl As My記録系_行_基本 In Me.画面_Pnl追加行.Controls
            ctl.IsUpdate = False
        Next
        Me.IsSaved = False

    End Sub
    Public Overrides ReadOnly Property mData() As cデータ_記録系クラス_基本
        Get
            Return myData
        End Get
    End Property
    ''' <summary>
    ''' Accepts every record without checks.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' After the base applies isEnabled to the item list, the print button, month combo and row add
    ''' and delete buttons are enabled whatever isEnabled was.
    ''' </summary>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)


        クライアントForm.btn印刷.Enabled = True
        Me.画面_cmb対象年月.Enabled = True
        Me.画面_btn行追加.Enabled = True
        Me.画面_btn行削除.Enabled = True
        Me.画面_btn上移動.Enabled = True
        Me.画面_btn下移動.Enabled = True
    End Sub

    ''' <summary>
    ''' Only "admin" sees every record; any other user sees only records whose 作成者 equals their id.
    ''' </summary>
    Public Overrides Sub InvokeLoadData()
        MyBase.InvokeLoadData()
        Dim where As String
        Dim Param1 As String = ""
        If PropRes.LoginUserId = "admin" Then
            where = ""
        Else
            ' Doubling single quotes keeps the id inside the SQL literal; id ab'c gives [作成者] =
            ' 'ab''c'.
            where = String.Format("[作成者] = '{0}'", Replace(PropRes.LoginUserId, "'", "''"))
        End If
        mData.LoadInf(Me.DB_TBL_NAME, where, Param1)

        ' The list's default order is reversed for both descending and update-date descending, so
        ' those two choices give the same order here.
        mData.詳細行リスト.Sort()

        If Me.画面_rb降順.Checked OrElse _
           クライアントForm.rb更新日降順.Checked Then
            mData.詳細行リスト.Reverse()
        End If

    End Sub

    ''' <summary>
    ''' Copies record n of the filtered list into the row control.
    ''' </summary>
    Public Overrides Sub Invoke行Data2Screen(ByVal n As Integer, ByVal GyoCtl As My記録系_行_基本)
        MyBase.Invoke行Data2Screen(n, GyoCtl)
        Dim myGyoCtl As My日常業務_FAX連絡票_行 = GyoCtl
        myGyoCtl.cmb区分.Text = Me.行データ検索後リスト(n).区分
        myGyoCtl.Date作成日._My日付 = Me.行データ検索後リスト(n).年月日
        Dim rbs() As RadioButton = New RadioButton() {myGyoCtl.rb宛先_事業所, myGyoCtl.rb宛先_利用者, myGyoCtl.rb宛先_その他}
        ' A button is checked only when its text equals the stored 宛先_種類; if none matches, this
        ' loop checks none.
        For Each rb As RadioButton In rbs
            If rb.Text = Me.行データ検索後リスト(n).宛先_種類 Then
                rb.Checked = True
            End If
        Next
        myGyoCtl.txt宛先.Text = Me.行データ検索後リスト(n).宛先_内容
        myGyoCtl.txt表題.Text = Me.行データ検索後リスト(n).表題
        myGyoCtl.txt内容.MyText = Me.行データ検索後リスト(n).内容
        myGyoCtl.txt送信先.Text = Me.行データ検索後リスト(n).送信先
        myGyoCtl.txt担当者1.Text = Me.行データ検索後リスト(n).担当者1
        myGyoCtl.txt担当者2.Text = Me.行データ検索後リスト(n).担当者2
        myGyoCtl.txtTEL._My電話番号 = Me.行データ検索後リスト(n).TEL
        myGyoCtl.txtFAX._My電話番号 = Me.行データ検索後リスト(n).FAX
        myGyoCtl.txt送信枚数.Text = Me.行データ検索後リスト(n).送信枚数
        ' Copied after all field assignments, so the row ends with the stored flag whatever the
        ' assignments above did.
        Dim IsUpdate As Boolean
        IsUpdate = Me.行データ検索後リスト(n).IsUpdate
        myGyoCtl.IsUpdate = IsUpdate

    End Sub

    ''' <summary>
    ''' Writes all of mData to the table and returns True once SaveInf returns.
    ''' </summary>
    Public Overrides Function ClsSaveData() As Boolean
        mData.SaveInf(DB_TBL_NAME)
        Return True
    End Function

    Public Overrides Sub 利用者リスト更新()
        MyBase.利用者リスト更新()
    End Sub

    ''' <summary>
    ''' Reverse of Invoke行Data2Screen. 宛先_種類 takes the text of the checked button; if none is
    ''' checked, the field keeps its earlier value.
    ''' </summary>
    Public Overrides Sub Invoke行Screen2Data(ByRef GyoData As c記録系_基本, ByVal GyoCtl As My記録系_行_基本)
        MyBase.Invoke行Screen2Data(GyoData, GyoCtl)
        With GyoData
            Dim myGyoCtl As My日常業務_FAX連絡票_行 = GyoCtl
            .区分 = myGyoCtl.cmb区分.Text
            .年月日 = myGyoCtl.Date作成日._My日付
            Dim rbs() As RadioButton = New RadioButton() {myGyoCtl.rb宛先_事業所, myGyoCtl.rb宛先_利用者, myGyoCtl.rb宛先_その他}
            For Each rb As RadioButton In rbs
                If rb.Checked Then
                    .宛先_種類 = rb.Text
                End If
            Next
            .宛先_内容 = myGyoCtl.txt宛先.Text
            .送信先 = myGyoCtl.txt送信先.Text
            .担当者1 = myGyoCtl.txt担当者1.Text
            .担当者2 = myGyoCtl.txt担当者2.Text
            .TEL = myGyoCtl.txtTEL._My電話番号
            .FAX = myGyoCtl.txtFAX._My電話番号
            .送信枚数 = myGyoCtl.txt送信枚数.Text

            .表題 = myGyoCtl.txt表題.Text
            .内容 = myGyoCtl.txt内容.MyText
        End With

    End Sub

    '***************************************************
    '       必要な場合オーバーライドしてください。
    '***************************************************
    Public Overrides Sub AddHandler_Sub()
        ' Base handlers come first; the search button and the update-date radio button are wired
        ' here on top of them.
        MyBase.AddHandler_Sub()
        With クライアントForm
            AddHandler .btn検索.Click, AddressOf クライアントForm_検索
            AddHandler .rb更新日降順.CheckedChanged, AddressOf rb更新日降順_Click
        End With
    End Sub

    '***************************************************
    '       必要な場合オーバーライドしてください。
    '***************************************************
    Public Overrides Sub Init画面Cntrls()
        '最初に年月日を登録しておく
        Me.cmb対象年月開始月 = fc.d日付関係.和暦YMD(#4/1/2012#)
        ' Assigned before the base call so the start month is already set while the base
        ' initialisation runs.
        MyBase.Init画面Cntrls()
        With クライアントForm
            ' The blank first entry means "any category" in the search.
            .cmb検索_区分.Items.Add("")
            .cmb検索_区分.Items.Add("なし")
            .cmb検索_区分.Items.Add("重要")
            .cmb検索_区分.Items.Add("至急")

            ' The destination filter is compared literally with each record's 宛先_種類.
            .cmb検索_宛先.Items.Add("")
            .cmb検索_宛先.Items.Add("事業者")
            .cmb検索_宛先.Items.Add("利用者")
            .cmb検索_宛先.Items.Add("その他")

            .cmb検索_作成者.Items.Clear()
            ' The second argument is the internal key, so this entry's key is "なし", which the
            ' search treats as any creator.
            .cmb検索_作成者.Items.Add(New cComboData("", "なし"))

            Dim arrSm As cデータ_ログイン
            ' Only non-null staff entries flagged valid become creator choices.
            For Each arrSm In mCashManager.mSyokuinJoho
                If arrSm IsNot Nothing Then
                    If arrSm.IsYuko Then
                        .cmb検索_作成者.Items.Add(New cComboData(arrSm.Sei & " " & arrSm.Mei, arrSm.SyokuinCode))
                    End If
                End If
            Next
            ' myLoginId counts item positions until the login user's key is found; a match on the
            ' third item selects index 2.
            Dim myLoginId As Integer = 0
            Dim mycmbData As cComboData
            Dim bol作成者がLoginと一致した As Boolean
            For Each mycmbData In .cmb検索_作成者.Items
                If mycmbData.内部キー = PropRes.LoginUserId Then
                    .cmb検索_作成者.SelectedIndex = myLoginId
                    bol作成者がLoginと一致した = True
                    Exit For
                End If
                myLoginId = myLoginId + 1
            Next
            ' No match clears the selection, and the search then accepts any creator.
            If bol作成者がLoginと一致した = False Then
                .cmb検索_作成者.SelectedIndex = -1
            End If

            Dim list宛先 As New List(Of String())
            ' Each history combo loads its stored history under the given item name.
            .cmb検索_宛先文字列._Myヒストリ項目名 = "連絡票_検索_宛先"
            .cmb検索_宛先文字列._Myデータ読込み("")

            .cmb検索_文字列._Myヒストリ項目名 = "連絡票_検索_内容文字列"
            .cmb検索_文字列._Myデータ読込み("")

        End With
    End Sub
    ''' <summary>
    ''' Loads every record of the table ordered by 年月日 with an empty condition, then filters in
    ''' memory.
    ''' </summary>
    Public Overridable Sub クライアントForm_検索(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim 重要検索表示行 As Integer
        Dim セールスDatas() As cデータ_日常業務_FAX連絡票_検索印刷用 = _
        cデータ_基本.MakeList(Of cデータ_日常業務_FAX連絡票_検索印刷用)(DB_TBL_NAME, "", "[年月日]", "")
        Dim 重要Datas As New List(Of cデータ_日常業務_FAX連絡票_検索印刷用)
        Dim IsOk() As Boolean
        Dim IsRecOK As Boolean

        For Each 重要Data As cデータ_日常業務_FAX連絡票_検索印刷用 In セールスDatas

            ' Six flags, indexes 0 to 5, one per criterion; ReDim gives a new all-False array for
            ' each record.
            ReDim IsOk(5)
            For Each IsRecOK In IsOk
                IsRecOK = False
            Next
            With クライアントForm

                If .cmb検索_区分.Text = "" Then
                    IsOk(0) = True
                ElseIf .cmb検索_区分.Text = 重要Data.区分 Then
                    IsOk(0) = True

                End If


                ' Criterion 1 does a substring search in 表題 or 内容, whichever radio is checked;
                ' with neither checked it passes.
                If .rb検索_表題.Checked Then
                    If .cmb検索_文字列._Myデータ取得または設定 = "" Then
                        IsOk(1) = True
                    ElseIf InStr(重要Data.表題, .cmb検索_文字列._Myデータ取得または設定) > 0 Then
                        IsOk(1) = True
                    End If
                ElseIf .rb検索_本文.Checked Then
                    If .cmb検索_文字列._Myデータ取得または設定 = "" Then
                        IsOk(1) = True
                    ElseIf InStr(重要Data.内容, .cmb検索_文字列._Myデータ取得または設定) > 0 Then
                        IsOk(1) = True
                    End If
                Else
                    IsOk(1) = True
                End If

                If .cmb検索_宛先.Text = "" Then
                    IsOk(2) = True
                ElseIf .cmb検索_宛先.Text = 重要Data.宛先_種類 Then
                    IsOk(2) = True

                End If

                ' Criterion 3 searches the destination text in 宛先_内容 only when a destination type
                ' is chosen and equals the record's type. A blank type or blank text passes.
                If .cmb検索_宛先.Text <> "" Then
                    If .cmb検索_宛先文字列._Myデータ取得または設定 = "" Then
                        IsOk(3) = True
                    ElseIf .cmb検索_宛先.Text = 重要Data.宛先_種類 Then
                        If InStr(重要Data.宛先_内容, .cmb検索_宛先文字列._Myデータ取得または設定) > 0 Then
                            IsOk(3) = True
                        End If
                    End If
                Else
                    IsOk(3) = True
                End If

                ' The date range applies only when both dates are set and includes both ends; if
                ' either is missing, the record passes.
                If Not mAdo.isNullDate(.Date検索_開始日._My日付) And _
                   Not mAdo.isNullDate(.Date検索_終了日._My日付) Then
                    If .Date検索_開始日._My日付 <= 重要Data.年月日 And _
                       .Date検索_終了日._My日付 >= 重要Data.年月日 Then
                        IsOk(4) = True
                    End If
                Else
                    IsOk(4) = True
                End If

                ' The "なし" key or a matching 作成者 passes, and so does having no selection.
                If Not .cmb検索_作成者.SelectedItem Is Nothing Then
                    If CType(.cmb検索_作成者.SelectedItem, cComboData).内部キー = "なし" Or _
                        CType(.cmb検索_作成者.SelectedItem, cComboData).内部キー = 重要Data.作成者 Then
                        IsOk(5) = True
                    End If
                Else
                    IsOk(5) = True
                End If
                ' A record is kept only when all six flags are True.
                IsRecOK = True
                For Each myOk As Boolean In IsOk
                    If myOk = False Then
                        IsRecOK = False
                        Exit For
                    End If
                Next
                If IsRecOK Then 重要Datas.Add(重要Data)
            End With
        Next
        重要検索表示行 = 0

        ' Disposing a control removes it from its parent's collection, so the loop runs from the
        ' last index down to keep the indexes valid.
        For i As Integer = クライアントForm.Panel検索行.Controls.Count - 1 To 0 Step -1
            クライアントForm.Panel検索行.Controls(i).Dispose()
        Next
        クライアントForm.Panel検索行.Controls.Clear()
        ' Rows are stacked: each row's Top is the previous row's bottom. With lbl表題 at Top 30 and
        ' Height 15, Trtb.Top is 50, Panel1 is 48 high and the row height is 55 + Trtb.Height.
        Dim 検索結果行 As My日常業務_FAX連絡票_検索結果行
        For Each 重要Data As cデータ_日常業務_FAX連絡票_検索印刷用 In 重要Datas
            検索結果行 = New My日常業務_FAX連絡票_検索結果行

            With クライアントForm
                検索結果行.Top = 重要検索表示行
                検索結果行.lbl年月日.Text = fc.d日付関係.和暦YMD(重要Data.年月日)
                検索結果行.lbl作成者.Text = mCashManager.Get職員情報(重要Data.作成者).氏名
                検索結果行.lbl区分.Text = 重要Data.区分
                ' 至急 shows in red and 重要 in blue; other categories keep the default colour.
                Select Case 重要Data.区分
                    Case "至急" : 検索結果行.lbl区分.ForeColor = Color.Red
                    Case "重要" : 検索結果行.lbl区分.ForeColor = Color.Blue
                End Select
                検索結果行.lbl宛先.Text = 重要Data.宛先_種類
                検索結果行.lbl送信先.Text = 重要Data.送信先
                検索結果行.lbl担当者1.Text = 重要Data.担当者1
                検索結果行.lbl担当者2.Text = 重要Data.担当者2
                検索結果行.lblTEL.Text = 重要Data.TEL
                検索結果行.lblFAX.Text = 重要Data.FAX
                検索結果行.lbl送信枚数.Text = 重要Data.送信枚数
                検索結果行.lbl表題.Top = 検索結果行.Label4.Top
                検索結果行.lbl表題.Text = 重要Data.表題
                検索結果行.Trtb.Top = 検索結果行.lbl表題.Top + 検索結果行.lbl表題.Height + 5
                検索結果行.Panel1.Height = 検索結果行.Trtb.Top - 2
                検索結果行.Trtb.Text = 重要Data.内容
                検索結果行.Height = 検索結果行.Trtb.Top + 検索結果行.Trtb.Height + 5
                ' Body searches highlight the search text in the result's rich text.
                If .rb検索_本文.Checked Then
                    RichTextSetColor(検索結果行.Trtb.RichTextBox1, .cmb検索_文字列._Myデータ取得または設定)
                End If
                .Panel検索行.Controls.Add(検索結果行)
                重要検索表示行 = 検索結果行.Top + 検索結果行.Height
                ' History is saved inside the loop, so it is saved once per result row and not at
                ' all when nothing matches.
                .cmb検索_文字列._Myデータ保存(.cmb検索_文字列.ComboBox1.Text)
                .cmb検索_宛先文字列._Myデータ保存(.cmb検索_宛先文字列.ComboBox1.Text)
            End With
        Next
        クライアントForm.lbl検索結果.Text = "該当件数 " & _
           クライアントForm.Panel検索行.Controls.Count & " 件"

    End Sub
    ''' <summary>
    ''' Shows the logged-in staff member rather than the key passed in, and displays "Admin ユーザー"
    ''' for the admin account.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal Selected職員Key As String)
        Dim myリスト As cデータ_ログイン
        myリスト = mCashManager.Get職員情報(PropRes.LoginUserId)
        If myリスト.SyokuinCode = "admin" Then
            myリスト.Sei = "Admin"
            myリスト.Mei = "ユーザー"
        End If
        With クライアントForm
            m利用者パネル情報.Set利用者パネル情報_職員(myリスト, .lbl姓_かな, .lbl名_かな, .lbl姓, .lbl名, .lbl性別, .lbl年齢)
        End With
    End Sub

    ''' <summary>
    ''' Fills every selected row from the clicked list entry. A key beginning with "KY" is read as a
    ''' user; any other key is read as a service office. For every selected row, the destination
    ''' text is set to the empty string in 宛先.
    ''' </summary>
    Public Overloads Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        m利用者リスト.Show利用者リスト(False)
        m事業所リスト.Show事業所リスト(False)
        Dim gyo As My日常業務_FAX連絡票_行
        For Each gyo In クライアントForm.Panel追加行.Controls
            If gyo._Selected Then
                Dim 宛先 As String = ""
                If Mid(PK_Riyosya, 1, 2) = "KY" Then
                    Dim myリスト As cCashRiyosya
                    myリスト = mCashManager.Get利用者情報(PK_Riyosya)
                    gyo.txt送信先.Text = myリスト.simei
                    gyo.txt担当者1.Text = ""
                    gyo.txt担当者2.Text = ""
                    gyo.txtTEL._My電話番号 = myリスト.TEL
                    gyo.txtFAX._My電話番号 = myリスト.FAX
                Else
                    Dim myリスト As cCashJigyosyo
                    myリスト = mCashManager.Get_サービス事業所情報_PK_Key(PK_Riyosya)
                    gyo.txt送信先.Text = myリスト.名称
                    gyo.txt担当者1.Text = myリスト.担当_1_氏名
                    gyo.txt担当者2.Text = myリスト.担当_2_氏名
                    gyo.txtTEL._My電話番号 = myリスト.TEL
                    gyo.txtFAX._My電話番号 = myリスト.FAX
                End If
                gyo.txt宛先.Text = 宛先
            End If
        Next

    End Sub

    ''' <summary>
    ''' The base handler runs only while leaving the screen or printing; otherwise isCancel is left
    ''' as passed in.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        If Me.Is他の画面へ移ろうとしているとき Or _
            Me.IsPrint Then

            MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        End If
    End Sub
    ''' <summary>
    ''' True only while InvokePrintData is running.
    ''' </summary>
    Private IsPrint As Boolean = False

    ''' <summary>
    ''' Set after a save and cleared by the print click handler and by the start routine.
    ''' </summary>
    Public IsSaved As Boolean = False
    ''' <summary>
    ''' Picks the record whose 更新キー matches the selected row, with the last match winning. If
    ''' nothing matches, printing gets a new empty record.
    ''' </summary>
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        Dim myData As New c記録系_基本
        For Each 検索Data As c記録系_基本 In mData.詳細行リスト
            If 検索Data.更新キー = _選択行._更新キー Then
                myData = 検索Data
            End If
        Next
        m印刷処理クラス = New c印刷_日常業務_FAX連絡票(クライアントForm, myData)
    End Sub
    Private WithEvents m印刷処理クラス As c印刷_日常業務_FAX連絡票

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    ''' <summary>
    ''' Needs a selected row and a non-empty list. After the base print runs, the same row is
    ''' selected again and focused.
    ''' </summary>
    Public Overrides Function InvokePrintData() As Boolean
        If Me._選択行 Is Nothing Or Me.行データリスト.Count = 0 Then
            MsgBox("連絡票が選択されていません。")
            Return False
        End If
        Me.IsPrint = True

        Dim ret As Boolean = MyBase.InvokePrintData

        For Each ctl As My日常業務_FAX連絡票_行 In クライアントForm.Panel追加行.Controls
            If ctl Is Me._選択行 Then
                ctl._Selected = True
                ctl.Focus()
            End If
        Next
        Me.IsPrint = False
        Return ret
    End Function
    ''' <summary>
    ''' isNew is not used. A successful save refreshes the user list and sets IsSaved.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim ret As Boolean
        ret = Me.ClsSaveData
        If ret Then
            Me.利用者リスト更新()
            Me.IsSaved = True
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' After a save in update-date order, the start routine runs again so the list is reordered;
    ''' IsSaved is then cleared.
    ''' </summary>
    Public Overrides Sub Click_印刷ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Click_印刷ボタン(sender, e)
        If クライアントForm.rb更新日降順.Checked And Me.IsSaved Then
            クライアントForm_Myプログラム開始()
        End If
        Me.IsSaved = False
    End Sub


    ''' <summary>
    ''' After the base adds a row, the controls of the then-selected row are cleared.
    ''' </summary>
    Public Overrides Sub btn行追加Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.btn行追加Click(sender, e)
        Me._選択行._ClearControls()
    End Sub


    Public Sub クライアントForm_btnlogoClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The logo dialog is modal and disposed when Using ends.
        Using myDlg As New dlg日常業務_FAX連絡票_ロゴ設定
            myDlg.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' The order is stored in PropIni before the base handler runs, so the next start restores it.
    ''' </summary>
    Public Overrides Sub rb降順_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PropIni.FAX連絡票_表示順 = "降順"
        MyBase.rb降順_Click(sender, e)
    End Sub
    Public Overrides Sub rb昇順_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PropIni.FAX連絡票_表示順 = "昇順"
        MyBase.rb昇順_Click(sender, e)
    End Sub
    ''' <summary>
    ''' The order is stored as "更新日降順", then the base descending handler runs; the load reverses the
    ''' list because this button is checked.
    ''' </summary>
    Private Sub rb更新日降順_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PropIni.FAX連絡票_表示順 = "更新日降順"
        MyBase.rb降順_Click(sender, e)
    End Sub

    ''' <summary>
    ''' This screen shows no category list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function


End Class
