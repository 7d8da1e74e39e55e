' Drives the edit screen for meeting records kept in table T_サービス計画_居宅_担当者会議, tying form
' f計画書_サービス担当者会議 to a cデータ_サービス担当者会議 record through the base class's Invoke hooks. The constructor
' builds the form, gathers the nine attendee combo boxes and registers every control for context
' menus before creating the data object. At program start the selected user's plan-1 records are
' loaded newest first; they feed the plan date label, the new-record check and the printing class.
' Attendees move between the combos and txt出席者 as one CR-separated string, and every listed record
' fills the combos' pick lists. The selected list index is stored in mBrivariaModule so the next
' screen opens at the same entry.
Option Strict On
Option Explicit On

Imports fc
Imports fc.fcDate

Public Class c計画書_サービス担当者会議
    Inherits Abstract画面_基本_計画書関連

    Private Class CompareDesc
        Implements System.Collections.IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
        Implements IComparer.Compare
            Return Comparer.Default.Compare(x, y)
        End Function
    End Class

    '$$$T_サービス計画_居宅_担当者会議
    Public Const DB_TBL_NAME As String = "T_サービス計画_居宅_担当者会議"

#Region "変数"

    Private WithEvents クライアントForm As f計画書_サービス担当者会議
    Private mData As cデータ_サービス担当者会議
    ''' <summary>
    ''' Filled in クライアントForm_Myプログラム開始; Click_新規ボタン and InvokeData2Screen read it, so that start
    ''' must run before them.
    ''' </summary>
    Private 関連計画書1データリスト() As cデータ_計画書_計画書1
    Private 前回作成時データ As cデータ_サービス担当者会議

    ''' <summary>
    ''' The order here is the line order used when attendees are joined into, or split from, txt出席者.
    ''' </summary>
    Private cmb出席者lst() As ComboBox
#End Region

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm As System.Windows.Forms.Form
        Get
            Return Me.クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return Me.クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList() As ComboBox
        Get
            Return Me.クライアントForm.cmb会議作成日
        End Get
    End Property

#Region "初期登録のコード"
    Sub New()
        MyBase.New()

        '前回作成リストのアイテムインデックスで初期化する
        Me.mSelIndex = mBrivariaModule.m担当者会議SelectedIndex

        Me.クライアントForm = New f計画書_サービス担当者会議

        ReDim Me.m無視するコントロール(0)
        Me.m無視するコントロール(0) = Me.クライアントForm.My居宅_計画書PageButton1


        '関連コントロール初期化
        With Me.クライアントForm
            '$$手動補正1
            Me.cmb出席者lst = New ComboBox() _
                {.cmb出席者1.ComboBox1, .cmb出席者2.ComboBox1, .cmb出席者3.ComboBox1, _
                 .cmb出席者4.ComboBox1, .cmb出席者5.ComboBox1, .cmb出席者6.ComboBox1, _
                 .cmb出席者7.ComboBox1, .cmb出席者8.ComboBox1, .cmb出席者9.ComboBox1}
        End With
        '$$
        'コントロールの追加イベント
        Me.AddHandler_Sub()
        'シングルトンクラスにプロパティーを貸す
        Run.クライアントForm = Me.クライアントForm
        ' The shared Run object gets the form and the loaded flag before the control list is
        ' built.
        Run.クライアントFormLoadCompeted = True

        'コンテキストメニュークラスに全てのコントロールを設定する
        'CreateControlList()で全てのコントロールリストを調べてコンテキストメニューリストに登録する

        Dim controlList = MyBase.CreateControlList()
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, controlList, "")

        ' The data object is built from the same control list that was registered for context
        ' menus.
        Me.mData = New cデータ_サービス担当者会議(controlList, DB_TBL_NAME)

    End Sub
#End Region

    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return Me.mData
        End Get
    End Property

    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' Quotes in the user key are doubled, so key a'b gives [FK_利用者] = 'a''b'; descending 計画書番号
        ' puts the newest plan first.
        Me.関連計画書1データリスト = cデータ_基本.MakeList(Of cデータ_計画書_計画書1)("T_サービス計画_居宅_計画書1",
                                                                                  String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")),
                                                                                  "[計画書番号] desc", "")
        ' The plan-1 list is loaded before the base start runs.
        MyBase.クライアントForm_Myプログラム開始()
    End Sub

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        Dim cmb As ComboBox
        For Each cmb In Me.cmb出席者lst
            ' Typing in any attendee combo raises Event_値変更 like the base controls.
            AddHandler cmb.TextChanged, AddressOf Me.Event_値変更
        Next
    End Sub

    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)

        MyBase.bcInitCombo(combo)

        ' The base setup runs first; only combos with a Tag get the extra items.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub

        Dim strTag As String = CType(combo.Tag, String)
        Dim mName As String = combo.Name
        Dim processList() As String = Nothing
        'もともと回数に０を入れるバカなヒトがいたので0で始まるようにする(2/10)
        With combo
            ' A Tag containing 回数 gets 21 items: an entry pairing an empty string with "0", then 1
            ' to 20 with equal text and value.
            If InStr(strTag, "回数") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", "0"))
                For i As Integer = 1 To 20
                    .Items.Add(New cComboData(CStr(i), CStr(i)))
                Next
            End If
        End With
    End Sub

    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The cast throws if sender is not this dialog type.
        Dim ins As Dlg印刷_サービス計画_居宅サービス計画_4_5_6 = DirectCast(sender, Dlg印刷_サービス計画_居宅サービス計画_4_5_6)
        With ins
            .chkサービス計画書1.Checked = False
            .chkサービス計画書2.Checked = False
            .chk週間計画表.Checked = False
            ' Only the meeting sheet is checked; the meeting sheet, user consent signature and
            ' attendee seal column stay enabled.
            .chk担当者会議.Checked = True
            .chk照会内容.Checked = False
            .chkモニタリング.Checked = False

            .chkサービス計画書1.Enabled = False
            .chkサービス計画書2.Enabled = False
            .chk週間計画表.Enabled = False
            .chk担当者会議.Enabled = True
            .chk照会内容.Enabled = False
            .chkモニタリング.Enabled = False
            .chk計画書1事業者用.Enabled = False
            .chk交付者署名.Enabled = False
            .chk利用者同意署名.Enabled = True
            .chk計画書2改ページしない.Enabled = False
            .chk担当者会議_出席者捺印欄.Enabled = True
            .chkモニタリング記録者.Enabled = False
        End With
    End Sub

    Private m印刷処理クラス As c印刷_サービス計画_居宅サービス計画_4_5_6
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' Passes the plan-1 list, the current list index, landscape orientation, the record with
        ' its FK_計画_基準, and mViewList.
        Me.m印刷処理クラス = New c印刷_サービス計画_居宅サービス計画_4_5_6("担当者会議の作成日",
                                                                           Me.クライアントForm,
                                                                           mFirstCare_共通情報.Selected利用者Key,
                                                                           Me.関連計画書1データリスト, Me.mSelIndex,
                                                                           en.印刷_方向.よこ, Me.mData, Me.mData.FK_計画_基準, mViewList)
    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return Me.m印刷処理クラス
        End Get
    End Property

    Public Overrides Function InvokeClearData() As Boolean
        MyBase.InvokeClearData()
        With Me.クライアントForm
            .lbl計画書1作成日.Text = ""
            Dim cmb As ComboBox
            For Each cmb In Me.cmb出席者lst
                cmb.Text = ""
            Next
        End With
        ' Reset after the combo texts are cleared, since those changes raise Event_値変更.
        IsUpdate = False
    End Function

    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        'コントロールに応じた挿入処理をすることができるので
        MyBase.InvokeEnabledControls(itemList, isEnabled)
        With Me.クライアントForm
            ' The print button follows the same enabled state as the other controls.
            .btn印刷.Enabled = isEnabled
        End With
    End Sub

    Protected Overrides Function Createデータ_基本インスタンス() As cデータ_基本
        Return New cデータ_サービス担当者会議
    End Function


    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "",
                                        Optional ByVal key2 As String = "", Optional ByVal key3 As String = "",
                                        Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        '(1)計画書と時刻とデータクラスの配列を生成します、時刻は計画書作成日をキーに時刻を決定するので一意ではなく複数の同時刻が生成されるということを忘れないように
        '(3)最新作成リスト更新  16/8/15
        makeViewList居宅サービス計画_4_5_6(Me.mData, Me.関連計画書1データリスト, DB_TBL_NAME, _
                                            DB_TBL_NAME & ".計画書番号 desc, " & DB_TBL_NAME & ".回数 desc")
        ' The base call gets empty arguments; the arguments given to this method are not passed
        ' on.
        MyBase.InvokeMakeList("", "", "", "", "", "")
    End Sub
    Public Overrides Function InvokeMakeListData(d As cデータ_基本) As cComboData
        ' Each list entry comes from CreateComboDataBy計画書毎; a record of another type fails the
        ' cast.
        Return CType(d, Abstractデータ_サービス計画_居宅サービス計画_4_5_6).CreateComboDataBy計画書毎()
    End Function

    Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As DateTime,
                                                  ByVal NewK1Data As cデータ_計画書_計画書1,
                                                  ByVal NewService As String,
                                                  ByVal Newひな型 As cデータ_日常業務_日誌_基本)

        Me.mData.開催日 = NewDate
        Me.mData.新規_データ_計画書_計画書1 = NewK1Data
        ' The label shows the chosen plan-1 change date, formatted by 和暦YMD.
        Me.クライアントForm.lbl計画書1作成日.Text = fc.d日付関係.和暦YMD(NewK1Data.S計画変更日, False)
    End Sub

    Public Overrides Sub 利用者リスト更新()
        利用者リスト更新_担当者会議()
        MyBase.利用者リスト更新()
    End Sub
    ''' <summary>
    ''' 今の所内容が標記なので利用者会議とか外部会議と一緒にする必要があります
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Sub 利用者リスト更新_担当者会議()
        Dim list() As cデータ_基本
        list = Abstractデータ_サービス計画_居宅サービス計画_4_5_6.getViewListLeftJoin居宅サービス計画書1(New cデータ_サービス担当者会議, DB_TBL_NAME, "")
        ' With no records, the count and latest-date fields are cleared rather than updated.
        If list Is Nothing OrElse list.Length = 0 Then
            mBrivariaModule.利用者個人_計画書作成日_Clear("会議要点_回数", "会議要点_最新作成日", Nothing)
            Exit Sub
        End If
        ' Updates from 開催日, limited to the FK_計画_基準 values of the records found.
        mBrivariaModule.利用者個人_計画書作成日_update(DB_TBL_NAME, "", "会議要点_回数", "開催日", "会議要点_最新作成日", True,
                                                     Abstractデータ_サービス計画_居宅サービス計画_4_5_6.getSQLstring_IN_FK_計画_基準(list), Nothing)

    End Sub
    '新規作成時に必要な場合にオーバーライドすること。
    Public Overrides Sub 新規作成のデータ複写後の処理()
        With Me.クライアントForm
            Me.mData.新規_データ_計画書_計画書1 = Me.NewK1Data
            ' Clearing the selection leaves no list entry shown as selected for the copied data.
            .cmb会議作成日.SelectedIndex = -1

        End With
    End Sub

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()

        Dim lastKeikakusyoDate As DateTime

        With Me.クライアントForm
            For Each k1Data As cデータ_計画書_計画書1 In Me.関連計画書1データリスト
                ' The last matching plan in the list wins; if none match, the date keeps
                ' DateTime's default.
                If mData.FK_計画_基準 = k1Data.FK_計画_基準 Then lastKeikakusyoDate = k1Data.S計画変更日
            Next

            ' The label is set only when isNullDate says the date is not null.
            If mAdo.isNullDate(lastKeikakusyoDate) = False Then
                Me.クライアントForm.lbl計画書1作成日.Text = fc.d日付関係.和暦YMD(lastKeikakusyoDate, False)
            End If

            Dim strarray As String()
            Dim number As Integer = 0
            'Splitでは5以上だとパーサーエラー
            strarray = s文字関係.RedimPreserve(Split(Replace(.txt出席者.Text, vbCrLf, vbCr), vbCr), 8)
            For i As Integer = 0 To strarray.Length - 1
                Me.cmb出席者lst(i).Text = strarray(i)
                number = number + 1
            Next
            For Each cmb As ComboBox In Me.cmb出席者lst
                ' Items are cleared after the texts are set, then rebuilt from every listed
                ' record.
                cmb.Items.Clear()
            Next

            Dim d As cデータ_サービス担当者会議
            Dim strarray_Array() As String
            Dim strNameItems As String
            Dim isCombo As Boolean
            '17/5/26
            '出席者項目にはテキストボックス内の文字列を結合していれるので１レコード出力を行う
            For Each d In Me.mViewList
                ' Each record's attendee string is decoded with DecodeChar and split the same way
                ' as txt出席者.
                strarray_Array = s文字関係.RedimPreserve(Split(Replace(s文字関係.DecodeChar(d.出席者, True), vbCrLf, vbCr), vbCr), 8)
                For Each cmb As ComboBox In Me.cmb出席者lst
                    For Each strNameItems In strarray_Array
                        ' Blank names are skipped, and a name is added only if no item already
                        ' shows it, so every combo gets the same list of distinct names.
                        If Trim(strNameItems) = "" Then Continue For
                        isCombo = True
                        For Each cd As cComboData In cmb.Items
                            If cd.表示テキスト情報(0).表示テキスト = strNameItems Then isCombo = False
                        Next
                        If isCombo Then cmb.Items.Add(New cComboData(strNameItems, strNameItems))

                    Next
                    ' Sorted so the merged names appear in order.
                    cmb.Sorted = True
                Next
            Next

        End With

    End Sub


    Public Overrides Function InvokeScreen2Data() As Boolean
        Dim sb As New System.Text.StringBuilder
        '出席者
        Me.mData.出席者Str = New List(Of String)
        With Me.クライアントForm
            Dim cmb As ComboBox
            For Each cmb In Me.cmb出席者lst
                ' Empty combos still add a CR, so "A", "B" and seven blanks give "A" CR "B" CR
                ' then seven more CRs.
                sb.Append(cmb.Text + vbCr)
                Me.mData.出席者Str.Add(cmb.Text)
            Next
            ' The joined text is written before the base copy runs.
            .txt出席者.Text = sb.ToString
        End With
        ' The base result is kept and returned after the times are adjusted.
        Dim isOK As Boolean = MyBase.InvokeScreen2Data()
        ' The time boxes give the time alone (on 1900/01/01): the times are held on the meeting day.
        mData.開始時間 = cV4_日常業務_苦情処理.受付日の時刻(mData.開催日, クライアントForm.date開始時間, mData.開始時間)
        mData.終了時間 = cV4_日常業務_苦情処理.受付日の時刻(mData.開催日, クライアントForm.date終了時間, mData.終了時間)
        Return isOK
    End Function

    Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
        Dim ret = MyBase.InvokeSaveData(isNew)
        If ret Then
            ' Remembers the saved record's key so List2MySelectList can reselect it.
            Me.前回作成時データ_更新キー = Me.mData.更新キー
        End If
        Return ret
    End Function

    Public Overrides Sub List2MySelectList()
        ' The index is recomputed from the last saved record before the base fills the list.
        Me.mSelIndex = Me.GetSelectedIndexOf作成リストBy前回作成時データ()
        MyBase.List2MySelectList()
    End Sub

    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)

        MyBase.クライアントForm_DataListSelected(sender, e)
        '前回のセレクトインデックスの更新
        mBrivariaModule.m担当者会議SelectedIndex = Me.mSelIndex
        Me.IsUpdate = False
    End Sub

    Public Overrides Sub Click_新規ボタン(sender As Object, e As EventArgs)
        ' With a user selected but no plan-1 records, a new meeting is refused with a message.
        If mFirstCare_共通情報.Selected利用者Key <> "" AndAlso Me.関連計画書1データリスト.Length = 0 Then
            MsgBox("計画書(1)が一件も作成されていません。")
            Exit Sub
        End If
        MyBase.Click_新規ボタン(sender, e)
        ' IsUpdate is set only when the base reports the save status as 成功.
        If Me.mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then
            IsUpdate = True
            Exit Sub
        End If
    End Sub

End Class
