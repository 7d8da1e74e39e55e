' Manages the medical insurance card (被保険者証) edit screen for the user chosen in the common list.
' When the screen opens or is reset, it lists that user's cards newest first. A row click loads
' that card into the form, and the form is validated before each save. Save and delete reload the
' cache and recalculate billing for the user. mData is the record being edited and mViewList holds
' the records behind the list rows at the same index. mIs画面切替え直前 tells bc保存成功 whether to reset the
' screen. The constructor must attach handlers before any event fires, and クライアントForm_Myプログラム開始 is
' the single reset path used after start, save, delete, clear and a change of user.
#Region " Option "

Option Explicit On			 '明示的宣言
Option Strict On			   '厳密な型指定

#End Region

Imports System.Windows.Forms
Imports TelmeVik.c利用者_医療保険_公費画面

Public Class c利用者_医療保険_被保画面
    Inherits c画面_基本

    ''' <summary>
    ''' The form is created together with this object, handed to Run in the constructor, and set to
    ''' Nothing by クライアントForm_Nothing, which is why クライアントForm_最小化 checks for Nothing before using
    ''' it.
    ''' </summary>
    Private WithEvents クライアントForm As New f利用者_医療保険_被保画面()


    ''' <summary>
    ''' Order matters: controls are hidden and handlers attached before the form is registered with
    ''' Run, and mData is built last from CreateControlList and the table name, so mData is Nothing
    ''' until the constructor finishes.
    ''' </summary>
    Public Sub New()
        Call 初期処理前_コントロール非表示()
        Call AddHandler_Sub()

        ' Registers this form as Run's current client form and flags its load as complete.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        'ﾃﾞｰﾀｸﾗｽのインスタンス生成
        mData = New cデータ_利用者_医療保険_被保(CreateControlList, DB_TBL_NAME)
    End Sub


#Region " 画面固有のメンバー "

    ''' <summary>
    ''' The table that holds the cards; it is used by the data class, by both duplicate-number
    ''' queries and by the debug inserts in btn切替_公費Clicking.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "M_利用者情報_被保険者証_医療"

#End Region

#Region " 自画面表示時イニシャライズ "

    ''' <summary>
    ''' Full reset for the currently selected user. It clears the data, deselects the list, rebuilds
    ''' the list from the database, shows the controls with the validity-period group hidden, sets
    ''' button and panel states and refreshes the user panel and common list. It runs after save,
    ''' delete, clear, and whenever the common list switches to another user.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        Call MyBase.InvokeClearData()

        クライアントForm.lst被保険者証.ListIndex = -1
        ' With an empty Selected利用者Key the input controls are disabled, so nothing can be entered
        ' until a user is chosen.
        Call InvokeEnabledControls(mData.ItemList, CBool(mFirstCare_共通情報.Selected利用者Key <> ""))

        ' The user key fills {0} of the filter, and InvokeMakeList keeps both in mFindStr and
        ' mKey1. The order argument is not what sorts the list, because InvokeMakeList builds its
        ' own order from the aliased period columns.
        Call InvokeMakeList("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key, "", "", "", "[有効期間_開始] Desc, [有効期間_終了] Desc")

        ' After showing all controls, the validity-period group is hidden again. Its dates are
        ' filled only from 資格取得年月日 and 有効期限 through the two Changed handlers.
        Call 初期処理前_コントロール全表示()
        クライアントForm.grp有効期間.Visible = False

        ' False here, while a row click passes True in クライアントForm_My保険証リストClick, so the start
        ' state differs from a loaded record.
        Call 初期状態_コントロール全有効化(False)
        ' The new button is enabled only when a user is selected.
        Call SetForm新規ボタン(mFirstCare_共通情報.Selected利用者Key <> "")

        クライアントForm.lst被保険者証.Parent.Enabled = (クライアントForm.lst被保険者証.List.Count > 0)

        クライアントForm.btn切替_被保.Enabled = True
        クライアントForm.btn切替_公費.Enabled = True

        クライアントForm.txt記号_番号.ImeMode = Windows.Forms.ImeMode.Off

        ' The panel and common list are refreshed before FK_利用者 is set on mData in the next step.
        Call bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)
        Call Notifyカテゴリ別共通リスト_Refresh()

        ' The duplicate checks in IsDataOK and bc保存時に二重登録の可否確認 read FK_利用者 to exclude the current
        ' user, and m_請求再計算_医療 reads it to pick whose billing to recalculate.
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
    End Sub

#End Region

