''' <summary>
''' Runs the print settings dialog for the receivables and payments list. The constructor builds the
''' client form and installs it as Run.クライアントForm, and クライアントForm_Myプログラム開始 then fills the controls
''' and attaches the handlers. The user picks all users or one user clicked in the shared user list,
''' a start and an end month, a payment method and two print options. Changing a month or clicking a
''' user enables OK only when the start month is not after the end month, and moving the start past
''' the end pulls the end forward. On preview the choices go into Shared fields and the INI
''' settings, and the form closes through the cancel path.
''' </summary>
Public Class cDlg印刷_売掛入金管理一覧
    Inherits c画面_基本

    ''' <summary>
    ''' Empty until a user is clicked; cleared again when all users is chosen.
    ''' </summary>
    Public Shared 選択済み利用者Key As String

    Public Shared 選択済み対象年月_1日_開始 As Date
    ''' <summary>
    ''' Set on preview; because it is Shared, it also seeds both month combos the next time
    ''' InitContorols runs.
    ''' </summary>
    Public Shared 選択済み対象年月_1日_終了 As Date
    Public Shared 選択済み支払い方法 As String
    ''' <summary>
    ''' Must be filled by the caller with at least one item before the dialog starts, because
    ''' InitContorols selects index 0.
    ''' </summary>
    Public Shared 支払い方法_リスト As List(Of cComboData)

#Region " クライアントFormオブジェクト "
    Public WithEvents クライアントForm As dlg売掛入金管理_一覧印刷設定
