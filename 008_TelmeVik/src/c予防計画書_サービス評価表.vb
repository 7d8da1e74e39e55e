' Runs the service evaluation sheet screen of the preventive care plan by overriding the base plan
' screen's load, display, input and save steps. The plan-date combo lists the selected user's
' basic-info records, newest plan number first, and the chosen record's key fills mFindKey. Loaded
' rows go to the evaluation panel, and edited rows come back together with the rows the panel has
' queued for deletion. The base class then saves them. A goal-copy button builds rows from the
' support plan table's goals, but only while the panel has no rows.
Option Strict On
Option Explicit On
Imports System.ComponentModel


Public Class c予防計画書_サービス評価表
    Inherits Abstract画面_基本_計画書関連
    Private WithEvents クライアントForm As f予防計画書_サービス評価表
    ''' <summary>
    ''' The same table name goes to both the context menu setup and the data class, so both work on
    ''' one table.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_サービス計画_予防_サービス評価表01_基本"

    ''' <summary>
    ''' PropData exposes this to the base class, and 詳細行データ and 削除行データ carry the row data and the
    ''' rows queued for deletion.
    ''' </summary>
    Private mData As cデータ_予防計画書_サービス評価表
    ''' <summary>
    ''' Create印刷処理クラスインスタンス fills this, and 印刷処理クラス exposes it.
    ''' </summary>
    Private m印刷処理クラス As c印刷_サービス計画_予防サービス計画

#Region "Form / Data / 印刷処理クラス 宣言"
#Region "Form"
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
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property


    Public Sub New()
        クライアントForm = New f予防計画書_サービス評価表
        ' The single-element array holds only the page button control.
        m無視するコントロール = New System.Windows.Forms.Control(0) {}
        m無視するコントロール(0) = クライアントForm.My予防_計画書PageButton1

        ' Handlers are wired before Run receives the form and it is marked loaded.
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        '各項目の内容をコントロールリストにセットする。
        Dim obj As List(Of cItemData) = MyBase.CreateControlList()
        ' The one control list is shared by the context menu and the data class, so both map the
        ' same items.
        SetContextMenu(DB_TBL_NAME, obj, "")

        'データクラス
        mData = New cデータ_予防計画書_サービス評価表(obj, DB_TBL_NAME)
        ' The {0} placeholder takes a plan key, matching the FK_計画_基準 column.
        mFindKey = "[FK_計画_基準] = '{0}'"
        ' The selected index is shared through m予防計画書SelectedIndex and written back in
        ' クライアントForm_DataListSelected, so the chosen plan carries between screens.
        mSelIndex = m予防計画書SelectedIndex
    End Sub

#End Region

#Region "データ"
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property
#End Region

