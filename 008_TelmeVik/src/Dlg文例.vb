''' <summary>
''' Shows the stored sentence templates (rows of M_文例設定) for one field, lets the user pick and edit
''' one, and hands the text back to the caller through 値 together with Flg挿入 or Flg上書. The
''' constructor records the field and table names and builds the list, and clicking a row stores it
''' in SelectedObj and copies its full text into TextBox. Insert, overwrite, update and delete all
''' require SelectedObj. Register, update and delete each lock the database, change M_文例設定, unlock,
''' then rebuild the list, which clears the selection again.
''' </summary>
Public Class Dlg文例
    Private ClickControl As String
    ''' <summary>
    ''' Set to the edited TextBox text by insert or overwrite and emptied by cancel; the caller
    ''' reads it after the dialog closes.
    ''' </summary>
    Public 値 As String
    ''' <summary>
    ''' Both flags start False and are set only by their own button, so a dialog closed by cancel or
    ''' the window frame leaves both False.
    ''' </summary>
    Public Flg上書 As Boolean = False
    Public Flg挿入 As Boolean = False
    Private mFieldName As String = ""
    Private mBunreiList As List(Of String)
    ''' <summary>
    ''' The row last clicked in List文例; reset to Nothing on every list rebuild, so after register,
    ''' update or delete the user must pick a row again.
    ''' </summary>
    Private SelectedObj As cComboData

    Private mTBLName As String = ""
    ''' <summary>
    ''' The V4 name that ConvertTableName maps the current table name to; rows tagged with either
    ''' name are listed.
    ''' </summary>
    Private mV4TBLName As String = ""
    Public Sub New(ByVal iTBLName As String, ByVal FieldName As String, ByVal MaxLen As Integer, ByVal DisplayString As String)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        mFieldName = FieldName
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        If DisplayString = "" Then
            Me.GroupBox.Text = FieldName
        Else
            Me.GroupBox.Text = DisplayString
        End If
        ' The length limit is capped whatever the caller passes, e.g. 4000 becomes 2000.
        If MaxLen > 2000 Then MaxLen = 2000
        Me.TextBox.MaxLength = MaxLen
        mTBLName = iTBLName
        ' The application version string, turned into an integer by fc.ToInt, selects the mapping
        ' that f_Find_FromNew uses to derive the V4 name.
        mV4TBLName = New ConvertTableName(fc.ToInt(My.Application.Info.Version.ToString, False)).f_Find_FromNew(mTBLName)
        ' The list is built only after mTBLName and mV4TBLName are set, because its row filter
        ' compares against both.
        zMakeRirekiList()

    End Sub

    Private Sub zMakeRirekiList()
        Dim iCombo As cComboData
        Dim buf() As String
        Dim CurTBL As String
        Dim ListIndex As Integer

        mBunreiList = New List(Of String)

        Dim ado As cAdo = fc.AdoObj_Seq
        With ado
            ' Rows are chosen by field name, newest creation first; single quotes in the name are
            ' doubled so it stays inside the SQL string literal.
            .GetRs(String.Format("Select * From [{0}] {1} {2} = '{3}' Order by [レコード作成情報] desc", _
                   "M_文例設定", mAdo.AdoMakeSqlWhere("", False), "[項目名]", Replace(mFieldName, "'", "''")))

            Me.List文例.ListClear()

            Me.List文例.BeginUpdate()
            Do Until .EOF
                CurTBL = .GetString("テーブル名")
                ' A row with an empty table name is shown for every table; rows tagged with
                ' another table's name jump to NEXT_RECORD and are skipped.
                If CurTBL = "" OrElse CurTBL = mTBLName OrElse CurTBL = mV4TBLName Then
                Else
                    GoTo NEXT_RECORD
                End If
                ' The first row kept gets ListIndex 0 and every later row gets 1.
                iCombo = New cComboData(" ", ListIndex)
                ListIndex = 1
                iCombo.内部キー = .GetString("更新キー")
                With Me.List文例
                    Dim iSubCombo As New cComboData.ComboTextItem
                    iSubCombo.表示位置 = 10
                    iSubCombo.表示色 = Color.Black
                    iSubCombo.表示テキスト = fc.d日付関係.和暦YMD(ado.GetDate("レコード作成情報"), False)
                    iCombo.表示テキスト情報.Add(iSubCombo)

                    iSubCombo.表示位置 = 120
                    iSubCombo.表示色 = Color.Black
                    iSubCombo.表示テキスト = fc.d日付関係.和暦YMD(ado.GetDate("レコード更新情報"), False)
                    iCombo.表示テキスト情報.Add(iSubCombo)

                    ' The decoded template is wrapped at width 20 with CrLf, and element 1 of the
                    ' result is shown at x=250 as a short preview.
                    buf = m印刷処理.MakeSentence(fc.s文字関係.DecodeChar(ado.GetString("文例"), True), 20, vbCrLf, False)
                    iSubCombo = New cComboData.ComboTextItem
                    iSubCombo.表示位置 = 250
                    iSubCombo.表示色 = Color.Black
                    iSubCombo.表示テキスト = buf(1)
                    iCombo.表示テキスト情報.Add(iSubCombo)

                    iSubCombo = New cComboData.ComboTextItem
                    ' The full decoded text goes at x=1000, and this is the entry the click
                    ' handler copies into TextBox.
                    iSubCombo.表示位置 = 1000
                    iSubCombo.表示色 = Color.Black
                    iSubCombo.表示テキスト = fc.s文字関係.DecodeChar(ado.GetString("文例"), True)
                    iCombo.表示テキスト情報.Add(iSubCombo)

                    .ListAdd(iCombo)

                End With
