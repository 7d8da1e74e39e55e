''' <summary>
''' One editable row of a fax contact sheet, built on My記録系_行_基本, with fields for addressee type and
''' name, title, destination, two contacts, TEL, FAX, page count, category, content and creator. The
''' constructor creates the designer controls, wires their events and fills the creator list, and
''' _ClearControls returns every field to its empty state. Clicks and edits on each field go to the
''' shared コントロールClick and コントロールTextChanged handlers. The addressee radio buttons also switch which
''' of the shared m事業所リスト and m利用者リスト lists is shown. 内容_SizeChanged lets the row grow with its
''' content box.
''' </summary>
Public Class My日常業務_FAX連絡票_行

	Inherits My記録系_行_基本

	''' <summary>
	''' Returns a new, unparented Label on every call, so nothing set on it reaches this row's
	''' visible controls; 画面_利用者名 and 画面_分類 work the same way.
	''' </summary>
	Public Overrides ReadOnly Property 画面_行番号lbl() As System.Windows.Forms.Label
		Get
			Return New Label
		End Get
	End Property
	''' <summary>
	''' 記録情報_利用者名(削除方向)のコントロールプロパティ
	''' </summary>
	Public Overrides ReadOnly Property 画面_利用者名() As ComboBox
		Get
			Return New ComboBox
		End Get
	End Property

	''' <summary>
	''' 記録情報_内容のコントロールプロパティ
	''' </summary>
	Public Overrides ReadOnly Property 画面_内容() As TransTextbox
		Get
			Return Me.txt内容
		End Get
	End Property
	''' <summary>
	''' 年月日コントロール
	''' </summary>
	Public Overrides ReadOnly Property 画面_年月日() As MyDate
		Get
			Return Date作成日
		End Get
	End Property
	''' <summary>
	''' 分類
	''' </summary>
	Public Overrides ReadOnly Property 画面_分類() As MyHistoryCombo
		Get
			Return New MyHistoryCombo
		End Get
	End Property
	''' <summary>
	''' 報告者コントロール
	''' </summary>
	Public Overrides ReadOnly Property 画面_報告者名() As MyCombo職員情報
		Get
			Return Me.cmb作成者
		End Get
	End Property

    ''' <summary>
    ''' TEL and FAX are emptied by setting _My電話番号 rather than by calling Clear.
    ''' </summary>
    Public Overrides Sub _ClearControls()

        Me.txt宛先.Clear()
        Me.txt表題.Clear()
        Me.txt送信先.Clear()
        Me.txt担当者1.Clear()
        Me.txt担当者2.Clear()
		Me.txtTEL._My電話番号 = ""
		Me.txtFAX._My電話番号 = ""
        Me.txt送信枚数.Clear()

        ' Rebuilds the creator list from the cached staff on each clear, skipping null rows and
        ' rows whose IsYuko is False, after a leading なし entry.
        With Me.cmb作成者

            Dim bl As Boolean = False
            .Items.Clear()
            .Items.Add(New cComboData("", "なし"))

            For Each row As cデータ_ログイン In mCashManager.mSyokuinJoho
                If row Is Nothing Then Continue For
                If row.IsYuko Then
                    .Items.Add(New cComboData(row.Sei & " " & row.Mei, row.SyokuinCode))
                End If
            Next row
            ' count follows the item index, with the なし entry at 0. If the login user is the
            ' second valid staff row, count reaches 2 and that index is selected. With no 内部キー
            ' match, bl stays False and nothing is selected.
            Dim count As Integer = 0
            For Each item As cComboData In .Items
                With item
                    If .内部キー = PropRes.LoginUserId Then
                        Me.cmb作成者.SelectedIndex = count
                        bl = True
                        Exit For
                    End If
                End With
                count += 1
            Next

            If bl = False Then .SelectedIndex = -1

        End With

        ' Text is blanked and the three fixed choices are added back, so after a clear no category
        ' is chosen.
        With Me.cmb区分
            .Text = ""
            .Items.Clear()
            .Items.Add(New cComboData("なし", "なし"))
            .Items.Add(New cComboData("重要", "重要"))
            .Items.Add(New cComboData("至急", "至急"))

        End With

		' Unchecks all three addressee buttons, leaving no addressee type chosen.
		Dim b() As RadioButton = New System.Windows.Forms.RadioButton() {Me.rb宛先_事業所, Me.rb宛先_利用者, Me.rb宛先_その他}
		For Each rb As RadioButton In b
			rb.Checked = False
		Next

    End Sub
    Public Overrides Sub SelectedChanged()
        MyBase.SelectedChanged()
    End Sub
    ''' <summary>
    ''' Keeps the row at least 134 high and otherwise 10 below the content box's bottom, with Panel1
    ''' always 5 below it. For example, Top 20 and Height 150 give a bottom of 170, so the row
    ''' becomes 180 high and Panel1.Top 175.
    ''' </summary>
    Public Overrides Sub 内容_SizeChanged(ByVal sender As Object, ByVal e As EventArgs)

        If Me.txt内容.Top + Me.txt内容.Height <= 134 Then
            Me.Height = 134
        Else
            Me.Height = Me.txt内容.Top + Me.txt内容.Height + 10
        End If
        Me.Panel1.Top = Me.txt内容.Top + Me.txt内容.Height + 5

    End Sub
    ''' <summary>
    ''' The base handlers are attached first. Each addressee button gets the shared click handler,
    ''' its own list-switching click handler, and CheckedChanged on コントロールTextChanged, so toggling a
    ''' button counts as an edit. TEL and FAX are hooked through their inner TextBox1.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()

        MyBase.AddHandler_Sub()

        AddHandler Me.cmb区分.Click, AddressOf Me.コントロールClick
        AddHandler Me.cmb区分.TextChanged, AddressOf Me.コントロールTextChanged
		AddHandler rb宛先_事業所.Click, AddressOf Me.コントロールClick
		AddHandler rb宛先_利用者.Click, AddressOf Me.コントロールClick
		AddHandler rb宛先_その他.Click, AddressOf Me.コントロールClick

		AddHandler Me.rb宛先_事業所.CheckedChanged, AddressOf Me.コントロールTextChanged
        AddHandler Me.rb宛先_事業所.Click, AddressOf Me.click事業所
        AddHandler Me.rb宛先_利用者.CheckedChanged, AddressOf Me.コントロールTextChanged
        AddHandler Me.rb宛先_利用者.Click, AddressOf Me.click利用者
		AddHandler Me.rb宛先_その他.CheckedChanged, AddressOf Me.コントロールTextChanged
		AddHandler Me.rb宛先_その他.Click, AddressOf Me.clickその他
		AddHandler Me.txt宛先.Click, AddressOf Me.コントロールClick
		AddHandler Me.txt宛先.TextChanged, AddressOf Me.コントロールTextChanged

		AddHandler Me.txt表題.Click, AddressOf Me.コントロールClick
		AddHandler Me.txt表題.TextChanged, AddressOf Me.コントロールTextChanged

		AddHandler Me.txt送信先.Click, AddressOf Me.コントロールClick
		AddHandler Me.txt送信先.TextChanged, AddressOf Me.コントロールTextChanged

        AddHandler Me.txt担当者1.Click, AddressOf Me.コントロールClick
        AddHandler Me.txt担当者1.TextChanged, AddressOf Me.コントロールTextChanged
        AddHandler Me.txt担当者2.Click, AddressOf Me.コントロールClick
        AddHandler Me.txt担当者2.TextChanged, AddressOf Me.コントロールTextChanged

        AddHandler Me.txtTEL.TextBox1.Click, AddressOf Me.コントロールClick
        AddHandler Me.txtTEL.TextBox1.TextChanged, AddressOf Me.コントロールTextChanged
		AddHandler Me.txtFAX.TextBox1.Click, AddressOf Me.コントロールClick
		AddHandler Me.txtFAX.TextBox1.TextChanged, AddressOf Me.コントロールTextChanged

        AddHandler Me.txt送信枚数.Click, AddressOf Me.コントロールClick
        AddHandler Me.txt送信枚数.TextChanged, AddressOf Me.コントロールTextChanged

    End Sub
	''' <summary>
	''' Drops any office selection, refreshes the office list with False, shows it and hides the
	''' user list, so only one list is visible.
	''' </summary>
	Public Sub click事業所(ByVal sender As System.Object, ByVal e As System.EventArgs)

		Call m事業所リスト.UnSelectJigyosyoList()
		Call m事業所リスト.Renew事業所リスト(False)

		Call m事業所リスト.Show事業所リスト(True)
		Call m利用者リスト.Show利用者リスト(False)

    End Sub
	''' <summary>
	''' Unlike the office case, the user list is shown without being refreshed.
	''' </summary>
	Public Sub click利用者(ByVal sender As System.Object, ByVal e As System.EventArgs)

		Call m利用者リスト.UnSelectRiyosyaList()
		Call m利用者リスト.Show利用者リスト(True)
        Call m事業所リスト.Show事業所リスト(False)

    End Sub
	Public Sub clickその他(ByVal sender As System.Object, ByVal e As System.EventArgs)

		Call m利用者リスト.Show利用者リスト(False)
		Call m事業所リスト.Show事業所リスト(False)

    End Sub
    ''' <summary>
    ''' Each context menu is tied to the same table name with that field's column name. The reporter
    ''' list is filled exactly as in _ClearControls.
    ''' </summary>
    Public Overrides Sub InitControls()

        Me.txt宛先.ContextMenuStrip = New cMyContextMenu("T_日常業務_FAX連絡票", "宛先_内容", "", Nothing, Nothing)
        Me.txt表題.ContextMenuStrip = New cMyContextMenu("T_日常業務_FAX連絡票", "表題", "", Nothing, Nothing)
		Me.txt内容.TextBox1.ContextMenuStrip = New cMyContextMenu("T_日常業務_FAX連絡票", "内容", "", Nothing, Nothing)

        With Me.画面_報告者名
            .Items.Clear()
            .Items.Add(New cComboData("", "なし"))

            For Each row As cデータ_ログイン In mCashManager.mSyokuinJoho
                If row Is Nothing Then Continue For
                If row.IsYuko Then
                    .Items.Add(New cComboData(row.Sei & " " & row.Mei, row.SyokuinCode))
                End If
            Next row

            Dim bl As Boolean = False
            Dim count As Integer = 0
            For Each item As cComboData In .Items
                With item
                    If .内部キー = PropRes.LoginUserId Then
                        画面_報告者名.SelectedIndex = count
                        bl = True
                        Exit For
                    End If
                End With
                count += 1
            Next
            If bl = False Then .SelectedIndex = -1

            ' Only the login id admin can pick another reporter. For every other login the combo
            ' is locked on the selection made above.
            If PropRes.LoginUserId <> "admin" Then
                .Enabled = False
            End If
        End With

    End Sub
    ''' <summary>
    ''' InitializeComponent must run first, because AddHandler_Sub and InitControls both use the
    ''' designer controls.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
        Call Me.AddHandler_Sub()
		Call Me.InitControls()
    End Sub
End Class
