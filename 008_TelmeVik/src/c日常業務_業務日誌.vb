' Drives a staff work-log screen that switches among three modes kept in mBrivariaModule.m日誌作成モード:
' 0 browses a selected staff member's logs read-only, 1 writes the logged-in user's log for a
' target date, and 2 edits templates whose rows seed new logs. Each mode button sets that shared
' state, rearranges panels and calls クライアントForm_Myプログラム開始, which re-enables controls and then
' turns buttons off per mode. InvokeMakeList builds the selection list from the mode and target
' date, InvokeData2Screen and InvokeScreen2Data move rows between mData and the row panel, and
' saving renumbers an entry whose creation date differs from its target date. Changing the target
' date or the selected staff member re-runs the start sequence unless a first-change flag
' suppresses it.
Option Explicit On

Imports FcReports

Public Class c日常業務_業務日誌
    Inherits Abstract画面_基本_計画書関連

    ''' <summary>
    ''' The form is created in the constructor and published to Run there, so the base class and Run
    ''' share this one instance.
    ''' </summary>
    Private WithEvents クライアントForm As f日常業務_日誌

    Public Const DB_TBL_NAME As String = "T_日常業務_業務日誌_基本"

    Public Sub New()
        クライアントForm = New f日常業務_日誌()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        AddHandler_Sub()
        ' mData is bound to the base class's control list and to DB_TBL_NAME, so loads and saves
        ' for this screen go through that table.
        mData = New cデータ_日常業務_日誌_基本(MyBase.CreateControlList(), DB_TBL_NAME)
        ' Captured once here; the create and template modes later reset Selected職員Key to this
        ' user's code, so they always act on the logged-in user.
        m現在選択ユーザデータ = mCashManager.Get職員情報(PropRes.LoginUserId)
        With クライアントForm
            AddHandler .btn日誌参照._MyClick, AddressOf btn日誌参照Click
            ' A lambda is used because btn日誌入力Click has an extra optional parameter; leaving New時
            ' at False makes a click re-run the start sequence.
            AddHandler .btn日誌作成._MyClick, Sub(o, e) btn日誌入力Click(o, e)
            AddHandler .btnひな型作成._MyClick, AddressOf btnひな型作成Click
            ' All three mode buttons share one Clicking check, so a switch can be cancelled before
            ' any mode state changes.
            AddHandler .btn日誌参照._MyClicking, AddressOf btn作成モードClicking
            AddHandler .btn日誌作成._MyClicking, AddressOf btn作成モードClicking
            AddHandler .btnひな型作成._MyClicking, AddressOf btn作成モードClicking
            AddHandler .btn上移動.Click, AddressOf クライアントForm_btn上移動Click
            AddHandler .btn下移動.Click, AddressOf クライアントForm_btn下移動Click
            ' Both positions are read from the designer layout before any mode moves the panels;
            ' the status panel is later placed at one of them.
            m対象日上段位置 = .pnl作成状況.Location
            m対象日下段位置 = .Pnl作成日.Location
            AddHandler .Date対象年月日._MyTextChanged, AddressOf クライアントForm_Data対象日Changed
        End With
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb作成状況
        End Get
    End Property

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Dim isOk As Boolean = True
        Dim err行 As String
        Dim 行No As Integer
        Dim 行データ As cデータ_日常業務_日誌_詳細
        With mData
            If mIs日誌_ひな型作成モード Then
                If .ひな型名 = "" Then
                    PropMsg.Show("6201", MsgBoxStyle.OkOnly, "ひな型名称")
                    クライアントForm.txtひな形名称.Focus()
                    isOk = False
                End If

                err行 = ""
                If isOk Then
                    行No = 0
                    For Each 行データ In .詳細_日常業務_日誌行データ
                        行No = 行No + 1
                        If 行データ.項目 = "" Then
                            err行 = err行 & CStr(行No) & "行目　"
                            If 行No Mod 5 = 0 Then err行 &= vbCrLf
                        End If
                    Next
                End If

                If err行 <> "" Then
                    MsgBox("「ひな型作成」では「項目」は必須入力です。" & vbCrLf & "以下の行で「項目」が未入力です。" & vbCrLf & vbCrLf & err行)
                    isOk = False
                End If
            End If
        End With
        Return isOk
    End Function

    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()

        bcShow利用者パネル(mFirstCare_共通情報.Selected職員Key)

        ' Everything is re-enabled first, and the mode switch below then disables buttons, so it
        ' must run after this call.
        MyBase.初期状態_コントロール全有効化(True, m無視するコントロール)
        クライアントForm.txtひな形名称.Enabled = True
        クライアントForm.MyHistoryCombo1.Enabled = True
        クライアントForm.MyHistoryCombo2.Enabled = True
        クライアントForm.MyHistoryCombo3.Enabled = True

        ' With an empty selection list there is nothing to print or delete.
        If 画面_DataSelectList.Items.Count = 0 Then
            mBtn印刷.Enabled = False
            mBtn削除.Enabled = False
        End If

        ' Mode 0 (reference) blocks new and delete, mode 2 (template) blocks print, and mode 1
        ' records the loaded 作成番号 so a save can keep it.
        Select Case mBrivariaModule.m日誌作成モード
            Case 0
                mBtn新規.Enabled = False
                mBtn削除.Enabled = False
            Case 2
                mBtn印刷.Enabled = False
            Case 1
                m変更前作成番号 = mData.作成番号
                ' The creation date becomes editable only when a date is already set;
                ' Date.MinValue means none is set.
                If クライアントForm.Date作成日._My日付.Date = Date.MinValue Then
                Else
                    クライアントForm.Pnl作成日.Enabled = True
                    クライアントForm.Date作成日.Enabled = True
                End If
        End Select
    End Sub

    Public Overrides Sub InvokeDataSelectListChanged_Load前()
        クライアントForm.My日常業務_日誌_パネル1.選択行 = Nothing
    End Sub

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        m印刷処理クラス = New c印刷_日常業務_業務日誌(クライアントForm, mData)
    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    ''' <summary>
    ''' Upper slot is where the status panel sits in create mode; the lower slot is used by the
    ''' reference and template modes.
    ''' </summary>
    Private m対象日上段位置 As System.Drawing.Point
    Private m対象日下段位置 As System.Drawing.Point

    Private mData As cデータ_日常業務_日誌_基本
    Private m現在選択ユーザデータ As cデータ_ログイン
    ''' <summary>
    ''' Staff key remembered when leaving reference mode, and restored by btn日誌参照Click so browsing
    ''' resumes on the same staff member.
    ''' </summary>
    Private m日誌参照時Selected職員Key As String
    Private m印刷処理クラス As c印刷_日常業務_業務日誌

