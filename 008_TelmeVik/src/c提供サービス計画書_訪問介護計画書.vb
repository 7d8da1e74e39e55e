''' <summary>
''' Home-help plan (訪問介護計画書), page 2 of the home-help provider plan: for the plan chosen in the
''' creation-date list (the client's home-help basic-info records, newest first) it edits the plan's
''' own row of T_サービス計画_提供_訪問介護計画書, found by FK_計画基準 — creation date and author, the
''' long- and short-term goals, the service content and the points to take care of.
''' </summary>
Public Class c提供サービス計画書_訪問介護計画書
    Inherits Abstract画面_基本_計画書関連

    Public Const DB_TBL_NAME As String = "T_サービス計画_提供_訪問介護計画書"

    Dim WithEvents クライアントForm As f提供サービス計画書_訪問介護計画書
    Dim mData As cデータ_提供サービス計画書_訪問介護計画書

    Public Sub New()
        クライアントForm = New f提供サービス計画書_訪問介護計画書()

        ReDim m無視するコントロール(0)
        ' The page buttons are the only control the data binding skips.
        m無視するコントロール(0) = クライアントForm.My提供サービス計画書ページ切り替え_訪問介護1

        AddHandler_Sub()

        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim listItems = CreateControlList()
        Call SetContextMenu(DB_TBL_NAME, listItems)
        mData = New cデータ_提供サービス計画書_訪問介護計画書(listItems, DB_TBL_NAME)

        ' {0} takes the plan key, so this sheet's row is found by FK_計画基準.
        mFindKey = "[FK_計画基準] = '{0}'"
        ' The home-help pages share one remembered plan choice.
        mSelIndex = c提供サービス計画書_基本情報_訪問介護計画書.訪問介護作成状況ComboLastSelectedIndex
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
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_DataSelectList() As ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        AddHandler クライアントForm.My提供サービス計画書ページ切り替え_訪問介護1._MyButtonsClicking, AddressOf クライアントForm_計画書PageButtonsCliking
    End Sub

    Dim m印刷処理クラス As c提供サービス計画書_印刷_訪問介護

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' Uses the current plan list and selected index, so the list must be built first.
        m印刷処理クラス = New c提供サービス計画書_印刷_訪問介護(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList,
                               Me.画面_DataSelectList.SelectedIndex, mData, mData.FK_計画基準)
    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
        ' The print button is enabled and disabled together with the edit controls.
        クライアントForm.btn印刷.Enabled = isEnabled
    End Sub

    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        c提供サービス計画書_基本情報_訪問介護計画書.訪問介護作成状況ComboLastSelectedIndex = mSelIndex
    End Sub

    ''' <summary>The client's home-help basic-info records (サービス区分 11), highest plan number first.</summary>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "",
                                        Optional ByVal key2 As String = "", Optional ByVal key3 As String = "",
                                        Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        fc.AdoObj_Seq.パラメータ("@利用者", mFirstCare_共通情報.Selected利用者Key, "@区分", CInt(en.サービス種類.訪問介護))    'MakeList reads through AdoObj_Seq
        mViewList = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_基本情報_訪問介護)("T_サービス計画_提供_基本情報",
                                            "[FK_利用者] = @利用者 And [サービス区分] = @区分", "[計画書番号] desc")
        MyBase.InvokeMakeList()
    End Sub

    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim item As Abstractデータ_提供サービス計画書_基本情報v5 = CType(d, Abstractデータ_提供サービス計画書_基本情報v5)
        Return New cComboData(Format(item.計画書番号, "0#") & "　" & fc.d日付関係.和暦YMD(item.計画基準日, False), CStr(item.PK_計画基準))
    End Function

    Private Sub クライアントForm_計画書PageButtonsCliking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        Dim isChange As Boolean
        Call Me.カテゴリ別共通リスト_Clicking(isChange)
        クライアントForm.My提供サービス計画書ページ切り替え_訪問介護1.変更フラグ = isChange
    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As [en].XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function
End Class
