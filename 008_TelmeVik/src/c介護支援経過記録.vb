''' <summary>
''' Runs the paged screen for a selected user's care-support progress notes, binding the base
''' record-screen class to the controls of f介護支援経過 and table T_サービス計画_介護支援経過. The constructor builds
''' the form, wires controls and handlers, creates the data object and the row controls, so every
''' 画面_ property depends on the form existing first. Loading reads the user's rows, sorts them
''' (reversed when descending is checked) and attaches photo binaries. Each row is copied to its row
''' control and back. Saving checks user keys, writes rows and photos, then stores combo history and
''' rebuilds the category and place item lists. The sort choice is kept in PropIni.支援経過記録_表示順 and
''' restored at program start.
''' </summary>
Public Class c介護支援経過記録
    Inherits TelmeVik.Abstract画面_記録系クラス


#Region " フィールド・コンストラクタ "

    Private WithEvents クライアントForm As f介護支援経過

    Private myData As TelmeVik.cデータ_介護支援経過

    '1行目の明細クラス
    Private my詳細行 As TelmeVik.My介護支援経過_行

    Private m分類Items As List(Of cComboData)
    Private m場所Items As List(Of cComboData)

    Private m印刷処理クラス As TelmeVik.c印刷_経過記録_居宅介護支援

    ''' <summary>
    ''' Filter used when refreshing the user's plan counters: it keeps rows whose service name is
    ''' neither '提供' nor '居住', and rows where it is null. Because it is Shared, the '43' filter that
    ''' 利用者リスト更新 assigns under the DB-sharing flag stays in force for every later instance.
    ''' </summary>
    Public Shared Str支援経過記録DB検索 As String = "(([サービス名称] <> '提供' And [サービス名称] <> '居住') Or [サービス名称] Is Null) "

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return Me.クライアントForm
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

    ''' <summary>
    ''' 追加行の行を格納するコントロール
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property 画面_Pnl追加行() As System.Windows.Forms.Panel
        Get
            Return Me.クライアントForm.Panel追加行
        End Get
    End Property
    ''' <summary>
    ''' 追加行の位置決定に使用される、一行目を配置するためのベースパネル
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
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
    ''' This form has no number-order button, so each call returns a new unattached RadioButton;
    ''' setting its properties, as the constructor does, changes nothing on screen.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_rb番号順() As System.Windows.Forms.RadioButton
        Get
            Return New System.Windows.Forms.RadioButton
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
    ''' No move buttons exist on this form; each call returns a new unattached Button, so enabling
    ''' or disabling it has no visible effect.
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
    ''' <summary>
    ''' コンストラクタ処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' Row count comes from the initial settings with a floor of 5, so a setting of 3 gives 5
        ' rows; it must be set before Init画面Cntrls, which puts it into the page button captions.
        Me.表示行数 = mCashManager.m初期値情報.介護経過記録読込み件数
        If 表示行数 < 5 Then 表示行数 = 5
        ' The form must exist before Init画面Cntrls and AddHandler_Sub, since every 画面_ property
        ' reads its controls.
        Me.クライアントForm = New TelmeVik.f介護支援経過

        Me.クライアントForm.chk全表示.Visible = PropIni.IsDebug_経過記録_全表示

        Me.Init画面Cntrls()
        Me.AddHandler_Sub()

        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        'コントロールのリストを作成
        Dim objList As List(Of TelmeVik.cItemData) = CreateControlList()

        'データインスタンス作成

        Me.myData = New TelmeVik.cデータ_介護支援経過

        '指定行数分の行を作成する
        Dim i As Integer
        Dim gyo As TelmeVik.My介護支援経過_行
        ' Creates one row control per displayed row, indexed 0 to 表示行数 - 1; the Tags tell the two
        ' combos apart as category and place.
        For i = 0 To Me.表示行数 - 1
            gyo = New My介護支援経過_行(False)
            Me.行Init(gyo, i)
            gyo.cmb分類.Tag = "分類"
            gyo.cmb場所.Tag = "場所"
        Next
        ' With no user selected there is nothing to order, so the sort buttons are disabled.
        If Selected利用者Key = "" Then
            Me.画面_rb昇順.Enabled = False
            Me.画面_rb降順.Enabled = False
            Me.画面_rb番号順.Enabled = False
        End If
        Me.m経過記録モード = 1
    End Sub

    Public Overrides Sub Init画面Cntrls()
        MyBase.Init画面Cntrls()
        With Me.クライアントForm
            ' Captions follow the row count, for example "前の20件" when 20 rows are shown.
            .btn前10件.Text = "前の" & Me.表示行数 & "件"
            .btn次10件.Text = "次の" & Me.表示行数 & "件"
        End With

    End Sub

#End Region

    ''' <summary>
    ''' An empty or "降順" setting checks descending and "昇順" checks ascending; any other value leaves
    ''' both as they are. This runs before the base start so the base sees the restored order.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        '前回IniVから降順、昇順を継承する
        If PropIni.支援経過記録_表示順 = "" Or PropIni.支援経過記録_表示順 = "降順" Then
            Me.画面_rb降順.Checked = True
        ElseIf PropIni.支援経過記録_表示順 = "昇順" Then
            Me.画面_rb昇順.Checked = True
        End If
        MyBase.クライアントForm_Myプログラム開始()
    End Sub