#Region "印刷処理クラス"
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' Passes the user key, the plan list, the current combo index and the plan FK so the
        ' printer works on the displayed plan.
        m印刷処理クラス = New c印刷_サービス計画_予防サービス計画(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList, 画面_DataSelectList.SelectedIndex, mData, mData.FK_計画_基準)
    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    ''' <summary>
    ''' Five sheets are unchecked and disabled, so only the evaluation sheet can be printed from
    ''' this screen.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As Dlg印刷_サービス計画_予防サービス計画 = DirectCast(sender, Dlg印刷_サービス計画_予防サービス計画)
        frm.chk基本情報1.Checked = False
        frm.chk基本情報2.Checked = False
        frm.chk基本チェックリスト.Checked = False
        frm.chk週間計画表.Checked = False
        frm.chk支援計画表.Checked = False
        frm.chkサービス評価表.Checked = True

        frm.chk基本情報1.Enabled = False
        frm.chk基本情報2.Enabled = False
        frm.chk基本チェックリスト.Enabled = False
        frm.chk週間計画表.Enabled = False
        frm.chk支援計画表.Enabled = False
        frm.chkサービス評価表.Enabled = True
    End Sub

#End Region
#End Region

#Region "初期処理"

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        AddHandler クライアントForm.My予防_計画書PageButton1._MyButtonsClicking, AddressOf クライアントForm_計画書PageButtonsCliking
        ' Text changes anywhere in the evaluation panel go to the shared change handler.
        AddHandler クライアントForm.Myサービス評価表パネル1.TextChanged, AddressOf Event_値変更
        AddHandler クライアントForm.btn行追加.Click, AddressOf btn行追加Click
        AddHandler クライアントForm.btn行削除.Click, AddressOf btn行削除Click

        AddHandler クライアントForm.btn上移動.Click, AddressOf btn上移動Click
        AddHandler クライアントForm.btn下移動.Click, AddressOf btn下移動Click

        AddHandler クライアントForm.btn目標複写.Click, AddressOf クライアントForm_btn目標複写Click
    End Sub

#End Region

#Region "キャンセルボタンイベント(クライアントFormの要素ごとにデータセット処理を記述)"
    Public Overrides Sub InvokeDataSelectListChanged_Load前()
        With (クライアントForm)
            ' Clears the panel's selected row before another plan date loads, so no row from the
            ' previous record stays selected.
            .Myサービス評価表パネル1.選択行 = Nothing
        End With
    End Sub
#End Region
#Region "計画日をクリックした時のイベント(クライアントFormの要素ごとにデータセット処理を記述)"
    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        m予防計画書SelectedIndex = mSelIndex
    End Sub


#End Region
#Region "条件により処理の変わる画面遷移"
    Public Overrides Function InvokeClearData() As Boolean
        Dim result As Boolean = MyBase.InvokeClearData()
        With (クライアントForm)
            ' Panel rows are cleared after the base clear, and the base result is returned
            ' unchanged.
            .Myサービス評価表パネル1.行ClearData()
        End With
        Return result
    End Function

#End Region

#Region "画面にデータをセットする処理"
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
        With (クライアントForm)
            ' The print button follows the same enabled state as the listed items.
            .btn印刷.Enabled = isEnabled
        End With
    End Sub
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' The optional parameters are not used here. The list is always the selected user's
        ' basic-info records, ordered by plan number, highest first.
        mViewList = cデータ_基本.MakeList(Of cデータ_予防計画書_基本情報1)("T_サービス計画_予防_基本情報1", String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), "[計画書番号] desc", "")
        MyBase.InvokeMakeList()
    End Sub
    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim d_ As cデータ_予防計画書_基本情報1 = DirectCast(d, cデータ_予防計画書_基本情報1)
        ' For example, plan number 3 shows as "03", then a full-width space and the base date as a
        ' Japanese-era date; the combo value is the record's PK_計画_基準.
        Return (New cComboData(Format(d_.計画書番号, "0#") + "　" + fc.d日付関係.和暦YMD(d_.計画基準日, False), CStr(d_.PK_計画_基準)))
    End Function
    Public Overrides Sub InvokeLoadData(Optional ByVal findStr As String = "")
        MyBase.InvokeLoadData(findStr)
    End Sub
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        With クライアントForm
            .Myサービス評価表パネル1.行Data2Screen(mData.詳細行データ, False)
        End With
        ' Displaying data is not itself an edit, so the update flag is reset after the rows are
        ' drawn.
        Me.IsUpdate = False
    End Sub
#End Region

#Region "目標複写（クライアントFormの要素ごとにデータセット処理を記述）"
    ''' <summary>
    ''' 目標複写
    ''' </summary>
    ''' <remarks>支援計画表の目標を表示する。支援計画表が内容あればサービス評価表も内容がある</remarks>
    Private Sub クライアントForm_btn目標複写Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Copying only builds fresh rows, so it refuses when the panel already shows any row.
        If クライアントForm.Myサービス評価表パネル1.画面_Pnl追加行.Controls.Count <> 0 Then
            MsgBox("行データが存在します。")
            Return
        End If

        Dim Success As Boolean = False      '処理結果

        'メッセージボックス
        Dim result As MsgBoxResult = MsgBox("「支援計画表」より「目標」を複写して、行を作成します。" + vbCrLf + "よろしいですか？", MsgBoxStyle.YesNo)
        If result = MsgBoxResult.No Then
            Exit Sub
        End If

        With クライアントForm

            '*** １）サービス評価表の行データを削除データに追加 ***
            '行追加でやってる処理と同じ
            mData.削除行データ = クライアントForm.Myサービス評価表パネル1.削除行データ
            ' The removed rows stay queued and are deleted by SaveData, so leaving without saving
            ' keeps them.

            '*** ２）【支援計画表】「支援計画表」の内容を読み込む ***
            Dim dataSiennkeikaku As New cデータ_予防計画書_支援計画表
            ' The support plan table is read with the same plan key, so the goals come from the
            ' same plan.
            dataSiennkeikaku.LoadData("T_サービス計画_予防_支援計画表01_基本", String.Format("[FK_計画_基準] = '{0}'", mData.FK_計画_基準), "")

            '支援計画表があり、かつ、行データがある場合
            If dataSiennkeikaku.詳細_目標行データ.Length <> 0 Then

                '*** ４）行作成 ***
                '行作成
                For i As Integer = 0 To dataSiennkeikaku.詳細_目標行データ.Length - 1
                    With mData
                        ' The array is resized on every pass, so it ends with exactly one row per
                        ' goal; three goals give indices 0 to 2.
                        ReDim Preserve .詳細行データ(i)
                        mData.詳細行データ(i) = New cデータ_予防サービス評価表_行
                    End With

                    '*** ５）目標複写の内容を行データに記録 ***
                    'データセットする内容を mdata の下に追記する 
                    mData.詳細行データ(i).目標 = dataSiennkeikaku.詳細_目標行データ(i).目標

                Next i

                ' Success controls whether the goal texts are written into the new row controls
                ' below.
                Success = True   '目標複写成功

            Else
                MsgBox("支援計画表で「目標」が入力されていません。")
                ' The rows as last loaded or saved are shown again below, so none stays queued for deletion.
                mData.削除行データ.Clear()
            End If

            '↓これをしないと、更新されたサービス評価表が読み込めない
            '**７）行データセット  Screen2Dataと対（更新データをコントロールに読み込む）
            '行データをセットする
            .Myサービス評価表パネル1.行Data2Screen(mData.詳細行データ, False)

            '*** ６）目標の複写処理を実行（データの内容表示） ***
            If Success = True Then
                ' Rows are matched to panel controls by position, which needs the panel's control
                ' order to match the array order built by 行Data2Screen.
                Dim i As Integer = 0
                For Each ctrl As Control In .Myサービス評価表パネル1.画面_Pnl追加行.Controls

                    Dim neko As New My予防計画書_サービス評価表_行   'mydataクラス（CODE）
                    neko = TryCast(ctrl, My予防計画書_サービス評価表_行)
                    neko.txt1_目標._MyText = mData.詳細行データ(i).目標
                    i = i + 1
                Next
            End If
        End With
    End Sub
#End Region

#Region "画面のデータをデータクラスにセットする処理"
    '画面で入力されたデータをデータクラスにセットする処理。
    Public Overrides Function InvokeScreen2Data() As Boolean
        ' If the base class rejects the input, the rows are not read.
        If MyBase.InvokeScreen2Data() = False Then
            Return False
        End If

        ' The rows read from the panel replace the data's rows. The panel's deletion queue is
        ' passed along so the save removes those rows.
        With (クライアントForm)

            '行データの入力をデータクラスにセットする
            'Update時は、削除データも追加
            mData.詳細行データ = クライアントForm.Myサービス評価表パネル1.行Screen2Data(Of cデータ_予防サービス評価表_行)()
            mData.削除行データ = クライアントForm.Myサービス評価表パネル1.削除行データ

        End With
        Return True
    End Function
#End Region
#Region "データを保存する処理"
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        ' The save is done by the base class, and its result is returned as is.
        Dim dataSave As Boolean = MyBase.InvokeSaveData(isNew)
        If dataSave Then
        End If
        Return dataSave
    End Function
#End Region

#Region "計画書PageButtonsクリック時に発生するイベント"
    ''' <summary>
    ''' Runs the shared common-list check with a local flag and stores the outcome in the page
    ''' button's 変更フラグ.
    ''' </summary>
    Private Sub クライアントForm_計画書PageButtonsCliking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        Dim cancel As Boolean = False
        カテゴリ別共通リスト_Clicking(cancel)
        クライアントForm.My予防_計画書PageButton1.変更フラグ = cancel
    End Sub
#End Region
#Region "行追加ボタンをクリックした時のイベントプロシージャ"

    ''' <summary>
    ''' Row adding is delegated to the panel.
    ''' </summary>
    Public Sub btn行追加Click(ByVal sender As Object, ByVal e As EventArgs)
        クライアントForm.Myサービス評価表パネル1.行追加(sender, e)
    End Sub