#Region " 継承元のメソッドを上書き "

    ''' <summary>
    ''' Always True, so the base new-record flow offers to copy the current record.
    ''' </summary>
    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Copying is offered in the new-record dialog only while a list row is selected (ListIndex 0
    ''' or more).
    ''' </summary>
    Public Overrides ReadOnly Property Is新規作成時のダイアログで複写を有効にする() As Boolean
        Get
            Return (クライアントForm.lst被保険者証.ListIndex >= 0)
        End Get
    End Property

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    ''' <summary>
    ''' Checks mData before save and returns False at the first failing rule, after a message and
    ''' usually after focusing the field. The order is: required fields; the reduction rules; a
    ''' confirmation for a duplicate insurer and symbol pair; date order; insurer-number length,
    ''' prefix and prefecture digits per insurance type; and finally the ceiling on the benefit
    ''' ratio. isNew is not consulted.
    ''' </summary>
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        With mData
            '「保険種類：」
            If (.保険種類 = "") Then
                MsgBox("保険種類を選択してください。")
                Return False
            End If
            '「本人／家族：」
            If (.本人_家族 = "") Then
                MsgBox("本人／家族を選択してください。")
                Return False
            End If
            '「保険者番号：」
            If (.保険者番号 = "") Then
                MsgBox("保険者番号を入力してください。")
                クライアントForm.txt保険者番号.Focus()
                Return False
            End If
            '「保険者名：」
            If (.保険者名 = "") Then
                MsgBox("保険者名を入力してください。")
                クライアントForm.txt保険者名.Focus()
                Return False
            End If
            '「記号・番号：」
            If (.記号_番号 = "") Then
                MsgBox("記号・番号を入力してください。")
                クライアントForm.txt記号_番号.Focus()
                Return False
            End If
            '「資格取得年月日：」
            If (mAdo.isNullDate(.資格取得年月日)) Then
                MsgBox("資格取得年月日を入力してください。")
                クライアントForm.date資格取得年月日.Focus()
                Return False
            End If
            '「給付割合：」
            If (.給付割合 = 0) Then
                MsgBox("給付割合を入力してください。")
                クライアントForm.txt給付割合.Focus()
                Return False
            End If
            '「減免_有無」以下は、ラジオボタンを選択し忘れても、タグから割り当てるものがある。
            If (.減免_有無 = "") Then
                Dim strタグ As String = ""
                ' In VB string comparison a Tag of Nothing converts to a string equal to "", so a
                ' missing Tag is treated like an empty one.
                If ("" <> CStr(クライアントForm.rdo減免なし.Tag)) Then
                    'タグが設定されていれば、タグから減免_有無に設定する。
                    strタグ = CStr(クライアントForm.rdo減免なし.Tag)
                    If (0 < InStrRev(strタグ, ",")) Then
                        strタグ = Mid(strタグ, InStrRev(strタグ, ",") + 1)
                    End If
                End If
                .減免_有無 = strタグ
            End If

            '「減免_有無：」
            '「  減免金額or割合：」
            '「  割or円：」
            If (.減免_有無 = "減額") Then
                '減額の場合だけ、下記をチェックする。
                If (.減免_金額or割合 = 0) OrElse (.減免_金額or割合 = Integer.MinValue) Then
                    MsgBox("減免される割合若しくは金額を入力してください。")
                    クライアントForm.txt減免金額割合.Focus()
                    Return False
                End If
                If (.減免_割or円 = "") Then
                    MsgBox("減免の単位(割、円)を選択してください。")
                    Return False
                End If
                ' With the unit 割, amounts above 10 are rejected; with 円 any nonzero amount
                ' passes. For example, 割 with 12 fails, while 円 with 12 passes.
                If (.減免_割or円 = "割") AndAlso (10 < .減免_金額or割合) Then
                    MsgBox("正しい減免割合を入力、もしくは減免の単位(割、円)を確認してください。")
                    クライアントForm.txt減免金額割合.Focus()
                    Return False
                End If
                If (.減免_免除or猶予 = "") Then
                    MsgBox("減免の種類(免除、支払猶予)を選択してください。")
                    Return False
                End If
            End If

            '「同一の記号・番号を持つ利用者が存在します。それでも登録しますか？」
            Dim obj_ADO As cAdo = fc.AdoObj_Seq
            obj_ADO.GetRs_SelectAll(DB_TBL_NAME _
                    , _
                    String.Format("[FK_利用者] <> '{0}' And [保険者番号] = '{1}' And [記号_番号] = '{2}'" _
                                , Replace(mData.FK_利用者, "'", "''"), Replace(mData.保険者番号, "'", "''"), Replace(mData.記号_番号, "'", "''")) _
                    , "")
            Do Until (obj_ADO.EOF)
                Dim obj利用者 As cCashRiyosya = mCashManager.Get利用者情報(obj_ADO.GetString("FK_利用者"))
                If (obj利用者.PK_Key <> "") Then
                    If (MsgBox("同一の記号・番号を持つ利用者が存在します。それでも登録しますか？[" & obj利用者.simei & "さん]" _
                            , MsgBoxStyle.YesNo) = MsgBoxResult.No) Then
                        クライアントForm.txt記号_番号.Focus()
                        Return False
                    End If
                    Exit Do
                End If
                obj_ADO.MoveNext()
            Loop

            '「資格取得年月日が有効期限より未来の日付」
            If (Not mAdo.isNullDate(.有効期限)) _
            AndAlso (.資格取得年月日 > .有効期限) Then
                MsgBox("[資格取得年月日]が[有効期限]よりも未来の日付を指定しています。")
                クライアントForm.date有効期限.Focus()
                Return False
            End If

            '「保険者番号は所定の桁数で入力」
            If (.保険者番号.Length <> クライアントForm.txt保険者番号.MaxLength) Then
                MsgBox("[保険者番号]は" & クライアントForm.txt保険者番号.MaxLength & "桁で入力してください。")
                クライアントForm.txt保険者番号.Focus()
                Return False
            Else
                ' Prefix rules by type: 社保 must not start with 39 or 67, 後期 must start with 39,
                ' and 退職者 must start with 67. 国保 gets no prefix check.
                Select Case .保険種類
                    Case "社保"
                        If ("39" = Mid(.保険者番号, 1, 2)) Then
                            MsgBox("[保険者番号]を確認してください。" & vbCrLf & _
                                   "保険者番号の法別 39 は後期高齢者医療制度です。")
                            クライアントForm.txt保険者番号.Focus()
                            Return False
                        End If
                        If ("67" = Mid(.保険者番号, 1, 2)) Then
                            MsgBox("[保険者番号]を確認してください。" & vbCrLf & _
                                   "保険者番号の法別 67 は退職者医療です。")
                            クライアントForm.txt保険者番号.Focus()
                            Return False
                        End If
                    Case "後期"
                        If ("39" <> Mid(.保険者番号, 1, 2)) Then
                            MsgBox("[保険者番号]を正しく入力してください。" & vbCrLf & _
                                   "後期高齢者医療制度の保険者番号は 39 で始まります。")
                            クライアントForm.txt保険者番号.Focus()
                            Return False
                        End If
                    Case "退職者"
                        If ("67" <> Mid(.保険者番号, 1, 2)) Then
                            MsgBox("[保険者番号]を正しく入力してください。" & vbCrLf & _
                                   "退職者医療の保険者番号は 67 で始まります。")
                            クライアントForm.txt保険者番号.Focus()
                            Return False
                        End If
                End Select

                ' The prefecture digits are the first two for 国保 and digits 3–4 otherwise. For
                ' example, 国保 "140102" gives "14" and 後期 "39140102" also gives "14".
                Dim 都道府県番号 As String = ""
                Dim 桁数見出し As String = ""
                If ("国保" = .保険種類) Then
                    都道府県番号 = Mid(.保険者番号, 1, 2)
                    桁数見出し = "1,2桁目"
                Else '国保以外
                    都道府県番号 = Mid(.保険者番号, 3, 2)
                    桁数見出し = "3,4桁目"
                End If
                ' The digit check comes first so that CInt below is never given non-numeric text.
                If (fc.s文字関係.Is全部数字(都道府県番号) = False) Then
                    MsgBox("[保険者番号]の " & 桁数見出し & " は都道府県番号です。" & vbCrLf & _
                           "数字を入力してください。")
                    クライアントForm.txt保険者番号.Focus()
                    Return False
                End If
                ' Only 01 through 47 pass; "00" and "48" are both rejected.
                If (1 > CInt(都道府県番号)) OrElse (CInt(都道府県番号) > 47) Then
                    MsgBox("[保険者番号]の " & 桁数見出し & " を正しく入力してください。" & vbCrLf & _
                           "都道府県番号 " & 都道府県番号 & " は不正です。")
                    クライアントForm.txt保険者番号.Focus()
                    Return False
                End If
            End If

            '「給付割合は10以内の値を入力してください。」
            If (.給付割合 > 10) Then
                MsgBox("[給付割合]は10以内の値を入力してください。")
                クライアントForm.txt給付割合.Focus()
                Return False
            End If
        End With

        Return True
    End Function

#End Region