NEXT_RECORD:
                .MoveNext()
            Loop
        End With
        Me.List文例.EndUpadte()
        ' The old selection pointed at a row object that no longer exists after the rebuild.
        SelectedObj = Nothing

    End Sub

    ''' <summary>
    ''' For a known control name, sets KoumokuMei to the stored item name and the group box caption;
    ''' any other name leaves both unchanged. Both 課題 controls map to 課題 but get different captions,
    ''' and the サービス種類 control maps to サービス種別.
    ''' </summary>
    Private Sub Get項目名(ByVal ItemName As String, ByRef KoumokuMei As String)
        Select Case ItemName
            Case "txt居宅S計画1_意向"
                KoumokuMei = "意向"
                GroupBox.Text = "利用者及び家族の生活に対する意向"
            Case "txt居宅S計画1_意見"
                KoumokuMei = "意見"
                GroupBox.Text = "介護認定審査会の意見及びサービス種類"
            Case "txt居宅S計画1_方針"
                KoumokuMei = "方針"
                GroupBox.Text = "総合的な援助の方針"
            Case "txt居宅S計画1_ケアマネ特記"
                KoumokuMei = "ケアマネ特記"
                GroupBox.Text = "ケアマネ特記事項"
            Case "ttb居宅_計画書2_課題"
                KoumokuMei = "課題"
                GroupBox.Text = "課題"
            Case "ttb居宅_計画書2_長期目標"
                KoumokuMei = "長期目標"
                GroupBox.Text = "長期目標"
            Case "ttb居宅_計画書2_短期目標"
                KoumokuMei = "短期目標"
                GroupBox.Text = "短期目標"
            Case "ttb居宅_計画書2_サービス内容"
                KoumokuMei = "サービス内容"
                GroupBox.Text = "サービス内容"
            Case "ttb居宅_計画書2_サービス種類"
                KoumokuMei = "サービス種別"
                GroupBox.Text = "サービス種別"
            Case "ttb居宅_計画書2_サービス事業所"
                KoumokuMei = "提供事業所"
                GroupBox.Text = "提供事業所"
            Case "ttb居宅_計画書2_頻度"
                KoumokuMei = "頻度"
                GroupBox.Text = "頻度"
            Case "ttb居宅_計画書2_期間"
                KoumokuMei = "期間"
                GroupBox.Text = "期間"
            Case "txt評価総括"
                KoumokuMei = "評価_考察"
                GroupBox.Text = "モニタリング　考察"
            Case "txt本人変化"
                KoumokuMei = "本人_変化内容"
                GroupBox.Text = "本人の変化"
            Case "txt家族変化"
                KoumokuMei = "家族_変化内容"
                GroupBox.Text = "家族の変化"
            Case "txtニーズ"
                KoumokuMei = "新しいニーズ"
                GroupBox.Text = "新しいニーズ"
            Case "txtモニタリング_備考"
                KoumokuMei = "備考"
                GroupBox.Text = "備考"
            Case "txtモニタリング_満足度"
                KoumokuMei = "サービスの満足度_考察"
                GroupBox.Text = "サービスの満足度　考察"
            Case "txtモニタリング_課題"
                KoumokuMei = "課題"
                GroupBox.Text = "課題　内容"
            Case "txtモニタリング_評価内容"
                KoumokuMei = "評価内容"
                GroupBox.Text = "評価内容"
            Case "txtモニタリング_所見"
                KoumokuMei = "所見"
                GroupBox.Text = "所見"
            Case "txt会議_検討した項目"
                KoumokuMei = "検討した項目"
                GroupBox.Text = "検討した項目"
            Case "txt会議_検討内容"
                KoumokuMei = "検討内容"
                GroupBox.Text = "検討内容"
            Case "txt会議_結論"
                KoumokuMei = "結論"
                GroupBox.Text = "結論"
            Case "txt会議_残された課題"
                KoumokuMei = "残された課題"
                GroupBox.Text = "残された課題"
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Copying the full text lets the user edit it before inserting, overwriting or updating; the
    ''' delete button is enabled only once a row is chosen.
    ''' </summary>
    Private Sub List文例_MyListClick(ByVal Index As Integer, ByRef obj As cComboData) Handles List文例._MyListClick
        SelectedObj = obj
        Me.btn削除.Enabled = True
        Me.TextBox.Text = SelectedObj.表示テキスト情報(4).表示テキスト
    End Sub

    Private Sub btn挿入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn挿入.Click
        ' A selection is required even though the value returned is the current TextBox text,
        ' which may have been edited.
        If SelectedObj Is Nothing Then
            MsgBox("リストから文章を選択してください。")
        Else
            値 = Me.TextBox.Text
            Flg挿入 = True
            Me.Close()
        End If
    End Sub
    Private Sub btn上書_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn上書.Click
        If SelectedObj Is Nothing Then
            MsgBox("リストから文章を選択してください。")
        Else
            値 = Me.TextBox.Text
            Flg上書 = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Cancel clears 値 and leaves both flags False, so the caller sees no result.
    ''' </summary>
    Private Sub btnキャンセル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnキャンセル.Click
        値 = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' Registering saves the text as a new row whether or not a row is selected, and tags it with
    ''' the current table name, not the V4 name.
    ''' </summary>
    Private Sub btn登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn登録.Click
        If Me.TextBox.Text = "" Then
            MsgBox("文章を入力してください。")
            Exit Sub
        End If

        Dim ado As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        ' The next sequence number is the current maximum plus one, read after the lock is taken.
        Dim max As Integer = Get最大_計画基準番号("M_文例設定", "登録Seq番号", "") + 1
        With ado
            '新レコード作成
            .GetRs_Update("M_文例設定", String.Format("[{0}] Is Null", "更新キー"))
            .Append()
            .SetInt("登録Seq番号", max)
            .SetString("文例", Me.TextBox.Text)
            .SetString("項目名", mFieldName)
            .SetString("テーブル名", mTBLName)
            .Update()
        End With
        ' The lock is released before the list is reloaded, so the reload reads the committed row.
        mLock.UnLockDB(ado, "", Date.MinValue)

        zMakeRirekiList()


    End Sub

    Private Sub btn更新_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn更新.Click
        If SelectedObj Is Nothing Then
            MsgBox("リストから文章を選択してください。")
            Exit Sub
        End If

        If Me.TextBox.Text = "" Then
            MsgBox("文章を入力してください。")
            Exit Sub
        End If

        Dim ado As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        With ado
            ' The target row is found by the 更新キー captured as 内部キー when the list was built, with
            ' quotes doubled for the SQL literal.
            .GetRs_Update("M_文例設定", String.Format("[更新キー] = '{0}'", Replace(SelectedObj.内部キー, "'", "''")))
            .SetString("文例", Me.TextBox.Text)
            ' Updating also stamps the current table name on a row that has one, so a row saved under
            ' the V4 name moves to the new one.
            If .GetString("テーブル名") <> "" Then .SetString("テーブル名", mTBLName)
            .Update()
        End With
        mLock.UnLockDB(ado, "", Date.MinValue)
        zMakeRirekiList()
    End Sub

    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn削除.Click
        If SelectedObj Is Nothing Then
            MsgBox("リストから文章を選択してください。")
            Exit Sub
        End If

        Dim ado As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
        With ado
            ' Deletion uses the same key lookup as update, and the rebuild that follows clears
            ' SelectedObj.
            .GetRs_Update("M_文例設定", String.Format("[更新キー] = '{0}'", Replace(SelectedObj.内部キー, "'", "''")))
            .Delete()
            .Update()
        End With
        mLock.UnLockDB(ado, "", Date.MinValue)
        zMakeRirekiList()

    End Sub
End Class
