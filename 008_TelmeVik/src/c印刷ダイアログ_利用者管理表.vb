' Runs the options dialog for printing the user management table and hands the chosen settings to
' c印刷_利用者管理表 through its shared fields. The constructor makes the dialog the active client form,
' wires its two buttons and resets the shared care-manager key. Program start then preselects a
' staff member if the user list has one, and sets both dates to today. OK copies the options and
' reports OK, and Cancel only closes. Both buttons leave through the same closing routine, which
' writes a staff key back to the shared selection.
Imports System.Drawing.Drawing2D
Imports TelmeVik.cCommon

Public Class c印刷ダイアログ_利用者管理表
    Inherits TelmeVik.c画面_基本

#Region "Member"
    Public WithEvents クライアントForm As dlg利用者管理表印刷
    Public mData As c印刷_利用者管理表
    Private mSave職員Key As String
    Private mIs初期化中 As Boolean
    Private mClick職員コード As String
#End Region

#Region "コンストラクタ"
    Public Sub New()
        mIs初期化中 = True                                          '--＞初期化中の印（イベント発生で使用）

        クライアントForm = New dlg利用者管理表印刷                 '--＞現在の画面を生成
        With クライアントForm
            ' Keeps the previously active client form in Run.SaveクライアントForm before this dialog
            ' becomes the active one.
            Run.SaveクライアントForm = Run.クライアントForm
            Run.クライアントForm = クライアントForm
        End With
        Me.AddHandler_Sub()

        'コントロールリストを生成
        Dim ItemList As List(Of cItemData) = MyBase.CreateControlList()

        'データモデルを生成
        mData = New c印刷_利用者管理表

        ' Cleared so that a key from an earlier run is not printed; it is set again only by
        ' カテゴリ別共通リスト_Click.
        c印刷_利用者管理表.ケアマネージャ_Key = ""
    End Sub
#End Region

#Region "PublicMethod"
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' Always succeeds and reports OK without checking mData.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
            Return True
        End With
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    ''' <summary>
    ''' Shows the clicked staff member as surname, a space, then given name. Stores the code both in
    ''' the shared print key and in mClick職員コード, so that OK can later make it the selected staff.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        MyBase.カテゴリ別共通リスト_Click(PK_Key)
        Dim i As cデータ_ログイン = mCashManager.Get職員情報(PK_Key)
        With クライアントForm
            .My3Dパネル1._My文字列 = i.Sei & " " & i.Mei
            .My3Dパネル1.Refresh()
            c印刷_利用者管理表.ケアマネージャ_Key = i.SyokuinCode
            mClick職員コード = i.SyokuinCode
        End With
    End Sub
    ''' <summary>
    ''' Saves the current staff selection so that closing can restore it. A preset person-in-charge
    ''' is selected in the staff list, and the click is replayed so the panel and print key match.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        'プログラムエリア
        mSave職員Key = mFirstCare_共通情報.Selected職員Key
        If "" <> m利用者リスト.RiyosyaListOptionTanto Then
            m職員リスト.SelectSyokuinList(m利用者リスト.RiyosyaListOptionTanto)
            カテゴリ別共通リスト_Click(m利用者リスト.RiyosyaListOptionTanto)
        Else
            m職員リスト.UnSelectSyokuinList()
        End If
        With クライアントForm
            Me.InitContorols()
        End With
    End Sub

#End Region

#Region "プライベートメソッド"
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick
        AddHandler クライアントForm.OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick
    End Sub
    Private Sub クライアントForm_プレビューボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)

        With クライアントForm
            ' RadioButton1 checked means sort by name; the dates and a copy count of 1 go into
            ' shared fields read by the print model.
            c印刷_利用者管理表.Isソート順_氏名 = .RadioButton1.Checked
            c印刷_利用者管理表.印刷日付 = .MyDate印刷日付._My日付
            c印刷_利用者管理表.指定年月日 = .MyDateタイトル年月._My日付
            PropRes.DlgPrintBusu = 1

        End With
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
        ' mClick職員コード stays Nothing until a staff click, and VB string comparison treats Nothing
        ' as "", so without a click the original selection is kept.
        If "" <> mClick職員コード Then
            mSave職員Key = mClick職員コード
        End If
        クライアントForm_キャンセルボタンClick(Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Closing path for both buttons. After Cancel it restores the original staff key; after OK it
    ''' may store the clicked one. It then tells Run the list dialog closed, passing False.
    ''' </summary>
    Private Sub クライアントForm_キャンセルボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)
        クライアントForm.Close()
        mFirstCare_共通情報.Selected職員Key = mSave職員Key

        Run.Closed利用者一覧リスト付き_ダイアログ(False)
    End Sub
    ''' <summary>
    ''' Runs at the end of program start, clears the initialising flag and defaults both the title
    ''' month and the print date to today.
    ''' </summary>
    Public Sub InitContorols()

        With クライアントForm                                   '--＞表示変数セット
            mIs初期化中 = False                                 '--＞初期化中の印
            .MyDateタイトル年月._My日付 = fc.d日付関係.当日

            .MyDate印刷日付._My日付 = fc.d日付関係.当日
        End With  '印刷ダイアログ
    End Sub

#End Region
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

End Class