#Region "＜郵便番号からの住所検索＞"

    ''' <summary>
    ''' Fills prefecture, city and area from a postal-code search. It returns early while a record
    ''' is being copied to the screen, so a loaded address is not overwritten by a search fired
    ''' during that copy.
    ''' </summary>
    Private Sub クライアントForm_SearchedMyYubin(sender As MyYubin, addr As MyYubin.Yubin_Address)
        If (IsData2Screen処理中) Then
            Return
        End If
        With クライアントForm
            .hist都道府県._Myデータ取得または設定 = addr.PrefectureKanji
            .hist市区町村._Myデータ取得または設定 = addr.CityKanji
            .txt住所１.Text = addr.AreaKanji
        End With
    End Sub

#End Region

#Region "＜カテゴリ別実績リスト＞"

    ''' <summary>
    ''' The common category list follows the form's visibility: normal display while the form is
    ''' visible, hidden otherwise.
    ''' </summary>
    Private Sub クライアントForm_最小化(sender As Object, e As EventArgs)
        If (クライアントForm Is Nothing) Then
            Return
        End If
        If (クライアントForm.Visible) Then
            Call カテゴリ別共通リスト_通常表示()
        Else
            Call カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' Runs before the selected row changes. The base Clicking runs with mIs画面切替え直前 set, so bc保存成功
    ''' does not reset the screen partway through the switch. After a successful save with a row
    ''' selected, mData is copied into the matching mViewList entry and that row's text is rebuilt,
    ''' keeping the list in step without a full reload.
    ''' </summary>
    Private Sub クライアントForm_My保険証リストClicking(sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
        With クライアントForm
            mIs画面切替え直前 = True
            MyBase.カテゴリ別共通リスト_Clicking(isCancel)
            mIs画面切替え直前 = False
            If (mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功) Then
                If (.lst被保険者証.ListIndex >= 0) Then
                    ' The row index is valid for mViewList because List2MySelectList adds rows in
                    ' array order.
                    cデータ_利用者_医療保険_被保.CopyTo(mData, mViewList(.lst被保険者証.ListIndex))
                    .lst被保険者証.List(.lst被保険者証.ListIndex) = Me.editLine(mData)
                End If
            End If
            .lst被保険者証.Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Loads the clicked card by its 更新キー, taken from the row's 内部キー, copies it to the screen and
    ''' enables the controls. It then sets the two reduction panels from the 減免あり radio, matching
    ''' what クライアントForm_grp負担金額減免Click does on a manual click.
    ''' </summary>
    Private Sub クライアントForm_My保険証リストClick(Index As Integer, ByRef obj As cComboData)
        If (IsData2Screen処理中) Then
            Return
        End If
        With クライアントForm
            'このサブ処理でデータが無くなってしまっても、再取得が必要
            Me.InvokeLoadData("[更新キー] = '{0}'", obj.内部キー)
            Me.InvokeData2Screen()
            Call 初期状態_コントロール全有効化(True)

            If (.rdo減免あり.Checked) Then
                .pnl負担金減免_免除or支払猶予.Enabled = True
                .pnl負担金減免_割合or金額.Enabled = True
            Else
                .pnl負担金減免_免除or支払猶予.Enabled = False
                .pnl負担金減免_割合or金額.Enabled = False
            End If
        End With
    End Sub

