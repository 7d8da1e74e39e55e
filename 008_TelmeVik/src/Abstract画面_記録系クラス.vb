''' <summary>
''' A shared base for list-style record screens: a subclass supplies the form's controls and data
''' object through the abstract properties, and this class wires their events, builds the month
''' filter, and pages a fixed pool of row controls over the record list. Records go from
''' mData.詳細行リスト into 行データリスト (行Load). データ年月検索 filters them into 行データ検索後リスト and renumbers 行番号, and
''' 行Data2Screen fills up to 表示行数 row controls from 表示開始行数. Before every refilter or page change,
''' 行Screen2Data copies control edits back to the matching record by 更新キー, and 行Save writes the list
''' back to mData filtered by m経過記録モード. 画面_Pnl追加行 must already hold at least 表示行数 row controls added
''' through 行Init, because paging and selection index its Controls collection directly.
''' </summary>
Public MustInherit Class Abstract画面_記録系クラス
    Inherits c画面_基本



    Protected Sub New()
        MyBase.New()
    End Sub

    '必ずオーバーライドしてください。
    '各フォームのデータクラスを取得します。
    Public MustOverride ReadOnly Property mData() As cデータ_記録系クラス_基本
    Public MustOverride ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
    Public MustOverride ReadOnly Property 画面_My検索パネル() As My記録系_検索パネル
    Public MustOverride ReadOnly Property 画面_Pnl追加行() As System.Windows.Forms.Panel
    Public MustOverride ReadOnly Property 画面_Pnl追加行ベース() As System.Windows.Forms.Panel
    ''' <summary>
    ''' The default builds a new panel on every read and places it on no form, so bcShow利用者パネル only
    ''' reaches a visible panel when a subclass overrides this.
    ''' </summary>
    Public Overridable ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return New My利用者パネル
        End Get
    End Property
    Public Overridable ReadOnly Property DB_TBL_NAME() As String
        Get
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' The default returns a new combo box on every read, so Init画面Cntrls would fill one instance
    ''' and AddHandler_Sub would hook another; month filtering needs an override that returns the
    ''' form's one real combo.
    ''' </summary>
    Public Overridable ReadOnly Property 画面_cmb対象年月() As ComboBox
        Get
            Return New Windows.Forms.ComboBox
        End Get
    End Property
    ''' <summary>
    ''' As with the month combo, a subclass must return the form's own check box for
    ''' chk全表示_CheckedChanged to see the user's clicks.
    ''' </summary>
    Public Overridable ReadOnly Property 画面_chk全表示() As System.Windows.Forms.CheckBox
        Get
            Return New CheckBox
        End Get
    End Property
    Public MustOverride ReadOnly Property 画面_btn先頭() As System.Windows.Forms.Button
    Public MustOverride ReadOnly Property 画面_btn前ページ表示() As System.Windows.Forms.Button
    Public MustOverride ReadOnly Property 画面_btn次ページ表示() As System.Windows.Forms.Button
    Public MustOverride ReadOnly Property 画面_btn末尾() As System.Windows.Forms.Button
    Public MustOverride ReadOnly Property 画面_lbl現在表示件数() As System.Windows.Forms.Label
    Public MustOverride ReadOnly Property 画面_rb番号順() As System.Windows.Forms.RadioButton
    Public MustOverride ReadOnly Property 画面_rb昇順() As System.Windows.Forms.RadioButton
    Public MustOverride ReadOnly Property 画面_rb降順() As System.Windows.Forms.RadioButton
    Public MustOverride ReadOnly Property 画面_lbl登録件数() As System.Windows.Forms.Label
    Public MustOverride ReadOnly Property 画面_btn行追加() As System.Windows.Forms.Button
    Public MustOverride ReadOnly Property 画面_btn行削除() As System.Windows.Forms.Button
    Public MustOverride ReadOnly Property 画面_btn上移動() As System.Windows.Forms.Button
    Public MustOverride ReadOnly Property 画面_btn下移動() As System.Windows.Forms.Button

#Region " １．各フォーム固有の設定/動作"
#Region " １-１．フォームのデータキャッシュとコントロール詰替え(Test123ファイル) "

    ''' <summary>
    ''' When True, Is行表示_条件 accepts every record whatever m経過記録モード is; kept in step with the check
    ''' box by chk全表示_CheckedChanged.
    ''' </summary>
    Public Is全表示 As Boolean = False


    ''' <summary>
    ''' 1, 2 and 3 select which サービス名称 values are shown, saved and given to new rows; any other
    ''' value matches no Case, so no service filter applies and new rows get no サービス名称.
    ''' </summary>
    Public m経過記録モード As Integer

    ''' <summary>
    ''' Date given to a new row only when the month combo has no selected item at all.
    ''' </summary>
    Public 対象年月日 As Date = fc.d日付関係.当日

    Private mYYYYMM As Integer

    ''' <summary>
    ''' 表示開始年月
    ''' </summary>
    Public cmb対象年月開始月 As String = "平成18年4月1日"

    ''' <summary>
    ''' Runs before the screen is used: it fills the month combo with "すべて" selected, disables the
    ''' four row-edit buttons, and initialises the search panel.
    ''' </summary>
    Public Overridable Sub Init画面Cntrls()
        Dim aComboDatas() As cComboData


        Dim 当月日 As Date

        ' Before or on the 10th the previous month counts as current; DateSerial rolls month 0
        ' back into December of the year before, so a date in early January yields December 1 of
        ' the prior year.
        If fc.d日付関係.日付D_Int(fc.d日付関係.当日) > 10 Then
            '現在が10日過ぎ→今月
            当月日 = DateSerial(Year(fc.d日付関係.当日), Month(fc.d日付関係.当日), 1)
        Else
            '現在が10日以前→先月
            当月日 = DateSerial(Year(fc.d日付関係.当日), Month(fc.d日付関係.当日) - 1, 1)
        End If
        '当月指定としてセット
        mYYYYMM = fc.d日付関係.西暦YM_Int(当月日)


        'コンボボックスの選択項目を作成する
        aComboDatas = makeCmb対象年月()

        'コンボボックスに選択項目設定
        With 画面_cmb対象年月
            Dim aComboData As cComboData
            .Items.Clear()
            For Each aComboData In aComboDatas
                If Not aComboData Is Nothing Then

                    .Items.Add(aComboData)
                    ' "すべて" is the first entry built by makeCmb対象年月, so it becomes the selection
                    ' and Selected年月 starts as "すべて", meaning no month filter.
                    If aComboData.内部キー = "すべて" Then
                        .SelectedItem = aComboData
                        Selected年月 = aComboData.内部キー
                    End If
                End If
            Next
        End With

        画面_btn行追加.Enabled = False
        画面_btn行削除.Enabled = False
        画面_btn上移動.Enabled = False
        画面_btn下移動.Enabled = False

        画面_My検索パネル.Init()

    End Sub


    ''' <summary>
    ''' Returns "すべて" at index 0 followed by one entry per month, newest first, from three months
    ''' ahead of today back to cmb対象年月開始月 inclusive; the second string is the 西暦YM_Int text that
    ''' データ年月検索 and btn行追加Click later cut apart as four year digits plus two month digits.
    ''' </summary>
    Private Function makeCmb対象年月() As cComboData()
        Dim cKey As String
        Dim cValue As String
        Dim aComboData As cComboData
        Dim aCmbDatas() As cComboData
        Dim Maxcnt As Integer
        Dim 表示年月 As Date
        Dim aArrayList As List(Of Date)
        ' Index 0 holds "すべて"; ReDim Preserve in the loop below grows the array by one slot per
        ' month.
        ReDim aCmbDatas(0)

        aComboData = New cComboData("すべて", "すべて")
        aCmbDatas(0) = aComboData


        aArrayList = New List(Of Date)
        表示年月 = DateSerial(Year(fc.d日付関係.当日), Month(fc.d日付関係.当日) + 3, 1)
        aArrayList.Add(表示年月)
        ' The loop ends only on an exact match, so cmb対象年月開始月 must parse to the first day of a
        ' month no later than the first generated month; for example, in May the list starts at
        ' August 1 and steps back one month at a time.
        Do Until CDate(cmb対象年月開始月) = 表示年月
            表示年月 = DateSerial(Year(表示年月), Month(表示年月) - 1, 1)
            aArrayList.Add(表示年月)
        Loop

        Maxcnt = 1

        For Each 表示年月 In aArrayList
            ReDim Preserve aCmbDatas(Maxcnt)
            cKey = fc.d日付関係.和暦YM(表示年月, False)
            cValue = CStr(fc.d日付関係.西暦YM_Int(表示年月))
            aComboData = New cComboData(cKey, cValue)
            aCmbDatas(Maxcnt) = aComboData
            Maxcnt = Maxcnt + 1
        Next
        Return aCmbDatas
    End Function

