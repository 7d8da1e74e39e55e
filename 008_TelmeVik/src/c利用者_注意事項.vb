''' <summary>
''' Connects the shared record-screen base class to the f利用者_注意事項 form and the T_利用者情報_注意事項 table,
''' for whichever user is currently selected. The overriding properties give the base class the
''' form's panels, buttons, labels and combo, and the constructor builds the form and its row
''' controls. Loading fetches only the selected user's rows and sorts them in memory. Saving marks
''' every row as updated and writes them all. The add, delete and move buttons first pass a
''' permission check, and adding stops at 30 rows. Validation requires 分類 on every listed row, and
''' the three importance radio buttons map to 区分 through their Text.
''' </summary>
Public Class c利用者_注意事項
    Inherits Abstract画面_記録系クラス

    ''' <summary>
    ''' Every 画面_ property dereferences this field, so after クライアントForm_Nothing has run, any call to
    ''' those properties throws a NullReferenceException.
    ''' </summary>
    Private WithEvents クライアントForm As f利用者_注意事項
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
    Public Overrides ReadOnly Property DB_TBL_NAME() As String
        Get
            Return "T_利用者情報_注意事項"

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
            Return クライアントForm.rb番号順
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
            Return クライアントForm.btn上移動
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_btn下移動() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn下移動
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_cmb対象年月() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb対象年月
        End Get
    End Property

    Private myData As cデータ_利用者_注意事項
    Private my詳細行 As My利用者_注意事項_行

    ''' <summary>
    ''' Shown by 権限キャンセル when the edit permission check fails; it is public, so callers can replace
    ''' the text.
    ''' </summary>
    Public MsgString As String = "現在のログインユーザーでは、編集の権限がありません。"

    ''' <summary>
    ''' The form must exist before Init画面Cntrls and AddHandler_Sub run, because the base class
    ''' reaches the controls through the 画面_ properties, which dereference クライアントForm.
    ''' </summary>
    Public Sub New()
        クライアントForm = New f利用者_注意事項()
        Init画面Cntrls()
        Me.AddHandler_Sub()

        ' The created form is published to Run, and the load-completed flag is set, before any
        ' data object or row exists.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim ItemList As List(Of cItemData) = CreateControlList()

        myData = New cデータ_利用者_注意事項
        Dim i As Integer
        ' Creates 表示行数 row controls with indexes from 0 to 表示行数 - 1; for example, a value of 10
        ' initialises rows 0 through 9.
        For i = 0 To Me.表示行数 - 1
            Dim aGyo As My利用者_注意事項_行 = New My利用者_注意事項_行()
            行Init(aGyo, i)
        Next

        'カスタマイズCombo関連
        aHistoryComboItemsManager = New HistoryComboItemsManager
        ' Registers a history item for the 分類 field with the HistoryComboItemsManager.
        With aHistoryComboItemsManager.listHistoryComboItems
            .Add(New HistoryComboItem("分類", "注意事項（分類）"))
        End With
    End Sub
    Public Overrides ReadOnly Property mData() As cデータ_記録系クラス_基本
        Get
            Return myData
        End Get
    End Property
    ''' <summary>
    ''' Passes the same 詳細行リスト object that the screen edits, so the printout shows the rows held in
    ''' memory, unsaved edits included, rather than a fresh database read.
    ''' </summary>
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        m印刷処理クラス = New c印刷_利用者情報_注意事項_画面(クライアントForm, _
           mFirstCare_共通情報.Selected利用者Key, mData.詳細行リスト)
    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property
    Private m印刷処理クラス As c印刷_利用者情報_注意事項_画面
    ''' <summary>
    ''' The sender is cast to Dlg印刷_利用者情報_注意事項, and the author combo is disabled so it cannot be
    ''' chosen in this print dialog.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
        With CType(sender, Dlg印刷_利用者情報_注意事項)
            .combo作成者.Enabled = False
        End With
    End Sub

    ''' <summary>
    ''' After the base class toggles its controls, this also toggles the month combo and the four
    ''' row-edit buttons, which the base call does not cover.
    ''' </summary>
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
        画面_cmb対象年月.Enabled = isEnabled
        画面_btn行追加.Enabled = isEnabled
        画面_btn行削除.Enabled = isEnabled
        画面_btn上移動.Enabled = isEnabled
        画面_btn下移動.Enabled = isEnabled
    End Sub

    ''' <summary>
    ''' The base load runs first. Single quotes in the user key are doubled, so O'Neil becomes
    ''' O''Neil and the SQL literal stays intact. The order clause is empty, so the number-sort flag
    ''' is set and the list is sorted in memory afterwards.
    ''' </summary>
    Public Overrides Sub InvokeLoadData()
        MyBase.InvokeLoadData()

        mData.LoadInf(Me.DB_TBL_NAME, String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "")
        m記録系_番号ソートフラグ = True
        mData.詳細行リスト.Sort()
    End Sub
    ''' <summary>
    ''' 区分 selects the radio button whose Text equals it. If no button matches, all three are
    ''' unchecked so the row control does not keep a selection shown earlier.
    ''' </summary>
    Public Overrides Sub Invoke行Data2Screen(ByVal n As Integer, ByVal GyoCtl As My記録系_行_基本)
        MyBase.Invoke行Data2Screen(n, GyoCtl)
        Dim aGyoCtrl As My利用者_注意事項_行 = GyoCtl
        Dim Kubun As String = DirectCast(行データ検索後リスト(n), c記録系_基本).区分
        If Kubun = aGyoCtrl.rb重要度_高.Text Then
            aGyoCtrl.rb重要度_高.Checked = True
        ElseIf Kubun = aGyoCtrl.rb重要度_中.Text Then
            aGyoCtrl.rb重要度_中.Checked = True
        ElseIf Kubun = aGyoCtrl.rb重要度_低.Text Then
            aGyoCtrl.rb重要度_低.Checked = True
        Else
            aGyoCtrl.rb重要度_高.Checked = False
            aGyoCtrl.rb重要度_中.Checked = False
            aGyoCtrl.rb重要度_低.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Setting IsUpdate on every row makes SaveInf write all rows, not only edited ones. The
    ''' function returns True whatever SaveInf does.
    ''' </summary>
    Public Overrides Function ClsSaveData() As Boolean

        For Each Daytest As c記録系_基本 In mData.詳細行リスト
            Daytest.IsUpdate = True
        Next
        mData.SaveInf(Me.DB_TBL_NAME)
        Return True
    End Function

    ''' <summary>
    ''' Passes this table and the 注意事項 count and latest-date field names to the shared update of the
    ''' user's summary, then runs the base refresh.
    ''' </summary>
    Public Overrides Sub 利用者リスト更新()
        利用者個人_計画書作成日_update(Me.DB_TBL_NAME, "", "注意事項_回数", "年月日", _
                                   "注意事項_最新作成日", True, "", Nothing)
        MyBase.利用者リスト更新()
    End Sub


    ''' <summary>
    ''' 姓名, FK_利用者 and 年月日 are always overwritten from the selected user and the row control. 区分
    ''' changes only when a radio button is checked; otherwise it keeps its existing value.
    ''' </summary>
    Public Overrides Sub Invoke行Screen2Data(ByRef GyoData As c記録系_基本, ByVal GyoCtl As My記録系_行_基本)
        MyBase.Invoke行Screen2Data(GyoData, GyoCtl)

        With CType(GyoData, c記録系_基本)
            Dim aGyoCtrl As My利用者_注意事項_行 = GyoCtl
            ' The name is read from the cached user information for the selected user key.
            .姓名 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei
            .FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            .年月日 = aGyoCtrl.年月日._My日付
            If aGyoCtrl.rb重要度_高.Checked Then
                .区分 = aGyoCtrl.rb重要度_高.Text
            ElseIf aGyoCtrl.rb重要度_中.Checked Then
                .区分 = aGyoCtrl.rb重要度_中.Text
            ElseIf aGyoCtrl.rb重要度_低.Checked Then
                .区分 = aGyoCtrl.rb重要度_低.Text
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns True when the action must stop. In that case it shows MsgString and records the save
    ''' status as cancelled by the user.
    ''' </summary>
    Private Function 権限キャンセル() As Boolean
        If Is権限_保存または新規_可否確認() = False Then
            MsgBox(MsgString)
            mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザがキャンセル
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' The permission check runs before the 30-row limit, so a user without permission sees only
    ''' the permission message.
    ''' </summary>
    Public Overrides Sub btn行追加Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If 権限キャンセル() Then
            Exit Sub
        End If

        ' Adding is refused once the user's full row list, rows added since loading included, reaches 30.
        If Me.行データリスト.Count >= 30 Then
            MsgBox("「注意事項」は利用者一人につき３０件までです。")
        Else
            MyBase.btn行追加Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Delete and both move handlers apply only the permission gate; they have no row limit.
    ''' </summary>
    Public Overrides Sub btn行削除Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If 権限キャンセル() Then
            Exit Sub
        End If
        MyBase.btn行削除Click(sender, e)
    End Sub
    Public Overrides Sub btn上移動Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If 権限キャンセル() Then
            Exit Sub
        End If
        MyBase.btn上移動Click(sender, e)
    End Sub
    Public Overrides Sub btn下移動Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If 権限キャンセル() Then
            Exit Sub
        End If
        MyBase.btn下移動Click(sender, e)
    End Sub
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Dim ret As Boolean = MyBase.IsDataOK(isNew)

        Dim str As String = ""
        'NewLine
        If ret Then
            Dim i As Integer = 0
            For Each GyoData As c記録系_基本 In Me.行データ検索後リスト
                i += 1
                If GyoData.分類 = "" Then
                    str &= i & "行目" & ChrW(12288)
                    If (i Mod 5 = 0) Then
                        str &= vbCrLf
                    End If
                End If
            Next
        End If

        ' Any empty 分類 makes validation fail after listing the rows; otherwise the base result is
        ' returned unchanged.
        If str <> "" Then
            MsgBox("「注意事項」では「分類」は必須入力です。" & vbCrLf & _
                   "以下の行で「分類」が未入力です。" & vbCrLf & vbCrLf & str)
            Return False
        End If
        Return ret
    End Function
End Class
