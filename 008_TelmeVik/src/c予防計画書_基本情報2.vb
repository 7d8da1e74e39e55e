' Screen controller for page two of the basic information in a preventive care plan, stored in
' table T_サービス計画_予防_基本情報2. The constructor builds the form, attaches the handlers and hands the
' form to Run. It then creates the context menu and the data object from one control list. The
' plan selection combo lists the selected user's plans from the 基本情報1 table. After each selection
' the chosen index is copied to m予防計画書SelectedIndex, which the constructor reads as its starting
' index.
Imports fc.fcCollection

Public Class c予防計画書_基本情報2
            Inherits Abstract画面_基本_計画書関連

#Region "接続情報"
    Public Const DB_TBL_NAME As String = "T_サービス計画_予防_基本情報2"
#End Region

#Region "クライアントプロパティ・初期処理・通知処理　＋＋＋＋＋＋＋"

    Dim WithEvents クライアントForm As f予防計画書_基本情報2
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

    Public Sub New()

        クライアントForm = New f予防計画書_基本情報2()

        ' ReDim makes the ignore array exactly one element long, so the page button strip is the
        ' only control in it.
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = クライアントForm.My予防_計画書PageButton1

        ' Handlers are attached before the form is passed to Run, so the page button event is
        ' already wired when loading finishes.
        AddHandler_Sub()

        'クライアントフォーム設定 Loadイベント発生
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True
        'まずフォームを表示させた後に初期処理を行う。
        'フォームのLoad時にセットされている初期キー値を使用するための処理。

        'コントロール上でのコンテクストメニュー作成処理
        Dim listItems = CreateControlList()
        ' The same control list feeds both the context menu and the data class, so both work with
        ' an identical set of fields.
        Call SetContextMenu(DB_TBL_NAME, listItems)

        'データクラス生成
        mData = New cデータ_予防計画書_基本情報2(listItems, DB_TBL_NAME)

        ' Filter template whose {0} placeholder takes a plan base key.
        mFindKey = "[FK_計画_基準] = '{0}'"

        '初期選択インデックス
        mSelIndex = m予防計画書SelectedIndex

    End Sub

    Dim mData As cデータ_予防計画書_基本情報2
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    'ハンドラの追加
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        AddHandler クライアントForm.My予防_計画書PageButton1._MyButtonsClicking, AddressOf クライアントForm_計画書PageButtonsCliking
    End Sub

#End Region

#Region "印刷・通知処理　＋＋＋＋＋＋＋"
    Dim m印刷処理クラス As c印刷_サービス計画_予防サービス計画

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' The print class gets the current view list, the combo's selected index, the data object
        ' and its FK_計画_基準, so printing targets the plan chosen on screen.
        m印刷処理クラス = New c印刷_サービス計画_予防サービス計画(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList, _
                               Me.画面_DataSelectList.SelectedIndex, mData, mData.FK_計画_基準)
    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        With CType(sender, Dlg印刷_サービス計画_予防サービス計画)
            ' When the print dialog loads, the basic information 2 option is ticked and enabled,
            ' so this page is included by default.
            .chk基本情報2.Checked = True : .chk基本情報2.Enabled = True
        End With
    End Sub

#End Region

#Region "固有処理　＋＋＋＋＋＋＋"

    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)

        With Me.クライアントForm
            ' The print button follows the same enabled state as the data controls.
            .btn印刷.Enabled = isEnabled
        End With
    End Sub

    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        ' The base class updates mSelIndex during selection, so it is copied only after that call.
        m予防計画書SelectedIndex = mSelIndex
    End Sub

#Region "Data ListItem作成(使用しないが仮想関数なのでOverride)"
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", _
                                        Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", _
                                        Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")


        ' The list is read from the 基本情報1 table, not this page's table, filtered to the selected
        ' user, with the highest plan number first.
        mViewList = cデータ_基本.MakeList(Of cデータ_予防計画書_基本情報1)("T_サービス計画_予防_基本情報1", _
                                            String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), _
                                            "[計画書番号] desc")

        MyBase.InvokeMakeList() '親クラスのメソッド呼出
    End Sub

    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim item = CType(d, cデータ_予防計画書_基本情報1)

        ' The "0#" format pads to two digits, so plan 3 shows as "03" and plan 12 as "12". A
        ' full-width space and the era date follow, and PK_計画_基準 is the item's value.
        Return New cComboData(Format(item.計画書番号, "0#") & "　" & fc.d日付関係.和暦YMD(item.計画基準日), item.PK_計画_基準)
    End Function
#End Region 'Data ListItem作成(使用しないが仮想関数なのでOverride)

    '計画書選択ボタンで選択されたリスト作成
    'Form_DataListSelectedが発生すれば順（？）次リスト更新コールバックするように次の通知で呼び出し (本クラス)mFirstCare_共通情報 => Cls計画_書類() => Cls対象() => Cls計画_書類(計画書選択リスト初期処理)
    Private Sub クライアントForm_計画書PageButtonsCliking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        Dim isChange As Boolean
        ' isChange is filled by reference and then stored as the page button's change flag;
        ' isCancel is never set, so the click goes ahead.
        Call Me.カテゴリ別共通リスト_Clicking(isChange)

        Me.クライアントForm.My予防_計画書PageButton1.変更フラグ = isChange
    End Sub


    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As [en].XXリスト表示
        ' Returns the user information list whichever tab is selected.
        Return en.XXリスト表示.利用者情報リスト
    End Function


#End Region

End Class
