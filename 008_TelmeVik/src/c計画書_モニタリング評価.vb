' Drives the monitoring-and-evaluation screen for a service plan. It binds the form's controls to
' a cデータ_モニタリング評価 record stored in DB_TBL_NAME, and the inherited base class runs list, load, save
' and print. At program start the selected user's 計画書1 records are loaded, and that list then
' feeds the selection list, the 計画書1 date label, the print class and the check that blocks a new
' record when none exists. For a new record, goal-evaluation rows are seeded from each 計画書2 detail
' row of the chosen 計画書1, and service-evaluation rows from the distinct service kinds named in
' those rows. The chosen list index is kept in a shared module variable, so a new instance of this
' class reopens at the same entry.
Imports System.Collections.Generic
Imports FcReports
Imports TelmeVik.mBrivariaModule


Public Class c計画書_モニタリング評価
    Inherits Abstract画面_基本_計画書関連

    Private WithEvents クライアントForm As f計画書_モニタリング評価

    Public Const DB_TBL_NAME As String = "T_サービス計画_居宅_モニタリング評価_01基本"

    Dim mData As cデータ_モニタリング評価
    Dim 関連計画書1データリスト() As cデータ_計画書_計画書1
    Private cmb出席者lst() As ComboBox

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm() As Form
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
            Return クライアントForm.cmbモニタリング作成日
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        ' Restores the list position that クライアントForm_DataListSelected saved, so reopening the
        ' screen starts on the entry last chosen.
        MyBase.mSelIndex = mモニタリングJokyoListSelectedIndex

        クライアントForm = f計画書_モニタリング評価

        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = クライアントForm.My居宅_計画書PageButton1

        AddHandler_Sub()

        ' クライアントFormがLoadされる前に=プログラム開始ボタン押下から変数[クライアントForm]がNewされてしまうため、
        ' Load以降に初期化される変数をクリアしてmProgramStartTimeと関連クラスを使用可能にする。
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' One control list is shared by the context-menu setup and the data object, so both work
        ' from the same set of items for DB_TBL_NAME.
        Dim controlList As List(Of cItemData) = CreateControlList()
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, controlList)
        mData = New cデータ_モニタリング評価(controlList, DB_TBL_NAME)

    End Sub

    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    ''' <summary>
    ''' Loads the user's 計画書1 records, highest 計画書番号 first, before the base start-up runs.
    ''' InvokeMakeList, InvokeData2Screen, the print class and the new-button check all read this
    ''' list.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()

        関連計画書1データリスト = cデータ_基本.MakeList(Of cデータ_計画書_計画書1)("T_サービス計画_居宅_計画書1", String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), "[計画書番号] desc", "")

        MyBase.クライアントForm_Myプログラム開始()

    End Sub

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        AddHandler クライアントForm.Myモニタリング_サービス評価パネル1.TextChanged, AddressOf Event_値変更
        AddHandler クライアントForm.Myモニタリング_目標別評価パネル1.TextChanged, AddressOf Event_値変更
        AddHandler クライアントForm.txtモニタリング_満足度.TextChanged, AddressOf クライアントForm_TextSizeChanged
        AddHandler クライアントForm.txt評価総括.TextChanged, AddressOf クライアントForm_TextSizeChanged
    End Sub


    ''' <summary>
    ''' Grows each group box to end 10 pixels below its text box, then the tab page 10 pixels below
    ''' the 満足度 group box. For example, a text box at Top 20 with Height 100 gives a group box
    ''' Height of 130.
    ''' </summary>
    Public Sub クライアントForm_TextSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            .gb満足度.Height = .txtモニタリング_満足度.Top + .txtモニタリング_満足度.Height + 10
            .TabPage1.Height = .gb満足度.Top + .gb満足度.Height + 10
            .gb評価総括.Height = .txt評価総括.Top + .txt評価総括.Height + 10
        End With
    End Sub
    ''' <summary>
    ''' Limits the shared print dialog to the monitoring report. Only the monitoring box and its 記録者
    ''' option stay enabled, and every other plan section is unchecked and disabled.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        With CType(sender, Dlg印刷_サービス計画_居宅サービス計画_4_5_6)

            .chkサービス計画書1.Checked = False
            .chkサービス計画書2.Checked = False
            .chk週間計画表.Checked = False
            .chk担当者会議.Checked = False
            .chk照会内容.Checked = False
            .chkモニタリング.Checked = True

            .chkサービス計画書1.Enabled = False
            .chkサービス計画書2.Enabled = False
            .chk週間計画表.Enabled = False
            .chk担当者会議.Enabled = False
            .chk照会内容.Enabled = False
            .chkモニタリング.Enabled = True

            .chk計画書1事業者用.Enabled = False
            .chk交付者署名.Enabled = False
            .chk利用者同意署名.Enabled = False
            .chk計画書2改ページしない.Enabled = False
            .chk担当者会議_出席者捺印欄.Enabled = False
            .chkモニタリング記録者.Enabled = True

            .txt同意欄文章.Enabled = False

        End With
    End Sub
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' The print class is given the 計画書1 list loaded at program start and the current list
        ' index, along with mData and its FK_計画_基準.
        m印刷処理クラス = New c印刷_サービス計画_居宅サービス計画_4_5_6("モニタリング&評価", クライアントForm, mFirstCare_共通情報.Selected利用者Key, 関連計画書1データリスト, mSelIndex, en.印刷_方向.たて, mData, mData.FK_計画_基準, mViewList)
    End Sub
    Private m印刷処理クラス As c印刷_サービス計画_居宅サービス計画_4_5_6
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    ''' <summary>
    ''' Clears the 計画書1 date label and both row panels before the base clear runs, and returns the
    ''' base result.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean

        Dim ret As Boolean
        With CType(クライアントForm, f計画書_モニタリング評価)
            .lbl計画書1作成日.Text = ""
            .Myモニタリング_サービス評価パネル1.行ClearData()
            .Myモニタリング_目標別評価パネル1.行ClearData()
        End With
        ret = MyBase.InvokeClearData()

        Return ret

    End Function

    ''' <summary>
    ''' After the base class has toggled the listed items, the print button and both row panels
    ''' follow the same flag.
    ''' </summary>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)

        MyBase.InvokeEnabledControls(itemList, isEnabled)

        With CType(クライアントForm, f計画書_モニタリング評価)

            .btn印刷.Enabled = isEnabled


            .Myモニタリング_サービス評価パネル1.Enabled = isEnabled
            .Myモニタリング_目標別評価パネル1.Enabled = isEnabled

        End With

    End Sub

    Protected Overrides Function Createデータ_基本インスタンス() As cデータ_基本

        Return New cデータ_モニタリング評価

    End Function

    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")

        ' Builds the selection list of monitoring records joined to the loaded 計画書1 list, highest
        ' 計画書番号 first and, within a plan, highest 基本_詳細番号 first.
        makeViewList居宅サービス計画_4_5_6(mData, 関連計画書1データリスト, DB_TBL_NAME, String.Format("{0}.計画書番号 desc, {0}.基本_詳細番号 desc", DB_TBL_NAME))

        MyBase.InvokeMakeList()

    End Sub
    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As cComboData

        Return CType(d, Abstractデータ_サービス計画_居宅サービス計画_4_5_6).CreateComboDataBy計画書毎()

    End Function

#Region "処理共通化のためPublic_mData_Sub化"
    ''' <summary>
    ''' Stores the chosen date and 計画書1 on mData, and shows that plan's 計画変更日 in Japanese-era form.
    ''' </summary>
    Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As Date, ByVal NewK1Data As cデータ_計画書_計画書1, ByVal NewService As String, ByVal Newひな型 As cデータ_日常業務_日誌_基本)
        mData.作成年月日 = NewDate
        mData.新規_データ_計画書_計画書1 = NewK1Data

        クライアントForm.lbl計画書1作成日.Text = fc.d日付関係.和暦YMD(NewK1Data.S計画変更日, False)

    End Sub
    Public Overrides Sub 利用者リスト更新()
        利用者リスト更新_モニタリング評価()
        MyBase.利用者リスト更新()

    End Sub
    ''' <summary>
    ''' Refreshes the user's monitoring count and last-update fields. They are cleared when no
    ''' monitoring record joins a 計画書1; otherwise they are recomputed from 作成年月日 over records whose
    ''' FK_計画_基準 is in the fetched set.
    ''' </summary>
    Public Shared Sub 利用者リスト更新_モニタリング評価(Optional ByVal sqlStr As String = "")


        Dim ds() As cデータ_基本 = Abstractデータ_サービス計画_居宅サービス計画_4_5_6.getViewListLeftJoin居宅サービス計画書1(New cデータ_モニタリング評価, DB_TBL_NAME)
        If ds Is Nothing OrElse ds.Length = 0 Then
            mBrivariaModule.利用者個人_計画書作成日_Clear("サービス計画書_モニタリング_回数", "サービス計画書_モニタリング_最終更新日")
        Else
            mBrivariaModule.利用者個人_計画書作成日_update(DB_TBL_NAME,
                                                      "",
                                                      "サービス計画書_モニタリング_回数",
                                                      "作成年月日",
                                                      "サービス計画書_モニタリング_最終更新日",
                                                      True,
                                                      Abstractデータ_サービス計画_居宅サービス計画_4_5_6.getSQLstring_IN_FK_計画_基準(ds),
                                                      Nothing)

        End If
    End Sub

    Public Overrides Sub 新規作成のデータ複写後の処理()

        ' 新規作成時、作成日はセットしない。計画書【基準】のない利用者に対応
        ' 現在選択されている計画書(1)をセットすることで、この計画書に紐づくモニタリング(サービス・目標)を取得出来る状態を作る。
        With CType(クライアントForm, f計画書_モニタリング評価)

            ' 新規作成後の処理
            mData.新規_データ_計画書_計画書1 = NewK1Data
            ' Clearing the selection leaves no existing monitoring record chosen while the new one
            ' is prepared.
            .cmbモニタリング作成日.SelectedIndex = -1
            .lbl計画書1作成日.Text = fc.d日付関係.和暦YMD(NewK1Data.S計画変更日, False)

        End With

    End Sub

    Public Overrides Sub InvokeLoadData(Optional ByVal findStr As String = "")

        MyBase.InvokeLoadData(findStr)

    End Sub


    Public Overrides Sub InvokeData2Screen()

        MyBase.InvokeData2Screen()
        Dim day As Date
        ' The loop does not stop at a match. With the list sorted by 計画書番号 descending, the last
        ' match (the lowest 計画書番号 for this FK_計画_基準) supplies the date.
        For Each K1Data As cデータ_計画書_計画書1 In 関連計画書1データリスト
            If mData.FK_計画_基準 = K1Data.FK_計画_基準 Then
                day = K1Data.S計画変更日
            End If
        Next
        With クライアントForm
            ' The label is overwritten only when mAdo.isNullDate reports a date; otherwise it
            ' keeps its earlier text.
            If Not mAdo.isNullDate(day) Then
                .lbl計画書1作成日.Text = fc.d日付関係.和暦YMD(day, False)
            End If

            .Myモニタリング_サービス評価パネル1.行Data2Screen(mData.詳細_サービス評価行データ, False)
            .Myモニタリング_目標別評価パネル1.行Data2Screen(mData.詳細_目標別評価行データ, False)

        End With

        ' Cleared last, so filling the panels leaves the record marked unchanged.
        IsUpdate = False
    End Sub


    Public Overrides Function InvokeScreen2Data() As Boolean

        ' If the base copy fails, nothing is read from the panels and False is returned.
        If Not MyBase.InvokeScreen2Data() Then Return False

        With CType(クライアントForm, f計画書_モニタリング評価)

            mData.詳細_サービス評価行データ = クライアントForm.Myモニタリング_サービス評価パネル1.行Screen2Data(Of cデータ_モニタリング_サービス評価行)()
            ' Rows removed in the panel are handed over separately from the remaining rows.
            mData.削除_サービス評価行行データ = クライアントForm.Myモニタリング_サービス評価パネル1.削除行データ


            mData.詳細_目標別評価行データ = クライアントForm.Myモニタリング_目標別評価パネル1.行Screen2Data(Of cデータ_モニタリング_目標別評価行)()
            mData.削除_目標別評価行行データ = クライアントForm.Myモニタリング_目標別評価パネル1.削除行データ

        End With

        Return True

    End Function
    ''' <summary>
    ''' On success the saved record's 更新キー is remembered; List2MySelectList then looks it up to
    ''' reselect that record in the rebuilt list.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean

        Dim save_ok As Boolean = MyBase.InvokeSaveData(isNew)

        If save_ok Then
            ' 前回作成時データ更新キーと一致するキー値を持つデータの上にカーソルを当てる。
            前回作成時データ_更新キー = mData.更新キー

            IsUpdate = False
        End If

        Return save_ok

    End Function

    Public Overrides Sub List2MySelectList()
        mSelIndex = GetSelectedIndexOf作成リストBy前回作成時データ()

        MyBase.List2MySelectList()

    End Sub