#End Region


    Private mSave利用者Key As String

    Private mWidth As Integer
    Private mHeight As Integer

    Private mIs初期化中 As Boolean = True

    Private m選択してください As String


    Public Sub New()

        クライアントForm = New dlg売掛入金管理_一覧印刷設定

        With クライアントForm
            Me.mWidth = .Width
            Me.mHeight = .Height + 30
        End With
        m選択してください = クライアントForm.lbl利用者.Text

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
            ' sees a non-empty key; the all-users radio fires with Checked False and leaves early.
            .radio利用者指定印刷.Checked = True
            ' OK also needs the start month on or before the end month, e.g. start 2023/05 with
            ' end 2023/03 leaves it disabled.
            .OK_Button.Enabled = (CDate(CType(.cmb対象年月_開始.SelectedItem, cComboData).内部キー) <= CDate(CType(.cmb対象年月_終了.SelectedItem, cComboData).内部キー))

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
    ''' Called last in InitContorols, so filling the combos calls no handler.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With Me.クライアントForm
            AddHandler .Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick

            AddHandler .OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick

            AddHandler .Radio全利用者一括印刷.CheckedChanged, AddressOf クライアントForm_radio全利用者指定

            AddHandler .radio利用者指定印刷.CheckedChanged, AddressOf クライアントForm_radio利用者

            ' Both month combos share one handler, which tells them apart by sender.
            AddHandler .cmb対象年月_開始.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月
            AddHandler .cmb対象年月_終了.SelectedIndexChanged, AddressOf クライアントForm_cmb対象年月

        End With
    End Sub

    ''' <summary>
    ''' Stores both months and the payment method in the Shared fields, writes the two check boxes
    ''' to the INI settings, then closes through the cancel handler, which reports the close to the
    ''' base class with False.
    ''' </summary>
    Private Sub クライアントForm_プレビューボタンClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK


        選択済み対象年月_1日_開始 = CType(クライアントForm.cmb対象年月_開始.SelectedItem, cComboData).内部キー
        選択済み対象年月_1日_終了 = CType(クライアントForm.cmb対象年月_終了.SelectedItem, cComboData).内部キー

        選択済み支払い方法 = CType(クライアントForm.cmb支払い方法.SelectedItem, cComboData).内部キー

        ' Saved so InitContorols restores the boxes next time.
        PropIni.PrintOption売掛入金管理印刷_一覧表を連続印刷 = クライアントForm.CheckBox1.Checked
        PropIni.PrintOption売掛入金管理印刷_一覧表で0円は印刷する = クライアントForm.CheckBox2.Checked

        クライアントForm_キャンセルボタンClick(Nothing, Nothing)
    End Sub

    Private Sub クライアントForm_キャンセルボタンClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        クライアントForm.Close()
        Closed利用者一覧リスト付き_ダイアログ(False)
    End Sub

    Private Sub クライアントForm_radio全利用者指定(ByVal sender As System.Object, ByVal e As System.EventArgs)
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
    ''' Checks only that a user was clicked; the month order is not rechecked here.
    ''' </summary>
    Private Sub クライアントForm_radio利用者(ByVal sender As System.Object, ByVal e As System.EventArgs)
        クライアントForm.OK_Button.Enabled = (選択済み利用者Key <> "")
    End Sub

    Private Sub クライアントForm_cmb対象年月(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim w対象年月1日開始 As Date
        Dim w対象年月1日終了 As Date
        Dim cmbItem As cComboData, i As Integer
        w対象年月1日開始 = CType(クライアントForm.cmb対象年月_開始.SelectedItem, cComboData).内部キー
        w対象年月1日終了 = CType(クライアントForm.cmb対象年月_終了.SelectedItem, cComboData).内部キー

        ' Only a change to the start combo adjusts the other one; if the end is moved before the
        ' start, OK simply turns off.
        If sender.Equals(クライアントForm.cmb対象年月_開始) Then
            If w対象年月1日開始 > w対象年月1日終了 Then
                ' Scans the end combo from its last item upward and takes the first date not
                ' before the start. Selecting it fires this handler again for the end combo, where
                ' it only recomputes OK. If no such date exists, the end stays as it was and OK is
                ' disabled.
                For i = クライアントForm.cmb対象年月_終了.Items.Count - 1 To 0 Step -1
                    cmbItem = CType(クライアントForm.cmb対象年月_終了.Items(i), cComboData)
                    Dim w_内部変換後 As Date
                    w_内部変換後 = CType(cmbItem.内部キー, Date)
                    If w対象年月1日開始 <= w_内部変換後 Then
                        w対象年月1日終了 = w_内部変換後
                        クライアントForm.cmb対象年月_終了.SelectedItem = cmbItem
                        Exit For
                    End If
                Next
            End If
        End If
        クライアントForm.OK_Button.Enabled = (w対象年月1日開始 <= w対象年月1日終了)
    End Sub

    Sub InitContorols()
        Dim w限界保存日 As DateTime
        Dim w対象年月1日 As DateTime
        Dim cmb As ComboBox
        Dim i As Integer
        Dim cmbItem As cComboData
        With Me.クライアントForm

            .Width = mWidth
            .Height = Me.mHeight

            fc.aシステム関係.センタリング_ウィンドウ(クライアントForm)
            mIs初期化中 = False

            ' Both combos are built by c統計情報.MakeCombo基準年月 from the previously chosen end month,
            ' passed as a year-month integer.
            Call c統計情報.MakeCombo基準年月(.cmb対象年月_開始, fc.d日付関係.西暦YM_Int(選択済み対象年月_1日_終了))
            Call c統計情報.MakeCombo基準年月(.cmb対象年月_終了, fc.d日付関係.西暦YM_Int(選択済み対象年月_1日_終了))
            ' Entries on or after the first of the month four months ahead are dropped, e.g. in
            ' February 2024 everything from 2024-06 on.
            w限界保存日 = fc.d日付関係.翌月または前月(fc.d日付関係.月初(fc.d日付関係.当日), 4)

            Dim cbo() As ComboBox
            ReDim cbo(1)
            cbo(0) = .cmb対象年月_開始
            cbo(1) = .cmb対象年月_終了
            For Each cmb In cbo
                ' Walks backwards so RemoveAt does not shift items still to be checked.
                For i = cmb.Items.Count - 1 To 0 Step -1
                    If w限界保存日 <= CType(cmb.Items(i), cComboData).内部キー Then
                        cmb.Items.RemoveAt(i)
                    End If
                Next
            Next

            ' Three fixed months before 2012-04 are appended: 2012-03, 2012-02 and 2012-01. Each
            ' is one cComboData instance placed in both combos.
            w対象年月1日 = fc.d日付関係.翌月または前月(New Date(2012, 4, 1), -1)

            cmbItem = New cComboData(fc.d日付関係.和暦YM(w対象年月1日, False), w対象年月1日)
            .cmb対象年月_開始.Items.Add(cmbItem)
            .cmb対象年月_終了.Items.Add(cmbItem)
            w対象年月1日 = fc.d日付関係.翌月または前月(w対象年月1日, -1)

            cmbItem = New cComboData(fc.d日付関係.和暦YM(w対象年月1日, False), w対象年月1日)
            .cmb対象年月_開始.Items.Add(cmbItem)
            .cmb対象年月_終了.Items.Add(cmbItem)
            w対象年月1日 = fc.d日付関係.翌月または前月(w対象年月1日, -1)

            cmbItem = New cComboData(fc.d日付関係.和暦YM(w対象年月1日, False), w対象年月1日)
            .cmb対象年月_開始.Items.Add(cmbItem)
            .cmb対象年月_終了.Items.Add(cmbItem)

            For Each cmbItem In 支払い方法_リスト
                .cmb支払い方法.Items.Add(cmbItem)
            Next
            ' Assumes 支払い方法_リスト gave at least one item; an empty list makes this assignment throw.
            .cmb支払い方法.SelectedIndex = 0

            ' Restores the print options saved on the last preview.
            .CheckBox1.Checked = PropIni.PrintOption売掛入金管理印刷_一覧表を連続印刷
            .CheckBox2.Checked = PropIni.PrintOption売掛入金管理印刷_一覧表で0円は印刷する

            Call AddHandler_Sub()
        End With
    End Sub


    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function
End Class