#Region " 本クラス専用のコントロールIsValueChanged判定の初回Load時の処理"

    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub


#End Region

    Private IsPrint As Boolean

    ''' <summary>
    ''' IsPrint is True only while the base print runs and is cleared afterwards.
    ''' </summary>
    Public Overloads Overrides Function InvokePrintData() As Boolean
        IsPrint = True
        Dim ret As Boolean = MyBase.InvokePrintData()
        IsPrint = False
        Return ret
    End Function

    Public Overloads Overrides Function InvokeClearData() As Boolean
        ' Rows live in the custom row panel, so they are cleared here before the base clears the
        ' bound controls.
        With クライアントForm
            .My日常業務_日誌_パネル1.行ClearData()
        End With
        Return MyBase.InvokeClearData()
    End Function

    Public Overloads Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
        With クライアントForm
            .btn印刷.Enabled = isEnabled
        End With
    End Sub

    ''' <summary>
    ''' Shared list of all of the selected staff member's entries, rebuilt on each InvokeMakeList.
    ''' </summary>
    Public Shared 共有_日誌LoadData() As cデータ_基本


    Private Old_Selected職員Key As String

    Private p閲覧許可MsgFlg As Boolean


    ''' <summary>
    ''' Incoming filter and order arguments are replaced by mode-specific ones. Templates are the
    ''' rows with a null staff code, newest template number first; logs are filtered by selected
    ''' staff and target date, newest 作成番号 first. Single quotes in the key are doubled for the SQL
    ''' string.
    ''' </summary>
    Public Overloads Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")

        If mIs日誌_ひな型作成モード Then
            findStr = "[職員コード] is null"
            orderStr = "[ひな型番号] desc"
        Else

            Dim where閲覧モード As String = ""

            findStr = String.Format("[職員コード] = '{0}' And [年月日] = '{1}' {2}", Replace(mFirstCare_共通情報.Selected職員Key, "'", "''"), クライアントForm.Date対象年月日._My日付, where閲覧モード)
            orderStr = "[作成番号] desc"
        End If

        MyBase.mViewList = cデータ_基本.MakeList(Of cデータ_日常業務_日誌_基本)(DB_TBL_NAME, findStr, orderStr, "")

        共有_日誌LoadData = cデータ_基本.MakeList(Of cデータ_日常業務_日誌_基本)(DB_TBL_NAME, String.Format("[職員コード] = '{0}'", Replace(mFirstCare_共通情報.Selected職員Key, "'", "''"), クライアントForm.Date対象年月日._My日付), orderStr, "")

        ' The base call runs with empty arguments and works from the mViewList set above.
        MyBase.InvokeMakeList()
    End Sub


    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim data As cデータ_日常業務_日誌_基本 = CType(d, cデータ_日常業務_日誌_基本)

        If mIs日誌_ひな型作成モード Then
            Return New cComboData("No." & Format(mAdo.Null2Int(data.ひな型番号), "0#") & "　" & data.ひな型名, data.更新キー)
        Else
            Return New cComboData("No." & Format(mAdo.Null2Int(data.作成番号), "0#") & "　" & data.ひな型名, data.更新キー)
        End If
    End Function

    ''' <summary>
    ''' New logs copy the chosen template's name, number and three approval headings, then take the
    ''' target date, the staff name as surname, space, given name, and the staff code. Templates are
    ''' not seeded this way.
    ''' </summary>
    Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As Date, ByVal NewK1Data As cデータ_計画書_計画書1, ByVal NewService As String, ByVal Newひな型 As cデータ_日常業務_日誌_基本)

        If mIs日誌_ひな型作成モード Then Exit Sub

        mData.ひな型名 = Newひな型.ひな型名
        mData.ひな型番号 = Newひな型.ひな型番号

        mData.認証欄名1 = Newひな型.認証欄名1
        mData.認証欄名2 = Newひな型.認証欄名2
        mData.認証欄名3 = Newひな型.認証欄名3

        mData.年月日 = クライアントForm.Date対象年月日._My日付
        mData.姓名 = mCashManager.Get職員情報(mFirstCare_共通情報.Selected職員Key).Sei & " " & mCashManager.Get職員情報(mFirstCare_共通情報.Selected職員Key).Mei
        mData.職員コード = mFirstCare_共通情報.Selected職員Key

        ' Marks the new entry as changed so it is treated as needing a save.
        IsUpdate = True
    End Sub

    Public Overrides Sub 新規作成のデータ複写後の処理()
        With クライアントForm
            ' Set before changing the date so the date-changed handler skips re-running the start
            ' sequence for this programmatic change.
            mIs初回日付変更 = True
            .cmb作成状況.SelectedIndex = -1
            .Date対象年月日._My日付 = NewDate

            ' Re-read from the control so mData holds the same date the control now shows.
            mData.年月日 = クライアントForm.Date対象年月日._My日付

            .Date作成日._My日付 = NewDate
            .Pnl作成日.Enabled = True
            .Date作成日.Enabled = True
        End With
    End Sub


    ''' <summary>
    ''' Same setup as after a copy, followed by the base new-entry handling.
    ''' </summary>
    Public Overrides Sub 新規作成時の処理()
        With クライアントForm
            mIs初回日付変更 = True
            .cmb作成状況.SelectedIndex = -1
            .Date対象年月日._My日付 = NewDate

            mData.年月日 = クライアントForm.Date対象年月日._My日付

            .Date作成日._My日付 = NewDate
            .Pnl作成日.Enabled = True
            .Date作成日.Enabled = True
        End With


        MyBase.新規作成時の処理()
    End Sub


    Public Overloads Overrides Sub InvokeLoadData(Optional ByVal findStr As String = "")

        MyBase.InvokeLoadData(findStr)

    End Sub


    ''' <summary>
    ''' In create mode, for a fresh entry that is not a copy, rows are rebuilt from the template
    ''' named by mData.ひな型番号: each pass grows the row array to i+1 and copies item and content, so
    ''' the array ends at the template's row count. With zero template rows the loop does not run
    ''' and the existing rows stay.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        Dim is初期値取得 As Boolean = False
        With クライアントForm
            Dim is日誌ひな形選択 As Boolean = False

            If mBrivariaModule.m日誌作成モード = 0 Then
                is日誌ひな形選択 = True
            End If

            Dim i As Integer
            If mBrivariaModule.m日誌作成モード = 1 Then
                If Is複写 = False Then

                    Dim ひな型データ As cデータ_日常業務_日誌_基本 = New cデータ_日常業務_日誌_基本()
                    '「職員日誌参照」を行っている場合、指定のLoad処理ではCash_ViewListから読まれてしまうため。
                    mIs日誌_ひな型作成モード = True
                    ひな型データ.LoadData("", String.Format("[ひな型番号] ='{0}'", mData.ひな型番号), "")
                    ' The flag is cleared right after the load so the rest of the screen keeps
                    ' create-mode behavior.
                    mIs日誌_ひな型作成モード = False

                    For i = 0 To ひな型データ.詳細_日常業務_日誌行データ.Length - 1
                        With mData
                            ReDim Preserve .詳細_日常業務_日誌行データ(i)
                        End With
                        mData.詳細_日常業務_日誌行データ(i) = New cデータ_日常業務_日誌_詳細()
                        mData.詳細_日常業務_日誌行データ(i).項目 = ひな型データ.詳細_日常業務_日誌行データ(i).項目
                        mData.詳細_日常業務_日誌行データ(i).内容 = ひな型データ.詳細_日常業務_日誌行データ(i).内容
                    Next
                    is初期値取得 = True
                End If
            End If

            .My日常業務_日誌_パネル1.行Data2Screen(mData.詳細_日常業務_日誌行データ, False)

            ' In reference mode every row control is made read-only, so another user's log cannot
            ' be edited.
            If mBrivariaModule.m日誌作成モード = 0 Then
                For Each ctl As System.Windows.Forms.Control In .My日常業務_日誌_パネル1.画面_Pnl追加行.Controls
                    Dim pnl As My日常業務_日誌_行 = TryCast(ctl, My日常業務_日誌_行)
                    If pnl IsNot Nothing Then
                        pnl._MyReadOnly = True
                    End If
                Next
            End If

            ' Template values are written into the row controls by position, so the r-th row
            ' control receives row r of mData; IsUpdate is then cleared so a freshly seeded entry
            ' is not counted as changed.
            If is初期値取得 = True And Is複写 = False Then
                Dim r As Integer
                r = 0
                For Each ctl As System.Windows.Forms.Control In .My日常業務_日誌_パネル1.画面_Pnl追加行.Controls
                    Dim pnl As My日常業務_日誌_行 = TryCast(ctl, My日常業務_日誌_行)
                    pnl.項目.ComboBox1.Text = mData.詳細_日常業務_日誌行データ(r).項目
                    pnl.内容._MyText = mData.詳細_日常業務_日誌行データ(r).内容
                    r = r + 1
                Next
                IsUpdate = False
            End If
        End With
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        ' Rows and deleted rows are collected only after the base copy succeeds.
        If MyBase.InvokeScreen2Data() = False Then Return False
        With クライアントForm

            Me.mData.詳細_日常業務_日誌行データ = クライアントForm.My日常業務_日誌_パネル1.行Screen2Data(Of cデータ_日常業務_日誌_詳細)()

            Me.mData.削除行データ = クライアントForm.My日常業務_日誌_パネル1.削除行データ
        End With
        Return True
    End Function


    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim isOk As Boolean = MyBase.InvokeSaveData(isNew)
        If isOk = False Then
            Exit Function
        End If

        Return isOk
    End Function

    Public Overrides Sub bcShow利用者パネル(ByVal Selected職員Key As String)
        Dim louser As cデータ_ログイン = mCashManager.Get職員情報(Selected職員Key)
        ' The "admin" account is shown with a fixed display name instead of its stored one.
        If louser.SyokuinCode = "admin" Then
            louser.Sei = "Admin"
            louser.Mei = "ユーザー"
        End If
        With クライアントForm
            Call m利用者パネル情報.Set利用者パネル情報_職員(louser, .lbl姓_かな, .lbl名_かな, .lbl姓, .lbl名, .lbl性別, .lbl年齢)

            If louser.Is権限_Admin Then
                .lblモード.Text = "【管理者】"
            Else
                ' An empty key means no staff member is selected yet, so the label prompts for
                ' one.
                If Selected職員Key = "" Then
                    .lblモード.Text = "職員情報リストから、職員を選択してください。"
                Else
                    .lblモード.Text = "【一般】"
                End If

            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns True after the warning in reference mode and False otherwise.
    ''' </summary>
    Public Overrides Function 新規ボタンClick時_判定() As Boolean
        If mBrivariaModule.m日誌作成モード = 0 Then
            MsgBox("「職員日誌参照」時は、編集できません。")
            Return True
        Else
            Return False
        End If

    End Function

    Public Overrides Sub Click_削除ボタン(sender As Object, e As System.EventArgs)
        If mBrivariaModule.m日誌作成モード = 0 Then
            MsgBox("「職員日誌参照」時は、削除できません。", MsgBoxStyle.OkOnly, Nothing)
        Else
            MyBase.Click_削除ボタン(sender, e)
        End If
    End Sub


    ''' <summary>
    ''' A key with no staff code does nothing. Choosing a different staff member resets the target
    ''' date to now, the selection index to 0 and restarts the screen; picking the same one again
    ''' skips that.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal 更新キー As String)

        Dim louser As cデータ_ログイン = mCashManager.Get職員情報(更新キー)
        If louser.SyokuinCode = "" Then
            Exit Sub
        End If
        mFirstCare_共通情報.Selected職員Key = louser.SyokuinCode
        If Old_Selected職員Key = mFirstCare_共通情報.Selected職員Key Then
        Else
            Old_Selected職員Key = mFirstCare_共通情報.Selected職員Key
            最新作成日Set()
            mSelIndex = 0
            クライアントForm_Myプログラム開始()
        End If

        With クライアントForm
            If mBrivariaModule.m日誌作成モード = 0 Then
                ' Re-applied after the restart so reference mode keeps new entries blocked.
                .btn新規.Enabled = False
            End If
        End With
    End Sub


    Private Sub 最新作成日Set()
        With クライアントForm.Date対象年月日
            ._My日付 = Now()

        End With
    End Sub


    Private Sub btn日誌参照Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If mBrivariaModule.m日誌閲覧モード = 1 Then
            If p閲覧許可MsgFlg = True Then
                ' Shown only while both the browse-mode setting is 1 and the flag is set; the flag
                ' is then cleared so the note appears once.
                MsgBox("「職員日誌参照」は「項目」が「行動予定」のもののみ、閲覧が許可されています。")
                p閲覧許可MsgFlg = False
            End If
        End If

        mIs職員参照モード = True
        mFirstCare_共通情報.Selected職員Key = m日誌参照時Selected職員Key
        mBrivariaModule.m日誌作成モード = 0
        mBrivariaModule.mIs日誌_ひな型作成モード = False
        With クライアントForm
            .My日常業務_日誌_パネル1.行ClearData()

            .btn日誌参照._MyIs選択状態 = True
            .btn日誌参照.Refresh()
            .btn日誌作成._MyIs選択状態 = False
            .btn日誌作成.Refresh()
            .btnひな型作成._MyIs選択状態 = False
            .btnひな型作成.Refresh()

            .gb作成ボックス.Text = "職員日誌参照"

            .Pnl対象日.Visible = True
            .Pnl行編集.Visible = False
            .Pnlひな型名称.Visible = False

            .Pnl作成日.Visible = False
            .pnl作成状況.Location = m対象日下段位置


            .Pnl作成日.Enabled = False
            .Date作成日.Enabled = False

            .gb認証欄名.Visible = False

            ' Reference and create modes share the same row panel geometry; template mode shifts
            ' it for the approval-heading box.
            .My日常業務_日誌_パネル1.Top = 180
            .My日常業務_日誌_パネル1._MyHeight = 460

            カテゴリ別共通リスト_通常表示()

            最新作成日Set()
            クライアントForm_Myプログラム開始()
            ' Disabled after the restart because the start sequence re-enables controls.
            .btn新規.Enabled = False
        End With
    End Sub

    Private Sub btn日誌入力Click(ByVal sender As Object, ByVal e As System.EventArgs, Optional ByVal New時 As Boolean = False)


        mIs職員参照モード = False

        ' Saved before switching to the logged-in user so reference mode can later restore the
        ' browsed staff member.
        m日誌参照時Selected職員Key = mFirstCare_共通情報.Selected職員Key

        mBrivariaModule.mIs日誌_ひな型作成モード = False
        mBrivariaModule.m日誌作成モード = 1

        With クライアントForm

            .My日常業務_日誌_パネル1.行ClearData()

            .btn日誌参照._MyIs選択状態 = False
            .btn日誌参照.Refresh()
            .btn日誌作成._MyIs選択状態 = True
            .btn日誌作成.Refresh()
            .btnひな型作成._MyIs選択状態 = False
            .btnひな型作成.Refresh()

            .gb作成ボックス.Text = "日誌作成"

            .Pnl対象日.Visible = True
            .Pnl行編集.Visible = False
            .Pnlひな型名称.Visible = False

            .Pnl作成日.Visible = True
            .pnl作成状況.Location = m対象日上段位置


            .Pnl作成日.Enabled = True
            .Date作成日.Enabled = True

            .gb認証欄名.Visible = False

            .My日常業務_日誌_パネル1.Top = 180
            .My日常業務_日誌_パネル1._MyHeight = 460

            カテゴリ別共通リスト_非表示()

            ' Setting the date fires the date-changed handler, which can itself restart the
            ' screen.
            .Date対象年月日._My日付 = Now
        End With

        mFirstCare_共通情報.Selected職員Key = m現在選択ユーザデータ.SyokuinCode

        If New時 = False Then
            クライアントForm_Myプログラム開始()
        End If

    End Sub

    Private Sub btnひな型作成Click(ByVal sender As Object, ByVal e As System.EventArgs)
        mIs職員参照モード = False

        m日誌参照時Selected職員Key = mFirstCare_共通情報.Selected職員Key
        mBrivariaModule.m日誌作成モード = 2
        mBrivariaModule.mIs日誌_ひな型作成モード = True

        With クライアントForm
            .My日常業務_日誌_パネル1.行ClearData()

            .btn日誌参照._MyIs選択状態 = False
            .btn日誌参照.Refresh()
            .btn日誌作成._MyIs選択状態 = False
            .btn日誌作成.Refresh()
            .btnひな型作成._MyIs選択状態 = True
            .btnひな型作成.Refresh()

            .gb作成ボックス.Text = "ひな型作成"

            .Pnl対象日.Visible = False
            .Pnl行編集.Visible = True
            .Pnlひな型名称.Visible = True
            .gb認証欄名.Visible = True
            .Pnl作成日.Visible = False
            .pnl作成状況.Location = m対象日下段位置

            ' The panel moves down and shrinks by the box height plus 5, e.g. a 60-high box gives
            ' Top 245 and height 395.
            .My日常業務_日誌_パネル1.Top = 180 + (.gb認証欄名.Height + 5)
            .My日常業務_日誌_パネル1._MyHeight = 460 - (.gb認証欄名.Height + 5)

            カテゴリ別共通リスト_非表示()
        End With

        mFirstCare_共通情報.Selected職員Key = m現在選択ユーザデータ.SyokuinCode
        クライアントForm_Myプログラム開始()
        クライアントForm.txtひな形名称.Enabled = True

        クライアントForm.btn印刷.Enabled = False
    End Sub

    ''' <summary>
    ''' The shared check can only set isCancel to True, never clear a cancel already set by another
    ''' handler.
    ''' </summary>
    Private Sub btn作成モードClicking(ByVal sender As Object, ByRef isCancel As Boolean)
        Dim cancel As Boolean = False

        カテゴリ別共通リスト_Clicking(cancel)
        If cancel Then
            isCancel = True
        End If
    End Sub

    Public Overrides Sub Invoke新規ボタンクリック後の処理()
        ' A copy is not deletable yet; a plain new entry is marked changed.
        If Is複写 Then
            クライアントForm.btn削除.Enabled = False
        Else
            IsUpdate = True
        End If
    End Sub

    Private Sub クライアントForm_Data対象日Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only a real change is handled. If the shared check cancels, the previous date is put
        ' back; otherwise it is stored and the screen restarts unless the change came from
        ' new-entry setup.
        If mOld_Date <> クライアントForm.Date対象年月日._My日付 Then
            Dim cancel As Boolean = False

            カテゴリ別共通リスト_Clicking(cancel)
            If cancel Then
                クライアントForm.Date対象年月日._My日付 = mOld_Date
            Else
                mOld_Date = クライアントForm.Date対象年月日._My日付

                If mIs初回日付変更 Then
                Else
                    クライアントForm_Myプログラム開始()
                End If

            End If


        End If
        ' Cleared on every call so only the first change after new-entry setup is skipped.
        mIs初回日付変更 = False


        ' Published to the shared field on every call, including unchanged or reverted dates.
        Shared対象日 = クライアントForm.Date対象年月日._My日付
    End Sub

    Private mOld_Date As Date

    Public Shared Shared対象日 As Date