#Region " 共通記録系プロパティ・基本処理メソッド（オーバーライド）"

    Public Overrides ReadOnly Property mData() As TelmeVik.cデータ_記録系クラス_基本
        Get
            Return Me.myData
        End Get
    End Property
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' The print class receives the form, the current user key and the detail row list held at
        ' this moment.
        Me.m印刷処理クラス = New TelmeVik.c印刷_経過記録_居宅介護支援(Me.クライアントForm, Selected利用者Key, Me.mData.詳細行リスト)
    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return Me.m印刷処理クラス
        End Get
    End Property

#End Region


    ''' <summary>
    ''' クライアントフォームの操作可能コントロールを切り替える
    ''' </summary>
    ''' <param name="itemList"></param>
    ''' <param name="isEnabled"></param>
    ''' <remarks></remarks>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
        ' Besides the base controls, the month combo and row add/delete buttons follow the same
        ' state; the move buttons are throwaway instances.
        Me.画面_cmb対象年月.Enabled = isEnabled
        Me.画面_btn行追加.Enabled = isEnabled
        Me.画面_btn行削除.Enabled = isEnabled
        Me.画面_btn上移動.Enabled = isEnabled
        Me.画面_btn下移動.Enabled = isEnabled
    End Sub

    ''' <summary>
    ''' データロード処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub InvokeLoadData()
        MyBase.InvokeLoadData()
        Dim cs_LoadImage As cAdo
        Dim str対象年月 As String = ""
        Dim str対象月選択条件 As String = ""
        '共有設定となっている場合基本はサービス内容１（主担当）しか表示しない
        If PropIni.IsDebug_DB共有あり Then
            Me.mData.LoadInf(Me.DB_TBL_NAME, String.Format("[FK_利用者] = '{0}' And ([サービス名称] = '43')", Replace(Selected利用者Key, "'", "''")), str対象年月)

        Else
            Me.mData.LoadInf(Me.DB_TBL_NAME, String.Format("[FK_利用者] = '{0}'" & str対象月選択条件, Replace(Selected利用者Key, "'", "''")), str対象年月)
        End If
        ' Sort gives the rows' own ascending order; reversing it yields descending when that
        ' button is checked.
        Me.mData.詳細行リスト.Sort()
        If Me.画面_rb降順.Checked = True Then
            Me.mData.詳細行リスト.Reverse()
        End If

        ' One ADO object is reused to fetch each row's photo binary by its key.
        cs_LoadImage = fc.AdoObj_Seq

        For Each wData As TelmeVik.c記録系_基本 In Me.mData.詳細行リスト
            wData.写真バイナリデータ = cデータ_バイナリ管理._SharedLoadバイナリ(cs_LoadImage, wData.写真バイナリキー)
        Next

    End Sub

    ''' <summary>
    ''' 表示行にデータロード処理
    ''' </summary>
    ''' <param name="n"></param>
    ''' <param name="GyoCtl"></param>
    ''' <remarks></remarks>
    Public Overrides Sub Invoke行Data2Screen(ByVal n As Integer, ByVal GyoCtl As TelmeVik.My記録系_行_基本)

        MyBase.Invoke行Data2Screen(n, GyoCtl)

        Dim Gyo As TelmeVik.My介護支援経過_行
        Gyo = GyoCtl

        ' An empty time is shown as the mask placeholder "  :  ", which Invoke行Screen2Data turns
        ' back into an empty Date.
        If mAdo.isNullDate(Me.行データ検索後リスト(n).時刻) = True Then
            Gyo.時刻.Text = "  :  "
        Else
            Gyo.時刻.Text = Me.行データ検索後リスト(n).時刻
        End If

        ' Stored flags are compared to the string "1"; any other value leaves the box unchecked.
        If Me.行データ検索後リスト(n).強調印字オプション = "1" Then
            Gyo.強調印字オプション.Checked = True
        Else
            Gyo.強調印字オプション.Checked = False
        End If

        If Me.行データ検索後リスト(n).印刷オプション = "1" Then
            Gyo.印刷オプション.Checked = True
        Else
            Gyo.印刷オプション.Checked = False
        End If
        ' Category and place are passed through DecodeChar before being shown in the combos.
        Gyo.cmb分類.ComboBox1.Text = fc.s文字関係.DecodeChar(Me.行データ検索後リスト(n).分類, True)
        Gyo.cmb場所.ComboBox1.Text = fc.s文字関係.DecodeChar(Me.行データ検索後リスト(n).場所, True)

        Gyo.chk写真.Checked = (Me.行データ検索後リスト(n).写真あり = "1")
        Gyo.chk情報公開.Checked = (Me.行データ検索後リスト(n).情報公開 = "1")


        Gyo.MyImage1._Clear()
        Gyo.MyImage1._Data2Screen(Me.行データ検索後リスト(n).写真バイナリデータ)

        ' The public-to-family colour is used only when the row is marked 情報公開 and the service
        ' flag is on; otherwise the row is grey (235, 235, 235).
        If Gyo.chk情報公開.Checked = True And mCashManager.m初期値情報.利用者状況提供サービスフラグ = True Then
            Gyo.BackColor = cBrivariaMethods.BackColor経過記録_ご家族へ公開
        Else
            Gyo.BackColor = Color.FromArgb(235, 235, 235)
        End If
    End Sub


    ''' <summary>
    '''データセーブ前処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function ClsSaveData() As Boolean
        '保存するには利用者キーが必須です

        For Each wData As c記録系_基本 In Me.mData.詳細行リスト
            ' A single row without a user key stops the whole save before anything is written, and
            ' False is returned.
            If wData.FK_利用者 = "" Then
                MsgBox("利用者のキーが取得できないので、保存できませんでした。")
                Return False
            End If
        Next
        ' Rows are saved before photos; the result of SaveInf is not checked, so True follows
        ' whenever the key check passes.
        Me.mData.SaveInf(Me.DB_TBL_NAME)
        Me.Save写真データ()

        Return True
    End Function

    Public Overrides Sub 利用者リスト更新()
        If PropIni.IsDebug_DB共有あり Then
            Str支援経過記録DB検索 = "[サービス名称] = '43'"
        End If
        利用者個人_計画書作成日_update(Me.DB_TBL_NAME, "", "サービス計画書_支援経過_回数", "年月日", "サービス計画書_支援経過_最終更新日", True, Str支援経過記録DB検索, Nothing)
        MyBase.利用者リスト更新()

        ' Debug duplicate check: all of the user's rows are reloaded; each row dated no earlier
        ' than five days before today is compared with every other row, and a match on date,
        ' content, place and category records one message with both update keys, e.g. two
        ' identical entries from yesterday. The search stops at the first match.
        If PropIni.IsDebug_経過記録重複作成チェック Then
            Dim err As New List(Of String)
            Dim wData As New TelmeVik.cデータ_介護支援経過
            wData.LoadInf(Me.DB_TBL_NAME, "[FK_利用者] = '" & Replace(Selected利用者Key, "'", "''") & "'", "")

            For Each wDA As TelmeVik.c記録系_基本 In wData.詳細行リスト
                If wDA.年月日 >= fc.d日付関係.翌日または前日(fc.d日付関係.当日(), -5) Then
                Else
                    Continue For
                End If
                For Each wDB As TelmeVik.c記録系_基本 In wData.詳細行リスト
                    If wDB.Equals(wDA) Then
                        Continue For
                    ElseIf wDB.年月日 = wDA.年月日 AndAlso wDB.内容 = wDA.内容 AndAlso _
                           wDB.場所 = wDA.場所 AndAlso wDB.分類 = wDA.分類 Then
                        err.Add(" User:" & PropRes.LoginUserName & " PC:" & fc.nネットワーク関係.コンピュータ名() & _
                                " " & Selected利用者Key & _
                                " 年月日：" & fc.d日付関係.和暦YMD(wDA.年月日, False) & _
                                " 分類：" & wDA.分類 & " 場所：" & wDA.場所 & _
                                "  更新キー1：" & wDA.更新キー & " 更新キー2：" & wDB.更新キー & _
                                " 内容：" & fc.s文字関係.Mid_半角文字数指定(wDA.内容, 200, True))
                        Exit For
                    End If
                Next
                If 0 < err.Count Then Exit For
            Next
            ' On a duplicate, logging is switched on, the first message is shown, all of the
            ' user's rows are logged newest first with line breaks removed and content cut to 200
            ' half-width characters, then logging is set to False rather than back to its earlier
            ' value.
            If 0 < err.Count Then
                PropIni.IsDebug_ログ出力 = True
                MsgBox(" 経過記録重複登録エラー " & err(0))
                PropLog.Debugログ出力("---------- 経過記録重複登録エラー Start----------" & err(0))
                wData.詳細行リスト.Sort()
                wData.詳細行リスト.Reverse()
                For Each wDA As TelmeVik.c記録系_基本 In wData.詳細行リスト
                    PropLog.Debugログ出力(" User:" & PropRes.LoginUserName & " " & Selected利用者Key & _
                        " 年月日：" & fc.d日付関係.和暦YMD(wDA.年月日, False) & _
                        " 分類：" & wDA.分類 & " 場所：" & wDA.場所 & _
                        "  更新キー：" & wDA.更新キー & _
                        " 内容：" & fc.s文字関係.Mid_半角文字数指定(Replace(wDA.内容, ControlChars.CrLf, ""), 200, True))
                Next
                PropLog.Debugログ出力("---------- 経過記録重複登録エラー End----------")
                PropIni.IsDebug_ログ出力 = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' 画面入力項目をデータにセットする
    ''' </summary>
    ''' <param name="GyoData"></param>
    ''' <param name="GyoCtl"></param>
    ''' <remarks></remarks>
    Public Overrides Sub Invoke行Screen2Data(ByRef GyoData As TelmeVik.c記録系_基本, ByVal GyoCtl As TelmeVik.My記録系_行_基本)
        MyBase.Invoke行Screen2Data(GyoData, GyoCtl)

        Dim Data As TelmeVik.c記録系_基本
        Dim Gyo As TelmeVik.My介護支援経過_行


        Data = GyoData
        Gyo = GyoCtl

        ' Name, user key and date always come from the current selection and the row's date
        ' control, not from what the row held before.
        Data.姓名 = mCashManager.Get利用者情報(Selected利用者Key).simei
        Data.FK_利用者 = Selected利用者Key
        Data.年月日 = Gyo.年月日._My日付

        ' The placeholder "  :  " stores an empty Date; otherwise the row date's 西暦YMD text, a
        ' space and the typed time are parsed with CDate, which throws for text such as "25:99".
        If Gyo.時刻.TextBox1.Text = "  :  " Then
            Data.時刻 = New Date
        Else
            Data.時刻 = CDate(fc.d日付関係.西暦YMD(Gyo.年月日._My日付) & " " & Gyo.時刻.Text)
        End If


        If Gyo.強調印字オプション.Checked = True Then
            ' Flags are stored as 1 or 0 here, while Invoke行Data2Screen compares them with the
            ' string "1".
            Data.強調印字オプション = 1
        Else
            Data.強調印字オプション = 0
        End If

        If Gyo.印刷オプション.Checked = True Then
            Data.印刷オプション = 1
        Else
            Data.印刷オプション = 0
        End If

        Data.場所 = Gyo.cmb場所.ComboBox1.Text
        Data.分類 = Gyo.cmb分類.ComboBox1.Text

        ' Photo data and the 写真あり flag are stored separately, so the checkbox does not depend on
        ' whether an image is present.
        Data.写真バイナリデータ = Gyo.MyImage1._Screen2Data()

        If Gyo.chk写真.Checked = True Then
            Data.写真あり = "1"
        Else
            Data.写真あり = "0"
        End If
        If Gyo.chk情報公開.Checked = True Then
            Data.情報公開 = "1"
        Else
            Data.情報公開 = "0"
        End If


    End Sub

    ''' <summary>
    ''' 降順ラジオボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overrides Sub rb降順_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.rb降順_Click(sender, e)
        ' The saved order is read back at the next program start and by the print class.
        PropIni.支援経過記録_表示順 = "降順"
    End Sub

    ''' <summary>
    ''' 昇順ラジオボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overrides Sub rb昇順_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.rb昇順_Click(sender, e)
        PropIni.支援経過記録_表示順 = "昇順"
    End Sub

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim ret As Boolean
        ' Combo history is saved and the item lists rebuilt only when the base save succeeds.
        ret = MyBase.InvokeSaveData(isNew)
        If ret = True Then
            Dim ctl As Object
            Dim gyo As My介護支援経過_行

            ' Every control in the add-row panel is cast to My介護支援経過_行, so any other control type
            ' there would throw.
            For Each ctl In Me.画面_Pnl追加行.Controls
                gyo = ctl
                With gyo
                    .cmb分類._Myデータ保存("")
                    .cmb場所._Myデータ保存("")
                End With
            Next

            Me.makeComboItems()

        End If

        Return ret

    End Function

    ''' <summary>
    ''' Loads the "経過記録_分類" and "経過記録_場所" history into temporary combos and copies their items into
    ''' new lists, replacing the previous ones.
    ''' </summary>
    Private Sub makeComboItems()
        Dim cmb1 As New TelmeVik.MySentakuCombo
        With cmb1
            ._Myヒストリ項目名 = "経過記録_分類"
            ._Myデータ読込み("", True, True)
        End With
        Me.m分類Items = New List(Of cComboData)
        Dim i As Integer
        For i = 0 To cmb1.ComboBox1.Items.Count - 1
            Me.m分類Items.Add(cmb1.ComboBox1.Items(i))
        Next

        cmb1 = New TelmeVik.MySentakuCombo
        With cmb1
            ._Myヒストリ項目名 = "経過記録_場所"
            ._Myデータ読込み("", True, True)
        End With
        Me.m場所Items = New List(Of cComboData)

        For i = 0 To cmb1.ComboBox1.Items.Count - 1
            Me.m場所Items.Add(cmb1.ComboBox1.Items(i))
        Next

    End Sub


End Class