#End Region


    ''' <summary>
    ''' After data is copied into a new record, the list is deselected and all five dates are
    ''' cleared. The copy keeps insurer and numbers but needs new dates, and IsDataOK then requires
    ''' 資格取得年月日 again.
    ''' </summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()
        With クライアントForm
            .lst被保険者証.ListIndex = -1
            .date有効期間_開始._My日付 = Nothing
            .date有効期間_終了._My日付 = Nothing
            .date資格取得年月日._My日付 = Nothing
            .date交付年月日._My日付 = Nothing
            .date有効期限._My日付 = Nothing
        End With
    End Sub

    ''' <summary>
    ''' The insurance-type radios are wired to both Click and CheckedChanged, so
    ''' クライアントForm_grp保険種類Click can run more than once per change; its settings and prefix rewrite
    ''' give the same result when repeated. debug情報設定 is also attached to CheckedChanged.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler クライアントForm.lst被保険者証._MyListClicking, AddressOf クライアントForm_My保険証リストClicking
        AddHandler クライアントForm.lst被保険者証._MyListClick, AddressOf クライアントForm_My保険証リストClick
        AddHandler クライアントForm.zip住所.Searched, AddressOf クライアントForm_SearchedMyYubin
        AddHandler クライアントForm.rdo社保.Click, AddressOf クライアントForm_grp保険種類Click
        AddHandler クライアントForm.rdo国保.Click, AddressOf クライアントForm_grp保険種類Click
        AddHandler クライアントForm.rdo後期.Click, AddressOf クライアントForm_grp保険種類Click
        AddHandler クライアントForm.rdo退職者.Click, AddressOf クライアントForm_grp保険種類Click
        AddHandler クライアントForm.rdo社保.CheckedChanged, AddressOf クライアントForm_grp保険種類Click
        AddHandler クライアントForm.rdo国保.CheckedChanged, AddressOf クライアントForm_grp保険種類Click
        AddHandler クライアントForm.rdo後期.CheckedChanged, AddressOf クライアントForm_grp保険種類Click
        AddHandler クライアントForm.rdo退職者.CheckedChanged, AddressOf クライアントForm_grp保険種類Click
        AddHandler クライアントForm.rdo本人.Click, AddressOf クライアントForm_grp本人_家族Click
        AddHandler クライアントForm.rdo家族.Click, AddressOf クライアントForm_grp本人_家族Click
        AddHandler クライアントForm.rdo６歳.Click, AddressOf クライアントForm_grp本人_家族Click
        AddHandler クライアントForm.rdo高齢一.Click, AddressOf クライアントForm_grp本人_家族Click
        AddHandler クライアントForm.rdo高齢７.Click, AddressOf クライアントForm_grp本人_家族Click
        AddHandler クライアントForm.rdo減免なし.Click, AddressOf クライアントForm_grp負担金額減免Click
        AddHandler クライアントForm.rdo減免あり.Click, AddressOf クライアントForm_grp負担金額減免Click
        AddHandler クライアントForm.date資格取得年月日._MyTextChanged, AddressOf クライアントForm_資格取得年月日Changed
        AddHandler クライアントForm.date有効期限._MyTextChanged, AddressOf クライアントForm_有効期限Changed
        AddHandler クライアントForm.btn切替_被保._MyClick, AddressOf btn切替_被保Click
        AddHandler クライアントForm.btn切替_公費._MyClick, AddressOf btn切替_公費Click
        AddHandler クライアントForm.btn切替_被保._MyClicking, AddressOf btn切替_被保Clicking
        AddHandler クライアントForm.btn切替_公費._MyClicking, AddressOf btn切替_公費Clicking
        AddHandler クライアントForm.rdo社保.CheckedChanged, AddressOf debug情報設定
        AddHandler クライアントForm.rdo国保.CheckedChanged, AddressOf debug情報設定
        AddHandler クライアントForm.rdo後期.CheckedChanged, AddressOf debug情報設定
        AddHandler クライアントForm.rdo退職者.CheckedChanged, AddressOf debug情報設定
        AddHandler クライアントForm.txt給付割合.Click, AddressOf クライアントForm_txt給付割合_Click
    End Sub

    '■ここからカスタマイズしてください■

#Region " クエリーメソッド "

    '@@@    override InvokeMakeList, InvokeLoadData

    Private mFindStr As String = "[FK_利用者] = '{0}'"
    ''' <summary>
    ''' The filter keys from the last InvokeMakeList or InvokeLoadData call; a blank argument keeps
    ''' the previous value.
    ''' </summary>
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = "Order By [有効期間_開始] desc, [有効期間_終了] desc"

    'List作成用
    Private mData As cデータ_利用者_医療保険_被保

    ''' <summary>
    ''' The records behind the list rows; element i is the record shown in row i.
    ''' </summary>
    Private mViewList() As cデータ_利用者_医療保険_被保
    ''' <summary>
    ''' True only while a base Clicking call runs; bc保存成功 reads it to skip the screen reset during a
    ''' switch.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False
    ''' <summary>
    ''' The last user key handled by カテゴリ別共通リスト_Click, so clicking the same user again does not
    ''' reset the screen.
    ''' </summary>
    Private mOld_PK_Riyosya As String = ""

    ''' <summary>
    ''' MySelectList用の一覧を作成する。
    ''' </summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Each non-empty argument overwrites the stored filter part; empty ones keep what was
        ' stored before.
        If (findStr <> "") Then mFindStr = findStr
        If (key1 <> "") Then mKey1 = key1
        If (key2 <> "") Then mKey2 = key2
        If (key3 <> "") Then mKey3 = key3
        If (key4 <> "") Then mKey4 = key4
        If (orderStr <> "") Then mOrderStr = orderStr

        'ViewListのＩＤフィールドには主キーを格納する
        Dim sqlOPT As String = ""
        Dim fields As String = ""
        Dim selectFld As String = ""

        ' The period columns are selected again under these aliases, and the list is ordered by
        ' the aliases: newest start first, then newest end.
        Const 別名_開始 As String = "ソート用_有効期間_開始"
        Const 別名_終了 As String = "ソート用_有効期間_終了"

        selectFld = ""
        selectFld = "[有効期間_開始] As [" & 別名_開始 & "], " & _
            " [有効期間_終了] As [" & 別名_終了 & "]"
        orderStr = "[" & 別名_開始 & "] Desc, [" & 別名_終了 & "] Desc"

        ' mFindStr is filled from the stored keys, for example "[FK_利用者] = '{0}'" with key1 "U1"
        ' becomes "[FK_利用者] = 'U1'", and the result replaces mViewList.
        mViewList = cデータ_基本.MakeList(Of cデータ_利用者_医療保険_被保)(mData.SQL_TblName, String.Format(mFindStr, mKey1, mKey2, mKey3, mKey4), orderStr, selectFld)

        'MySelectListのセット
        Call List2MySelectList()
    End Sub

    ''' <summary>
    ''' Builds one list row. The record's 更新キー is passed to the row constructor, and the click
    ''' handler later reads obj.内部キー to load the record by 更新キー. Each field is added with a fixed
    ''' number as the last _MyAddItem argument; the period label uses 2.
    ''' </summary>
    Private Function editLine(data As cデータ_利用者_医療保険_被保) As cComboData
        Dim term As Integer = 305
        Dim teikyo As Integer = 410
        Dim hokenja As Integer = 492
        Dim ryoyohi As Integer = 567
        Dim kaigo As Integer = 727

        Dim label As String = ""
        Dim line As cComboData = Nothing

        With data
            line = New cComboData("", .更新キー)
            Dim kaisi As String = fc.d日付関係.和暦YMD(.有効期間_開始, False)
            Dim syuryo As String = fc.d日付関係.和暦YMD(.有効期間_終了, False)
            ' An empty end date is shown as blank, so an open-ended card reads "start ～ ".
            If mAdo.isNullDate(.有効期間_終了) Then syuryo = ""
            Dim iro As Color = System.Drawing.Color.Black
            label = "   " & kaisi & " ～ " & syuryo
            line._MyAddItem(label, True, iro, 2)
            line._MyAddItem(.保険種類, True, iro, term)
            ' A stored "高齢" is shown as "高齢一".
            If "高齢" = .本人_家族 Then
                line._MyAddItem("高齢一", True, iro, teikyo)
            Else
                line._MyAddItem(.本人_家族, True, iro, teikyo)
            End If
            line._MyAddItem(.保険者番号, True, iro, hokenja)
            ' Only the first 10 characters of the insurer name are shown.
            line._MyAddItem(Mid(.保険者名, 1, 10), True, iro, ryoyohi)
            line._MyAddItem(.記号_番号, True, iro, kaigo)
        End With


        Return line
    End Function

    ''' <summary>
    ''' Clears the list, then adds one row per mViewList element in order, so row index equals array
    ''' index; an empty array leaves the list empty.
    ''' </summary>
    Private Sub List2MySelectList()
        Dim label As String = ""

        With クライアントForm.lst被保険者証
            .ListClear()
            For intI As Integer = 0 To mViewList.Length - 1
                .ListAdd(editLine(mViewList(intI)))
            Next
            .Refresh()
        End With
    End Sub

    '■ここからカスタマイズしてください■

    ''' <summary>
    ''' 入力チェックはしない（しているが、その処理は入れていない）。
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Same remember-unless-blank rule as InvokeMakeList.
        If (findStr <> "") Then mFindStr = findStr
        If (key1 <> "") Then mKey1 = key1
        If (key2 <> "") Then mKey2 = key2
        If (key3 <> "") Then mKey3 = key3
        If (key4 <> "") Then mKey4 = key4
        If (orderStr <> "") Then mOrderStr = orderStr

        'LoadData時の実体
        With mData
            ' Loads one record into mData, using the passed key arguments to fill the filter.
            .LoadData("", String.Format(mFindStr, key1, key2, key3, key4), "")
            If (mAdo.isNullDate(.有効期間_開始) = True) Then
                .有効期間_開始 = .有効期間_開始 '#4892 で追加。この行を追加したきっかけは忘れてしまった。
            End If
            If (mAdo.isNullDate(.有効期間_終了) = True) Then
                .有効期間_終了 = .有効期間_終了 '#4892 で追加。この行を追加したきっかけは忘れてしまった。
            End If
        End With
    End Sub

#End Region

#Region "左上利用者パネル"

    ''' <summary>
    ''' Fetches the user from the cache and fills the top-left user panel on the form.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(PK_Key As String)
        Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)

        With クライアントForm
            Call m利用者パネル情報.Set利用者パネル情報(.My利用者パネル1, 利用者, Nothing)
        End With
    End Sub

#End Region


#Region " オーバーライド "
    ''' <summary>
    ''' After a successful save, the screen is reset unless a switch is in progress (mIs画面切替え直前), in
    ''' which case the switching code carries on without a reset.
    ''' </summary>
    Public Overrides Sub bc保存成功()
        With mData
            If (mIs画面切替え直前) Then
            Else
                クライアントForm_Myプログラム開始()
            End If
        End With
    End Sub
    ''' <summary>
    ''' Before save, searches for any other user's card with the same insurer number and
    ''' symbol/number. If one is found, message 3340 is shown with the name of the first match, and
    ''' No cancels. Unlike the loop in IsDataOK, this looks only at the first row, whether or not
    ''' its user is cached.
    ''' </summary>
    Public Overrides Function bc保存時に二重登録の可否確認() As Boolean
        Dim obj_ADO As cAdo

        With mData
            obj_ADO = fc.AdoObj_Seq
            obj_ADO.GetRs(String.Format("select * From {0} {1} ([FK_利用者] <> '{2}' And [保険者番号] = '{3}' And [記号_番号] = '{4}')" _
                    , DB_TBL_NAME, mAdo.AdoMakeSqlWhere("", False) _
                    , Replace(.FK_利用者, "'", "''"), Replace(.保険者番号, "'", "''"), Replace(.記号_番号, "'", "''")))
            If (obj_ADO.EOF = False) Then
                If (PropMsg.Show("3340", MsgBoxStyle.YesNo, mCashManager.Get利用者情報(obj_ADO.GetString("FK_利用者")).simei) = MsgBoxResult.No) Then
                    Return False
                End If
            End If
        End With

        Return True
    End Function
    ''' <summary>
    ''' After the base copies the screen into mData, symbol/number is converted to narrow
    ''' characters, so "ＡＢ１２" is stored as "AB12" and both duplicate searches compare the same form.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If (MyBase.InvokeScreen2Data() = False) Then Return False

        mData.記号_番号 = StrConv(mData.記号_番号, VbStrConv.Narrow)

        Return True
    End Function

    ''' <summary>
    ''' On a successful save: recalculate billing for the user, reload the cache, refresh the user
    ''' list, then reset the screen. On failure nothing else runs and False is returned.
    ''' </summary>
    Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
        If (MyBase.InvokeSaveData(isNew) = True) Then
            m_請求再計算_医療()

            Call mCashManager.ReloadCashData(False)

            m利用者リスト.RefreshRiyosyaList()

            Call クライアントForm_Myプログラム開始()

            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Delete reloads the cache and the user list before the billing recalculation, the reverse of
    ''' the order used in InvokeSaveData.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean
        If (MyBase.InvokeDeleteData() = True) Then
            Call mCashManager.ReloadCashData(False)
            m利用者リスト.RefreshRiyosyaList()
            Call m_請求再計算_医療()
            Call クライアントForm_Myプログラム開始()

            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' If a cache update is running, this polls every 100 ms while pumping events. It gives up
    ''' after the 21st wait (about 2.1 s) and recalculates anyway, so the recalculation always runs.
    ''' </summary>
    Private Sub m_請求再計算_医療()
        If (RunNew_タブボタン_タブシート.Isキャッシュ更新中) Then
            '#3626 で追加
            Dim cnt As Integer = 0
            Do
                If (Not RunNew_タブボタン_タブシート.Isキャッシュ更新中) Then Exit Do
                fc._Sleep(100)
                fc._DoEvents()
                cnt += 1
                If (20 < cnt) Then
                    Exit Do
                End If
            Loop
        End If

        Call m_変更後の請求再計算処理_医療(mData.FK_利用者, Nothing, Nothing, False)
    End Sub

    ''' <summary>
    ''' The base call clears mData for a new record. If symbol/number is still empty (nothing was
    ''' copied), the address is prefilled from the cached user when that user exists, and 減免なし is
    ''' selected when no reduction value is set.
    ''' </summary>
    Public Overrides Sub Click_新規ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.Click_新規ボタン(sender, e)

        '上記のコードによって、mDataはクリアされる。

        If ("" = mData.記号_番号) Then
            'mDataの情報で判断するよりも、キャッシュから取得するほうがいい。
            With クライアントForm
                Dim obj As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
                If ("" <> obj.PK_Key) Then
                    .zip住所.TextBox1.Text = obj.yubinNo
                    .hist都道府県._Myデータ取得または設定 = obj.JusyoKen
                    .hist市区町村._Myデータ取得または設定 = obj.JusyoSiku
                    .txt住所１.Text = obj.JusyoSonota1
                    .txt住所2.Text = obj.JusyoSonota2
                End If
            End With
        End If
        If ("" = mData.減免_有無) Then
            クライアントForm.rdo減免なし.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Clearing the data is done as the full screen reset.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean
        クライアントForm_Myプログラム開始()
    End Function