#Region "Form Control Events"
    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)

        MyBase.クライアントForm_DataListSelected(sender, e)

        ' Recorded after each selection so a save that keeps the creation date can reuse this
        ' number.
        m変更前作成番号 = mData.作成番号
    End Sub

    Private mIs初回日付変更 As Boolean

    Private mIs職員参照モード As Boolean

    ''' <summary>
    ''' Creation date captured when saving; bc保存成功 moves the target date to it.
    ''' </summary>
    Dim m変更後作成日 As DateTime
    Dim m変更前作成番号 As Integer

    Public Overrides Sub bc保存成功()
        ' The staff key is saved before the base success handling and restored after it, so the
        ' selection is the same afterwards.
        Dim Selected職員Key As String = mFirstCare_共通情報.Selected職員Key

        クライアントForm.Date対象年月日._My日付 = m変更後作成日

        MyBase.bc保存成功()

        mFirstCare_共通情報.Selected職員Key = Selected職員Key
    End Sub

    ''' <summary>
    ''' Recomputes the staff member's latest log date under a staff-list lock and stores it in the
    ''' staff master row. If there are no logs, the stored value is the default Date because lo作成日
    ''' starts as Nothing.
    ''' </summary>
    Public Overrides Sub 利用者リスト更新()
        Dim lo作成日 As Date = Nothing
        Dim cAdo As cAdo
        cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        cAdo.GetRs(String.Format("Select Max([年月日]) As [最新作成日] From {0} {1} [職員コード] = '{2}'", DB_TBL_NAME, mAdo.AdoMakeSqlWhere("", False), Replace(mData.職員コード, "'", "''")))

        If cAdo.EOF = False Then
            lo作成日 = cAdo.GetDate("最新作成日")
        End If

        cAdo.GetRs_Update("M_登録情報_職員", String.Format("[職員コード] = '{0}'", Replace(mData.職員コード, "'", "''")))
        If cAdo.EOF = False Then
            cAdo.SetDate("業務日誌_最新作成日", lo作成日)
            cAdo.Update()
        End If

        ' Unlocking happens after both queries so the read and the update happen inside the same
        ' lock.
        mLock.UnLockDB(cAdo, "", Date.MinValue)

        ' The cache is refreshed so staff lists show the new latest date.
        m職員リスト.RenewCashAndSyokuinList(False)

    End Sub


    Private Sub クライアントForm_btn上移動Click(ByVal sender As Object, ByVal e As System.EventArgs)
        クライアントForm.My日常業務_日誌_パネル1.上下移動(sender, e, True)
    End Sub

    Private Sub クライアントForm_btn下移動Click(ByVal sender As Object, ByVal e As System.EventArgs)
        クライアントForm.My日常業務_日誌_パネル1.上下移動(sender, e, False)
    End Sub


    ''' <summary>
    ''' The tab button and staff list are shown only in reference mode; other modes show no list.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示

        If mIs職員参照モード Then
            Runサイドボタン.選択タブボタン().Visible = mIs職員参照モード
            Return en.XXリスト表示.職員情報リスト
        Else
            Runサイドボタン.選択タブボタン().Visible = mIs職員参照モード

            Return en.XXリスト表示.リスト表示なし
        End If

    End Function

    Public Overrides Sub Click_保存ボタン(sender As Object, e As System.EventArgs)
        m変更後作成日 = クライアントForm.Date作成日._My日付

        ' Moving an entry to another creation date takes the next 作成番号 for that staff member and
        ' date; keeping the date reuses the number recorded at selection or start.
        If クライアントForm.Date作成日._My日付 <> クライアントForm.Date対象年月日._My日付 Then
            mData.作成番号 = mBrivariaModule.Get最大_計画基準番号_改(fc.AdoObj_Seq, DB_TBL_NAME, "作成番号", False, String.Format("[職員コード] = '{0}' And [年月日] = '{1}'", Replace(mFirstCare_共通情報.Selected職員Key, "'", "''"), クライアントForm.Date作成日._My日付))
        Else
            mData.作成番号 = m変更前作成番号
        End If
        MyBase.Click_保存ボタン(sender, e)
    End Sub

#End Region

End Class
