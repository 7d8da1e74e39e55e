''' <summary>
''' 料金情報 (保険外サービス page 1, the residence page): the register of paid residence services
''' (cデータ_登録_有料サービス, M_登録情報_居住サービス). The masters are listed on the screen; a row is loaded
''' for editing, and new, save and delete go through the base screen class, which refreshes the
''' charge cache through the data class.
''' </summary>
Public Class c登録_保険外サービス画面_居住
    Inherits c画面_基本

    Private WithEvents クライアントForm As f登録_保険外サービス画面_居住

    Private mData As cデータ_登録_有料サービス
    Private mViewList As List(Of cデータ_登録_有料サービス)
    Private mIs画面切替え直前 As Boolean = False

    Public Sub New()
        クライアントForm = New f登録_保険外サービス画面_居住
        初期処理前_コントロール非表示()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler クライアントForm.lst有料サービス._MyListClicking, AddressOf クライアントForm_lst有料サービスClicking
        AddHandler クライアントForm.lst有料サービス._MyListClick, AddressOf クライアントForm_lst有料サービスClick
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        mData = New cデータ_登録_有料サービス(MyBase.CreateControlList(), cデータ_登録_有料サービス._TBL名)
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        mData.ClearData()
        InvokeData2Screen()
        InvokeMakeList()
        クライアントForm.lst有料サービス.ListIndex = -1

        初期処理前_コントロール全表示()
        MyBase.初期状態_コントロール全有効化(False)
        MyBase.SetForm新規ボタン(True)
        クライアントForm.lst有料サービス.Enabled = True
        クライアントForm.My登録情報_保険外サービスPageButton1.Enabled = True
    End Sub

    ''' <summary>Every master, invalid ones too, in display order.</summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "",
            Optional ByVal key1 As String = "", Optional ByVal key2 As String = "",
            Optional ByVal key3 As String = "", Optional ByVal key4 As String = "",
            Optional ByVal orderStr As String = "")
        cデータ_登録_有料サービス.CreateCash(True)
        mViewList = cデータ_登録_有料サービス.SortedList(cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象, True)
        With クライアントForm.lst有料サービス
            .ListClear()
            For Each d As cデータ_登録_有料サービス In mViewList
                .ListAdd(New cComboData(If(d.有効フラグ, " ", "×") & d.課金コード & " " & d.課金名称, d._p課金単位.ToString, 300, d.更新キー))
            Next
            .Refresh()
        End With
        クライアントForm.lbl登録件数.Text = mViewList.Count & "件"
    End Sub

    Private Sub クライアントForm_lst有料サービスClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub

    Private Sub クライアントForm_lst有料サービスClick(ByVal Index As Integer, ByRef obj As cComboData)
        If IsData2Screen処理中 Then Return
        If Index < 0 OrElse Index >= mViewList.Count Then Return
        mData.LoadDataBy更新キー(mViewList(Index).更新キー)
        InvokeData2Screen()
        MyBase.初期状態_コントロール全有効化(True)
    End Sub

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        ' A stored code stays fixed: the usage records refer to it.
        クライアントForm.txt課金コード.Enabled = ("" = mData.更新キー)
    End Sub

    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Dim msg As String = Check入力(mData)
        If "" = msg Then Return True
        MsgBox(msg)
        Return False
    End Function

    ''' <summary>
    ''' A master needs a code and a name; its code may not be the rent's (reserved) nor one that
    ''' another master holds. Returns the message, "" when the master may be saved.
    ''' </summary>
    Public Shared Function Check入力(ByVal d As cデータ_登録_有料サービス) As String
        If "" = Trim(d.課金コード) Then Return "コードを入力してください"
        If d._Is家賃 Then Return "コード[" & d.課金コード & "]は家賃に使われているので、登録できません"
        Dim 登録済み As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Find(d.課金コード)
        If "" <> 登録済み.課金コード AndAlso 登録済み.更新キー <> d.更新キー Then Return "コード[" & d.課金コード & "]は、「" & 登録済み.課金名称 & "」で登録済みです"
        If "" = Trim(d.課金名称) Then Return "名称を入力してください"
        Return ""
    End Function

    Public Overrides Sub Click_新規ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.Click_新規ボタン(sender, e)
        If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザがキャンセル Then Return
        クライアントForm.lst有料サービス.ListIndex = -1
        クライアントForm.lst有料サービス.Refresh()
        クライアントForm.txt課金コード.Focus()
    End Sub

    Public Overrides Sub bc保存成功()
        If mIs画面切替え直前 Then Return
        Dim key As String = mData.更新キー
        クライアントForm_Myプログラム開始()
        ' The saved master stays selected and on screen.
        For i As Integer = 0 To mViewList.Count - 1
            If mViewList(i).更新キー = key Then
                クライアントForm.lst有料サービス.ListIndex = i
                Exit For
            End If
        Next
    End Sub

    Public Overrides Function InvokeDeleteData() As Boolean
        Dim r As Boolean = MyBase.InvokeDeleteData()
        If r Then クライアントForm_Myプログラム開始()
        Return r
    End Function

    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As EventArgs)
        If クライアントForm Is Nothing Then Return
        If クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function
End Class
