''' <summary>
''' Runs one care-plan screen: it loads and saves the goal and support-content text boxes between
''' the form and mData, lists a user's earlier plans for selection, and lays out group boxes again
''' when text boxes grow. The constructor must run first: it creates the form, wires the handlers,
''' builds the control list, and then creates mData from that list. InvokeData2Screen and
''' InvokeScreen2Data copy the text fields and then hand over to the base class. InvokeScreen2Data
''' also puts every program time onto today's date. A shared index on c提供サービス計画書_基本情報_通所介護計画書 is
''' read when the screen is built and written back after each list selection, so both screens show
''' the same plan.
''' </summary>
Public Class c提供サービス計画書_通所介護計画書
    Inherits Abstract画面_基本_計画書関連

    ''' <summary>
    ''' Declared WithEvents so the form's events can reach this class. It is set to Nothing by
    ''' クライアントForm_Nothing, after which any member that uses the form throws NullReferenceException.
    ''' </summary>
    Private WithEvents クライアントForm As f提供サービス計画書_通所介護計画書
    ''' <summary>
    ''' Table name passed to SetContextMenu and to the data object's constructor, so the base
    ''' context menus and mData both work against this table.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_サービス計画_提供_通所介護計画書01_基本"
    Private mData As cデータ_提供サービス計画書_通所介護計画書
    ''' <summary>
    ''' Stays Nothing until Create印刷処理クラスインスタンス runs, so the 印刷処理クラス property returns Nothing before
    ''' then.
    ''' </summary>
    Private m印刷処理クラス As c提供サービス計画書_印刷_通所介護

    ''' <summary>
    ''' Hands mData to the base class under the base data type, so base load and save code works on
    ''' the same object this class fills.
    ''' </summary>
    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property
#Region " コンストラクタ "

    ''' <summary>
    ''' Order matters here. The form has to exist before handlers are added and before the ignore
    ''' array takes its page-switch control. The ignore array and the load flag are set before
    ''' CreateControlList, so the base sees them when it builds the list.
    ''' </summary>
    Public Sub New()
        クライアントForm = New f提供サービス計画書_通所介護計画書
        ' Resizes the array to exactly one slot, index 0, and replaces whatever the base held
        ' before.
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = クライアントForm.My提供サービス計画書ページ切り替え_通所介護1
        Me.AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        ' The same list l goes to SetContextMenu and to the data constructor, so menus and data
        ' fields are built from one set of controls.
        Dim l As List(Of cItemData) = MyBase.CreateControlList()
        SetContextMenu(DB_TBL_NAME, l, "")
        mData = New cデータ_提供サービス計画書_通所介護計画書(l, DB_TBL_NAME)

        ' The {0} placeholder is filled later with a plan key. The quotes make it a string
        ' comparison on FK_計画基準.
        Me.mFindKey = "[FK_計画基準] = '{0}'"

        ' Starts from the index last stored by the basic-info screen, so opening this screen picks
        ' the same plan.
        Me.mSelIndex = c提供サービス計画書_基本情報_通所介護計画書.通所介護作成状況ComboLastSelectedIndex
        With クライアントForm
            ' Each text box gets a context menu tied to a table and a column name. Goal fields use
            ' table 02 and each holds 750 characters. The support-content fields use table 03, and
            ' their limits differ per box, from 125 for 項目1 up to 560 for 留意事項2.
            .tb解決すべき課題.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_通所介護計画書02_援助目標", "解決すべき課題", "", Nothing, Nothing)
            .tb解決すべき課題.MaxLength = 750
            .tb長期目標.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_通所介護計画書02_援助目標", "長期目標", "", Nothing, Nothing)
            .tb長期目標.MaxLength = 750
            .tb短期目標.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_通所介護計画書02_援助目標", "短期目標", "", Nothing, Nothing)
            .tb短期目標.MaxLength = 750
            .tb本人及び家族の希望.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_通所介護計画書02_援助目標", "本人家族の希望", "", Nothing, Nothing)
            .tb本人及び家族の希望.MaxLength = 750
            .tbお願い.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_通所介護計画書02_援助目標", "お願い", "", Nothing, Nothing)
            .tbお願い.MaxLength = 750
            .tb項目1.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_通所介護計画書03_援助内容", "項目1", "", Nothing, Nothing)
            .tb項目1.MaxLength = 125
            .tb項目2.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_通所介護計画書03_援助内容", "項目2", "", Nothing, Nothing)
            .tb項目2.MaxLength = 200
            .tb項目3.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_通所介護計画書03_援助内容", "項目3", "", Nothing, Nothing)
            .tb項目3.MaxLength = 175
            .tb内容1.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_通所介護計画書03_援助内容", "内容1", "", Nothing, Nothing)
            .tb内容1.MaxLength = 200
            .tb内容2.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_通所介護計画書03_援助内容", "内容2", "", Nothing, Nothing)
            .tb内容2.MaxLength = 320
            .tb内容3.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_通所介護計画書03_援助内容", "内容3", "", Nothing, Nothing)
            .tb内容3.MaxLength = 280
            .tb留意事項1.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_通所介護計画書03_援助内容", "留意事項1", "", Nothing, Nothing)
            .tb留意事項1.MaxLength = 350
            .tb留意事項2.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_通所介護計画書03_援助内容", "留意事項2", "", Nothing, Nothing)
            .tb留意事項2.MaxLength = 560
            .tb留意事項3.TextBox1.ContextMenuStrip = New cMyContextMenu("T_サービス計画_提供_通所介護計画書03_援助内容", "留意事項3", "", Nothing, Nothing)
            .tb留意事項3.MaxLength = 490
        End With


    End Sub

