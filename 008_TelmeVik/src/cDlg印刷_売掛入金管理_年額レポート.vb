''' <summary>
''' Runs the print settings dialog for the yearly receivables and payments report. The constructor
''' builds the client form and installs it as Run.クライアントForm, and クライアントForm_Myプログラム開始 then fills
''' the controls and attaches the handlers. The user picks a scope (office total, all users, or one
''' user clicked in the shared user list), a starting month and a payment method. On preview the
''' choices are copied into Shared fields, which stay readable after the instance is gone, and the
''' form closes through the cancel path. Handlers are attached only after the combos are filled, so
''' filling them calls none of them.
''' </summary>
Public Class cDlg印刷_売掛入金管理_年額レポート
    Inherits c画面_基本

    ''' <summary>
    ''' Set on preview to "事業所全体", "全利用者" or "指定利用者" according to the checked radio; left as it was
    ''' if none is checked.
    ''' </summary>
    Public Shared 選択済みオプション_事業所全体_全利用者_指定利用者 As String
    ''' <summary>
    ''' PK_Key of the user clicked in the list; an empty string means none, which keeps OK disabled
    ''' under the single-user radio.
    ''' </summary>
    Public Shared 選択済み利用者Key As String
    Public Shared 選択済み対象年月1日 As Date
    Public Shared 選択済み支払い方法 As String
    ''' <summary>
    ''' Must be filled by the caller before the dialog starts and hold at least one item, because
    ''' InitContorols selects index 0.
    ''' </summary>
    Public Shared 支払い方法_リスト As List(Of cComboData)

#Region " クライアントFormオブジェクト "
    Public WithEvents クライアントForm As dlg売掛入金管理_年額レポート
#End Region


    Private mSave利用者Key As String

    Private mWidth As Integer
    Private mHeight As Integer

    Private mIs初期化中 As Boolean = True

    ''' <summary>
    ''' The label's design-time text, put back whenever the scope returns to office total or all
    ''' users.
    ''' </summary>
    Private m選択してください As String


    Public Sub New()

        クライアントForm = New dlg売掛入金管理_年額レポート

        With クライアントForm
            Me.mWidth = .Width
            ' The extra 30 pixels are applied when InitContorols resizes the form.
            Me.mHeight = .Height + 30
        End With
        m選択してください = クライアントForm.lbl利用者.Text

        ' The old Run.クライアントForm has to be kept before the next line overwrites it.
        SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = Me.クライアントForm

        選択済み利用者Key = ""

    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function

    ''' <summary>
    ''' Accepts without looking at the controls: marks the list dialog result OK and returns True.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        Return True
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        MyBase.カテゴリ別共通リスト_Click(PK_Key)

        Dim ri As cCashRiyosya

        ri = mCashManager.Get利用者情報(PK_Key)

        With Me.クライアントForm
            .lbl利用者.Text = ri.simei '氏名
            .lbl利用者.Refresh()
            選択済み利用者Key = ri.PK_Key
            ' The key is stored before this radio is checked, so the radio利用者 handler it triggers
            ' already sees a non-empty key; the other radios fire with Checked False and leave
            ' early.
            .radio利用者指定印刷.Checked = True
            .OK_Button.Enabled = True

        End With
    End Sub


    Public Overrides Sub クライアントForm_Myプログラム開始()

        mSave利用者Key = Selected利用者Key

        ' Clears any highlighted row in the shared user list so no earlier pick appears chosen.
        m利用者リスト.UnSelectRiyosyaList()

        With Me.クライアントForm
            Me.InitContorols()
        End With

    End Sub


    ''' <summary>
    ''' Called last in InitContorols, after the combos are filled and selected.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With Me.クライアントForm
            AddHandler .Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick

            AddHandler .OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick

            AddHandler .radio事業所全体の集計.CheckedChanged, AddressOf クライアントForm_radio事業所全体_全利用者指定

            AddHandler .Radio全利用者一括印刷.CheckedChanged, AddressOf クライアントForm_radio事業所全体_全利用者指定

            AddHandler .radio利用者指定印刷.CheckedChanged, AddressOf クライアントForm_radio利用者
            AddHandler .cmb対象年度.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年度

        End With
    End Sub

    ''' <summary>
    ''' Stores the choices in the Shared fields, saves the month to the INI settings, then closes
    ''' through the cancel handler, which also reports the close to the base class with False.
    ''' </summary>
    Private Sub クライアントForm_プレビューボタンClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK

        If クライアントForm.radio事業所全体の集計.Checked Then
            選択済みオプション_事業所全体_全利用者_指定利用者 = "事業所全体"
        ElseIf クライアントForm.Radio全利用者一括印刷.Checked Then
            選択済みオプション_事業所全体_全利用者_指定利用者 = "全利用者"
        ElseIf クライアントForm.radio利用者指定印刷.Checked Then
            選択済みオプション_事業所全体_全利用者_指定利用者 = "指定利用者"
        End If


        選択済み対象年月1日 = CType(クライアントForm.cmb対象年度.SelectedItem, cComboData).内部キー
        選択済み支払い方法 = CType(クライアントForm.cmb支払い方法.SelectedItem, cComboData).内部キー

        ' Saved so the next InitContorols preselects the same month.
        PropIni.売掛入金管理_年額レポート_開始年月1日 = CType(クライアントForm.cmb対象年度.SelectedItem, cComboData).内部キー
        クライアントForm_キャンセルボタンClick(Nothing, Nothing)
    End Sub

    Private Sub クライアントForm_キャンセルボタンClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        クライアントForm.Close()
        Closed利用者一覧リスト付き_ダイアログ(False)
    End Sub

    ''' <summary>
    ''' Shared by the office-total and all-users radios.
    ''' </summary>
    Private Sub クライアントForm_radio事業所全体_全利用者指定(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rb As RadioButton
        rb = CType(sender, RadioButton)

        ' CheckedChanged also fires on the radio being unchecked; only the newly checked one goes
        ' on.
        If Not rb.Checked Then Exit Sub

        m利用者リスト.UnSelectRiyosyaList()
        選択済み利用者Key = ""

        クライアントForm.lbl利用者.Text = m選択してください
        クライアントForm.OK_Button.Enabled = True
    End Sub

    ''' <summary>
    ''' Under single-user mode OK stays off until a user has been clicked in the list.
    ''' </summary>
    Private Sub クライアントForm_radio利用者(ByVal sender As System.Object, ByVal e As System.EventArgs)
        クライアントForm.OK_Button.Enabled = (選択済み利用者Key <> "")
    End Sub

    Private Sub クライアントForm_cmb対象年度(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Sub InitContorols()
        Dim w_基準年月 As DateTime
        Dim w_限界保存日 As DateTime
        Dim w_終了年月 As DateTime
        Dim w_開始年月 As DateTime

        Dim cmbItem As cComboData
        With Me.クライアントForm

            .Width = mWidth
            .Height = Me.mHeight

            fc.aシステム関係.センタリング_ウィンドウ(クライアントForm)
            mIs初期化中 = False

            Dim def_対象年月1日のIndex As Integer = -1
            w_開始年月 = PropIni.売掛入金管理_年額レポート_開始年月1日
            ' With no saved month the default is 1 April of the year three months back, e.g. today
            ' 2024-02-15 gives 2023-11-01 and so "2023/4/1", while 2024-05-10 gives 2024-02-01 and
            ' "2024/4/1".
            If mAdo.isNullDate(w_開始年月) Then
                w_開始年月 = fc.d日付関係.西暦Y_Int(fc.d日付関係.翌月または前月(fc.d日付関係.月初(fc.d日付関係.当日), -3)) & "/4/1"
            End If

            ' 2012-04-01 back two months is 2012-02-01, and w_基準年月 steps back one more to
            ' 2012-01-01, the first entry.
            w_終了年月 = New Date(2012, 4, 1)
            w_終了年月 = fc.d日付関係.翌月または前月(w_終了年月, -2)

            w_基準年月 = fc.d日付関係.翌月または前月(w_終了年月, -1)
            ' The list stops before the month four months ahead, e.g. in February 2024 the limit
            ' is 2024-06-01 and 2024-05 is the last entry.
            w_限界保存日 = fc.d日付関係.翌月または前月(fc.d日付関係.月初(fc.d日付関係.当日), 4)
            ' The limit is lowered to two months past the month of the authorisation date, except
            ' in trial mode or while today is before the day after that date, where 2099-12-31
            ' leaves it unchanged.
            Dim w_変換値 As DateTime = fc.d日付関係.翌月または前月(fc.d日付関係.月初(PropDB.FC_認証期限日付), 2)
            If Is体験版ボタン押下による体験版モード OrElse fc.d日付関係.当日 < fc.d日付関係.翌日または前日(PropDB.FC_認証期限日付, 1) Then
                w_変換値 = New Date(2099, 12, 31)
            End If
            If w_変換値 < w_限界保存日 Then w_限界保存日 = w_変換値
            ' One entry per month, labelled by 和暦YM and keyed by the first-of-month date; only an
            ' entry equal to w_開始年月 is preselected.
            Do While w_基準年月 < w_限界保存日
                .cmb対象年度.Items.Add(New cComboData(fc.d日付関係.和暦YM(w_基準年月, False), w_基準年月))

                If w_基準年月 = w_開始年月 Then
                    .cmb対象年度.SelectedIndex = .cmb対象年度.Items.Count - 1
                End If

                w_基準年月 = fc.d日付関係.翌月または前月(w_基準年月, 1)
            Loop

            For Each cmbItem In 支払い方法_リスト
                .cmb支払い方法.Items.Add(cmbItem)
            Next
            .cmb支払い方法.SelectedIndex = 0


            Call AddHandler_Sub()
        End With
    End Sub


    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function
End Class