#End Region

#Region " １-２．フォームの表示/非表示 "


    ''' <summary>
    ''' Reloads the whole screen for the selected user: fresh lists, cleared controls, enabling by
    ''' whether a user is selected, then InvokeLoadData before InvokeData2Screen so the rows exist
    ''' when they are displayed.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        '名前順フラグをFalseにする
        m記録系_番号ソートフラグ = False

        Cursor.Current = Cursors.WaitCursor

        ' Replacing the lists drops pending deletions and rows left from the previously shown
        ' user.
        mData.削除行リスト = New List(Of String)
        行データリスト = New List(Of c記録系_基本)
        行データ検索後リスト = New List(Of c記録系_基本)

        InvokeClearData()
        InvokeEnabledControls(mData.ItemList, Not mFirstCare_共通情報.Selected利用者Key = "")

        InvokeLoadData()
        InvokeData2Screen()

        '更新キーに意味なし文字列セット。これをやらないと利用者一覧から
        'データキー==""の行(1件目でキー生成前)をクリックすると読み取り中になる。

        mData.更新キー = "aaaa"

        ' Cleared after loading so that filling the controls does not count as an unsaved edit.
        IsUpdate = False

        bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)

        Notifyカテゴリ別共通リスト_Refresh()

        ' The print button is only ever enabled here, never disabled, when no user is selected.
        If mFirstCare_共通情報.Selected利用者Key <> "" Then
            mBtn印刷.Enabled = True
        End If

        Cursor.Current = Cursors.Default

    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return 画面_クライアントForm
    End Function

    ''' <summary>
    ''' Checks mData.詳細行リスト, which 行Save rebuilds, so rows left out by m経過記録モード are not checked; the
    ''' first row without a date shows a message and fails the check.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            Dim 行 As c記録系_基本
            For Each 行 In mData.詳細行リスト
                If isNullDate(行.年月日) Then
                    MsgBox("年月日が入力されていない行があります。")
                    Return False
                End If
            Next

        End With
        Return True
    End Function
    ''' <summary>
    ''' Attached to the client form's VisibleChanged, it shows or hides the category list along with
    ''' the form and does nothing while Run.クライアントForm is Nothing.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If Run.クライアントForm Is Nothing Then
            Exit Sub
        End If
        If Run.クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub


    ''' <summary>
    ''' Each call attaches the handlers again, so calling it more than once makes every click run
    ''' its handler more than once.
    ''' </summary>
    Public Overridable Sub AddHandler_Sub()

        AddHandler 画面_クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化


        AddHandler 画面_cmb対象年月.SelectedValueChanged, AddressOf cmb対象年月_SelectedIndexChanged
        AddHandler 画面_btn先頭.Click, AddressOf btn先頭_Click
        AddHandler 画面_btn前ページ表示.Click, AddressOf btn前の件_Click
        AddHandler 画面_btn次ページ表示.Click, AddressOf btn次の件_Click
        AddHandler 画面_btn末尾.Click, AddressOf btn末尾_Click
        AddHandler 画面_btn行追加.Click, AddressOf btn行追加Click
        AddHandler 画面_btn行削除.Click, AddressOf btn行削除Click
        AddHandler 画面_btn上移動.Click, AddressOf btn上移動Click
        AddHandler 画面_btn下移動.Click, AddressOf btn下移動Click
        AddHandler 画面_rb昇順.Click, AddressOf rb昇順_Click
        AddHandler 画面_rb降順.Click, AddressOf rb降順_Click
        ' CheckedChanged fires on unchecking as well as checking, so Sort("番号順") can also run when
        ' this button loses its check, unlike the Click-based radios above.
        AddHandler 画面_rb番号順.CheckedChanged, AddressOf rb番号順_Click
        AddHandler 画面_chk全表示.CheckedChanged, AddressOf chk全表示_CheckedChanged

    End Sub



    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        Dim aRiyosyaKihon As cCashRiyosya

        ' User details come from the cache manager and are shown with Date.MinValue as the date
        ' argument.
        aRiyosyaKihon = mCashManager.Get利用者情報(PK_Key)

        With Run.クライアントForm
            m利用者パネル情報.Set利用者パネル情報(画面_利用者パネル, aRiyosyaKihon, Date.MinValue)
        End With

    End Sub

    ''' <summary>
    ''' After a save it refreshes the user cache and list and reloads the screen, except while
    ''' カテゴリ別共通リスト_Clicking has mIs画面切替え直前 set.
    ''' </summary>
    Public Overrides Sub bc保存成功()
        With mData
            If mIs画面切替え直前 = False Then

                m利用者リスト.RenewCashAndRiyosyaList(False)

                クライアントForm_Myプログラム開始()

            End If
        End With

    End Sub