#End Region


    ''' <summary>
    ''' Returns the basic-info data type rather than the type of mData, so list entries built by the
    ''' base are of that type.
    ''' </summary>
    Protected Overrides Function Createデータ_基本インスタンス() As cデータ_基本
        Return New cデータ_提供サービス計画書_基本情報_通所介護
    End Function

    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Builds the plan list for the selected user. Single quotes in the user key are doubled,
        ' so O'Neil becomes O''Neil inside the filter. サービス区分 is fixed at 15, and "[計画書番号] desc"
        ' puts the highest plan number first. The base is called with empty arguments, so the
        ' parameters passed to this override have no effect.
        Me.mViewList = Me.MakeListOfNew("T_サービス計画_提供_基本情報", String.Format("[FK_利用者] = '{0}' And [サービス区分] = {1}", Replace(CStr(mFirstCare_共通情報.Selected利用者Key), "'", "''"), 15), "[計画書番号] desc")
        MyBase.InvokeMakeList("", "", "", "", "", "")
    End Sub

    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData
        Dim d_ As Abstractデータ_提供サービス計画書_基本情報v5 = d
        ' Assigning d to the v5 type narrows it, so d must be that type or derive from it. The
        ' label is the plan number formatted "0#" (3 becomes "03"), a full-width space, then the
        ' Japanese-era date. The value is PK_計画基準 as a string.
        Return New cComboData(Format(d_.計画書番号, "0#") & "　" & fc.d日付関係.和暦YMD(d_.計画基準日, False), CStr(d_.PK_計画基準))
    End Function

    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        ' The base handles the selection first and updates mSelIndex. Only then is the index
        ' copied into the shared field, so the basic-info screen follows the new choice.
        c提供サービス計画書_基本情報_通所介護計画書.通所介護作成状況ComboLastSelectedIndex = Me.mSelIndex
    End Sub

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' Passes the form, the user key, the plan list, the shared selection index, mData and its
        ' FK_計画基準, so printing uses the plan currently selected on screen.
        m印刷処理クラス = New c提供サービス計画書_印刷_通所介護(クライアントForm, mFirstCare_共通情報.Selected利用者Key,
                                           mViewList, c提供サービス計画書_基本情報_通所介護計画書.通所介護作成状況ComboLastSelectedIndex, mData, mData.FK_計画基準)
    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    ''' <summary>
    ''' Left empty, so nothing extra happens when the print dialog loads.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' The base handlers are attached first. Tab 1 boxes lay out again on SizeChanged, but Tab 2
    ''' boxes do so on TextChanged, because their row heights follow the number of lines typed. For
    ''' each Tab 2 box the layout handler is added before Event_値変更, so it runs first. tb評価 gets
    ''' only the Tab 3 size handler here.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        With クライアントForm
            AddHandler .My提供サービス計画書ページ切り替え_通所介護1._MyButtonsClicking, AddressOf クライアントForm_ページ切り替えボタンClicking
            AddHandler .tb解決すべき課題.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Tab1
            AddHandler .tb長期目標.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Tab1
            AddHandler .tb短期目標.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Tab1
            AddHandler .tb本人及び家族の希望.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Tab1
            AddHandler .tbお願い.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Tab1
            AddHandler .tb解決すべき課題.TextChanged, AddressOf Event_値変更
            AddHandler .tb長期目標.TextChanged, AddressOf Event_値変更
            AddHandler .tb短期目標.TextChanged, AddressOf Event_値変更
            AddHandler .tb本人及び家族の希望.TextChanged, AddressOf Event_値変更
            AddHandler .tbお願い.TextChanged, AddressOf Event_値変更
            AddHandler .tb項目1.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb項目2.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb項目3.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb内容1.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb内容2.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb内容3.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb留意事項1.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb留意事項2.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb留意事項3.TextChanged, AddressOf クライアントForm_TextSizeChanged_Tab2
            AddHandler .tb項目1.TextChanged, AddressOf Event_値変更
            AddHandler .tb項目2.TextChanged, AddressOf Event_値変更
            AddHandler .tb項目3.TextChanged, AddressOf Event_値変更
            AddHandler .tb内容1.TextChanged, AddressOf Event_値変更
            AddHandler .tb内容2.TextChanged, AddressOf Event_値変更
            AddHandler .tb内容3.TextChanged, AddressOf Event_値変更
            AddHandler .tb留意事項1.TextChanged, AddressOf Event_値変更
            AddHandler .tb留意事項2.TextChanged, AddressOf Event_値変更
            AddHandler .tb留意事項3.TextChanged, AddressOf Event_値変更
            AddHandler .tb評価.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Tab3
        End With
    End Sub

    ''' <summary>
    ''' The ByRef flag is filled by カテゴリ別共通リスト_Clicking and then copied onto the page switcher's
    ''' 変更フラグ. isCancel is never set here, so the click is never cancelled from this handler.
    ''' </summary>
    Private Sub クライアントForm_ページ切り替えボタンClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        Dim c変更 As Boolean
        Me.カテゴリ別共通リスト_Clicking(c変更)
        クライアントForm.My提供サービス計画書ページ切り替え_通所介護1.変更フラグ = c変更
    End Sub

    ''' <summary>
    ''' The base fills the combo first. A combo with no Tag is then left as the base made it. Tags
    ''' are matched by substring with InStr, so a tag such as "担当作成者" still counts as 作成者.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        MyBase.bcInitCombo(combo)

        If combo Is Nothing OrElse combo.Tag Is Nothing Then
            Return
        End If

        Dim 名前 As String = combo.Tag
        Dim cName As String = combo.Name
        Dim str() As String = Nothing

        With combo
            ' Lists only non-null staff entries whose IsYuko is true. Each item shows surname, a
            ' space and given name, and stores SyokuinCode as its value. If a tag contains both
            ' 作成者 and 評価者, the combo is cleared and filled twice with the same list.
            If InStr(名前, "作成者") > 0 Then
                .Items.Clear()
                Dim i As cデータ_ログイン
                For Each i In mCashManager.mSyokuinJoho
                    If i IsNot Nothing AndAlso i.IsYuko Then
                        .Items.Add(New cComboData(i.Sei & " " & i.Mei, i.SyokuinCode))
                    End If
                Next
            End If

            If InStr(名前, "評価者") > 0 Then
                .Items.Clear()
                Dim i As cデータ_ログイン
                For Each i In mCashManager.mSyokuinJoho
                    If i IsNot Nothing AndAlso i.IsYuko Then
                        .Items.Add(New cComboData(i.Sei & " " & i.Mei, i.SyokuinCode))
                    End If
                Next
            End If

            If InStr(名前, "報酬区分") > 0 Then
                .Items.Clear()
                ' Fills the combo with plain Integers 1 through 10, not cComboData, so the
                ' selected item is the number itself.
                For Each i As Integer In New Integer() {1, 2, 3, 4, 5, 6, 7, 8, 9, 10}
                    .Items.Add(i)
                Next
            End If
        End With
    End Sub


    ''' <summary>
    ''' Only delegates to the base, so all enable and disable rules come from there.
    ''' </summary>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub

    ''' <summary>
    ''' The text boxes are emptied before the base clears the rest, and the base's result is
    ''' returned unchanged.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean
        With クライアントForm
            .tb解決すべき課題._MyText = ""
            .tb長期目標._MyText = ""
            .tb短期目標._MyText = ""
            .tb本人及び家族の希望._MyText = ""
            .tbお願い._MyText = ""

            .tb項目1._MyText = ""
            .tb項目2._MyText = ""
            .tb項目3._MyText = ""
            .tb内容1._MyText = ""
            .tb内容2._MyText = ""
            .tb内容3._MyText = ""
            .tb留意事項1._MyText = ""
            .tb留意事項2._MyText = ""
            .tb留意事項3._MyText = ""
        End With
        Return MyBase.InvokeClearData()
    End Function

    ''' <summary>
    ''' The text boxes are set from mData first and then the base runs, so the base shows the
    ''' remaining fields.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()

        With クライアントForm
            .tb解決すべき課題._MyText = mData.援助目標データ.解決すべき課題
            .tb長期目標._MyText = mData.援助目標データ.長期目標
            .tb短期目標._MyText = mData.援助目標データ.短期目標
            .tb本人及び家族の希望._MyText = mData.援助目標データ.本人家族の希望
            .tbお願い._MyText = mData.援助目標データ.お願い

            .tb項目1._MyText = mData.援助内容データ.項目1
            .tb項目2._MyText = mData.援助内容データ.項目2
            .tb項目3._MyText = mData.援助内容データ.項目3
            .tb内容1._MyText = mData.援助内容データ.内容1
            .tb内容2._MyText = mData.援助内容データ.内容2
            .tb内容3._MyText = mData.援助内容データ.内容3
            .tb留意事項1._MyText = mData.援助内容データ.留意事項1
            .tb留意事項2._MyText = mData.援助内容データ.留意事項2
            .tb留意事項3._MyText = mData.援助内容データ.留意事項3
        End With
        MyBase.InvokeData2Screen()
    End Sub

    ''' <summary>
    ''' The text fields are written to mData before the base check. If the base returns False, those
    ''' text values stay in mData and this method returns False.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        With クライアントForm
            mData.援助目標データ.解決すべき課題 = .tb解決すべき課題._MyText
            mData.援助目標データ.長期目標 = .tb長期目標._MyText
            mData.援助目標データ.短期目標 = .tb短期目標._MyText
            mData.援助目標データ.本人家族の希望 = .tb本人及び家族の希望._MyText
            mData.援助目標データ.お願い = .tbお願い._MyText

            mData.援助内容データ.項目1 = .tb項目1._MyText
            mData.援助内容データ.項目2 = .tb項目2._MyText
            mData.援助内容データ.項目3 = .tb項目3._MyText
            mData.援助内容データ.内容1 = .tb内容1._MyText
            mData.援助内容データ.内容2 = .tb内容2._MyText
            mData.援助内容データ.内容3 = .tb内容3._MyText
            mData.援助内容データ.留意事項1 = .tb留意事項1._MyText
            mData.援助内容データ.留意事項2 = .tb留意事項2._MyText
            mData.援助内容データ.留意事項3 = .tb留意事項3._MyText
        End With

        If MyBase.InvokeScreen2Data() Then
            With クライアントForm
                ' "  :  " is the text of an empty hour:minute box, so an empty box saves Nothing.
                ' Otherwise only the hour and minute of the value now in mData are kept and put on
                ' today's date. A stored value of 09:30 on any day becomes today at 09:30.
                If .time1.TextBox1.Text = "  :  " Then
                    mData.プログラム時間1 = Nothing
                Else
                    mData.プログラム時間1 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム時間1, False))
                End If
                If .time2.TextBox1.Text = "  :  " Then
                    mData.プログラム時間2 = Nothing
                Else
                    mData.プログラム時間2 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム時間2, False))
                End If
                If .Time3.TextBox1.Text = "  :  " Then
                    mData.プログラム時間3 = Nothing
                Else
                    mData.プログラム時間3 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム時間3, False))
                End If
                If .time4.TextBox1.Text = "  :  " Then
                    mData.プログラム時間4 = Nothing
                Else
                    mData.プログラム時間4 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム時間4, False))
                End If
                If .time5.TextBox1.Text = "  :  " Then
                    mData.プログラム時間5 = Nothing
                Else
                    mData.プログラム時間5 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム時間5, False))
                End If
                If .time6.TextBox1.Text = "  :  " Then
                    mData.プログラム時間6 = Nothing
                Else
                    mData.プログラム時間6 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム時間6, False))
                End If
                If .time7.TextBox1.Text = "  :  " Then
                    mData.プログラム時間7 = Nothing
                Else
                    mData.プログラム時間7 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム時間7, False))
                End If
                If .time8.TextBox1.Text = "  :  " Then
                    mData.プログラム時間8 = Nothing
                Else
                    mData.プログラム時間8 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム時間8, False))
                End If
                If .time9.TextBox1.Text = "  :  " Then
                    mData.プログラム時間9 = Nothing
                Else
                    mData.プログラム時間9 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム時間9, False))
                End If
                If .time10.TextBox1.Text = "  :  " Then
                    mData.プログラム時間10 = Nothing
                Else
                    mData.プログラム時間10 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム時間10, False))
                End If
                If .time11.TextBox1.Text = "  :  " Then
                    mData.プログラム時間11 = Nothing
                Else
                    mData.プログラム時間11 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム時間11, False))
                End If
                If .time12.TextBox1.Text = "  :  " Then
                    mData.プログラム時間12 = Nothing
                Else
                    mData.プログラム時間12 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム時間12, False))
                End If
                If .time13.TextBox1.Text = "  :  " Then
                    mData.プログラム時間13 = Nothing
                Else
                    mData.プログラム時間13 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム時間13, False))
                End If
                If .time14.TextBox1.Text = "  :  " Then
                    mData.プログラム時間14 = Nothing
                Else
                    mData.プログラム時間14 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム時間14, False))
                End If
                If .time15.TextBox1.Text = "  :  " Then
                    mData.プログラム時間15 = Nothing
                Else
                    mData.プログラム時間15 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム時間15, False))
                End If
                If .time16.TextBox1.Text = "  :  " Then
                    mData.プログラム時間16 = Nothing
                Else
                    mData.プログラム時間16 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.プログラム時間16, False))
                End If
                ' The start and end of the service time follow the same rule: an empty mask gives
                ' Nothing, and any other value is moved onto today's date.
                If .time開始.TextBox1.Text = "  :  " Then
                    mData.提供時間開始 = Nothing
                Else
                    mData.提供時間開始 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.提供時間開始, False))
                End If
                If .time終了.TextBox1.Text = "  :  " Then
                    mData.提供時間終了 = Nothing
                Else
                    mData.提供時間終了 = CDate(fc.d日付関係.西暦YMD(Now) & " " & fc.d日付関係.時間HM(mData.提供時間終了, False))
                End If
            End With
            Return True
        End If
        Return False
    End Function

