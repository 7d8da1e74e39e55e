' Holiday register screen: mViewList holds every keyed row in date order and is rebuilt by
' InvokeMakeList, while mData is the one record being edited. Start-up clears mData, redraws the
' list and leaves the inputs disabled until a row is clicked or new is pressed. A list click loads
' that row by its key and enables the inputs. A successful delete, or a save made outside a list
' switch, reruns クライアントForm_Myプログラム開始 so the list and count follow the table. IsDataOK checks
' mData against mViewList, so the list must be current when saving.
Option Strict Off
Option Explicit On

''' <summary>
''' その他情報 page 2: the holiday register (M_登録情報_祝祭日). The holidays are listed on the screen;
''' a row is loaded for editing, and new, save and delete go through the base screen class and
''' cデータ_登録_祝祭日, which refreshes the holiday cache.
''' </summary>
Public Class cV4_登録_祝祭日画面
    Inherits c画面_基本

    Private WithEvents クライアントForm As fV4_登録_祝祭日画面
    Public Const DB_TBL_NAME As String = "M_登録情報_祝祭日"

    Private mData As cデータ_登録_祝祭日
    Private mViewList() As cデータ_登録_祝祭日
    ''' <summary>
    ''' True only while the base Clicking step runs, so a save it triggers does not rebuild the list
    ''' in the middle of the switch.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False

    Public Sub New()
        MyBase.New()
        クライアントForm = New fV4_登録_祝祭日画面
        初期処理前_コントロール非表示()
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        mData = New cデータ_登録_祝祭日(MyBase.CreateControlList(), DB_TBL_NAME)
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
        クライアントForm.lst祝祭日.ListIndex = -1
        ' Inputs stay disabled until a row is picked or new is pressed.
        InvokeEnabledControls(mData.ItemList, False)

        初期処理前_コントロール全表示()
        MyBase.初期状態_コントロール全有効化(False)
        MyBase.SetForm新規ボタン(True)
        クライアントForm.lst祝祭日.Enabled = True
        クライアントForm.My登録情報_その他情報PageButton1.Enabled = True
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
        ' A missing date is refused before the duplicate check, which compares formatted dates.
        If mAdo.isNullDate(mData.年月日) Then
            MsgBox("年月日を入力してください")
            クライアントForm.date年月日.Focus()
            Return False
        End If
        ' Another row with the same day blocks the save; the row being edited is skipped by its key.
        For Each d As cデータ_登録_祝祭日 In mViewList
            If d.更新キー = mData.更新キー Then Continue For
            If fc.d日付関係.西暦YMD(d.年月日) = fc.d日付関係.西暦YMD(mData.年月日) Then
                MsgBox(fc.d日付関係.和暦YMD(d.年月日, False) & " は、すでに登録されています")
                Return False
            End If
        Next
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
        AddHandler クライアントForm.lst祝祭日._MyListClicking, AddressOf クライアントForm_lst祝祭日Clicking
        AddHandler クライアントForm.lst祝祭日._MyListClick, AddressOf クライアントForm_lst祝祭日Click
    End Sub

    Private Sub クライアントForm_lst祝祭日Clicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub

    Private Sub クライアントForm_lst祝祭日Click(ByVal Index As Integer, ByRef obj As cComboData)
        If IsData2Screen処理中 Then Return
        ' The index maps straight to mViewList because InvokeMakeList adds rows in the same order;
        ' an out-of-range index, such as -1 for no selection, does nothing.
        If Index < 0 OrElse Index > UBound(mViewList) Then Return
        mData.LoadDataBy更新キー(mViewList(Index).更新キー)
        InvokeData2Screen()
        InvokeEnabledControls(mData.ItemList, True)
    End Sub

    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "",
            Optional ByVal key1 As String = "", Optional ByVal key2 As String = "",
            Optional ByVal key3 As String = "", Optional ByVal key4 As String = "",
            Optional ByVal orderStr As String = "")

        ' Rows without a key are left out and the rest are ordered by date, so list row i is
        ' mViewList(i).
        mViewList = cデータ_基本.MakeList(Of cデータ_登録_祝祭日)(DB_TBL_NAME, "[更新キー] Is Not Null", "[年月日]")
        With クライアントForm.lst祝祭日
            .ListClear()
            For Each d As cデータ_登録_祝祭日 In mViewList
                .ListAdd(New cComboData(" " & fc.d日付関係.和暦YMD(d.年月日, False), d.コメント, 180, d.更新キー))
            Next
            .Refresh()
        End With
        クライアントForm.lbl登録件数.Text = Format(mViewList.Length, "") & "件"
    End Sub

    Public Overrides Sub Click_新規ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.Click_新規ボタン(sender, e)
        ' When the base step ends with the user cancelling, the list and focus are left alone.
        If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザがキャンセル Then Return
        With クライアントForm
            .lst祝祭日.ListIndex = -1
            .lst祝祭日.Refresh()
            .date年月日.Focus()
        End With
    End Sub

    Public Overrides Sub bc保存成功()
        If mIs画面切替え直前 Then Return
        ' The key is read here because the restart below calls mData.ClearData.
        Dim key As String = mData.更新キー
        クライアントForm_Myプログラム開始()
        ' The saved row stays selected and on screen.
        For i As Integer = 0 To UBound(mViewList)
            If mViewList(i).更新キー = key Then
                クライアントForm.lst祝祭日.ListIndex = i
                Exit For
            End If
        Next
    End Sub

    Public Overrides Function InvokeDeleteData() As Boolean
        Dim r As Boolean = MyBase.InvokeDeleteData()
        ' Only a successful delete resets the screen and rebuilds the list.
        If r Then クライアントForm_Myプログラム開始()
        Return r
    End Function

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

End Class
