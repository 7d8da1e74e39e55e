' Drives the daily report-and-contact screen and its pop-up editor. c日常業務_報告連絡 binds the form's
' paging, sort and row controls to the base record-screen class and loads and saves T_日常業務_報告連絡.
' When the target date changes, it writes rows from screen to data, keeps only that date's records
' with fresh display numbers, and redraws the rows. Sort direction is stored in PropIni and
' restored at start-up. c日常業務吹き出し_報告と連絡 copies one record from 日常業務吹き出し_データ into its data object,
' checks it in IsDataOK, and reads registration date, time and service type back from its form.
Option Explicit On 

Imports System.DateTime
Imports VB = Microsoft.VisualBasic
Imports fc.C文字列
Imports fc.d日付関係
Imports TelmeVik.Run
Imports TelmeVik.MyCashmanager_Module
Imports TelmeVik.mBrivariaModule

Imports TelmeVik.Dlg中
Imports fc.fc化粧品専用
Imports fc.fc特化機能_サービス事業所
Imports FcTmgProvider.V_Ne職員
Imports FcTmgProvider.Rep印刷_日常業務
Imports FcTmgProvider.RepConst専用印刷
Imports FcTmgProvider.RepConst

''' <summary>
''' 報告連絡のクライアントオブジェクト
''' </summary>
Public Class c日常業務_報告連絡
    Inherits Abstract画面_記録系クラス

#Region "MyProperty"
    Private WithEvents クライアントForm As f日常業務_報告連絡
#End Region
    Private myData As c記録系データ_日常業務_報告連絡
    Private my詳細行 As My日常業務_報告連絡_行
    ''' <summary>
    ''' Last chosen target date; Nothing until the date-change handler runs, so start-up falls back
    ''' to today.
    ''' </summary>
    Dim Now対象年月 As DateTime = Nothing
    ''' <summary>
    ''' Print helper built by Create印刷処理クラスインスタンス and returned through 印刷処理クラス.
    ''' </summary>
    Private m印刷処理クラス As c印刷_日常業務_報告連絡管理
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_クライアントForm() As Form
        Get
            Return クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property DB_TBL_NAME() As String
        Get
            Return "T_日常業務_報告連絡"
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_My検索パネル() As My記録系_検索パネル
        Get
            Return クライアントForm.My日常業務_検索パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Pnl追加行() As System.Windows.Forms.Panel
        Get
            Return クライアントForm.Panel追加行
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Pnl追加行ベース() As System.Windows.Forms.Panel
        Get
            Return クライアントForm.Panel追加行ベース
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn先頭() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn先頭
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn前ページ表示() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn前10件
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn次ページ表示() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn次10件
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn末尾() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn末尾
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl現在表示件数() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl現在表示件数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_rb昇順() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.rb昇順
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_rb降順() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.rb降順
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_rb番号順() As System.Windows.Forms.RadioButton
        Get
            ' Each call returns a new radio button that is not on the form, so base-class code
            ' that reads or sets it changes nothing on screen.
            Return New System.Windows.Forms.RadioButton
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl登録件数() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl登録件数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn行追加() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn行追加
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn行削除() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn行削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn上移動() As System.Windows.Forms.Button
        Get
            ' Like 画面_btn下移動, returns a new button that is not on the form, so enabling it in
            ' InvokeEnabledControls has no visible effect.
            Return New Button
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn下移動() As System.Windows.Forms.Button
        Get
            Return New Button
        End Get
    End Property
    ''' <summary>
    ''' Builds the form, wires handlers and registers the form in Run. It then creates one row
    ''' control for each index from 0 to 表示行数 - 1 and blanks the date labels until the first date
    ''' change fills them.
    ''' </summary>
    Public Sub New()

        クライアントForm = New f日常業務_報告連絡

        カテゴリ別共通リスト_非表示()
        Init画面Cntrls()
        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        Dim listItem As List(Of cItemData)
        listItem = MyBase.CreateControlList()
        myData = New c記録系データ_日常業務_報告連絡
        For i As Integer = 0 To 表示行数 - 1
            Dim GyoCtl As New My日常業務_報告連絡_行
            Me.行Init(GyoCtl, i)
        Next
        With クライアントForm
            .lbl年月_年.Text = ""
            .lbl年月_月.Text = ""
            .lbl年月_日.Text = ""
            .lbl年月_曜日.Text = ""
        End With
        ' Registers a single history combo entry, for the 分類 field.
        aHistoryComboItemsManager = New HistoryComboItemsManager
        With Me.aHistoryComboItemsManager.listHistoryComboItems
            .Add(New HistoryComboItem("分類", "日常業務（分類）"))

        End With

    End Sub
    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()
        If isNullDate(Now対象年月) Then
            クライアントForm.Date対象年月日._My日付 = fc.d日付関係.当日()
        Else
            クライアントForm.Date対象年月日._My日付 = Now対象年月

        End If

        ' Print is enabled only once the data object has a row list.
        If mData.詳細行リスト Is Nothing Then
            クライアントForm.btn印刷.Enabled = False
        Else
            クライアントForm.btn印刷.Enabled = True
        End If
        ' An empty or 降順 setting selects descending and 昇順 selects ascending; any other value
        ' leaves both buttons as they are.
        If PropIni.日常業務_報告連絡_表示順 = "" OrElse PropIni.日常業務_報告連絡_表示順 = "降順" Then
            画面_rb降順.Checked = True
        ElseIf PropIni.日常業務_報告連絡_表示順 = "昇順" Then
            画面_rb昇順.Checked = True
        End If

    End Sub
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()

        AddHandler クライアントForm.Date対象年月日._MyTextChanged, AddressOf クライアントForm_Date対象年月Changed
    End Sub
    Public Overrides ReadOnly Property mData() As cデータ_記録系クラス_基本
        Get
            Return myData
        End Get
    End Property
    ''' <summary>
    ''' After the base enables or disables inputs, the date picker and the add and delete buttons
    ''' are forced back on, so the date can still be changed and rows added or removed.
    ''' </summary>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)

        画面_cmb対象年月.Enabled = True
        画面_btn行追加.Enabled = True
        画面_btn行削除.Enabled = True
        画面_btn上移動.Enabled = True
        画面_btn下移動.Enabled = True
    End Sub
    Public Overrides Sub InvokeLoadData()
        MyBase.InvokeLoadData()
        ' Loads the table's rows with empty filter arguments.
        mData.LoadInf(Me.DB_TBL_NAME, "", "")
    End Sub

    Public Overrides Sub Invoke行Data2Screen(ByVal n As Integer, ByVal GyoCtl As My記録系_行_基本)
        MyBase.Invoke行Data2Screen(n, GyoCtl)
        Dim my詳細行 As My日常業務_報告連絡_行
        my詳細行 = CType(GyoCtl, My日常業務_報告連絡_行)
        ' The 0## format pads to three digits, so display number 7 shows as No:007 and 12 as
        ' No:012.
        my詳細行.画面_行番号lbl.Text = "No:" & VB.Format(行データ検索後リスト(n)._表示用番号, "0##")
        ' A null time shows the empty mask "  :  ", which Invoke行Screen2Data turns back into
        ' Nothing.
        If isNullDate(行データ検索後リスト(n).時刻) Then
            my詳細行.時刻.Text = "  :  "

        Else
            my詳細行.時刻.Text = 行データ検索後リスト(n).時刻
        End If
        ' Matching is by substring, so the stored 分類名 selects the category button; a value
        ' containing neither word leaves both buttons unchanged.
        If VB.InStr(行データ検索後リスト(n).表示区分, "分類") > 0 Then
            my詳細行.rb分類.Checked = True
        ElseIf VB.InStr(行データ検索後リスト(n).表示区分, "利用者") > 0 Then
            my詳細行.rb利用者.Checked = True
        End If
        ' The selection box mirrors the user name, or shows a prompt when no user is set.
        If my詳細行.利用者氏名.Text = "" Then
            my詳細行.txt利用者名_選択.Text = "一覧からお選びください"


        Else
            my詳細行.txt利用者名_選択.Text = my詳細行.利用者氏名.Text
        End If
        my詳細行._p表示色 = 行データ検索後リスト(n).表示色
        my詳細行.cmbMyサービス種別._Selectedbyサービス種別番号 = 行データ検索後リスト(n).サービス種類

    End Sub

    ''' <summary>
    ''' Saves through the data object and always returns True.
    ''' </summary>
    Public Overrides Function ClsSaveData() As Boolean

        mData.SaveInf(Me.DB_TBL_NAME)


        Return True
    End Function
    Public Overrides Sub 利用者リスト更新()
        ' Refreshes each user's 報告連絡_回数 and 報告連絡_最新作成日 from this table's 年月日 column before the
        ' base refreshes the user list.
        mBrivariaModule.利用者個人_計画書作成日_update(Me.DB_TBL_NAME, "", "報告連絡_回数", "年月日", "報告連絡_最新作成日",
                                                True, "", Nothing)
        MyBase.利用者リスト更新()
    End Sub
    Public Overrides Sub Invoke行Screen2Data(ByRef GyoData As c記録系_基本, ByVal GyoCtl As My記録系_行_基本)
        MyBase.Invoke行Screen2Data(GyoData, GyoCtl)
        With GyoData
            Dim my詳細行 As My日常業務_報告連絡_行
            my詳細行 = CType(GyoCtl, My日常業務_報告連絡_行)
            ' With no user selected, name and key are both cleared, which leaves a category-only
            ' row.
            If my詳細行.画面_利用者名.SelectedIndex < 0 Then
                .姓名 = ""
                .FK_利用者 = ""

            Else

                Dim My利用者 As cComboData = CType(my詳細行.画面_利用者名.SelectedItem, cComboData)

                .姓名 = my詳細行.画面_利用者名.Text
                .FK_利用者 = My利用者.内部キー
            End If

            .年月日 = my詳細行.年月日._My日付
            ' The blank mask means no time. Otherwise the row's own 西暦YMD date, a space and the
            ' typed time are joined into one value.
            If my詳細行.時刻.TextBox1.Text = "  :  " Then
                .時刻 = Nothing

            Else
                .時刻 = fc.d日付関係.西暦YMD(my詳細行.年月日._My日付) & " " & my詳細行.時刻.Text
            End If

            ' Writes 分類名 or 利用者名; when neither button is checked, the previous 表示区分 stays.
            If my詳細行.rb分類.Checked = True Then
                .表示区分 = "分類名"

            ElseIf my詳細行.rb利用者.Checked = True Then
                .表示区分 = "利用者名"
            End If
            .表示色 = my詳細行._p表示色

            .サービス種類 = my詳細行.cmbMyサービス種別._Selectedbyサービス種別番号

        End With
    End Sub
    Private Sub クライアントForm_Date対象年月Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Clears row selection and resets paging and column offset, so the new date opens on its
        ' first page.
        Me.My行選択解除()
        表示開始行数 = 0
        表示開始桁 = 0

        Me.対象年月日 = クライアントForm.Date対象年月日._My日付
        ' Kept so the next start of this screen reopens on the same date.
        Now対象年月 = クライアントForm.Date対象年月日._My日付
        Dim aYmd As String
        With クライアントForm
            ' The year, month and day labels each take two characters of the era-formatted string,
            ' from positions 3, 6 and 9.
            aYmd = fc.d日付関係.和暦YMDHMS(.Date対象年月日._My日付)
            .lbl年月_年.Text = Mid(aYmd, 3, 2)
            .lbl年月_月.Text = Mid(aYmd, 6, 2)
            .lbl年月_日.Text = Mid(aYmd, 9, 2)
            .lbl年月_曜日.Text = fc.d日付関係.曜日_String(.Date対象年月日._My日付)
            ' The weekday label is grey by default, blue when it starts with 土 and dark red when
            ' it starts with 日.
            .lbl年月_曜日.ForeColor = Color.FromArgb(&H6C, &H6C, &H6C)
            If "土" = Mid(.lbl年月_曜日.Text, 1, 1) Then
                .lbl年月_曜日.ForeColor = Drawing.Color.Blue
            ElseIf "日" = Mid(.lbl年月_曜日.Text, 1, 1) Then
                .lbl年月_曜日.ForeColor = Color.FromArgb(&HC0, &H0, &H0)

            End If
        End With

        データ年月検索()
        行データ検索後リスト.Sort()

    End Sub
    ''' <summary>
    ''' Rebuilds the filtered list for the form's date. Unless called from a user click, pending row
    ''' edits are first written back so they are not lost. Every record on the same calendar date is
    ''' then added and numbered from 1 in list order, so three matches get 1, 2 and 3. The state
    ''' check runs before the rows are redrawn.
    ''' </summary>
    Public Overrides Sub データ年月検索(Optional ByVal 利用者Click時 As Boolean = False)
        行データ検索後リスト.Clear()
        If Not 利用者Click時 Then
            Me.行Screen2Data()
        End If
        Dim i As Integer
        i = 1
        For Each aData As c記録系_基本 In 行データリスト
            If fc.d日付関係.西暦YMD(aData.年月日) = fc.d日付関係.西暦YMD(クライアントForm.Date対象年月日._My日付) Then

                aData._表示用番号 = i

                i += 1
                行データ検索後リスト.Add(aData)

            End If
        Next

        Me.Update状態Check()

        Me.行Data2Screen()
    End Sub
    Public Overrides Sub rb降順_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.rb降順_Click(sender, e)
        ' Stored so クライアントForm_Myプログラム開始 restores this order next time.
        PropIni.日常業務_報告連絡_表示順 = "降順"

    End Sub
    Public Overrides Sub rb昇順_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.rb昇順_Click(sender, e)
        PropIni.日常業務_報告連絡_表示順 = "昇順"

    End Sub
    ''' <summary>
    ''' Hides both side lists, then gives each selected row the chosen user's name and selects the
    ''' combo entry whose key equals PK_Riyosya. With no matching entry, that row's combo keeps its
    ''' current selection.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Riyosya As String)
        m利用者リスト.Show利用者リスト(False)
        m事業所リスト.Show事業所リスト(False)

        For Each aGyo As System.Windows.Forms.Control In クライアントForm.Panel追加行.Controls
            If TypeOf (aGyo) Is My日常業務_報告連絡_行 Then
                Dim aGyo常業務計画書 As My日常業務_報告連絡_行
                aGyo常業務計画書 = CType(aGyo, My日常業務_報告連絡_行)
                With aGyo常業務計画書
                    If ._Selected = True Then


                        .txt利用者名_選択.Text = Get利用者情報(PK_Riyosya).simei


                        For Each aCombBox As cComboData In .利用者氏名.Items
                            If aCombBox.内部キー = PK_Riyosya Then
                                .利用者氏名.SelectedItem = aCombBox
                            End If
                        Next
                    End If
                End With
            End If
        Next

    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)

        ' The base handling, which may set isCancel, runs only when moving to another screen;
        ' otherwise isCancel keeps the value passed in.
        If Is他の画面へ移ろうとしているとき Then
            MyBase.カテゴリ別共通リスト_Clicking(isCancel)

        End If
    End Sub

    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' Passes the data object's row list itself, so the print class reads the same list object.
        m印刷処理クラス = New c印刷_日常業務_報告連絡管理(クライアントForm, mData.詳細行リスト)
    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property
    Public Overrides Sub 行追加後init(ByVal i追加行 As My記録系_行_基本)
        Dim 追加行 As My日常業務_報告連絡_行
        追加行 = CType(i追加行, My日常業務_報告連絡_行)
        追加行.cmbMyサービス種別._Selectedbyサービス種別番号 = PropIni.ケア記録サービス種類
        If 追加行._Selected Then
            m利用者リスト.UnSelectRiyosyaList()
            m利用者リスト.Show利用者リスト(True)
            m事業所リスト.Show事業所リスト(False)
        End If

    End Sub
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' This screen shows no category list.
        Return en.XXリスト表示.リスト表示なし
    End Function