#End Region
    ''' <summary>
    ''' Writes the index back to the shared variable that the constructor reads.
    ''' </summary>
    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)

        MyBase.クライアントForm_DataListSelected(sender, e)
        ' クラスの　共有変数に設定
        mBrivariaModule.mモニタリングJokyoListSelectedIndex = mSelIndex

        IsUpdate = False

    End Sub

    Public Overrides Sub 新規作成時の処理()

        新規作成時計画書2データセット()

    End Sub

    Private Sub 新規作成時計画書2データセット()

        ' Reloads the chosen 計画書1 by its 更新キー, so its 計画書2 detail rows are freshly loaded before
        ' they are copied.
        mData.新規_データ_計画書_計画書1.LoadData("", String.Format("[更新キー] ='{0}'", mData.新規_データ_計画書_計画書1.更新キー))

        Dim ServiceKindDic As List(Of String)

        Dim serviceKindStrings As String = ""
        Dim AllService As String = ""

        Dim idx As Integer = 0
        Dim GoalDataRow As New cデータ_モニタリング_目標別評価行

        ' Each 計画書2 row gives one goal row. ReDim Preserve from index 0 trims any older array, so
        ' the array ends with exactly as many rows as the plan has; it is left as it was when the
        ' plan has none.
        For Each K2 As cデータ_計画書2_詳細 In mData.新規_データ_計画書_計画書1.計画書2_詳細行データ

            With mData
                ReDim Preserve .詳細_目標別評価行データ(idx)
            End With
            mData.詳細_目標別評価行データ(idx) = New cデータ_モニタリング_目標別評価行

            mData.詳細_目標別評価行データ(idx).課題_見出し = K2.課題_見出し
            ' Text fields are cut to their first 1000 characters by Mid.
            mData.詳細_目標別評価行データ(idx).課題 = Mid(K2.課題, 1, 1000)

            Dim CHOKI As String = ""
            If K2.長期目標 <> "" Then
                CHOKI = "【長期目標】" & vbCrLf & K2.長期目標 & vbCrLf & vbCrLf
            End If

            Dim SHIKI As String = ""
            If K2.短期目標 <> "" Then
                SHIKI = "【短期目標】" & vbCrLf & K2.短期目標 & vbCrLf & vbCrLf
            End If

            Dim SHORI As String = ""
            If K2.サービス内容 <> "" Then
                SHORI = "【サービス内容】" & vbCrLf & K2.サービス内容
            End If

            ' Sections with empty source text are left out. For example, a row with only 短期目標 "A"
            ' gives "【短期目標】" CRLF "A" CRLF CRLF.
            mData.詳細_目標別評価行データ(idx).評価内容 = Mid(CHOKI & SHIKI & SHORI, 1, 1000)


            ' Every service kind is followed by CRLF, so the tokenizer below always ends on a
            ' separator and flushes its last token.
            AllService &= K2.サービス種別 & vbCrLf
            idx += 1

        Next

        クライアントForm.Myモニタリング_目標別評価パネル1.行Data2Screen(mData.詳細_目標別評価行データ, True)

        idx = 0
        ' Fields are set again on the created row controls by position, which relies on the panel
        ' holding its rows in the same order as the data array.
        For Each GOAL_data_Ctrl As System.Windows.Forms.Control In クライアントForm.Myモニタリング_目標別評価パネル1.画面_Pnl追加行.Controls
            Dim data_row As New Myモニタリング_目標別評価行
            data_row = TryCast(GOAL_data_Ctrl, Myモニタリング_目標別評価行)
            data_row.cmb課題見出し._Myデータ取得または設定 = mData.詳細_目標別評価行データ(idx).課題_見出し
            data_row.txtモニタリング_課題._MyText = mData.詳細_目標別評価行データ(idx).課題
            data_row.txtモニタリング_評価内容._MyText = mData.詳細_目標別評価行データ(idx).評価内容

            idx += 1
        Next

        ServiceKindDic = New List(Of String)
        serviceKindStrings = ""

        Dim intChar As Integer

        ' Splits AllService on CR, LF, half-width and full-width spaces. CR and LF fall through
        ' the empty branches to Body_SAVE, spaces jump there, and any other character is appended
        ' and skips it. For example, "訪問介護 通所介護" CRLF "訪問介護" CRLF yields 訪問介護 and 通所介護.
        For intChar = 0 To AllService.Length - 1

            If AllService(intChar) = vbCr Then
            ElseIf AllService(intChar) = vbLf Then
            ElseIf AllService(intChar) = " " Then
                GoTo Body_SAVE
            ElseIf AllService(intChar) = "　" Then
                GoTo Body_SAVE
            Else
                serviceKindStrings &= AllService(intChar)
                Continue For
            End If
Body_SAVE:
            ' Consecutive separators produce empty tokens, which are skipped. A token is added
            ' only if no equal string is already listed, so first-seen order is kept.
            If serviceKindStrings <> "" Then
                Dim entryFlg As Boolean = True
                For Each str As String In ServiceKindDic
                    If str = serviceKindStrings Then
                        entryFlg = False
                    End If
                Next
                If entryFlg Then
                    ServiceKindDic.Add(serviceKindStrings)
                End If
            End If
            serviceKindStrings = ""
        Next

        idx = 0
        ' Each distinct kind gives one service-evaluation row, again sized from index 0.
        For Each strings As String In ServiceKindDic
            ReDim Preserve mData.詳細_サービス評価行データ(idx)
            mData.詳細_サービス評価行データ(idx) = New cデータ_モニタリング_サービス評価行
            mData.詳細_サービス評価行データ(idx).サービス評価項目 = strings

            idx += 1
        Next
        クライアントForm.Myモニタリング_サービス評価パネル1.行Data2Screen(mData.詳細_サービス評価行データ, True)
        idx = 0
        For Each SVR_data_Ctrl As System.Windows.Forms.Control In クライアントForm.Myモニタリング_サービス評価パネル1.画面_Pnl追加行.Controls
            Dim data_row As New Myモニタリング_サービス評価行
            data_row = TryCast(SVR_data_Ctrl, Myモニタリング_サービス評価行)
            ' The combo receives at most the first 20 characters, while the data row keeps the
            ' full kind.
            data_row.cmbサービス評価項目._Myデータ取得または設定 = Left(mData.詳細_サービス評価行データ(idx).サービス評価項目, 20)

            idx += 1
        Next
    End Sub


#Region "基本コンボは、LoadDataSet処理される"

    Public Overrides Sub Click_新規ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A new record needs a 計画書1 to link to, so the button is refused when a user is selected
        ' but the loaded list is empty.
        If mFirstCare_共通情報.Selected利用者Key <> "" AndAlso 関連計画書1データリスト.Length = 0 Then
            MsgBox("計画書(1)が一件も作成されていません。")
            Exit Sub
        End If

        MyBase.Click_新規ボタン(sender, e)
        ' When the base new-record flow reports success, the record is flagged as changed.
        If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then

            IsUpdate = True
        End If

    End Sub

#End Region
End Class