#End Region
#End Region


#Region " ２．汎用的な動作 "


    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub
    Public Overrides Function InvokeClearData() As Boolean
        MyBase.InvokeClearData()
    End Function
    ''' <summary>
    ''' Hook for subclasses to fill mData.詳細行リスト; InvokeData2Screen reads it right after.
    ''' </summary>
    Public Overridable Sub InvokeLoadData()
    End Sub

    ''' <summary>
    ''' History items must load before 行Load, and history combos are built afterwards over the row
    ''' controls it has filled.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        loadHistoryComboItemManager()
        行Load()
        makeHistoryComboByItemManager()
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        行Save()
        Return True
    End Function

    ''' <summary>
    ''' History and the user list are updated only when ClsSaveData reports success; the default
    ''' ClsSaveData always does.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean

        If ClsSaveData() Then
            saveHistoryComboItemManager()
            利用者リスト更新()
            Return True
        Else
            Return False
        End If
    End Function

#Region "共通項目のヒストリー化"
    ''' <summary>
    ''' Left Nothing unless a subclass assigns it, in which case the three history helpers below
    ''' return at once.
    ''' </summary>
    Protected Overridable Property aHistoryComboItemsManager() As HistoryComboItemsManager

    Protected Sub loadHistoryComboItemManager()
        If aHistoryComboItemsManager Is Nothing Then Exit Sub
        aHistoryComboItemsManager.loadヒストリ項目()
    End Sub

    Protected Sub makeHistoryComboByItemManager()
        If aHistoryComboItemsManager Is Nothing Then Exit Sub
        Dim aControl As Control
        For Each aControl In 画面_Pnl追加行.Controls
            aHistoryComboItemsManager.makeHistoryComboItem(aControl)
        Next
    End Sub

    ''' <summary>
    ''' Only records flagged IsUpdate add their values to the history.
    ''' </summary>
    Protected Sub saveHistoryComboItemManager()
        If aHistoryComboItemsManager Is Nothing Then Exit Sub
        Dim s通信記録 As c記録系_基本
        For Each s通信記録 In 行データリスト
            If s通信記録.IsUpdate Then
                aHistoryComboItemsManager.saveヒストリ項目(s通信記録)
            End If
        Next
    End Sub