#End Region

#Region " カテゴリ別共通リスト "

    ''' <summary>
    ''' The base refresh redraws from the cache, then the notify call updates the common list.
    ''' </summary>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        'キャッシュ再表示
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Call Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>
    ''' ソート順を保持したまま再描画する場合は、bcカテゴリ別共通リスト_Refresh を使うこと。
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        ' The flag wraps the base Clicking so that a save triggered by it does not reset the
        ' screen in bc保存成功.
        Me.mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        Me.mIs画面切替え直前 = False
    End Sub

    ''' <summary>
    ''' An empty key is ignored, and the screen is reset only when the user actually changes.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Riyosya As String)
        If (PK_Riyosya = "") Then Exit Sub

        If (mOld_PK_Riyosya <> PK_Riyosya) Then
            mOld_PK_Riyosya = PK_Riyosya

            'mCashManagerのデータを使用する。
            クライアントForm_Myプログラム開始()
        End If
    End Sub

    ''' <summary>
    ''' This screen always shows the user list in the common list area.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示

        Return en.XXリスト表示.利用者情報リスト

    End Function

#End Region

#Region " ユーザー定義 "

    ''' <summary>
    ''' Sets the insurer-number length and which family radios are allowed for the chosen type. For
    ''' 後期 the number is forced to start with "39" and for 退職者 with "67", and a stored 本人_家族 value
    ''' that the new type does not allow is cleared from mData.
    ''' </summary>
    Private Sub クライアントForm_grp保険種類Click( _
            ByVal sender As System.Object, ByVal e As System.EventArgs)

        With クライアントForm
            '社保の保険者番号は 8桁、国保は 6桁である。
            If (.rdo社保.Checked = True) Then
                '保険種類・社保
                .txt保険者番号.MaxLength = 8
                .rdo本人.Enabled = True
                .rdo家族.Enabled = True
                .rdo６歳.Enabled = True
                .rdo高齢一.Enabled = True
                .rdo高齢７.Enabled = True
            ElseIf (.rdo国保.Checked = True) Then
                '保険種類・国保
                .txt保険者番号.MaxLength = 6
                .rdo本人.Enabled = True
                .rdo家族.Enabled = True
                .rdo６歳.Enabled = True
                .rdo高齢一.Enabled = True
                .rdo高齢７.Enabled = True

            ElseIf (.rdo後期.Checked = True) Then
                '保険種類・後期
                .txt保険者番号.MaxLength = 8
                ' Mid from position 3 drops the first two characters, so "12345678" becomes
                ' "39345678" and an empty box becomes "39".
                .txt保険者番号.Text = "39" & Mid(.txt保険者番号.Text, 3)
                .rdo本人.Enabled = False
                .rdo本人.Checked = False
                .rdo家族.Enabled = False
                .rdo家族.Checked = False
                .rdo６歳.Enabled = False
                .rdo６歳.Checked = False
                .rdo高齢一.Enabled = True
                .rdo高齢７.Enabled = True
                '本人／家族がOLDでセットされているか確認する。
                Select Case mData.本人_家族
                    ' These three values are not allowed for 後期, so any of them already stored is
                    ' cleared.
                    Case "本人", "家族", "６歳"
                        mData.本人_家族 = ""
                End Select

            ElseIf (.rdo退職者.Checked = True) Then
                '保険種類・退職者
                .txt保険者番号.MaxLength = 8
                .txt保険者番号.Text = "67" & Mid(.txt保険者番号.Text, 3)
                .rdo本人.Enabled = True
                .rdo家族.Enabled = True
                .rdo６歳.Enabled = True
                .rdo高齢一.Enabled = False
                .rdo高齢一.Checked = False
                .rdo高齢７.Enabled = False
                .rdo高齢７.Checked = False
                '本人／家族がOLDでセットされているか確認する。
                Select Case mData.本人_家族
                    ' "高齢" is the stored form of 高齢一 (see editLine); both elderly values are
                    ' cleared for 退職者.
                    Case "高齢", "高齢７"
                        mData.本人_家族 = ""
                    Case Else
                        '退職者には、高齢７、高齢一以外に、本人、家族、６歳もある。
                End Select
            End If
        End With
    End Sub

    ''' <summary>
    ''' #3495 で追加
    ''' </summary>
    Private Sub クライアントForm_txt給付割合_Click(sender As Object, e As EventArgs)
        ' When the ratio box is clicked while no family radio is checked and the box is empty, the
        ' user is prompted and focus moves to the family group. Either a checked radio or existing
        ' text suppresses the prompt.
        With クライアントForm
            Dim 未チェック As Integer = 0
            If (.rdo本人.Checked = True) Then
            ElseIf (.rdo家族.Checked = True) Then
            ElseIf (.rdo６歳.Checked = True) Then
            ElseIf (.rdo高齢一.Checked = True) Then
            ElseIf (.rdo高齢７.Checked = True) Then
            Else
                未チェック = 1
            End If
            If ((0 <> 未チェック) AndAlso _
                 (String.IsNullOrEmpty(.txt給付割合.Text) = True) _
             ) Then
                MsgBox("「本人／家族」を先に選択してください。")
                .grp本人_家族.Focus()
            End If
        End With
    End Sub
    ''' <summary>
    ''' Default ratios per family radio: 本人 7, 家族 7, ６歳 8, 高齢一 9, 高齢７ 7. Each call acts only if its
    ''' radio is checked, so at most one default is applied.
    ''' </summary>
    Private Sub クライアントForm_grp本人_家族Click( _
            ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim strInit_本人 As String = "7"
        Dim strInit_家族 As String = "7"
        Dim strInit_６歳 As String = "8"
        Dim strInit_Hight1 As String = "9"
        Dim strInit_Hight7 As String = "7"
        With クライアントForm
            '#4327 で追加
            Call check本人家族_給付割合_初期値(.txt給付割合 _
                    , .rdo本人, strInit_本人)
            Call check本人家族_給付割合_初期値(.txt給付割合 _
                    , .rdo家族, strInit_家族)
            Call check本人家族_給付割合_初期値(.txt給付割合 _
                    , .rdo６歳, strInit_６歳)
            Call check本人家族_給付割合_初期値(.txt給付割合 _
                    , .rdo高齢一, strInit_Hight1)
            Call check本人家族_給付割合_初期値(.txt給付割合 _
                    , .rdo高齢７, strInit_Hight7)
        End With
    End Sub
    ''' <summary>
    ''' Only for the checked radio: an empty box, or one that already holds the default, is set
    ''' silently. Any other value triggers a Yes/No prompt. For example, with "8" entered and 本人
    ''' selected, the prompt offers 7, and No keeps 8.
    ''' </summary>
    Private Sub check本人家族_給付割合_初期値(txtbox As TextBox, rdo As RadioButton _
            , arg初期値 As String)
        If (rdo.Checked) Then
            If (False = String.IsNullOrEmpty(txtbox.Text)) _
                AndAlso (txtbox.Text <> arg初期値) Then
                If (MsgBox("給付割合が既に入力されています。" & vbCrLf _
                                & String.Format("給付割合「{0}」で上書きしますか？", arg初期値) _
                                , MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then
                    txtbox.Text = arg初期値
                End If
            Else
                txtbox.Text = arg初期値
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the qualification date into the hidden validity start, which the list uses for its
    ''' label and sort order.
    ''' </summary>
    Private Sub クライアントForm_資格取得年月日Changed( _
            ByVal sender As System.Object, ByVal e As System.EventArgs)
        クライアントForm.date有効期間_開始._My日付 = クライアントForm.date資格取得年月日._My日付
        クライアントForm.date有効期間_開始.Refresh()
    End Sub
    ''' <summary>
    ''' Copies the expiry date into the hidden validity end, shown as the second date in the list
    ''' label.
    ''' </summary>
    Private Sub クライアントForm_有効期限Changed( _
            ByVal sender As System.Object, ByVal e As System.EventArgs)
        クライアントForm.date有効期間_終了._My日付 = クライアントForm.date有効期限._My日付
        クライアントForm.date有効期間_終了.Refresh()
    End Sub

    ''' <summary>
    ''' Dispatches Run to sub-page 1 of the current major and minor numbers.
    ''' </summary>
    Private Sub btn切替_公費Click(sender As Object, e As EventArgs)
        Call Run.DispatchPage(Run.MajorNo, Run.MinorNo, 1, False)
    End Sub
    ''' <summary>
    ''' Runs before the 公費 button switches pages. In debug mode, with Shift or Ctrl held and a
    ''' computer name that contains the given text, it first appends sample rows to several tables.
    ''' It then cancels if the button is already selected. Otherwise it flags the move to another
    ''' screen and runs the common-list Clicking, clearing the flag again if that cancels.
    ''' </summary>
    Private Sub btn切替_公費Clicking(sender As MyButton, ByRef isCancel As Boolean)
        If (fc._IsDebug) Then
            '国民健康保険の前処理。
            If (My.Computer.Keyboard.ShiftKeyDown = True) Then
                If (0 < InStr(fc.nネットワーク関係.コンピュータ名, _
                        UCase("DEVHOST"))) Then
                    '##################################################
                    '１、//開発用 07/03:お客様環境にないテーブルが端末にあるのは、どの時点でポンコツになったのか。
                    Dim PK_Riyousya_KokuHoken As String = ""
                    Dim Syu_Name As String = ""
                    Dim Syu_Unit As String = ""
                    Dim adoSeq As cAdo = fc.AdoObj_Upd
                    ' The user lock is taken for the card inserts, released, and taken again for
                    ' the billing inserts, and it is released at the end of each pass.
                    adoSeq = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
                    ' For each city entry, the user whose surname equals the insurer name is
                    ' found, and one 国保 card is appended for that user.
                    For Each 政令指定都市 In c医療_請求_利用者情報.c医療_政令指定都市.pArr政令指定都市リスト
                        For Each obj As cAdo In New SelectAll("M_利用者_個人", "", "", adoSeq)
                            PK_Riyousya_KokuHoken = obj.GetString("PK_利用者")
                            Syu_Name = obj.GetString("姓")
                            If (政令指定都市.pStr名称_保険者 = Syu_Name) Then
                                Exit For
                            End If
                        Next

                        ' Exit For after Update, so exactly one row is appended per city entry.
                        For Each obj As cAdo In New SelectAppend(DB_TBL_NAME, adoSeq)
                            obj.Append()
                            obj.SetString("FK_利用者", PK_Riyousya_KokuHoken)
                            obj.SetString("保険者名", 政令指定都市.pStr名称_保険者)
                            obj.SetString("保険者番号", 政令指定都市.pStr番号_保険者)
                            obj.SetString("保険種類", "国保")
                            obj.SetString("本人_家族", "本人")
                            obj.SetString("記号_番号", 政令指定都市.pStr番号_政令指定都市)

                            obj.SetDate("資格取得年月日", fc.d日付関係.月初(fc.d日付関係.当日))
                            obj.SetInt("給付割合", 7)
                            obj.SetString("減免_有無", "減免なし")
                            obj.SetDate("交付年月日", fc.d日付関係.月初(fc.d日付関係.当日))
                            obj.SetDate("有効期間_開始", fc.d日付関係.月初(fc.d日付関係.当日))
                            obj.SetDate("有効期間_終了", fc.d日付関係.月末(fc.d日付関係.当日))
                            ' The key joins user key, insurer number, city number, and the start
                            ' and end of the current month.
                            obj.SetString("PK_被保険者証_医療", String.Format("{0}_{1}_{2}_{3}_{4}", PK_Riyousya_KokuHoken, _
                                    政令指定都市.pStr番号_保険者, _
                                    政令指定都市.pStr番号_政令指定都市, _
                                    fc.d日付関係.西暦YMD(fc.d日付関係.月初(fc.d日付関係.当日)), _
                                    fc.d日付関係.西暦YMD(fc.d日付関係.月末(fc.d日付関係.当日))))
                            obj.Update()
                            Exit For
                        Next
                    Next
                    Call mLock.UnLockDB(adoSeq, "", Nothing)
                    adoSeq = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
                    For Each 政令指定都市 In c医療_請求_利用者情報.c医療_政令指定都市.pArr政令指定都市リスト
                        For Each obj As cAdo In New SelectAll("M_利用者_個人", "", "", adoSeq)
                            PK_Riyousya_KokuHoken = obj.GetString("PK_利用者")
                            Syu_Name = obj.GetString("姓")
                            Syu_Unit = obj.GetString("名")
                            If (政令指定都市.pStr名称_保険者 = Syu_Name) Then
                                Exit For
                            End If
                        Next

                        ' One confirmed monthly billing row per city entry, with instruction dates
                        ' from the start of this month to the end of the month a year later.
                        For Each obj As cAdo In New SelectAppend(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), adoSeq)
                            obj.Append()
                            obj.SetString("FK_利用者", PK_Riyousya_KokuHoken)
                            obj.SetString("氏名", Syu_Name & " " & Syu_Unit)
                            obj.SetInt("対象年月", fc.d日付関係.西暦YM_Int(fc.d日付関係.当日))

                            '個人情報
                            obj.SetString("心身の状態", "debug")
                            obj.SetString("基準告示第２の１に規定する疾病等の有無", "debug")
                            obj.SetString("主たる傷病名１", "debug")
                            obj.SetDate("指示期間_開始", fc.d日付関係.月初(fc.d日付関係.当日))
                            obj.SetDate("指示期間_終了", fc.d日付関係.月末(fc.d日付関係.翌年または前年(fc.d日付関係.当日, 1)))
                            obj.SetString("主治医の属する医療機関の名称", "debug")
                            obj.SetString("主治医の氏名", "debug")
                            obj.SetDate("訪問開始年月日", fc.d日付関係.月初(fc.d日付関係.当日))
                            obj.SetString("FK_メイン", String.Format("{0}_{1}_{2}", PK_Riyousya_KokuHoken, CStr(fc.d日付関係.西暦YM_Int(fc.d日付関係.月初(fc.d日付関係.当日))), "0"))
                            obj.SetString("状態", "確定")
                            obj.Update()
                            Exit For
                        Next

                        ' One monthly service row per city entry, dated today, with the same
                        ' FK_メイン as the billing row.
                        For Each obj As cAdo In New SelectAppend(c医療_月間DB_データ._TBL名(en.プランまたは実績.実績), adoSeq)
                            obj.Append()
                            obj.SetString("FK_利用者", PK_Riyousya_KokuHoken)
                            obj.SetString("氏名", Syu_Name & " " & Syu_Unit)
                            obj.SetDate("サービス開始日時", fc.d日付関係.当日)
                            obj.SetDate("サービス終了日時", fc.d日付関係.当日)
                            obj.SetString("療養費区分", "1.療養費Ⅰ")
                            obj.SetString("資格者区分", "正")
                            obj.SetString("訪問看護管理療養費", "1")
                            obj.SetString("FK_メイン", String.Format("{0}_{1}_{2}", PK_Riyousya_KokuHoken, CStr(fc.d日付関係.西暦YM_Int(fc.d日付関係.月初(fc.d日付関係.当日))), "0"))
                            obj.Update()
                            Exit For
                        Next
                    Next
                    Call mLock.UnLockDB(adoSeq, "", Nothing)
                    '##################################################
                End If
            End If

            ' The Ctrl variant matches users with surname "退職者" and given name equal to the
            ' insurer name, and writes 退職者 cards with "67" placed in front of the insurer number.
            If (My.Computer.Keyboard.CtrlKeyDown = True) Then
                If (0 < InStr(fc.nネットワーク関係.コンピュータ名, _
                        UCase("DEVHOST"))) Then
                    '##################################################
                    '２、//開発用 07/03:お客様環境にないテーブルが端末にあるのは、どの時点でポンコツになったのか。
                    Dim PK_Riyousya_KokuHoken As String = ""
                    Dim Syu_Name As String = ""
                    Dim Syu_Unit As String = ""
                    Dim adoSeq As cAdo = fc.AdoObj_Upd
                    adoSeq = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
                    For Each 政令指定都市 In c医療_請求_利用者情報.c医療_政令指定都市.pArr政令指定都市リスト
                        For Each obj As cAdo In New SelectAll("M_利用者_個人", "", "", adoSeq)
                            PK_Riyousya_KokuHoken = obj.GetString("PK_利用者")
                            Syu_Name = obj.GetString("姓")
                            Syu_Unit = obj.GetString("名")
                            If ("退職者" = Syu_Name AndAlso _
                                    政令指定都市.pStr名称_保険者 = Syu_Unit) Then
                                Exit For
                            End If
                        Next

                        For Each obj As cAdo In New SelectAppend(DB_TBL_NAME, adoSeq)
                            obj.Append()
                            obj.SetString("FK_利用者", PK_Riyousya_KokuHoken)
                            obj.SetString("保険者名", 政令指定都市.pStr名称_保険者)
                            obj.SetString("保険者番号", "67" & 政令指定都市.pStr番号_保険者)
                            obj.SetString("保険種類", "退職者")
                            obj.SetString("本人_家族", "本人")
                            obj.SetString("記号_番号", 政令指定都市.pStr番号_政令指定都市)

                            obj.SetDate("資格取得年月日", fc.d日付関係.月初(fc.d日付関係.当日))
                            obj.SetInt("給付割合", 7)
                            obj.SetString("減免_有無", "減免なし")
                            obj.SetDate("交付年月日", fc.d日付関係.月初(fc.d日付関係.当日))
                            obj.SetDate("有効期間_開始", fc.d日付関係.月初(fc.d日付関係.当日))
                            obj.SetDate("有効期間_終了", fc.d日付関係.月末(fc.d日付関係.当日))
                            obj.SetString("PK_被保険者証_医療", String.Format("{0}_{1}_{2}_{3}_{4}", PK_Riyousya_KokuHoken, _
                                    政令指定都市.pStr番号_保険者, _
                                    政令指定都市.pStr番号_政令指定都市, _
                                    fc.d日付関係.西暦YMD(fc.d日付関係.月初(fc.d日付関係.当日)), _
                                    fc.d日付関係.西暦YMD(fc.d日付関係.月末(fc.d日付関係.当日))))
                            obj.Update()
                            Exit For
                        Next
                    Next
                    Call mLock.UnLockDB(adoSeq, "", Nothing)
                    adoSeq = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
                    For Each 政令指定都市 In c医療_請求_利用者情報.c医療_政令指定都市.pArr政令指定都市リスト
                        For Each obj As cAdo In New SelectAll("M_利用者_個人", "", "", adoSeq)
                            PK_Riyousya_KokuHoken = obj.GetString("PK_利用者")
                            Syu_Name = obj.GetString("姓")
                            Syu_Unit = obj.GetString("名")
                            If ("退職者" = Syu_Name AndAlso _
                                    政令指定都市.pStr名称_保険者 = Syu_Unit) Then
                                Exit For
                            End If
                        Next

                        For Each obj As cAdo In New SelectAppend(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), adoSeq)
                            obj.Append()
                            obj.SetString("FK_利用者", PK_Riyousya_KokuHoken)
                            obj.SetString("氏名", Syu_Name & " " & Syu_Unit)
                            obj.SetInt("対象年月", fc.d日付関係.西暦YM_Int(fc.d日付関係.当日))

                            '個人情報
                            obj.SetString("心身の状態", "debug")
                            obj.SetString("基準告示第２の１に規定する疾病等の有無", "debug")
                            obj.SetString("主たる傷病名１", "debug")
                            obj.SetDate("指示期間_開始", fc.d日付関係.月初(fc.d日付関係.当日))
                            obj.SetDate("指示期間_終了", fc.d日付関係.月末(fc.d日付関係.翌年または前年(fc.d日付関係.当日, 1)))
                            obj.SetString("主治医の属する医療機関の名称", "debug")
                            obj.SetString("主治医の氏名", "debug")
                            obj.SetDate("訪問開始年月日", fc.d日付関係.月初(fc.d日付関係.当日))
                            obj.SetString("FK_メイン", String.Format("{0}_{1}_{2}", PK_Riyousya_KokuHoken, CStr(fc.d日付関係.西暦YM_Int(fc.d日付関係.月初(fc.d日付関係.当日))), "0"))
                            obj.SetString("状態", "確定")
                            obj.Update()
                            Exit For
                        Next

                        For Each obj As cAdo In New SelectAppend(c医療_月間DB_データ._TBL名(en.プランまたは実績.実績), adoSeq)
                            obj.Append()
                            obj.SetString("FK_利用者", PK_Riyousya_KokuHoken)
                            obj.SetString("氏名", Syu_Name & " " & Syu_Unit)
                            obj.SetDate("サービス開始日時", fc.d日付関係.当日)
                            obj.SetDate("サービス終了日時", fc.d日付関係.当日)
                            obj.SetString("療養費区分", "1.療養費Ⅰ")
                            obj.SetString("資格者区分", "正")
                            obj.SetString("訪問看護管理療養費", "1")
                            obj.SetString("FK_メイン", String.Format("{0}_{1}_{2}", PK_Riyousya_KokuHoken, CStr(fc.d日付関係.西暦YM_Int(fc.d日付関係.月初(fc.d日付関係.当日))), "0"))
                            obj.Update()
                            Exit For
                        Next
                    Next
                    Call mLock.UnLockDB(adoSeq, "", Nothing)
                    '##################################################
                End If
            End If
        End If

        ' Clicking the already-selected button is cancelled, so it does nothing.
        If (sender._MyIs選択状態) Then
            isCancel = True
            Exit Sub
        End If

        ' The flag stays set only if the switch goes ahead.
        Is他の画面へ移ろうとしているとき = True

        Call カテゴリ別共通リスト_Clicking(isCancel)
        If (isCancel) Then
            Is他の画面へ移ろうとしているとき = False
        End If
    End Sub

    Private Sub btn切替_被保Click(sender As Object, e As EventArgs)
        With クライアントForm
        End With
    End Sub
    Private Sub btn切替_被保Clicking(sender As Object, ByRef isCancel As Boolean)
        With クライアントForm
        End With
    End Sub

