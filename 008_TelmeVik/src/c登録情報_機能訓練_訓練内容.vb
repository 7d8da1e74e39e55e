' The screen controller keeps one record under edit in mData, and mViewList holds the grid's rows
' in the same order, so a clicked row index points straight into the list. Starting the program
' clears the record, rebuilds the list and leaves only the grid and the new button usable. Row
' clicks, saves and deletes either rerun that start routine or reload a record by 更新キー. The flag
' mIs画面切替え直前 links the click handler to bc保存成功, so a save made while switching rows does not reset
' the screen.
Option Strict Off
Option Explicit On

''' <summary>
''' その他情報 page 4: the functional-training menu master (M_登録情報_機能訓練_訓練内容). The grid lists
''' every menu row through the form's binding source; a clicked row is loaded for editing, and new,
''' save and delete go through the base screen class.
''' </summary>
Public Class c登録情報_機能訓練_訓練内容
    Inherits c画面_基本

    Private WithEvents クライアントForm As f登録情報_機能訓練_訓練内容

    Private mData As cデータ_登録情報_機能訓練_訓練内容
    ''' <summary>
    ''' Sorted by カテゴリ1, カテゴリ2 and PK_訓練内容, and bound to the grid, so index i here is grid row i.
    ''' </summary>
    Private mViewList As List(Of cデータ_登録情報_機能訓練_訓練内容)
    ''' <summary>
    ''' True only while the click handler runs the base save prompt.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False

    Public Sub New()
        MyBase.New()
        クライアントForm = New f登録情報_機能訓練_訓練内容
        初期処理前_コントロール非表示()
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim controlList As List(Of cItemData) = MyBase.CreateControlList()
        mData = New cデータ_登録情報_機能訓練_訓練内容(controlList, cデータ_登録情報_機能訓練_訓練内容.TBL_NAME)
    End Sub

    Public Overrides ReadOnly Property 画面_背景Picture() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.PictureBox1
        End Get
    End Property

    Public Overrides Sub クライアントForm_Myプログラム開始()
        mData.ClearData()
        InvokeData2Screen()
        InvokeMakeList()
        ' The edit fields stay disabled until a row is clicked or a new record is started.
        InvokeEnabledControls(mData.ItemList, False)

        初期処理前_コントロール全表示()
        ' The base call disables everything, so the grid and the page button are enabled again
        ' below.
        MyBase.初期状態_コントロール全有効化(False)
        MyBase.SetForm新規ボタン(True)
        With クライアントForm
            .DataGridView1.Enabled = True
            .DataGridView1.ClearSelection()
            .My登録情報_その他情報PageButton1.Enabled = True
        End With
    End Sub

    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return False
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

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' Trim makes a name of only spaces count as empty.
        If "" = Trim(mData.訓練内容名) Then
            MsgBox("内容を入力してください")
            クライアントForm.MyHistoryCombo2.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then Return
        If クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler クライアントForm.DataGridView1.CellClick, AddressOf クライアントForm_DataGridView1_CellClick
    End Sub

    Private Sub クライアントForm_DataGridView1_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        If IsData2Screen処理中 Then Return
        ' A header click gives RowIndex -1, and the check against mViewList.Count keeps the index
        ' inside the list.
        If e.RowIndex < 0 OrElse e.RowIndex >= mViewList.Count Then Return
        Dim clicked As cデータ_登録情報_機能訓練_訓練内容 = mViewList(e.RowIndex)
        ' Clicking the row already loaded does nothing, but an unsaved new record has an empty
        ' key, so any click goes on.
        If clicked.更新キー = mData.更新キー AndAlso "" <> mData.更新キー Then Return

        ' Unsaved edits are offered for saving first, as when a shared list is clicked.
        Dim isCancel As Boolean = False
        mIs画面切替え直前 = True
        ' The base may save here, and its bc保存成功 call sees the flag and returns at once.
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
        ' If the user cancels, the current edit and the grid stay as they are.
        If isCancel Then Return

        mData.LoadDataBy更新キー(clicked.更新キー)
        InvokeData2Screen()
        InvokeEnabledControls(mData.ItemList, True)
    End Sub

    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "",
            Optional ByVal key1 As String = "", Optional ByVal key2 As String = "",
            Optional ByVal key3 As String = "", Optional ByVal key4 As String = "",
            Optional ByVal orderStr As String = "")

        mViewList = cデータ_基本.MakeリストOf基本データ(Of cデータ_登録情報_機能訓練_訓練内容)(
            cデータ_登録情報_機能訓練_訓練内容.TBL_NAME, "", "[カテゴリ1], [カテゴリ2], [PK_訓練内容]")
        With クライアントForm
            .bindingSource訓練内容.DataSource = mViewList
            .bindingSource訓練内容.ResetBindings(False)
            ' For example, 12 rows show as "12件".
            .lbl登録件数.Text = Format(mViewList.Count, "") & "件"
        End With
    End Sub

    Public Overrides Sub Click_新規ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.Click_新規ボタン(sender, e)
        ' If the user cancelled the save prompt, the selection and focus are left unchanged.
        If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザがキャンセル Then Return
        クライアントForm.DataGridView1.ClearSelection()
        クライアントForm.MyHistoryCombo5.Focus()
    End Sub

    Public Overrides Sub bc保存成功()
        ' While a row switch is in progress, the click handler loads the clicked row itself, so
        ' nothing is reset here.
        If mIs画面切替え直前 Then Return
        ' The key is taken before the restart, because the start routine clears mData.
        Dim key As String = mData.更新キー
        クライアントForm_Myプログラム開始()
        ' The saved row is loaded again and selected in the grid.
        For i As Integer = 0 To mViewList.Count - 1
            ' If the saved key is not in the new list, the screen stays cleared.
            If mViewList(i).更新キー <> key Then Continue For
            mData.LoadDataBy更新キー(key)
            InvokeData2Screen()
            InvokeEnabledControls(mData.ItemList, True)
            クライアントForm.DataGridView1.Rows(i).Selected = True
            Exit For
        Next
    End Sub

    Public Overrides Function InvokeDeleteData() As Boolean
        Dim r As Boolean = MyBase.InvokeDeleteData()
        ' The screen is rebuilt only when the delete succeeded.
        If r Then クライアントForm_Myプログラム開始()
        Return r
    End Function

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' This screen never shows the shared category list.
        Return en.XXリスト表示.リスト表示なし
    End Function

End Class