#End Region
#Region "行削除ボタンをクリックした時のイベントプロシージャ"
    ''' <summary>
    ''' Row deletion is delegated to the panel, which keeps its own deletion queue.
    ''' </summary>
    Public Sub btn行削除Click(ByVal sender As Object, ByVal e As EventArgs)
        クライアントForm.Myサービス評価表パネル1.行削除(sender, e)
    End Sub
#End Region
#Region "上行移動ボタンをクリックした時のイベントプロシージャ"
    ''' <summary>
    ''' True moves the selected row up, and False in btn下移動Click moves it down.
    ''' </summary>
    Private Sub btn上移動Click(ByVal sender As Object, ByVal e As EventArgs)
        クライアントForm.Myサービス評価表パネル1.上下移動(sender, e, True)
    End Sub
#End Region
#Region "下行移動ボタンをクリックした時のイベントプロシージャ"
    Private Sub btn下移動Click(ByVal sender As Object, ByVal e As EventArgs)
        クライアントForm.Myサービス評価表パネル1.上下移動(sender, e, False)
    End Sub
#End Region

#Region "複数カテゴリ使用カテゴリ別 共通リスト表示設定"

    '共通リスト表示
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' This screen always uses the user information list.
        Return en.XXリスト表示.利用者情報リスト
    End Function

#End Region


End Class