#End Region

    ''' <summary>
    ''' The defaults throw, and InvokePrintData turns that into a message box and False, so printing
    ''' works only in subclasses that override both members.
    ''' </summary>
    Protected Overridable Sub Create印刷処理クラスインスタンス()
        Throw New NotImplementedException
    End Sub
    Protected Overridable Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Protected Overridable ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Throw New NotImplementedException
        End Get
    End Property

    ''' <summary>
    ''' Control edits are copied into the data first so the printout reflects what is on screen.
    ''' </summary>
    Public Overrides Sub Click_印刷ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)





        Me.InvokeScreen2Data()
        Me.InvokePrintData()

    End Sub

    Public Overrides Function InvokePrintData() As Boolean
        Try

            ' Creation runs before the dialog handler is attached and DoPrint is called; any
            ' exception from these steps becomes a message box and a False result.
            Create印刷処理クラスインスタンス()
            AddHandler 印刷処理クラス.Loaded印刷ダイアログ, AddressOf 印刷処理クラス_ダイアログLoad

            印刷処理クラス.DoPrint()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' データクラスを保存いたします。
    ''' </summary>
    Public Overridable Function ClsSaveData() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Takes the user-level DB lock, then for each updated row that has a photo key, deletes the
    ''' stored binary when the photo data is empty or overwrites it otherwise; rows without a key
    ''' are skipped.
    ''' </summary>
    Protected Sub Save写真データ()

        Dim aAdo As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        Dim aGyoData As c記録系_基本
        For Each aGyoData In mData.詳細行リスト
            If aGyoData.IsUpdate Then
                If "" <> aGyoData.写真バイナリキー Then
                    If "" = aGyoData.写真バイナリデータ Then
                        'データ削除
                        cデータ_バイナリ管理._SharedDeleteバイナリ(aAdo, aGyoData.写真バイナリキー, False)
                    Else
                        '上書き保存
                        cデータ_バイナリ管理._SharedSaveバイナリ(aAdo, aGyoData.写真バイナリキー, aGyoData.写真バイナリデータ)
                    End If
                End If
            End If
        Next
    End Sub

    Public Overridable Sub 利用者リスト更新()
        ' The cache is reloaded before the list is redrawn so the list shows fresh data.
        mCashManager.ReloadCashData(False)
        m利用者リスト.RefreshRiyosyaList()

    End Sub


#Region " Overrideしない "



#Region "  １．フォーム_基本クラスのabstractメソッドのオーバーライド "
#Region "   １－１．前の利用者_次の利用者、保存/取消ボタン  "
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub


    ''' <summary>
    ''' True only while the base Clicking call runs, so bc保存成功 skips its reload when a save happens
    ''' in the middle of a user switch.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False


    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub
    ''' <summary>
    ''' Clicking the user already shown does nothing; a new user re-enables the sort radios, resets
    ''' Max行番号 (so an empty record list restarts numbering at 1), and reloads the screen.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)

        '初期表示時に処理抜ける
        If PK_Riyosya = "" Then

            Exit Sub
        End If

        If Old_Selected利用者Key <> PK_Riyosya Then
            画面_rb昇順.Enabled = True
            画面_rb降順.Enabled = True
            画面_rb番号順.Enabled = True


            Old_Selected利用者Key = PK_Riyosya
            Max行番号 = 0

            クライアントForm_Myプログラム開始()


        End If

    End Sub

    Private Sub クライアントForm_My介護支援経過_パネルChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        IsUpdate = True

    End Sub


#End Region
#End Region
#Region " 介護支援経過用メソッド "
    ''' <summary>
    ''' The last user loaded, compared by カテゴリ別共通リスト_Click to skip redundant reloads.
    ''' </summary>
    Public Old_Selected利用者Key As String

    'フィールド、プロパティ
    Private m画面_詳細_行 As My記録系_行_基本
    ''' <summary>
    ''' The row control that delete and move act on; Nothing means no selection, and those buttons
    ''' then show a message.
    ''' </summary>
    Private m画面_詳細_選択行 As My記録系_行_基本
    Public _選択行 As My記録系_行_基本
    Public 削除行リスト As List(Of String)
    Private 行位置 As Integer
    ''' <summary>
    ''' Working list of all records; 行Load makes it the same List object as mData.詳細行リスト, until
    ''' 行Save gives mData a new list.
    ''' </summary>
    Public 行データリスト As List(Of c記録系_基本)
    ''' <summary>
    ''' Filtered subset in display order; 表示開始行数 and page arithmetic index into this list, not the
    ''' full one.
    ''' </summary>
    Public 行データ検索後リスト As List(Of c記録系_基本)
    ''' <summary>
    ''' Next new row takes this plus one; 行Load sets it from the last record's 行番号.
    ''' </summary>
    Public Max行番号 As Integer
    ''' <summary>
    ''' Page size; the panel must hold at least this many row controls, since 行Data2Screen shows or
    ''' hides controls 0 to 表示行数 - 1.
    ''' </summary>
    Public 表示行数 As Integer = 30
    ''' <summary>
    ''' Index in 行データ検索後リスト of the record shown in control 0.
    ''' </summary>
    Public 表示開始行数 As Integer
    Public 選択行位置 As Integer
    Private ci As Integer
    ''' <summary>
    ''' Index of the last visible row control, -1 when the page is empty; used to select the last
    ''' row after jumping to the last page.
    ''' </summary>
    Private Ctl現在表示行数 As Integer = 0
    ''' <summary>
    ''' "すべて" or "" means every month; otherwise a year-month key parsed in データ年月検索.
    ''' </summary>
    Private Selected年月 As String
    ''' <summary>
    ''' Page number, kept equal to 表示開始行数 / 表示行数 by the paging code and checked in the next/last
    ''' button logic.
    ''' </summary>
    Public 表示開始桁 As Integer
    ''' <summary>
    ''' Snapshot of IsUpdate taken before a redraw and restored at the end of 行Data2Screen, so the
    ''' dirty flag after a redraw matches the one before it.
    ''' </summary>
    Public update状態 As Boolean = False ' 前ページのupdate状態

    '行　初期生成 
    Public Sub 行Init(ByVal 行 As My記録系_行_基本, ByVal j As Integer)
        行.CtlNo = j
        行.Name = "行_" & CStr(j + 1)
        ' Size changes re-stack the rows, clicks pick up the selection, leaving clears selection
        ' flags, and text changes go to Event_値変更.
        AddHandler 行.SizeChanged, AddressOf 行_sizeChanged
        AddHandler 行.Click, AddressOf 行_Click
        AddHandler 行.Leave, AddressOf 行_Leave
        AddHandler 行.TextChanged, AddressOf Event_値変更

        行.画面_内容.MaxLength = 2000

        行.Visible = False
        行.画面_分類.Tag = "分類"

        画面_Pnl追加行.Controls.Add(行)
    End Sub


    '行　データ画面転送 
    Public Sub 行Data2Screen()

        '表示終了行数Max決定

        Dim 表示終了行数Max As Integer = 0



        ' Last index shown is the smaller of count - 1 and start + 表示行数 - 1; with 45 records and a
        ' start of 30 it is 44, so records 31 to 45 appear.
        If 行データ検索後リスト.Count <= 表示開始行数 + (表示行数 - 1) Then
            表示終了行数Max = 行データ検索後リスト.Count - 1
        Else
            表示終了行数Max = 表示開始行数 + (表示行数 - 1)
        End If


        Dim Ctl行数 As Integer = 0
        ' "0##" pads to three digits, giving "031～045" for that example; an empty list leaves the
        ' label blank.
        If 表示終了行数Max >= 0 Then
            画面_lbl現在表示件数.Text = Format((表示開始行数 + 1), "0##") & "～" & Format((表示終了行数Max + 1), "0##")
        Else
            画面_lbl現在表示件数.Text = ""
        End If
        ' Record i goes to control i - 表示開始行数, so the page always begins at control 0.
        For i As Integer = 表示開始行数 To 表示終了行数Max

            Dim 行 As My記録系_行_基本
            行 = 画面_Pnl追加行.Controls.Item(CInt(i - 表示開始行数))
            Ctl行数 = Ctl行数 + 1
            行._更新キー = 行データ検索後リスト(i).更新キー
            行.表示用番号 = 行データ検索後リスト(i)._表示用番号
            行.行番号 = 行データ検索後リスト(i).行番号
            行.画面_行番号lbl.Text = "No:" & Format(行データ検索後リスト(i).行番号, "0##")
            Dim ii As Integer = 0
            Dim bIsSet As Boolean = False

            ' Selects the user entry whose 内部キー matches the record's FK_利用者; with no match the
            ' selection is cleared to -1.
            For Each aItem As cComboData In 行.画面_利用者名.Items
                With aItem
                    If .内部キー = 行データ検索後リスト(i).FK_利用者 Then
                        行.画面_利用者名.SelectedIndex = ii
                        bIsSet = True
                        Exit For
                    End If
                End With
                ii += 1
            Next
            If Not bIsSet Then
                行.画面_利用者名.SelectedIndex = -1
            End If

            行.画面_報告者名._Selected職員Key = 行データ検索後リスト(i).報告者 'FK_報告者
            行._更新キー = 行データ検索後リスト(i).更新キー
            行.画面_年月日._My日付 = 行データ検索後リスト(i).年月日
            行.画面_分類.ComboBox1.Text = 行データ検索後リスト(i).分類
            行.画面_内容.TextBox1.Text = 行データ検索後リスト(i).内容
            '転送OK

            Invoke行Data2Screen(i, 行)

            行.IsUpdate = 行データ検索後リスト(i).IsUpdate
        Next
        ' Controls past the last filled one are hidden, so a short last page shows no leftover
        ' rows.
        For i As Integer = 0 To 表示行数 - 1
            If i <= Ctl行数 - 1 Then
                画面_Pnl追加行.Controls.Item(i).Visible = True
            Else
                画面_Pnl追加行.Controls.Item(i).Visible = False
            End If
        Next

        Ctl現在表示行数 = Ctl行数 - 1

        ' First and previous are disabled only on the first page.
        If 表示開始行数 = 0 Then
            画面_btn先頭.Enabled = False
            画面_btn前ページ表示.Enabled = False
        Else
            画面_btn先頭.Enabled = True
            画面_btn前ページ表示.Enabled = True
        End If

        ' Next and last are disabled when the start's page equals floor(count / 表示行数), or when the
        ' list ends exactly at the end of page 表示開始桁: with 60 records on page 1, floor values 1
        ' and 2 differ, but 60 = 30 × 2 disables them.
        If CInt(System.Math.Floor(表示開始行数 / 表示行数)) = CInt(System.Math.Floor(行データ検索後リスト.Count / 表示行数)) _
            Or 行データ検索後リスト.Count = 表示行数 * (表示開始桁 + 1) Then
            画面_btn次ページ表示.Enabled = False
            画面_btn末尾.Enabled = False
        Else
            画面_btn次ページ表示.Enabled = True
            画面_btn末尾.Enabled = True
        End If

        画面_lbl登録件数.Text = ("登録件数 " & 行データ検索後リスト.Count & " 件")

        行幅変更()

        ' Restores the flag saved by Update状態Check before the controls were rewritten.
        IsUpdate = update状態

        ' Sorting is offered only when both the full and the filtered lists have rows.
        If 行データリスト.Count = 0 Or 行データ検索後リスト.Count = 0 Then
            画面_rb番号順.Enabled = False
            画面_rb昇順.Enabled = False
            画面_rb降順.Enabled = False
        Else
            画面_rb番号順.Enabled = True
            画面_rb昇順.Enabled = True
            画面_rb降順.Enabled = True
        End If
    End Sub

    Private Sub 行BackcolorSet(ByVal 行Ctl As My記録系_行_基本, ByVal GyoData As c記録系_基本)
        ci = 6
        Select Case GyoData.サービス名称
            Case "43", "支援" '"ffF9C55E
                行Ctl.BackColor = Color.FromArgb(&HF9 + ci, &HC5 + ci, &H5E + ci)
            Case "提供" '"ff84C25C
                行Ctl.BackColor = Color.FromArgb(&H84 + ci, &HC2 + ci, &H5C + ci)
            Case "居住"
                行Ctl.BackColor = Color.FromArgb(&HB9 + ci, &HE3 + ci, &HF9 + ci)
        End Select
    End Sub

    ''' <summary>
    ''' Hook for subclasses to copy extra fields of filtered record n into the control; it runs
    ''' after the common fields and before IsUpdate is set.
    ''' </summary>
    Public Overridable Sub Invoke行Data2Screen(ByVal n As Integer, ByVal GyoCtl As My記録系_行_基本)

    End Sub
    '行　ロード
    Public Sub 行Load()

        ' Loading drops the selection and returns to the first page.
        m画面_詳細_選択行 = Nothing
        表示開始行数 = 0
        行データリスト = mData.詳細行リスト
        ' Takes the last record's 行番号, which is the highest only when the list is in 行番号 order.
        If 行データリスト.Count <> 0 Then
            Max行番号 = 行データリスト(行データリスト.Count - 1).行番号
        End If

        ' Every control is cleared, hidden ones included, so no keys from the previous data remain
        ' on a control.
        For Each aCtrl As Object In 画面_Pnl追加行.Controls
            Dim 行 As My記録系_行_基本
            行 = aCtrl
            行._ClearControls()
            行.IsUpdate = False
        Next


        '表示　End
        データ年月検索(True)
    End Sub

    '行　セーブ
    Public Sub 行Screen2Data()


        ' Each control is matched to a record by 更新キー, and 分類, 報告者, 内容, the subclass hook fields
        ' and IsUpdate are copied back; controls whose key matches no record write nothing.
        Dim i As Integer = 0
        For Each aCtrl As Object In 画面_Pnl追加行.Controls
            Dim 行 As My記録系_行_基本
            行 = aCtrl
            For Each 行data As c記録系_基本 In 行データリスト
                If 行data.更新キー = 行._更新キー Then
                    行data.更新キー = 行._更新キー
                    行data.分類 = 行.画面_分類.ComboBox1.Text
                    行data.報告者 = 行.画面_報告者名._Selected職員Key  'FK_報告者
                    行data.内容 = 行.画面_内容.TextBox1.Text


                    Invoke行Screen2Data(行data, 行)

                    行data.IsUpdate = 行.IsUpdate
                End If
            Next
        Next
    End Sub

    Public Overridable Sub Invoke行Screen2Data(ByRef GyoData As c記録系_基本, ByVal GyoCtl As My記録系_行_基本)

    End Sub

    '画面情報をデータクラスへコピー
    Public Sub 行Save()
        行Screen2Data()

        ' After syncing, each record gets Seq番号 from 1 in list order, including those left out,
        ' but only records matching m経過記録モード are put in the new mData.詳細行リスト; mode 2 with [提供, 居住,
        ' 提供] gives Seq 1, 2, 3 and saves the first and third.
        Dim x As Integer = 0
        Dim GyoData As c記録系_基本
        mData.詳細行リスト = New List(Of c記録系_基本)

        Dim num As Integer = 行データリスト.Count
        Dim 順番 As Integer = 1

        For Each GyoData_BACK As c記録系_基本 In 行データリスト
            GyoData = GyoData_BACK

            GyoData.Seq番号 = 順番
            順番 = 順番 + 1

            Select Case m経過記録モード
                Case 1
                    If GyoData.サービス名称 <> "43" And GyoData.サービス名称 <> "支援" Then
                        Continue For
                    End If

                Case 2
                    If GyoData.サービス名称 <> "提供" Then
                        Continue For
                    End If

                Case 3
                    If GyoData.サービス名称 <> "居住" Then
                        Continue For
                    End If

            End Select
            mData.詳細行リスト.Add(GyoData)
        Next
    End Sub

    '行　幅変更 
    Private Sub 行幅変更()
        行位置 = 0
        ' Stacks every control, hidden ones too, top to bottom by its current Height.
        For Each aCtrl As Object In 画面_Pnl追加行.Controls
            Dim 行 As My記録系_行_基本
            行 = aCtrl
            行.Top = 行位置
            行位置 = 行位置 + 行.Height
        Next
    End Sub

    '行　追加　Click
    Public Overridable Sub btn行追加Click(ByVal sender As Object, ByVal e As EventArgs)

        ' A new record gets its date, numbers, user, service and reporter here and is then placed
        ' and selected according to the sort order.
        Dim s行データ As New c記録系_基本

        ' A specific month gives midnight on its first day (key 200604 gives 2006/04/01); "すべて" or
        ' "" gives today; no selected item gives 対象年月日.
        Dim 対象年月cmbItem As cComboData = TryCast(画面_cmb対象年月.SelectedItem, cComboData)
        If Not 対象年月cmbItem Is Nothing Then
            If Not 対象年月cmbItem.内部キー = "" And Not 対象年月cmbItem.内部キー = "すべて" Then

                '20090123 若干関数化

                Dim 時刻 As Date = CDate(Mid(対象年月cmbItem.内部キー, 1, 4) & "/" & Mid(対象年月cmbItem.内部キー, 5, 2) & "/01 0:00:00")
                'あいに月計算はサービス毎にしている。

                s行データ.年月日 = 時刻
            Else
                s行データ.年月日 = fc.d日付関係.当日
            End If
        Else
            s行データ.年月日 = 対象年月日
        End If

        ' This 行番号 holds only until データ年月検索 renumbers the filtered rows.
        Max行番号 = Max行番号 + 1
        s行データ.行番号 = Max行番号

        ' Records of this data type get an empty user key; all other types take the selected user.
        If TypeOf mData Is c記録系データ_日常業務_報告連絡 Then
            s行データ.FK_利用者 = ""
        Else
            s行データ.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        End If
        ' Seq番号 is provisional; 行Save renumbers every record.
        s行データ.Seq番号 = 行データリスト.Count + 1
        s行データ.印刷オプション = "1"
        ' A fresh GUID is the key that links this record to its control in 行Screen2Data, deletion
        ' and moves.
        s行データ.更新キー = System.Guid.NewGuid.ToString
        Dim i As Integer
        i = 0

        '追加　Start
        Select Case m経過記録モード
            Case 1
                s行データ.サービス名称 = "43"
            Case 2
                s行データ.サービス名称 = "提供"
            Case 3
                s行データ.サービス名称 = "居住"
        End Select
        '追加　End

        If PropRes.LoginUserId <> "admin" Then

            ' The "admin" login leaves the reporter unset.
            s行データ.報告者 = PropRes.LoginUserId
        End If

        Dim num As Integer = 0
        ' Ascending order appends the row and later jumps to the last page; otherwise it goes to
        ' the front and the first page, landing in control 0.
        If 画面_rb昇順.Checked = True Then
            行データリスト.Add(s行データ)
        Else
            行データリスト.Insert(0, s行データ)
            表示開始行数 = 0
            表示開始桁 = 0
        End If


        データ年月検索()

        ' After the jump, the new row is the last visible control.
        If 画面_rb昇順.Checked = True Then
            btn末尾_Click(Nothing, Nothing)
            num = Ctl現在表示行数
        End If

        m画面_詳細_選択行 = Nothing

        ' The chosen control is marked selected and updated, and 行_Click then records it as
        ' m画面_詳細_選択行 through its _Selected flag.
        m画面_詳細_選択行 = 画面_Pnl追加行.Controls.Item(num)
        m画面_詳細_選択行.Focus()
        m画面_詳細_選択行._Selected = True
        m画面_詳細_選択行.IsUpdate = True

        行_Click(Me.m画面_詳細_選択行, Nothing)

        Call 行幅変更()


        画面_Pnl追加行ベース.ScrollControlIntoView(m画面_詳細_選択行)

        IsUpdate = True


        行追加後init(m画面_詳細_選択行)

    End Sub

    Public Overridable Sub 行追加後init(ByVal i追加行 As My記録系_行_基本)


    End Sub

    Public Overridable Sub btn行削除Click(ByVal sender As Object, ByVal e As EventArgs)

        ' Deletion needs a selection made through 行_Click, 行追加 or a move.
        If m画面_詳細_選択行 Is Nothing Then
            MsgBox("行が選択されていません")
            Exit Sub
        End If

        '20090319 追記
        mData.削除行リスト.Add(m画面_詳細_選択行._更新キー)

        Dim num As Integer = 0
        Dim CyclCount = 0
        ' Only the first record with the selected control's key is removed; 削除行リスト keeps the key
        ' so the save can delete it from storage.
        For CyclCount = 0 To 行データリスト.Count - 1 Step 1
            If m画面_詳細_選択行._更新キー = 行データリスト(CyclCount).更新キー Then
                行データリスト.RemoveAt(CyclCount)
                Exit For
            End If
        Next

        m画面_詳細_選択行 = Nothing
        データ年月検索()

        IsUpdate = True
    End Sub

    Public Overridable Sub btn上移動Click(ByVal sender As Object, ByVal e As EventArgs)
        If m画面_詳細_選択行 Is Nothing Then
            MsgBox("行が選択されていません")
            Exit Sub
        End If
        Dim num As Integer = 0

        ' Compares 行番号 with the first filtered record, so a row at the top of the filtered list
        ' cannot move up even if hidden records precede it.
        If m画面_詳細_選択行.行番号 = 行データ検索後リスト(0).行番号 Then
            MsgBox("最上段の行を選択しています。")
        Else
            ' The position is found in the full list, so the swap below is with the record just
            ' before it there, which may be one the filter hides.
            For CyclCount As Integer = 0 To 行データリスト.Count - 1 Step 1
                If m画面_詳細_選択行._更新キー = 行データリスト(CyclCount).更新キー Then
                    num = CyclCount
                    Exit For
                End If
            Next
            行データリスト.Reverse(num - 1, 2)

            ' After the swap, 行データリスト(num) is the record that was above, and the control still
            ' showing its old 行番号 is the slot the moved row takes after the redraw, so selection
            ' follows the moved row.
            My行選択解除()

            Dim aCtrl As Object
            For Each aCtrl In 画面_Pnl追加行.Controls
                Dim 行 As My記録系_行_基本
                行 = aCtrl
                If 行.行番号 = 行データリスト(num).行番号 Then
                    行.Focus()
                    行._Selected = True
                    m画面_詳細_選択行 = New My記録系_行_基本
                    m画面_詳細_選択行 = 行
                End If
            Next

            ' If the row above was on the previous page, it steps back a page when 表示開始行数 is at
            ' least 30 and selects the last control.
            If m画面_詳細_選択行 Is Nothing Then
                If 表示開始行数 >= 30 Then
                    表示開始行数 = 表示開始行数 - 表示行数
                    表示開始桁 = 表示開始桁 - 1
                    m画面_詳細_選択行 = TryCast(画面_Pnl追加行.Controls.Item(表示行数 - 1), My記録系_行_基本)
                    m画面_詳細_選択行.Focus()
                    m画面_詳細_選択行._Selected = True
                End If
            End If

            データ年月検索()
        End If

        IsUpdate = True
    End Sub

    Public Overridable Sub btn下移動Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Mirrors the up move: the full-list record at num and the one after it trade places and
        ' the selection follows the moved row.
        If m画面_詳細_選択行 Is Nothing Then
            MsgBox("行が選択されていません")
            Exit Sub
        End If

        Dim num As Integer = 0

        ' A row at the end of the filtered list cannot move down.
        If m画面_詳細_選択行.行番号 = 行データ検索後リスト(行データ検索後リスト.Count - 1).行番号 Then
            MsgBox("最下段の行を選択しています。")
        Else
            For CyclCount As Integer = 0 To 行データリスト.Count Step 1
                If m画面_詳細_選択行._更新キー = 行データリスト(CyclCount).更新キー Then
                    num = CyclCount
                    Exit For
                End If
            Next
            行データリスト.Reverse(num, 2)

            My行選択解除()

            Dim aCtrl As Object
            For Each aCtrl In 画面_Pnl追加行.Controls
                Dim 行 As My記録系_行_基本
                行 = aCtrl
                If 行.行番号 = 行データリスト(num).行番号 Then
                    行.Focus()
                    行._Selected = True
                    m画面_詳細_選択行 = New My記録系_行_基本
                    m画面_詳細_選択行 = 行
                End If
            Next
            If m画面_詳細_選択行 Is Nothing Then
                ' When the moved row went past the page, it advances a page only when the filtered
                ' list has more than 表示開始行数 + 10 records, and selects control 0.
                If 行データ検索後リスト.Count > 表示開始行数 + 10 Then


                    表示開始行数 = 表示開始行数 + 表示行数
                    表示開始桁 = 表示開始桁 + 1
                    m画面_詳細_選択行 = TryCast(画面_Pnl追加行.Controls.Item(0), My記録系_行_基本)
                    m画面_詳細_選択行.Focus()
                    m画面_詳細_選択行._Selected = True
                End If
            End If

            データ年月検索()
        End If

        IsUpdate = True
    End Sub

    Public Sub 行_sizeChanged(ByVal sender As Object, ByVal e As EventArgs)
        行幅変更()

    End Sub

    ''' <summary>
    ''' The sender is not used; the selection comes from scanning for a control with _Selected set,
    ''' and if several are set the last one wins.
    ''' </summary>
    Public Sub 行_Click(ByVal sender As Object, ByVal e As EventArgs)
        For Each aCtrl As Object In 画面_Pnl追加行.Controls
            Dim 行 As My記録系_行_基本
            行 = aCtrl
            If 行._Selected Then
                m画面_詳細_選択行 = New My記録系_行_基本
                m画面_詳細_選択行 = 行
                _選択行 = 行
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears every _Selected flag but keeps m画面_詳細_選択行, so the buttons still act on the last
    ''' clicked row after focus moves.
    ''' </summary>
    Public Sub 行_Leave(ByVal sender As Object, ByVal e As EventArgs)
        For Each aCtrl As Object In 画面_Pnl追加行.Controls
            Dim 行 As My記録系_行_基本
            行 = aCtrl
            If 行._Selected Then
                行._Selected = False
            End If
        Next
    End Sub


    ''' <summary>
    ''' Clears both the reference and every control's flag, unlike 行_Leave.
    ''' </summary>
    Public Sub My行選択解除()
        m画面_詳細_選択行 = Nothing
        For Each aCtrl As Object In 画面_Pnl追加行.Controls
            Dim 行 As My記録系_行_基本
            行 = aCtrl
            行._Selected = False

        Next
    End Sub

    ''' <summary>
    ''' 昇順 and 降順 reset the flag before sorting; 番号順 sets it.
    ''' </summary>
    Public Overridable Sub rb降順_Click(ByVal sender As Object, ByVal e As EventArgs)
        '番号順ソートフラグをリセットする
        m記録系_番号ソートフラグ = False
        Sort("降順")
    End Sub
    Public Overridable Sub rb昇順_Click(ByVal sender As Object, ByVal e As EventArgs)
        '番号順ソートフラグをリセットする
        m記録系_番号ソートフラグ = False
        Sort("昇順")
    End Sub

    Private Sub rb番号順_Click(ByVal sender As Object, ByVal e As EventArgs)
        m記録系_番号ソートフラグ = True
        Sort("番号順")
    End Sub


    ''' <summary>
    ''' Sorts the full list by the records' own default ordering, reverses it for 降順, returns to the
    ''' first page, refilters, and selects a row; 昇順 and 番号順 run the same steps here.
    ''' </summary>
    Private Sub Sort(ByVal Str As String)

        If 行データリスト Is Nothing Then
        Else
            行データリスト.Sort()
            If Str = "降順" Then

                行データリスト.Reverse()
            End If

            表示開始行数 = 0
            表示開始桁 = 0

            データ年月検索()
            My行選択解除()
            m画面_詳細_選択行 = Nothing
            ' Descending selects the first control on the first page; the other orders jump to the
            ' last page and select its last visible control.
            If Str = "降順" Then
                m画面_詳細_行 = 画面_Pnl追加行.Controls.Item(0)
            Else
                btn末尾_Click(Nothing, Nothing)
                m画面_詳細_行 = 画面_Pnl追加行.Controls.Item(Ctl現在表示行数)
            End If
            画面_Pnl追加行ベース.ScrollControlIntoView(m画面_詳細_行)
            m画面_詳細_行.Focus()
            m画面_詳細_行._Selected = True
            Call 行_Click(m画面_詳細_行, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Changing the month drops the selection and returns to the first page before refiltering.
    ''' </summary>
    Private Sub cmb対象年月_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        My行選択解除()
        Dim aCmbItem As cComboData
        aCmbItem = 画面_cmb対象年月.SelectedItem
        If Not aCmbItem Is Nothing Then
            Selected年月 = aCmbItem.内部キー
        End If
        表示開始行数 = 0
        表示開始桁 = 0


        データ年月検索()
    End Sub

    ''' <summary>
    ''' Rebuilds the filtered list from scratch, giving its records 行番号 from 1 in filtered order,
    ''' then snapshots IsUpdate and redraws; 行Load passes True so the just-cleared controls are not
    ''' written over the loaded records.
    ''' </summary>
    Public Overridable Sub データ年月検索(Optional ByVal 利用者Click時 As Boolean = False)
        行データ検索後リスト.Clear()


        If Not 利用者Click時 Then
            行Screen2Data()
        End If

        Dim i As Integer
        ' "すべて" or "" applies only the service filter.
        If Selected年月 = "すべて" Or Selected年月 = "" Then
            i = 1
            For Each 行データ As c記録系_基本 In 行データリスト
                If Is行表示_条件(行データ) Then

                    '表示順番号順に表示

                    行データ.行番号 = i
                    i = i + 1
                    行データ検索後リスト.Add(行データ)

                End If
            Next
        Else
            ''20090123 対象年月の実装

            Dim 時刻 As Date = CDate(Mid(Selected年月, 1, 4) & "/" & Mid(Selected年月, 5, 6) & "/01 0:00:00")
            ' A record is kept when its date lies from midnight on the month's first day through
            ' the value 月末 returns.
            Dim 月末 As Date = fc.d日付関係.月末(時刻)
            'あいに月計算はサービス毎にしている。

            Dim j As Integer = 1

            For Each 行データ As c記録系_基本 In 行データリスト
                If Is行表示_条件(行データ) Then


                    'S対象年月の実装
                    '2011/06/24 表示順番を修正
                    If 行データ.年月日 >= 時刻 And 行データ.年月日 <= 月末 Then

                        行データ.行番号 = j
                        j = j + 1

                        行データ検索後リスト.Add(行データ)

                    End If
                End If
            Next
        End If
        Update状態Check()

        行Data2Screen()

    End Sub

    '追加(喫煙、特食、排尿データの場合、表示条件に配慮が必要な場合があります。)
    Private Function Is行表示_条件(ByVal 行データ As c記録系_基本) As Boolean

        ' Uses the same service rules as 行Save, so the rows shown are the rows saved unless 全表示 is
        ' on.
        If Is全表示 Then
            Return True
        End If

        Select Case m経過記録モード
            Case 1
                If 行データ.サービス名称 <> "43" And 行データ.サービス名称 <> "支援" Then
                    Return False
                End If
            Case 2
                If 行データ.サービス名称 <> "提供" Then
                    Return False
                End If
            Case 3
                If 行データ.サービス名称 <> "居住" Then
                    Return False
                End If
        End Select

        Return True
    End Function
    ''' <summary>
    ''' Copies IsUpdate into update状態 so 行Data2Screen can restore it after rewriting the controls.
    ''' </summary>
    Public Sub Update状態Check()


        If IsUpdate Then
            update状態 = True
        Else
            update状態 = False
        End If


    End Sub

    ''' <summary>
    ''' Each page button snapshots the dirty flag, moves the start, writes the current page back
    ''' while the controls still hold its keys, then redraws.
    ''' </summary>
    Private Sub btn先頭_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Update状態Check()

        表示開始行数 = 0
        表示開始桁 = 0
        行Screen2Data()
        行Data2Screen()

    End Sub

    Private Sub btn前の件_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Update状態Check()

        ' The start is clamped at 0 rather than going negative.
        If 表示開始行数 < 表示行数 Then
            表示開始行数 = 0
        Else
            表示開始行数 = 表示開始行数 - 表示行数
        End If


        表示開始桁 = 表示開始桁 - 1

        行Screen2Data()
        行Data2Screen()
    End Sub


    Private Sub btn次の件_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Update状態Check()
        表示開始行数 = 表示開始行数 + 表示行数


        表示開始桁 = 表示開始桁 + 1

        行Screen2Data()
        行Data2Screen()
    End Sub


    Private Sub btn末尾_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' With 45 records this gives page 1 and start 30; with 60 records it gives start 60, which
        ' equals the count, so it steps back to page 1 and start 30.
        Update状態Check()
        表示開始桁 = System.Math.Floor(行データ検索後リスト.Count / 表示行数)
        表示開始行数 = 表示開始桁 * 表示行数
        If 行データ検索後リスト.Count = 表示開始行数 Then
            表示開始行数 = 表示開始行数 - 表示行数
            表示開始桁 = 表示開始桁 - 1
        End If

        行Screen2Data()
        行Data2Screen()
    End Sub

    ''' <summary>
    ''' The flag is synced from the check box before refiltering, with a wait cursor during the
    ''' redraw.
    ''' </summary>
    Private Sub chk全表示_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Is全表示 = 画面_chk全表示.Checked
        Cursor.Current = Cursors.WaitCursor
        データ年月検索()
        Cursor.Current = Cursors.Default

    End Sub


    ''' <summary>
    ''' These screens always show the user information list as the category list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function

#End Region
#End Region
#End Region

End Class