#Region " TAB1 TextSizeChanged "

    ''' <summary>
    ''' Each group box is made 10 pixels taller than the bottom of its text box. The wish box is
    ''' placed 10 below the issue box. The request box is placed 10 below whichever of the long-term
    ''' and short-term boxes is taller, using that box's own top. For example, a long-term box at
    ''' top 20 with height 120 against a short-term box of height 100 gives 上 = 150.
    ''' </summary>
    Private Sub クライアントForm_TextSizeChanged_Tab1(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            .gb解決すべき課題.Height = .tb解決すべき課題.Top + .tb解決すべき課題.Height + 10
            .gb本人及び家族の希望.Top = .gb解決すべき課題.Top + .gb解決すべき課題.Height + 10
            .gb本人及び家族の希望.Height = .tb本人及び家族の希望.Top + .tb本人及び家族の希望.Height + 10
            .gb長期目標.Height = .tb長期目標.Top + .tb長期目標.Height + 10
            .gb短期目標.Height = .tb短期目標.Top + .tb短期目標.Height + 10

            Dim 上 As Integer
            If .gb長期目標.Height > .gb短期目標.Height Then
                上 = .gb長期目標.Top + .gb長期目標.Height + 10
            Else
                上 = .gb短期目標.Top + .gb短期目標.Height + 10
            End If
            .gbお願い.Top = 上
            .gbお願い.Height = .tbお願い.Top + .tbお願い.Height + 10
            Dim 親_下 As Integer
            ' The lower bottom of the two boxes plus 5 sets the outer box. With the lower bottom at
            ' 400, 親_下 is 405 and gb援助目標 becomes 410 high.
            If .gbお願い.Top + .gbお願い.Height > .gb本人及び家族の希望.Top + .gb本人及び家族の希望.Height Then
                親_下 = .gbお願い.Top + .gbお願い.Height + 5
            Else
                親_下 = .gb本人及び家族の希望.Top + .gb本人及び家族の希望.Height + 5
            End If
            .gb援助目標.Height = 親_下 + 5
        End With
    End Sub

#End Region

#Region " TAB2 TextSizeChanged "

    ''' <summary>
    ''' The three rows are laid out in order, and each row depends on the one above. The boxes in a
    ''' row share the tallest line count. The next row starts at the lowest bottom of the row above.
    ''' For example, bottoms of 80, 120 and 100 put row 2 at top 120. Height / 2 yields a Double,
    ''' which is rounded to the nearest even integer when assigned to Top.
    ''' </summary>
    Private Sub クライアントForm_TextSizeChanged_Tab2(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            Call SetMaxGyo(New TransTextbox() {.tb項目1, .tb内容1, .tb留意事項1})
            .lbl午前.Top = .tb項目1.Top + .tb項目1.Height / 2
            Dim top1() As Integer = {.tb項目1.Top + .tb項目1.Height, .tb内容1.Top + .tb内容1.Height, .tb留意事項1.Top + .tb留意事項1.Height}
            .tb項目2.Top = Max(top1)
            .tb内容2.Top = Max(top1)
            .tb留意事項2.Top = Max(top1)

            Call SetMaxGyo(New TransTextbox() {.tb項目2, .tb内容2, .tb留意事項2})
            .lbl日中.Top = .tb項目2.Top + .tb項目2.Height / 2
            Dim top2() As Integer = {.tb項目2.Top + .tb項目2.Height, .tb内容2.Top + .tb内容2.Height, .tb留意事項2.Top + .tb留意事項2.Height}
            .tb項目3.Top = Max(top2)
            .tb内容3.Top = Max(top2)
            .tb留意事項3.Top = Max(top2)

            Call SetMaxGyo(New TransTextbox() {.tb項目3, .tb内容3, .tb留意事項3})
            .lbl午後.Top = .tb項目3.Top + .tb項目3.Height / 2
            ' The outer box is sized from the three 項目 heights plus a fixed 90. After SetMaxGyo
            ' the other boxes in each row match those heights.
            .gb個別援助内容.Height = .tb項目1.Height + .tb項目2.Height + .tb項目3.Height + 90
        End With
    End Sub
#End Region

#Region " TAB3 TextSizeChanged "

    ''' <summary>
    ''' The evaluation group box stays 90 pixels taller than its text box.
    ''' </summary>
    Private Sub クライアントForm_TextSizeChanged_Tab3(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            .gb評価.Height = .tb評価.Height + 90
        End With
    End Sub

#End Region

#Region " Textbox 行数設定 "

    ''' <summary>
    ''' Starts from 0, so an empty array or an array of only negative numbers returns 0. {80, 120,
    ''' 100} returns 120.
    ''' </summary>
    Private Function Max(ByVal i() As Integer) As Integer
        Dim n As Integer = 0
        For j As Integer = 0 To i.Length - 1
            If i(j) > n Then n = i(j)
        Next
        Max = n
    End Function

    ''' <summary>
    ''' Two passes are needed: the largest 入力行数 must be known before any box is changed. Then every
    ''' box gets that count and resizes, so all boxes in a row end up the same height. Empty input
    ''' changes nothing.
    ''' </summary>
    Private Sub SetMaxGyo(ByRef tbs() As TransTextbox)
        Dim n As Integer = 0
        For Each tb As TransTextbox In tbs
            If n < tb.入力行数 Then n = tb.入力行数
        Next
        For Each tb As TransTextbox In tbs
            tb.グループ最大行数 = n
            tb.ChangeHeight()
        Next
    End Sub

#End Region


    ''' <summary>
    ''' The plan-date combo is the list the base fills with InvokeMakeListData items and reads
    ''' selections from.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property

    ''' <summary>
    ''' Drops the only reference this class holds to the form, so later calls that use the form
    ''' fail.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property

    ''' <summary>
    ''' Returns the user panel on the form, through which the base shows the current user.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
End Class