#End Region

#Region " NEW ユーザー定義 "

    ''' <summary>
    ''' Handles the two reduction radios. 減免あり enables both panels and unchecks unit and type so
    ''' they must be chosen again, which IsDataOK then enforces. 減免なし clears the amount box and
    ''' radios, disables both panels and resets the three mData fields, with Integer.MinValue as the
    ''' empty amount that IsDataOK recognises.
    ''' </summary>
    Private Sub クライアントForm_grp負担金額減免Click( _
            ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only RadioButton senders are handled; any other sender returns at once.
        If Not (TypeOf (sender) Is RadioButton) Then Exit Sub

        Dim rdo As RadioButton = DirectCast(sender, RadioButton)
        With クライアントForm
            If (rdo.Equals(.rdo減免あり)) Then
                If (.rdo減免あり.Checked = True) Then
                    '負担金額減免あり
                    .pnl負担金減免_割合or金額.Enabled = True
                    .rdo減免_割.Checked = False
                    .rdo減免_円.Checked = False
                    .pnl負担金減免_免除or支払猶予.Enabled = True
                    .rdo減免_免除.Checked = False
                    .rdo減免_支払猶予.Checked = False
                End If
            ElseIf (rdo.Equals(.rdo減免なし)) Then
                If (.rdo減免なし.Checked = True) Then
                    '負担金額減免なし
                    .txt減免金額割合.Text = ""
                    .rdo減免_割.Checked = False
                    .rdo減免_円.Checked = False
                    .pnl負担金減免_割合or金額.Enabled = False
                    .rdo減免_免除.Checked = False
                    .rdo減免_支払猶予.Checked = False
                    .pnl負担金減免_免除or支払猶予.Enabled = False
                    mData.減免_割or円 = ""
                    mData.減免_金額or割合 = Integer.MinValue
                    mData.減免_免除or猶予 = ""
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' When debug mode is on and Shift is held while an insurance-type radio becomes checked, the
    ''' form is filled with sample values that pass IsDataOK's length and prefix rules for that
    ''' type. It then checks a family radio and calls its handler so the default ratio is filled.
    ''' </summary>
    Private Sub debug情報設定( _
            ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (My.Computer.Keyboard.ShiftKeyDown = True) Then
            With クライアントForm
                If (fc._IsDebug) Then
                    If (sender.Equals(.rdo社保)) Then
                        If (.rdo社保.Checked = True) Then
                            .txt保険者番号.Text = "01234567"
                            .txt保険者名.Text = "デバッグ " & fc.nネットワーク関係.コンピュータ名
                            ' The symbol/number ends with the current time with colons removed, so
                            ' each fill gets a different value and is less likely to hit the
                            ' duplicate check.
                            .txt記号_番号.Text = "社保-" & Replace(fc.d日付関係.時間HMS(fc.d日付関係.当日, False), ":", "")
                            .date資格取得年月日._My日付 = fc.d日付関係.月初(fc.d日付関係.当日)
                            .date有効期限._My日付 = Nothing
                            .rdo本人.Checked = True
                            Call クライアントForm_grp本人_家族Click(.rdo本人, e)
                        End If
                    ElseIf (sender.Equals(.rdo国保)) Then
                        If (.rdo国保.Checked = True) Then
                            .txt保険者番号.Text = "140102"
                            .txt保険者名.Text = "デバッグ " & fc.nネットワーク関係.コンピュータ名
                            .txt記号_番号.Text = "国保-" & Replace(fc.d日付関係.時間HMS(fc.d日付関係.当日, False), ":", "")
                            .date資格取得年月日._My日付 = fc.d日付関係.月初(fc.d日付関係.当日)
                            ' The expiry is the end of the month 23 months after today, which
                            ' keeps it later than the qualification date set just above.
                            .date有効期限._My日付 = fc.d日付関係.月末(fc.d日付関係.翌月または前月(fc.d日付関係.当日, 23))
                            .rdo本人.Checked = True
                            Call クライアントForm_grp本人_家族Click(.rdo本人, e)
                        End If
                    ElseIf (sender.Equals(.rdo後期)) Then
                        If (.rdo後期.Checked = True) Then
                            ' "39" plus six digits gives the eight-digit 後期 form required by
                            ' IsDataOK.
                            .txt保険者番号.Text = "39" & "140102"
                            .txt保険者名.Text = "デバッグ " & fc.nネットワーク関係.コンピュータ名
                            .txt記号_番号.Text = "後期-" & Replace(fc.d日付関係.時間HMS(fc.d日付関係.当日, False), ":", "")
                            .date資格取得年月日._My日付 = fc.d日付関係.月初(fc.d日付関係.当日)
                            .date有効期限._My日付 = fc.d日付関係.月末(fc.d日付関係.翌月または前月(fc.d日付関係.当日, 23))
                            .rdo高齢一.Checked = True
                            Call クライアントForm_grp本人_家族Click(.rdo高齢一, e)
                        End If
                    ElseIf (sender.Equals(.rdo退職者)) Then
                        If (.rdo退職者.Checked = True) Then
                            .txt保険者番号.Text = "67" & "140102"
                            .txt保険者名.Text = "デバッグ " & fc.nネットワーク関係.コンピュータ名
                            .txt記号_番号.Text = "後期-" & Replace(fc.d日付関係.時間HMS(fc.d日付関係.当日, False), ":", "")
                            .date資格取得年月日._My日付 = fc.d日付関係.月初(fc.d日付関係.当日)
                            .date有効期限._My日付 = fc.d日付関係.月末(fc.d日付関係.翌月または前月(fc.d日付関係.当日, 23))
                            .rdo本人.Checked = True
                            Call クライアントForm_grp本人_家族Click(.rdo本人, e)
                        End If
                    End If
                End If
            End With
        End If
    End Sub

#End Region

End Class
