''' <summary>
''' Drives the service-provision progress-record screen. It builds an f介護支援経過 form and exposes the
''' form's controls to the base record-screen class through overriding properties. It also moves
''' values between on-screen My介護支援経過_行 controls and c記録系_基本 rows. Loading reads T_サービス計画_介護支援経過 for
''' the selected user, sorts the rows, reverses them for descending order and attaches each row's
''' photo bytes. Saving refuses any row without a user key, then writes the rows and photos. After a
''' successful base save it stores combo history and rebuilds the classification and place item
''' lists. The chosen sort direction is kept in PropIni.提供経過記録_表示順 as 昇順 or 降順.
''' </summary>
Public Class c提供_経過記録
    Inherits TelmeVik.Abstract画面_記録系クラス
    ''' <summary>
    ''' Created in New and set to Nothing by クライアントForm_Nothing; after that, every 画面_ property that
    ''' dereferences it throws NullReferenceException.
    ''' </summary>
    Private WithEvents クライアントForm As f介護支援経過
    Private myData As cデータ_提供_経過記録
    Private my詳細行 As My介護支援経過_行
    ''' <summary>
    ''' m分類Items and m場所Items are filled only by makeComboItems after a successful save, so they are
    ''' Nothing until then.
    ''' </summary>
    Private m分類Items As List(Of cComboData)
    Private m場所Items As List(Of cComboData)
    Private m印刷処理クラス As c印刷_経過記録_提供サービス


    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
        Return
    End Sub
    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return Me.クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property DB_TBL_NAME() As String
        Get
            Return "T_サービス計画_介護支援経過"
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_My検索パネル() As My記録系_検索パネル
        Get
            Return Me.クライアントForm.My日常業務_検索パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Pnl追加行() As System.Windows.Forms.Panel
        Get
            Return Me.クライアントForm.Panel追加行
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Pnl追加行ベース() As System.Windows.Forms.Panel
        Get
            Return Me.クライアントForm.Panel追加行ベース
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_btn先頭() As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btn先頭
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn前ページ表示() As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btn前10件
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn次ページ表示() As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btn次10件
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn末尾() As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btn末尾
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl現在表示件数() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl現在表示件数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_rb昇順() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.rb昇順
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_rb降順() As System.Windows.Forms.RadioButton
        Get
            Return Me.クライアントForm.rb降順
        End Get
    End Property
    ''' <summary>
    ''' Each read returns a new RadioButton that is not on the form, because this screen has no
    ''' number-order option; disabling it in New or elsewhere changes nothing visible.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_rb番号順() As System.Windows.Forms.RadioButton
        Get
            Return New RadioButton
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl登録件数() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl登録件数
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_btn行追加() As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btn行追加
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn行削除() As System.Windows.Forms.Button
        Get
            Return Me.クライアントForm.btn行削除
        End Get
    End Property
    ''' <summary>
    ''' Move-up and move-down likewise get a fresh detached Button on every read, so
    ''' InvokeEnabledControls enabling or disabling them touches throwaway instances.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_btn上移動() As System.Windows.Forms.Button
        Get
            Return New Button
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn下移動() As System.Windows.Forms.Button
        Get
            Return New Button
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_chk全表示() As System.Windows.Forms.CheckBox
        Get
            Return Me.クライアントForm.chk全表示
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_cmb対象年月() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb対象年月
        End Get
    End Property

    Sub New()

        ' The form must exist before Init画面Cntrls and AddHandler_Sub run, since both work with its
        ' controls.
        Me.クライアントForm = New f介護支援経過

        ' The show-all checkbox is visible only when the debug setting IsDebug_経過記録_全表示 is on.
        Me.クライアントForm.chk全表示.Visible = PropIni.IsDebug_経過記録_全表示

        Me.Init画面Cntrls()

        Me.AddHandler_Sub()

        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        '---------------
        '本クラスの表示用各コントロールをitemListへ追加
        Dim itemList As List(Of cItemData) = MyBase.CreateControlList()

        'mdataインスタンス生成
        Me.myData = New cデータ_提供_経過記録

        '追加行生成
        For i = 0 To Me.表示行数 - 1
            Dim tempLyt As New My介護支援経過_行(True)
            行Init(tempLyt, i)

            tempLyt.cmb分類.Tag = "分類"
            tempLyt.cmb場所.Tag = "場所"
        Next

        ' With no selected user key, the sort radio buttons are disabled so the order cannot be
        ' changed.
        If mFirstCare_共通情報.Selected利用者Key = "" Then
            Me.画面_rb昇順.Enabled = False
            Me.画面_rb降順.Enabled = False
            Me.画面_rb番号順.Enabled = False
        End If

        '経過記録モード設定
        Me.m経過記録モード = 2

    End Sub
    Public Overrides Sub クライアントForm_Myプログラム開始()

        ' An empty setting or 降順 selects descending, 昇順 selects ascending, and any other value
        ' leaves both buttons as they were; the base start runs afterwards and sees this choice.
        If PropIni.提供経過記録_表示順 = "" Then
            Me.画面_rb降順.Checked = True
        ElseIf PropIni.提供経過記録_表示順 = "降順" Then
            Me.画面_rb降順.Checked = True
        ElseIf PropIni.提供経過記録_表示順 = "昇順" Then
            Me.画面_rb昇順.Checked = True
        End If

        MyBase.クライアントForm_Myプログラム開始()

    End Sub


    Public Overrides ReadOnly Property mData() As cデータ_記録系クラス_基本
        Get
            Return Me.myData
        End Get
    End Property

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' The print object captures the current user key and the current 詳細行リスト at the moment it
        ' is created.
        m印刷処理クラス = New c印刷_経過記録_提供サービス(Me.クライアントForm, _
                                                   TelmeVik.mFirstCare_共通情報.Selected利用者Key, _
                                                   Me.mData.詳細行リスト)
    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)

        ' Base enabling runs first, then the month combo and the row buttons follow the same
        ' isEnabled flag.
        MyBase.InvokeEnabledControls(itemList, isEnabled)

        '提供経過記録
        Me.画面_cmb対象年月.Enabled = isEnabled
        Me.画面_btn行追加.Enabled = isEnabled
        Me.画面_btn行削除.Enabled = isEnabled
        Me.画面_btn上移動.Enabled = isEnabled
        Me.画面_btn下移動.Enabled = isEnabled

    End Sub
    Public Overrides Sub InvokeLoadData()

        MyBase.InvokeLoadData()

        Dim adoObj As cAdo
        Dim joSQL_order As String = ""

        ' With a shared database, the filter also requires サービス名称 = '提供'; otherwise only the user
        ' key filters. Single quotes in the key are doubled, so a key ab'c becomes ab''c in the
        ' SQL.
        If PropIni.IsDebug_DB共有あり Then

            Me.mData.LoadInf(Me.DB_TBL_NAME, _
                    String.Format("[FK_利用者] = '{0}' And [サービス名称] = '提供'", TelmeVik.mFirstCare_共通情報.Selected利用者Key.Replace("'", "''")), _
                    joSQL_order)
        Else
            Me.mData.LoadInf(Me.DB_TBL_NAME, _
                    String.Format("[FK_利用者] = '{0}'", TelmeVik.mFirstCare_共通情報.Selected利用者Key.Replace("'", "''")), _
                    joSQL_order)

        End If


        ' joSQL_order is empty, so the row order comes from this Sort using c記録系_基本's own
        ' comparison; descending reverses the sorted list, so A,B,C becomes C,B,A.
        Me.mData.詳細行リスト.Sort()
        If Me.画面_rb降順.Checked Then
            Me.mData.詳細行リスト.Reverse()
        End If

        ' One cAdo from fc.AdoObj_Seq is reused to load the photo bytes for every row by its
        ' 写真バイナリキー.
        adoObj = fc.AdoObj_Seq
        For Each row As c記録系_基本 In Me.mData.詳細行リスト
            row.写真バイナリデータ = cデータ_バイナリ管理._SharedLoadバイナリ(adoObj, row.写真バイナリキー)
        Next

    End Sub
    ''' <summary>
    ''' Copies filtered row n into its row control after the base has filled the shared fields.
    ''' </summary>
    Public Overrides Sub Invoke行Data2Screen(ByVal n As Integer, ByVal GyoCtl As My記録系_行_基本)

        MyBase.Invoke行Data2Screen(n, GyoCtl)

        Dim my行Ctlr As My介護支援経過_行 = DirectCast(GyoCtl, My介護支援経過_行)

        '時刻
        If mAdo.isNullDate(Me.行データ検索後リスト(n).時刻) = True Then
            ' A null time shows the empty mask "  :  ", which Invoke行Screen2Data reads back as no
            ' time.
            my行Ctlr.時刻.Text = "  :  "
        Else
            my行Ctlr.時刻.Text = CStr(Me.行データ検索後リスト(n).時刻)
        End If

        '強調印字オプション
        If Me.行データ検索後リスト(n).強調印字オプション = "1" Then
            my行Ctlr.強調印字オプション.Checked = True
        Else
            my行Ctlr.強調印字オプション.Checked = False
        End If

        '印刷オプション
        If Me.行データ検索後リスト(n).印刷オプション = "1" Then
            my行Ctlr.印刷オプション.Checked = True
        Else
            my行Ctlr.印刷オプション.Checked = False
        End If

        '分類
        my行Ctlr.cmb分類.ComboBox1.Text = _
            fc.s文字関係.DecodeChar(Me.行データ検索後リスト(n).分類, True)

        '場所
        my行Ctlr.cmb場所.ComboBox1.Text = _
            fc.s文字関係.DecodeChar(Me.行データ検索後リスト(n).場所, True)

        '写真あり
        my行Ctlr.chk写真.Checked = (Me.行データ検索後リスト(n).写真あり = "1")


        '情報公開
        my行Ctlr.chk情報公開.Checked = (Me.行データ検索後リスト(n).情報公開 = "1")

        '写真
        my行Ctlr.MyImage1._Clear()
        Dim adoObj As cAdo


        If Me.行データ検索後リスト(n).写真バイナリキー <> "" Then
            adoObj = fc.AdoObj_Seq
            my行Ctlr.MyImage1._Data2Screen(cデータ_バイナリ管理._SharedLoadバイナリ(adoObj, Me.行データ検索後リスト(n).写真バイナリキー))
        End If

        ' Shows the bytes held on the row, which InvokeLoadData filled from the same 写真バイナリキー.
        my行Ctlr.MyImage1._Data2Screen(Me.行データ検索後リスト(n).写真バイナリデータ)

        'ご家族へ公開利用者でかつ「情報公開」する場合
        If my行Ctlr.chk情報公開.Checked And mCashManager.m初期値情報.利用者状況提供サービスフラグ Then
            my行Ctlr.BackColor = cBrivariaMethods.BackColor経過記録_ご家族へ公開
        Else

            my行Ctlr.BackColor = Drawing.Color.FromArgb(235, 235, 235)
        End If

        'サービス項目
        my行Ctlr.cmbMyサービス種別._Selectedbyサービス種別番号 = Me.行データ検索後リスト(n).サービス種類


    End Sub
    Public Overrides Function ClsSaveData() As Boolean

        'FK_利用者ブランクはForm内ではチェックできない。SaveData()内でリストすべてをチェックする
        Dim row As TelmeVik.c記録系_基本
        ' Every row is checked before anything is written; the first empty FK_利用者 shows a message
        ' and returns False, so nothing is saved.
        For Each row In Me.mData.詳細行リスト
            If row.FK_利用者 = "" Then
                MsgBox("利用者のキーが取得できないので、保存できませんでした。")
                Return False
            End If
        Next

        ' Rows are saved first, then save写真データ runs; True is returned once both calls have run.
        Me.mData.SaveInf(DB_TBL_NAME)
        save写真データ()

        Return True
    End Function

    Public Overrides Sub 利用者リスト更新()

        ' Passes the table, 年月日, the count column 提供_支援経過_回数, the last-update column 提供_支援経過_最終更新日
        ' and a '提供' service filter, then runs the base list update.
        mBrivariaModule.利用者個人_計画書作成日_update(
            Me.DB_TBL_NAME, _
            "", _
            "提供_支援経過_回数", _
            "年月日", _
            "提供_支援経過_最終更新日", _
            True, _
            "[サービス名称] = '提供'", _
            Nothing)

        MyBase.利用者リスト更新()

    End Sub


    ''' <summary>
    ''' Copies one row control back into its record after the base has read the shared fields.
    ''' </summary>
    Public Overrides Sub Invoke行Screen2Data(ByRef GyoData As c記録系_基本, ByVal GyoCtl As My記録系_行_基本)

        MyBase.Invoke行Screen2Data(GyoData, GyoCtl)

        Dim row As TelmeVik.c記録系_基本
        Dim my行Ctlr As My介護支援経過_行

        row = GyoData
        my行Ctlr = DirectCast(GyoCtl, My介護支援経過_行)

        '利用者氏名
        row.姓名 = mCashManager.Get利用者情報(TelmeVik.mFirstCare_共通情報.Selected利用者Key).simei
        row.FK_利用者 = TelmeVik.mFirstCare_共通情報.Selected利用者Key

        '年月日
        row.年月日 = my行Ctlr.年月日._My日付
        ' The untouched mask means no time. Any other text is joined to the date from 西暦YMD with a
        ' space and parsed by CDate, which throws InvalidCastException on text it cannot parse,
        ' such as a half-typed time.
        If my行Ctlr.時刻.TextBox1.Text = "  :  " Then
            row.時刻 = Nothing
        Else
            '時刻
            row.時刻 = CDate(fc.d日付関係.西暦YMD(my行Ctlr.年月日._My日付) & " " & my行Ctlr.時刻.Text)
        End If

        '強調印字オプション
        If my行Ctlr.強調印字オプション.Checked Then
            ' Stored as 1 or 0, the same values that Invoke行Data2Screen compares against "1".
            row.強調印字オプション = 1
        Else
            row.強調印字オプション = 0
        End If
        '印刷オプション
        If my行Ctlr.印刷オプション.Checked Then
            row.印刷オプション = 1
        Else
            row.印刷オプション = 0
        End If
        '分類
        row.分類 = my行Ctlr.cmb分類.ComboBox1.Text
        '場所
        row.場所 = my行Ctlr.cmb場所.ComboBox1.Text

        '写真バイナリデータ
        row.写真バイナリデータ = my行Ctlr.MyImage1._Screen2Data


        '写真あり
        If my行Ctlr.chk写真.Checked Then
            row.写真あり = "1"
        Else
            row.写真あり = "0"
        End If

        '情報公開
        If my行Ctlr.chk情報公開.Checked Then
            row.情報公開 = "1"
        Else
            row.情報公開 = "0"
        End If

        'サービス種別
        row.サービス種類 = my行Ctlr.cmbMyサービス種別._Selectedbyサービス種別番号

    End Sub

    Public Overrides Sub rb降順_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.rb降順_Click(sender, e)
        ' The base click handling runs before the new direction is persisted for the next start.
        PropIni.提供経過記録_表示順 = "降順"
    End Sub

    Public Overrides Sub rb昇順_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        MyBase.rb昇順_Click(sender, e)
        PropIni.提供経過記録_表示順 = "昇順"
    End Sub
    Public Overrides Sub btn行追加Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.btn行追加Click(sender, e)

    End Sub
    Public Overrides Sub 行追加後init(ByVal i追加行 As My記録系_行_基本)
        ' Assumes the added row is a My介護支援経過_行 and gives it the default service type from
        ' PropIni.ケア記録サービス種類.
        Dim tmyGyo As My介護支援経過_行 = i追加行
        tmyGyo.cmbMyサービス種別._Selectedbyサービス種別番号 = PropIni.ケア記録サービス種類
    End Sub

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean

        InvokeSaveData = MyBase.InvokeSaveData(isNew)

        ' Runs only when the base save returns True. Every control in Panel追加行 is cast to the row
        ' type, so any other control there throws InvalidCastException. Each row's classification
        ' and place combos store their history before the item lists are rebuilt.
        If InvokeSaveData Then

            Dim tmpLyt2 As My介護支援経過_行
            For Each oobj As Object In Me.画面_Pnl追加行.Controls
                tmpLyt2 = DirectCast(oobj, My介護支援経過_行)
                tmpLyt2.cmb分類._Myデータ保存("")
                tmpLyt2.cmb場所._Myデータ保存("")
            Next

            '分類リスト作成
            makeComboItems()

        End If

    End Function

    ''' <summary>
    ''' Loads the history lists named 経過記録_分類 and 経過記録_場所 through temporary combos and copies their
    ''' items into new lists, replacing any lists from an earlier call.
    ''' </summary>
    Private Sub makeComboItems()

        Dim mycombo As New MySentakuCombo
        mycombo._Myヒストリ項目名 = "経過記録_分類"
        mycombo._Myデータ読込み("", True, True)
        m分類Items = New List(Of cComboData)
        For i = 0 To mycombo.ComboBox1.Items.Count - 1
            m分類Items.Add(mycombo.ComboBox1.Items(i))
        Next

        mycombo = New MySentakuCombo
        mycombo._Myヒストリ項目名 = "経過記録_場所"
        mycombo._Myデータ読込み("", True, True)
        m場所Items = New List(Of cComboData)
        For i = 0 To mycombo.ComboBox1.Items.Count - 1
            m場所Items.Add(mycombo.ComboBox1.Items(i))
        Next

    End Sub

End Class
