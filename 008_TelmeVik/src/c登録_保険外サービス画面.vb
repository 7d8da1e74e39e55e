' Edits one non-insured service record, chosen through the shared selected-service key. The
' constructor builds the form and registers it with Run, then creates the data object from the
' form's control list. Program start loads the record for that key, or clears it when no key is
' set, and puts it on screen. It then refreshes the shared list, which is rebuilt and reselects
' the current record. Saving, deleting and list clicks all update the shared key or the list
' selection, then rerun program start. A list click in progress suppresses that reload after a
' save.
Option Strict Off
Option Explicit On

''' <summary>
''' 保険外サービス情報 (page 0 outside residence mode): the register of non-insured services
''' (M_登録情報_保険外サービス). The service is chosen in the shared 保険外サービス list; new, save and delete
''' go through the base screen class and cデータ_登録_保険外サービス, which refreshes the billing cache.
''' </summary>
Public Class c登録_保険外サービス画面
    Inherits c画面_基本

    Private WithEvents クライアントForm As f登録_保険外サービス画面
    Public Const DB_TBL_NAME As String = "M_登録情報_保険外サービス"

    Private mData As cデータ_登録_保険外サービス
    ''' <summary>
    ''' True only while the base Clicking handler runs, so a save raised by leaving this record does
    ''' not reload the screen that the clicked entry is about to replace.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False

    Public Sub New()
        クライアントForm = New f登録_保険外サービス画面
        初期処理前_コントロール非表示()
        ' Keeps the shared list's visibility in step with this form's visibility.
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        mData = New cデータ_登録_保険外サービス(MyBase.CreateControlList(), DB_TBL_NAME)
    End Sub

    Public Overrides ReadOnly Property 画面_背景Picture() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.PictureBox1
        End Get
    End Property

    ''' <summary>
    ''' Loads the service selected in the shared list (none gives an empty, disabled screen).
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        Dim key As String = mFirstCare_共通情報.Selected保険外_更新Key
        ' With no selected service, the screen shows an empty record.
        If "" = key Then
            mData.ClearData()
        Else
            mData.LoadDataBy更新キー(key)
        End If
        InvokeData2Screen()

        初期処理前_コントロール全表示()
        ' Input controls are enabled only when a stored record was loaded. An empty screen waits
        ' for the new button.
        MyBase.初期状態_コントロール全有効化("" <> key)
        MyBase.SetForm新規ボタン(True)
        クライアントForm.My登録情報_保険外サービスPageButton1.Enabled = True

        Notifyカテゴリ別共通リスト_Refresh()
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

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            ' Checks run in order: code, then duplicate code, then name. The first failure shows
            ' its message, focuses that field and stops the save.
            If "" = Trim(.課金コード) Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "コード")
                クライアントForm.txt課金コード.Focus()
                Return False
            End If
            ' A code already held by another record cannot be saved again.
            Dim 登録済み As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(.課金コード)
            ' Passes when the code is unused (empty key) or belongs to this same record. Example:
            ' editing the record with key K, where the code is found under K, passes. The same
            ' code under any other key fails.
            If Not ("" = 登録済み.更新キー OrElse 登録済み.更新キー = .更新キー) Then
                PropMsg.Show("8101", MsgBoxStyle.OkOnly, "名称[" & 登録済み.課金名称 & "]")
                クライアントForm.txt課金コード.Focus()
                Return False
            End If
            If "" = Trim(.課金名称) Then
                PropMsg.Show("6201", MsgBoxStyle.OkOnly, "名称")
                クライアントForm.txt課金名称.Focus()
                Return False
            End If
        End With
        Return True
    End Function

    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then
            Exit Sub
        ElseIf クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        ' The code of a stored service stays fixed; it is the key the schedules refer to.
        クライアントForm.txt課金コード.Enabled = ("" = mData.更新キー)
    End Sub

    Public Overrides Function InvokeClearData() As Boolean
        MyBase.InvokeClearData()
        ' After clearing, no list entry stays highlighted for a record that is no longer shown.
        Notifyカテゴリ別共通リスト_非選択状態()
        クライアントForm.txt課金コード.Focus()
        Return True
    End Function

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim r As Boolean = MyBase.InvokeSaveData(isNew)
        ' Holds the saved record's key, which a new record only gets once stored, so the reload
        ' and list refresh come back to it.
        If r Then mFirstCare_共通情報.Selected保険外_更新Key = mData.更新キー
        Return r
    End Function

    Public Overrides Sub bc保存成功()
        ' Skips the reload while switching, since the clicked entry's load follows.
        If Not mIs画面切替え直前 Then クライアントForm_Myプログラム開始()
    End Sub

    Public Overrides Function InvokeDeleteData() As Boolean
        Dim r As Boolean = MyBase.InvokeDeleteData()
        If r Then
            ' Deselects the deleted entry, then reloads from the shared key.
            m保険外サービスリスト.UnSelectHokengaiList()
            クライアントForm_Myプログラム開始()
        End If
        Return r
    End Function

    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        ' Rebuilds the list, then highlights the record on screen if it is a stored one.
        m保険外サービスリスト.Renew保険外サービスリスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
        If "" <> mData.更新キー Then m保険外サービスリスト.SelectHokengaiList(mData.更新キー)
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal 更新キー As String)
        ' A click that carries no key leaves the current record on screen.
        If "" = 更新キー Then Exit Sub
        mFirstCare_共通情報.Selected保険外_更新Key = 更新キー
        クライアントForm_Myプログラム開始()
    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.保険外サービス情報リスト
    End Function

End Class