End Class

Public Class c日常業務吹き出し_報告と連絡
    Inherits c日常業務吹き出し_共通
    Public WithEvents クライアントForm As f吹き出し_日常業務
    Public mData As cデータ_日常業務_報告と連絡
    ''' <summary>
    ''' Makes InvokeScreen2Data return early until 初期表示処理 clears it, so events raised during setup
    ''' do not overwrite mData.
    ''' </summary>
    Private mIs初期化中 As Boolean = True

    Public Sub New()
        クライアントForm = New f吹き出し_日常業務
        With クライアントForm
            .lblサービス種類タイトル.Visible = True
            .TextBox4.Text = ""
            .date登録日._My日付 = Nothing
            .time登録時間.Text = ""
        End With
        ' Keeps the previously current form before Run.クライアントForm is switched to this pop-up.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        Dim listItem As List(Of cItemData)


        AddHandler_Sub()
        listItem = MyBase.CreateControlList()

        mData = New cデータ_日常業務_報告と連絡(listItem, "T_日常業務_報告連絡")
        With mData
            ' An empty 更新キー marks a new record, and only then are the two reflect check boxes
            ' shown.
            .更新キー = 日常業務吹き出し_データ.更新キー
            クライアントForm.chk経過記録にも反映.Visible = .更新キー = ""
            クライアントForm.chk注意事項にも反映.Visible = .更新キー = ""

            クライアントForm.date登録日.Visible = True
            クライアントForm.time登録時間.Visible = True

            .FK_利用者 = 日常業務吹き出し_データ.FK_利用者
            .年月日 = 日常業務吹き出し_データ.年月日
            .時刻 = 日常業務吹き出し_データ.時刻
            .Seq番号 = 日常業務吹き出し_データ.Seq番号
            .分類 = 日常業務吹き出し_データ.分類
            .報告者 = 日常業務吹き出し_データ.報告者
            .報告連絡内容 = 日常業務吹き出し_データ.報告連絡内容
            .表示区分 = 日常業務吹き出し_データ.表示区分
            .表示色 = 日常業務吹き出し_データ.表示色
            .姓名 = 日常業務吹き出し_データ.姓名
            .サービス種類 = 日常業務吹き出し_データ.サービス種類
        End With

    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function
    ''' <summary>
    ''' Runs its checks in a fixed order and stops at the first failure with a message. Reflecting
    ''' to notes needs both category and user, and reflecting to progress records needs a user. At
    ''' least one of category or user is required, and the display type must have its matching field
    ''' filled. Empty content only asks for confirmation, and answering No rejects the record.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
            If クライアントForm.chk注意事項にも反映.Checked = True Then
                If .分類 = "" OrElse .FK_利用者 = "" Then
                    MsgBox("注意事項にも反映する場合は、分類と利用者名は必ず入力してください")
                    Return False
                End If
            End If
            If クライアントForm.chk経過記録にも反映.Checked = True Then
                If .FK_利用者 = "" Then
                    MsgBox("経過記録にも反映する場合は、利用者名は必ず入力してください")
                    Return False
                End If
            End If

            If .分類 = "" AndAlso .FK_利用者 = "" Then
                MsgBox("分類か利用者名のいずれかを入力してください")
                Return False
            End If
            If InStr(.表示区分, "利用者") > 0 Then
                If .FK_利用者 = "" Then
                    MsgBox("表示区分が「利用者名」指定のときは、利用者は必ず入力してください")
                    Return False
                End If

            End If
            If InStr(.表示区分, "分類") > 0 Then
                If .分類 = "" Then
                    MsgBox("表示区分が「分類名」指定のときは、分類は必ず入力してください")
                    Return False
                End If

            End If
            If .報告連絡内容 = "" Then
                If MsgBox("連絡内容が入力されていませんが、続行しますか？", MsgBoxStyle.YesNo) = vbNo Then
                    Return False
                End If

            End If
            ' A record without a user key also loses its name, so no name is stored without a
            ' user.
            If .FK_利用者 = "" Then
                .姓名 = ""
            End If

            利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.OK
            Return True
        End With

    End Function
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_base背景() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property
    ''' <summary>
    ''' This pop-up exposes no calendar control.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_dateカレンダー() As MyCalendar
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl姓名() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl姓名
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblMsg() As System.Windows.Forms.Label
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_OK_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnOK
        End Get

    End Property
    Public Overrides ReadOnly Property 画面_picタイトル() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_text時間() As MyTime
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ() As System.Windows.Forms.ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lbl年月日() As System.Windows.Forms.Label
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間() As System.Windows.Forms.Label
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            InitContorols()
            .cmbMyサービス種別.Visible = False
        End With
        初期表示処理()
    End Sub
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.chk経過記録にも反映.CheckedChanged, AddressOf クライアントForm_経過記録にも反映Click
        AddHandler クライアントForm.chk注意事項にも反映.CheckedChanged, AddressOf クライアントForm_注意事項にも反映Click
        ' Service-type changes go to the base change handler.
        AddHandler クライアントForm.cmbMyサービス種別.SelectedValueChanged, AddressOf MyBase.Event_値変更

    End Sub
    Private Sub クライアントForm_経過記録にも反映Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ck As CheckBox = CType(sender, CheckBox)
        mData.Is支援経過にも反映 = ck.Checked
    End Sub
    Private Sub クライアントForm_注意事項にも反映Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ck As CheckBox = CType(sender, CheckBox)
        mData.Is注意事項にも反映 = ck.Checked
    End Sub


    Private Sub initCombo()

    End Sub

    Public Sub 初期表示処理()
        With クライアントForm


            初期表示_共通()

            ' Cleared before the combo is filled and the data shown, so change events from here on
            ' write back into mData.
            mIs初期化中 = False
            .cmbMyサービス種別.init(True)
            ' Adds a leading (未設定) entry with an empty key and selects it as the default.
            .cmbMyサービス種別.Items.Insert(0, New cComboData("(未設定)", ""))
            .cmbMyサービス種別.SelectedIndex = 0

            Me.InvokeData2Screen()

            ' A new record takes its date and time from the copied data and its service type from
            ' the PropIni default, and IsUpdate marks it as changed. An existing record shows its
            ' stored service type.
            If mData.更新キー = "" Then
                .date登録日._My日付 = mData.年月日
                If isNullDate(mData.時刻) Then
                    .time登録時間.Text = ""
                Else

                    ' 時間HM shows the stored time as hours and minutes; an empty box means no time.
                    .time登録時間.Text = fc.d日付関係.時間HM(mData.時刻, False)
                End If
                .cmbMyサービス種別._Selectedbyサービス種別番号 = PropIni.ケア記録サービス種類

                IsUpdate = True
            Else
                .date登録日._My日付 = mData.年月日
                If isNullDate(mData.時刻) Then
                    .time登録時間.Text = ""
                Else

                    .time登録時間.Text = fc.d日付関係.時間HM(mData.時刻, False)
                End If
                .cmbMyサービス種別._Selectedbyサービス種別番号 = mData.サービス種類

            End If
            .cmbMyサービス種別.Visible = True
        End With
    End Sub
    Public Overrides Function InvokeScreen2Data() As Boolean
        If mIs初期化中 Then Return True

        MyBase.InvokeScreen2Data()
        ' A missing registration date falls back to the record's own date.
        If isNullDate(クライアントForm.date登録日._My日付) = False Then
            mData.Date登録日 = クライアントForm.date登録日._My日付
        Else

            mData.Date登録日 = mData.年月日
        End If
        If IsDate(クライアントForm.time登録時間.Text) Then
            ' A valid typed time is stored after today's date, not after the registration date;
            ' otherwise the record's existing time is kept.
            mData.Time登録日 = fc.d日付関係.西暦YMD(fc.d日付関係.当日()) & " " & クライアントForm.time登録時間.Text
        Else
            mData.Time登録日 = mData.時刻
        End If
        With クライアントForm
            mData.サービス種類 = .cmbMyサービス種別._Selectedbyサービス種別番号
        End With


        Return True
    End Function
End Class
