' Edits one functional-training record, a base row plus its list of detail rows, for one user on
' 対象年月日, and sets whether the individual training addition is claimed. On Load, initControls works
' on the object returned by 機能訓練記録データ.Clone, fills the date, reporter and addition controls, and
' builds the grid, keeping m表示順_詳細リスト parallel to its rows. Clicking a row opens the detail dialog
' and swaps the edited detail back into both lists. OK and 続けて課金を登録 validate through isDataOK,
' then run updateProc under fc.AdoObj_Upd.LockありのDB更新. The delete button runs dbDeleteProc the
' same way, and the caller's record is replaced only when the locked call returns True.
Option Strict Off
Option Explicit On

Imports System.Reflection

''' <summary>
''' 機能訓練記録(基本と詳細)の基本情報 および 目安時間設定ダイアログ 
''' </summary>
''' <remarks></remarks>
Public Class dlg機能訓練記録_基本設定
    ''' <summary>
    ''' Must be set before the dialog is shown; it picks the 〆 check, the month for the office
    ''' set-up lookup and the reload snapshot in updateProc.
    ''' </summary>
    Public 対象年月日 As Date                           'ini
    ''' <summary>
    ''' Read in initControls and reassigned after a successful save or delete. A null 記録日時 on it
    ''' marks the record as new.
    ''' </summary>
    Public 機能訓練記録データ As cデータ_機能訓練記録01_基本       'in out DBから取得する場合と、new_で初期化する(ユーザー設定)と。。
    ''' <summary>
    ''' May be Nothing; Load then shows a notice and every detail row's goal becomes the 計画書なし text.
    ''' </summary>
    Public 機能訓練計画書データ As cデータ_提供サービス計画_機能訓練計画01_基本   'ini 呼び元　：【ケア記録】から     ⇒使用したケース⇒ダイアログ⇒保存なし
    '                                               'ini 呼び元　：【機能訓練記録】から　※なしでも可。

    Public 実績スケジュール As c月間DB_データ                    'ini  計画書なしでも可。    呼び元　：【ケア記録】から

    ''' <summary>
    ''' Set in initControls; it is both embedded in goal text and searched for later to blank 項番 and
    ''' to colour the goal cell.
    ''' </summary>
    Private m文字列_計画書なし As String
    ''' <summary>
    ''' Returned by f_edit実施_計画書から when a plan detail has no target values, and greyed by
    ''' s_setカラム_実施状況_文字色.
    ''' </summary>
    Private m文字列_目標なし As String
    ''' <summary>
    ''' Set by any control or row edit through evValueChanged; Cancel asks for confirmation only
    ''' while it is True.
    ''' </summary>
    Private isUpdate As Boolean
    ''' <summary>
    ''' True when the record's 記録日時 is null, which means the record has not been saved yet.
    ''' </summary>
    Private is新規 As Boolean
    ''' <summary>
    ''' True when a 〆 record exists for the user on 対象年月日; it disables delete and the addition group
    ''' and skips the addition checks in isDataOK.
    ''' </summary>
    Private mIs〆記録あり As Boolean

    ''' <summary>
    ''' Replaced in initControls; all edits and saves go through this object rather than 機能訓練記録データ.
    ''' </summary>
    Private 編集用_機能訓練記録データ As New cデータ_機能訓練記録01_基本

    ''' <summary>
    ''' Details in the same order as the grid rows.
    ''' </summary>
    Private m表示順_詳細リスト As New List(Of cデータ_機能訓練記録02_詳細)

    '********************************************************************************
    ''' <summary>         OK Button</summary>
    ''' <remarks></remarks>
    '********************************************************************************
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Validation comes first, so a refused check never reaches the confirmation or the
        ' database.
        If isDataOK() = False Then Exit Sub
        If MsgBox("保存しますか？", vbYesNo + vbInformation) = MsgBoxResult.No Then Exit Sub
        ' The write runs inside the locked update; the caller's field is pointed at the edited
        ' object only when it reports True.
        If fc.AdoObj_Upd.LockありのDB更新(AddressOf updateProc) = True Then
            機能訓練記録データ = 編集用_機能訓練記録データ
        End If
        ' The dialog closes with OK whether or not the locked update returned True.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    '********************************************************************************
    ''' <summary>入力データのエラーチェック</summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    '********************************************************************************
    Private Function isDataOK() As Boolean
        ' An empty key means no reporter is chosen, and the record cannot be saved without one.
        If MyCombo職員情報1._Selected職員Key = "" Then
            MsgBox("報告者を選択してください。")
            Return False
        End If

        ' The loop body runs at most once and is skipped entirely when a 〆 record exists, because
        ' the addition can't be changed then.
        Do Until mIs〆記録あり
            '----------------------------------------------------------------------------------------------------
            '▼ 関連メッセージ
            If 実績スケジュール Is Nothing = False Then

                If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(実績スケジュール.Intサービス種類) Then   '存在しない場合、エラーになる

                    'サービス提供を行う事業所が、自社の場合のみ
                    Dim jigyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(実績スケジュール.Intサービス種類))
                    ' The check applies only when the scheduled service office is the company's
                    ' own office for that service type.
                    If 実績スケジュール.FK_サービス事業所 = jigyo.PK_サービス事業者 Then
                        ' The set-up value is read for the service type and the year-month of
                        ' 対象年月日.
                        Dim 個別機能訓練体制 As String = jigyo.f_Get事象優先_事業所体制_通所介護_個別機能訓練体制(実績スケジュール.Intサービス種類, fc.d日付関係.西暦YM_Int(対象年月日), False)
                        ' A set-up value of 1 or less means the office has no individual training
                        ' system, so only なし may be chosen.
                        If fc.ToInt(個別機能訓練体制, False) <= 1 Then                               '事業所体制情報　※対象者が該当年月日に居ない場合、一番の古い設定を採用
                            '事業所体制情報では表現できない
                            If RadioButton2.Checked = True OrElse RadioButton3.Checked = True OrElse RadioButton4.Checked = True Then
                                'なし、を指定していないのに 事業所体制が、1.なし、の場合
                                MsgBox("「個別機能訓練加算」は事業所情報が <1.なし> なので、「なし」以外はチェックできません。")
                                ' Holding Shift while the message is closed lets validation
                                ' continue past this check.
                                If My.Computer.Keyboard.ShiftKeyDown = False Then Return False
                            End If
                        End If
                    End If
                End If
            End If
            '▲ 関連メッセージ
            '----------------------------------------------------------------------------------------------------
            If 編集用_機能訓練記録データ._pIs一件以上の実施あり = False Then
                ' The confirmation appears only when an addition option other than なし is chosen
                ' and no detail is marked as carried out.
                If RadioButton2.Checked = True OrElse RadioButton3.Checked = True OrElse RadioButton4.Checked = True Then
                    'なし、を指定していないのに 該当従業員の記録がゼロ の場合
                    If MsgBox("「実施」が1件もありませんが加算を算定しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation) = MsgBoxResult.No Then Return False
                End If
            End If
            ' Leaves the single-pass block so the function reaches its True result.
            Exit Do
        Loop
        ' Reached when every check passed or was confirmed.
        Return True
    End Function

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' The confirmation appears only when something was changed; otherwise Cancel closes at
        ' once.
        If isUpdate = True AndAlso MsgBox("保存されていません。それでも閉じますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then Exit Sub

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' フォームのロード時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GL_dlg機能訓練記録設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load                     '追加するハンドルは、Handles MyBase.Load
        ' initControls must run first, because it sets is新規, the date control and the cloned
        ' record that the lines below read.
        Call initControls()

        ' The 〆 flag has to be known before s_set有効_無効_Byログインユーザ runs at the end of Load.
        mIs〆記録あり = c日常業務_サービス提供_通所系日付別設定.f_Is〆記録あり(mFirstCare_共通情報.Selected利用者Key, 対象年月日)
        If is新規 = True Then
        Else
            If mIs〆記録あり = True Then
                ' The message shows only for an existing record; for a new one there is nothing to
                ' delete yet.
                MsgBox(String.Format("{0}の「〆」記録が存在するので「削除」または" & vbCr & "「個別機能訓練加算」の変更はできません。", fc.d日付関係.和暦YMD(date記録日時._My日付, False)), MsgBoxStyle.Exclamation)
            End If
        End If

        If 機能訓練計画書データ Is Nothing Then
            MsgBox("「通所介護機能訓練計画書」が見つかりませんでした。", MsgBoxStyle.Information)
        End If
        ' initControls selected index 0, and this replaces that choice with the record's stored
        ' service type.
        Me.Myサービス種別ComboBox1._Selectedbyサービス種別番号 = 機能訓練記録データ.サービス種類

        Call s_set有効_無効_Byログインユーザ()
    End Sub

    Private Sub s_set有効_無効_Byログインユーザ()
        Dim is有効 As Boolean = False
        ' Editing is allowed for a new record, for the record's own reporter, or for a login id
        ' that is "admin" in any letter case.
        If is新規 OrElse PropRes.LoginUserId = 編集用_機能訓練記録データ.報告者 OrElse "admin" = LCase(PropRes.LoginUserId) Then
            is有効 = True
        End If
        Me.GroupBox2.Enabled = is有効
        GroupBox1.Enabled = is有効
        Me.btn削除.Enabled = is有効
        Me.OK_Button.Enabled = is有効
        Me.btn続けて課金を登録.Enabled = is有効

        ' A 〆 record overrides the user check, so delete and the addition group stay off even for
        ' the reporter.
        If mIs〆記録あり = True Then
            btn削除.Enabled = False
            GroupBox1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Writes the base row first, then each detail, because a new detail takes its FK from the base
    ''' PK assigned in this same call; it always returns True.
    ''' </summary>
    Private Function updateProc(ByVal adoObj As cAdo) As Boolean
        Dim ukAr_基本 As List(Of cデータ_機能訓練記録01_基本) = Nothing
        Dim 基本 As cデータ_機能訓練記録01_基本 = 編集用_機能訓練記録データ
        ' Joins the date control's day with the time box text; if the result is not a valid date,
        ' 記録日時 keeps its earlier value.
        Dim 記録日時 As String = fc.d日付関係.西暦YMD(date記録日時._My日付) & " " & time記録日時.Text
        If IsDate(記録日時) Then
            基本.記録日時 = CDate(記録日時)
        End If
        基本.報告者 = MyCombo職員情報1._Selected職員Key
        基本.サービス種類 = Myサービス種別ComboBox1._Selectedbyサービス種別番号
        基本.機能訓練加算を算定 = "1.なし"
        ' Codes: RadioButton2 becomes 3 when RadioButton3 is visible (service type 15) and 2 when
        ' it is hidden (types 72 and 74); RadioButton3 becomes 4 and RadioButton4 becomes 5. For
        ' type 72, choosing あり stores "2.あり".
        If RadioButton2.Checked = True Then
            If RadioButton3.Visible Then
                基本.機能訓練加算を算定 = "3." & RadioButton2.Text
            Else
                基本.機能訓練加算を算定 = "2." & RadioButton2.Text
            End If
        ElseIf RadioButton3.Checked = True Then
            基本.機能訓練加算を算定 = "4." & RadioButton3.Text
        ElseIf RadioButton4.Checked = True Then
            基本.機能訓練加算を算定 = "5." & RadioButton4.Text
        End If

        ' Each row must belong to a user before anything is written.
        fc._Assert(編集用_機能訓練記録データ.FK_利用者 <> "", "DB Update : 機能訓練記録(基本) FK_利用者が未設定")

        ' For an already saved record, the stored base and its details are reloaded so unchanged
        ' rows are not rewritten.
        If 編集用_機能訓練記録データ.更新キー <> "" Then
            ukAr_基本 = cデータ_機能訓練記録01_基本.f_Make利用者_機能訓練記録_基本と詳細リスト(編集用_機能訓練記録データ.FK_利用者, 対象年月日)
        End If

        If 編集用_機能訓練記録データ.更新キー <> "" Then
            ' An existing row must also carry its PK.
            fc._Assert(編集用_機能訓練記録データ.PK_機能訓練記録_基本 > 0, "DB Update : 機能訓練記録(基本) PKキーが未設定")

            ' Quotes in the key are doubled so the key stays a single SQL string literal.
            For Each row As cAdo In New SelectUpdate(cデータ_機能訓練記録01_基本._TBL名, "[更新キー] = '" & 編集用_機能訓練記録データ.更新キー.Replace("'", "''") & "'", adoObj)
                ' The base row is written when no stored copy was found or any public field
                ' differs from it.
                If ukAr_基本.Count = 0 OrElse isDB_ValueChanged(ukAr_基本(0), 編集用_機能訓練記録データ) = True Then
                    row.Save_1レコード(編集用_機能訓練記録データ, Nothing)
                End If
            Next

        Else
            編集用_機能訓練記録データ.更新キー = System.Guid.NewGuid.ToString
            編集用_機能訓練記録データ.PK_機能訓練記録_基本 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, cデータ_機能訓練記録01_基本._TBL名, "PK_機能訓練記録_基本", True, "")
            ' New base row: a fresh GUID update key and the next PK from Get最大_計画基準番号_改 are set
            ' first, then one row is appended and filled.
            For Each row As cAdo In New SelectAppend(cデータ_機能訓練記録01_基本._TBL名, adoObj)
                row.Append()
                row.Save_1レコード(編集用_機能訓練記録データ, Nothing)
            Next
        End If


        ' Existing details are rewritten only when a stored detail with the same update key
        ' differs; new ones get a GUID key, the next detail PK and the base PK as their FK.
        For Each 詳細 As cデータ_機能訓練記録02_詳細 In 編集用_機能訓練記録データ._p詳細02データ_リスト.ToArray
            Dim 詳細基本 As cデータ_機能訓練記録02_詳細 = 詳細
            fc._Assert(詳細基本.FK_利用者 <> "", "DB Update : 機能訓練記録(詳細) FK_利用者が未設定")
            If 詳細基本.更新キー <> "" Then
                fc._Assert(詳細基本.PK_機能訓練記録_詳細 > 0, "DB Update : 機能訓練記録(詳細) PKキーが未設定")
                For Each row As cAdo In New SelectUpdate(cデータ_機能訓練記録02_詳細._TBL名, "[更新キー] = '" & 詳細基本.更新キー.Replace("'", "''") & "'", adoObj)
                    Dim 更新実施 As Boolean = False
                    ' If no stored detail matches the key, 更新実施 stays False and the row is left as
                    ' it is.
                    If ukAr_基本.Count > 0 Then
                        For Each db As cデータ_機能訓練記録02_詳細 In ukAr_基本(0)._p詳細02データ_リスト.ToArray
                            If db.更新キー <> 詳細基本.更新キー Then Continue For
                            更新実施 = isDB_ValueChanged(db, 詳細)
                            If 更新実施 = True Then Exit For
                        Next
                    End If
                    If 更新実施 = True Then
                        row.Save_1レコード(詳細, Nothing)
                    End If
                Next

            Else
                詳細基本.更新キー = System.Guid.NewGuid.ToString
                詳細基本.PK_機能訓練記録_詳細 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, cデータ_機能訓練記録02_詳細._TBL名, "PK_機能訓練記録_詳細", True, "")
                詳細基本.FK_機能訓練記録_基本 = 編集用_機能訓練記録データ.PK_機能訓練記録_基本

                ' Each new detail is appended as its own row in the detail table.
                For Each row As cAdo In New SelectAppend(cデータ_機能訓練記録02_詳細._TBL名, adoObj)
                    row.Append()
                    row.Save_1レコード(詳細, Nothing)
                Next
            End If
            詳細基本 = Nothing
        Next

        基本 = Nothing
        ' Every path through the function ends here with True.
        Return True
    End Function

    ''' <summary>
    ''' 配列を含むイメージ
    ''' 次項以降は必要に応じ処理のこと
    ''' </summary>
    ''' <param name="dbInstance"></param>
    ''' <param name="memInstance"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function isDB_ValueChanged(ByVal dbInstance As Object, ByVal memInstance As Object) As Boolean
        ' Compares each public field of the stored object with the same field of the edited one
        ' after converting both to String, and returns True at the first difference. For example,
        ' a different 報告者 returns True at once.
        For Each info As System.Reflection.FieldInfo In dbInstance.GetType.GetFields
            Dim db_value As String = CType(info.GetValue(dbInstance), String)
            Dim mem_value As String = CType(info.GetValue(memInstance), String)

            If db_value <> mem_value Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Runs once from Load and builds everything the rest of the dialog relies on: the cloned
    ''' record, the control values, the grid rows and the event wiring.
    ''' </summary>
    Private Sub initControls()
        Call Myサービス種別ComboBox1.init(False)
        Myサービス種別ComboBox1.SelectedIndex = 0

        btn続けて課金を登録.Text = xConst.Get課金記録_ケア記録でのボタン名称()
        m文字列_計画書なし = "計画書なし"
        m文字列_目標なし = "目標なし"

        編集用_機能訓練記録データ = 機能訓練記録データ.Clone

        lbl対象年月日.Text = fc.d日付関係.和暦YMD(対象年月日, False)
        Dim 利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(編集用_機能訓練記録データ.FK_利用者)

        lbl氏名.Text = 利用者情報.simei

        ' The caller leaves 記録日時 null for a record that was never saved, and that is what marks it
        ' as new.
        is新規 = mAdo.isNullDate(編集用_機能訓練記録データ.記録日時)         '呼び元にて初期化されている

        Call MyCombo職員情報1._InitCombo()                      'ここで初期化する

        If is新規 Then
            MyCombo職員情報1._Selected職員Key = PropRes.LoginUserId
        Else
            MyCombo職員情報1._Selected職員Key = 編集用_機能訓練記録データ.報告者
        End If
        ' Only a login id equal to "admin" can change the reporter.
        MyCombo職員情報1.Enabled = (PropRes.LoginUserId = "admin")

        Dim tgtSts As Integer
        Dim list_アクティブ項目 As List(Of c機能訓練記録_詳細)
        Dim list_無効項目 As List(Of c機能訓練記録_詳細)

        With 編集用_機能訓練記録データ
            ' A new record's date and time fields open at the current moment, an existing one's at
            ' its stored 記録日時, and saving writes them back.
            If is新規 Then
                date記録日時._My日付 = fc.d日付関係.当日()
                time記録日時.Text = fc.d日付関係.時間HM(fc.d日付関係.当日(), False)
            Else
                date記録日時._My日付 = .記録日時
                time記録日時.Text = fc.d日付関係.時間HM(.記録日時, False)
            End If
            m変更直前_記録日時 = date記録日時._My日付

            ' The stored addition code is read back to choose the radio button; for a new record
            ' on service types 72, 74 or 15 the schedule's value is used instead.
            tgtSts = fc.ToInt(.機能訓練加算を算定, False)
            If Not 実績スケジュール Is Nothing Then
                ' Types 72 and 74 offer only なし and あり. The white background marks the option that
                ' the schedule's 対象_15_機能訓練 implies: あり for a value of 2, なし otherwise.
                If 72 = 実績スケジュール.Intサービス種類 OrElse 74 = 実績スケジュール.Intサービス種類 Then
                    RadioButton2.Text = "あり"
                    RadioButton3.Visible = False 'VisibleがBindableプロパティでない為、デザイナで設定不能
                    RadioButton4.Visible = False 'VisibleがBindableプロパティでない為、デザイナで設定不能

                    If mAdo.isNullDate(編集用_機能訓練記録データ.記録日時) Then
                        tgtSts = fc.ToInt(実績スケジュール.対象_15_機能訓練, False)
                    End If
                    If 2 = fc.ToInt(実績スケジュール.対象_15_機能訓練, False) Then
                        RadioButton2.BackColor = Color.White
                    Else
                        RadioButton1.BackColor = Color.White
                    End If
                ElseIf 15 = 実績スケジュール.Intサービス種類 Then
                    If mAdo.isNullDate(編集用_機能訓練記録データ.記録日時) Then
                        tgtSts = fc.ToInt(実績スケジュール.対象_15_機能訓練, False)
                    End If
                    If 3 = fc.ToInt(実績スケジュール.対象_15_機能訓練, False) Then
                        RadioButton2.BackColor = Color.White
                    ElseIf 4 = fc.ToInt(実績スケジュール.対象_15_機能訓練, False) Then
                        RadioButton3.BackColor = Color.White
                    ElseIf 5 = fc.ToInt(実績スケジュール.対象_15_機能訓練, False) Then
                        RadioButton4.BackColor = Color.White
                    Else
                        RadioButton1.BackColor = Color.White
                    End If
                Else
                    ' For any other service type the addition choice is hidden.
                    GroupBox1.Visible = False
                End If
            End If

            ' Codes 2 and 3 both map to RadioButton2, so a type-15 record stored as "3." reopens
            ' on the same button.
            If tgtSts <= 1 Then
                RadioButton1.Checked = True
            ElseIf tgtSts = 2 Then
                RadioButton2.Checked = True
            ElseIf tgtSts = 3 Then
                RadioButton2.Checked = True
            ElseIf tgtSts = 4 Then
                RadioButton3.Checked = True
            ElseIf tgtSts = 5 Then
                RadioButton4.Checked = True
            End If

            '・状態の設定
            list_アクティブ項目 = New List(Of c機能訓練記録_詳細)
            list_無効項目 = New List(Of c機能訓練記録_詳細)
            ' Detail rows with a plan line come first in their original order, and rows without
            ' one are moved to the end. Details A (planned), B (unplanned) and C (planned)
            ' therefore show as A, C, B in both the grid and this list.
            m表示順_詳細リスト = New List(Of cデータ_機能訓練記録02_詳細)
            Dim list_無効詳細 As New List(Of cデータ_機能訓練記録02_詳細)

            For Each 詳細デフォルト As cデータ_機能訓練記録02_詳細 In ._p詳細02データ_リスト.ToArray

                Dim 詳細 As cデータ_機能訓練記録02_詳細 = 詳細デフォルト
                Dim 目標 As String = "(" & m文字列_計画書なし & ")"
                Dim str計画書特記事項 As String = ""
                Dim str記録特記事項 As String = ""
                ' When no plan line matches, the goal stays as the bracketed 計画書なし text and both
                ' notes stay empty.
                If Not 機能訓練計画書データ Is Nothing Then
                    For Each 機能訓練計画書_詳細 As cデータ_提供サービス計画_機能訓練計画02_詳細 In 機能訓練計画書データ.mListデータ_詳細.ToArray
                        If 詳細デフォルト.FK_機能訓練計画書_詳細 = 機能訓練計画書_詳細.PK_機能訓練計画書_詳細 Then
                            目標 = f_edit実施_計画書から(機能訓練計画書_詳細, 詳細デフォルト._p機能訓練マスター)
                            str計画書特記事項 = 詳細._p機能訓練マスター.特記事項
                            str記録特記事項 = 機能訓練計画書_詳細.特記事項
                            Exit For
                        End If
                    Next
                End If
                Dim 訓練内容 As String = 詳細._p機能訓練マスター.訓練内容名
                If 詳細._p機能訓練マスター.有効フラグ = False Then
                    訓練内容 = "*無効* " & 訓練内容
                End If

                ' 項番 is blank when the goal contains 計画書なし, and the reporter is blank when nothing
                ' is recorded for 実施状況.
                Dim st機能訓練 As New c機能訓練記録_詳細(IIf(0 < InStr(目標, m文字列_計画書なし), "", 詳細.表示SEQ番号), _
                                                    IIf("" = 詳細.実施状況, "", 詳細.報告者), _
                                                    詳細._p機能訓練マスター.カテゴリ1, 詳細._p機能訓練マスター.カテゴリ2, _
                                                     訓練内容, _
                                         目標, f_editカラム_実施状況(詳細.実施状況), _
                        詳細.中止理由, f_edit実施時間(詳細デフォルト), f_edit実施_記録から(詳細デフォルト), _
                    詳細.ボルグスケール, 詳細.達成度, 詳細.特記事項, _
                    str計画書特記事項, str記録特記事項)

                ' A blank 項番 is what sorts a row into the trailing group.
                If "" = st機能訓練.項番 Then    '記録されてなく、計画書にも無い場合
                    list_無効項目.Add(st機能訓練)
                    list_無効詳細.Add(詳細)
                Else
                    list_アクティブ項目.Add(st機能訓練)
                    m表示順_詳細リスト.Add(詳細)
                End If
            Next
            For Each item As c機能訓練記録_詳細 In list_無効項目
                list_アクティブ項目.Add(item)
            Next
            ' The detail list follows the same order as the grid rows so that a row index finds
            ' its detail in m表示順_詳細リスト.
            m表示順_詳細リスト.AddRange(list_無効詳細)
        End With
        With view機能訓練記録_詳細
            .DataSource = list_アクティブ項目
            '.SelectionModeの設定
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .RowHeadersVisible = False
            ' Column names come from the property names of c機能訓練記録_詳細 bound as the data source.
            .Columns("訓練内容").Frozen = True

            .Columns("特記事項_メニュー").HeaderText = "メニューの特記"
            .Columns("特記事項_個人").HeaderText = "個人の特記"

            .Columns("中止理由").DefaultCellStyle.ForeColor = Color.FromArgb(192, 0, 0)

            .AllowUserToResizeColumns = True   '手動でカラム幅を設定したい
            .AllowUserToResizeRows = False
            .AllowUserToOrderColumns = False  'カラムの順番を入れ替えようとする←解除できた

            ' Colours are set per cell, so this has to run again whenever cell values change.
            Call s_setカラム_実施状況_文字色()


            AddHandler .CellMouseDoubleClick, AddressOf evDataGridView1_行DoubleClick
            ' The same handler serves single and double clicks, so a single left click also opens
            ' the detail dialog.
            AddHandler .CellMouseClick, AddressOf evDataGridView1_行DoubleClick
            .Columns("項番").Width = 32
            .Columns("項番").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("報告者").Width = 70
            .Columns("訓練内容").Width = 200
            .Columns("目標").Width = 150
            .Columns("実施状況").Width = 78
        End With

        AddHandler btn削除.Click, AddressOf evBtn削除Click
        ' The date and every other input only set isUpdate; nothing is saved until OK or 続けて課金を登録
        ' is pressed.
        AddHandler date記録日時._MyTextChanged, AddressOf date記録日時_MyTextChanged
        AddHandler time記録日時._MyChange, AddressOf evValueChanged

        AddHandler MyCombo職員情報1.SelectedIndexChanged, AddressOf evValueChanged

        AddHandler Me.RadioButton1.CheckedChanged, AddressOf evValueChanged
        AddHandler Me.RadioButton2.CheckedChanged, AddressOf evValueChanged
        AddHandler Me.RadioButton3.CheckedChanged, AddressOf evValueChanged
        AddHandler Me.RadioButton4.CheckedChanged, AddressOf evValueChanged

    End Sub

    Private Sub evValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        isUpdate = True
    End Sub


    ''' <summary>
    ''' True only while the date handler puts a future date back to today.
    ''' </summary>
    Private mIs重複メッセージ抑止 As Boolean
    ''' <summary>
    ''' Holds the last date accepted by the date control; it is set in initControls and again on
    ''' each change.
    ''' </summary>
    Private m変更直前_記録日時 As Date

    ''' <summary>
    ''' A date later than today is replaced with today, after which the change is recorded and
    ''' isUpdate is set.
    ''' </summary>
    Private Sub date記録日時_MyTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim parent As Form = Run.クライアントForm
        If date記録日時._My日付 > CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日())) Then
            MsgBox("当日以降の日付は設定できません")
            mIs重複メッセージ抑止 = True
            date記録日時._My日付 = fc.d日付関係.当日()
            mIs重複メッセージ抑止 = False
        End If
        parent = Nothing

        m変更直前_記録日時 = date記録日時._My日付
        Call evValueChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Joins each non-empty result with its unit from the training master, adding a leading space
    ''' before quantity and sets. With only 量 "10" and unit "回", the result is " 10回".
    ''' </summary>
    Private Function f_edit実施_記録から(ByVal i記録 As cデータ_機能訓練記録02_詳細) As String
        Dim str As String = ""
        With i記録
            If "" <> .結果_強度 Then str &= .結果_強度 & ._p機能訓練マスター.単位_強度
            If "" <> .結果_量 Then str &= " " & .結果_量 & ._p機能訓練マスター.単位_量
            If "" <> .結果_セット Then str &= " " & .結果_セット & ._p機能訓練マスター.単位_セット
        End With
        Return str
    End Function


    ''' <summary>
    ''' Builds the plan's target text the same way as the recorded results; when all three values
    ''' are empty it returns the 目標なし text.
    ''' </summary>
    Private Function f_edit実施_計画書から(ByVal i計画書 As cデータ_提供サービス計画_機能訓練計画02_詳細, ByVal i機能訓練マスター As cデータ_登録情報_機能訓練_訓練内容) As String
        Dim str As String = ""
        With i計画書
            If "" <> .目標_強度 Then str &= .目標_強度 & i機能訓練マスター.単位_強度
            If "" <> .目標_量 Then str &= " " & .目標_量 & i機能訓練マスター.単位_量
            If "" <> .目標_セット Then str &= " " & .目標_セット & i機能訓練マスター.単位_セット
        End With
        If "" = str Then str = m文字列_目標なし
        Return str
    End Function
    ''' <summary>
    ''' Returns an empty string when both times are null; otherwise it gives start ～ end with a
    ''' missing side left blank, for example "10:00 ～ ".
    ''' </summary>
    Private Function f_edit実施時間(ByVal i記録 As cデータ_機能訓練記録02_詳細) As String
        Dim str As String = ""
        With i記録
            If mAdo.isNullDate(.開始時刻) AndAlso mAdo.isNullDate(.終了時刻) Then Return str
            If mAdo.isNullDate(.開始時刻) = False Then str &= fc.d日付関係.時間HM(.開始時刻, False)
            str &= " ～ "
            If mAdo.isNullDate(.終了時刻) = False Then str &= fc.d日付関係.時間HM(.終了時刻, False)
            Return str
        End With
    End Function

    '********************************************************************************
    ''' <summary>データグリッド　ダブルクリック時処理</summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    '********************************************************************************
    Private Sub evDataGridView1_行DoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        ' Clicks on header cells give a negative row index and are ignored.
        If e.RowIndex < 0 Then Exit Sub
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            ' For a non-left button, the clicked cell is made current first so that the selected
            ' row matches the click.
            view機能訓練記録_詳細.CurrentCell = view機能訓練記録_詳細.Rows(e.RowIndex).Cells(e.ColumnIndex)
        End If

        Dim dlg As New dlg機能訓練記録_詳細設定
        Dim selectedRowIndex As Integer
        With dlg
            ' With full-row selection, the selected row index also indexes m表示順_詳細リスト.
            selectedRowIndex = view機能訓練記録_詳細.SelectedRows(0).Index
            .対象年月日 = 対象年月日
            .機能訓練記録_詳細 = m表示順_詳細リスト(selectedRowIndex)
            .機能訓練計画書_基本 = 機能訓練計画書データ
            If .ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then Exit Sub
        End With
        isUpdate = True

        Me.OK_Button.Enabled = True
        btn続けて課金を登録.Enabled = True

        ' The edited detail replaces the matching one in the record's list. The grid row is then
        ' refreshed by building a row object in which unchanged columns hold @ markers and copying
        ' only the properties without a marker into the same-named cells.
        If 編集用_機能訓練記録データ._p詳細02データ_リスト.f_Exchange詳細_データBy表示SEQ番号(dlg.機能訓練記録_詳細) Then
            m表示順_詳細リスト(selectedRowIndex) = dlg.機能訓練記録_詳細
            For Each member As MemberInfo In GetType(c機能訓練記録_詳細).GetMembers(BindingFlags.Instance Or BindingFlags.Public)
                If member.MemberType <> MemberTypes.Property Then Continue For
                Dim class機能訓練記録の詳細_記述 As c機能訓練記録_詳細 = New c機能訓練記録_詳細("@項番", IIf("" = dlg.機能訓練記録_詳細.実施状況, "", dlg.機能訓練記録_詳細.報告者), _
                                                      "@カテゴリ1", "@カテゴリ2", _
                                          "@訓練名", "@目標", _
                                           f_editカラム_実施状況(dlg.機能訓練記録_詳細.実施状況), _
                        dlg.機能訓練記録_詳細.中止理由, f_edit実施時間(dlg.機能訓練記録_詳細), f_edit実施_記録から(dlg.機能訓練記録_詳細), _
                    dlg.機能訓練記録_詳細.ボルグスケール, dlg.機能訓練記録_詳細.達成度, dlg.機能訓練記録_詳細.特記事項, _
                    "@特記事項メニュー", "@特記事項_個人")
                Dim value As String = DirectCast(DirectCast(member, PropertyInfo).GetValue(class機能訓練記録の詳細_記述, Nothing), String)
                Dim カラム名 As String = member.Name
                If "@" <> Mid$(value, 1, 1) Then      '@付き定数を除外
                    view機能訓練記録_詳細.SelectedRows(0).Cells(カラム名).Value = value
                End If
                s_setカラム_実施状況_文字色()
            Next
        Else
            Call fc._Assert(False, "機能訓練記録(詳細) 入替え不可？")
        End If
    End Sub

    ''' <summary>
    ''' 列名直しでいじったが、名称直し
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function f_editカラム_実施状況(ByVal value As String) As String
        ' Stored values carry a two-character prefix that is cut off here, so "2.中止" shows as
        ' "中止"; an empty value shows as 未実施.
        If "" = value Then Return "未実施"
        Return Mid(value, 3)
    End Function

    ''' <summary>
    ''' Any status containing 中止 or 未 is shown in dark red. A goal with 計画書なし is dark red and one
    ''' with 目標なし is grey; everything else is black.
    ''' </summary>
    Private Sub s_setカラム_実施状況_文字色()
        Const NAME_実施状況 As String = "実施状況"
        Const NAME_目標 As String = "目標"
        For i As Integer = 0 To view機能訓練記録_詳細.RowCount - 1
            Dim cell As DataGridViewCell = view機能訓練記録_詳細.Rows(i).Cells(NAME_実施状況)
            If cell Is Nothing Then
            Else
                cell.Style.ForeColor = Color.Black
                If 0 < InStr(cell.Value, "中止", vbBinaryCompare) OrElse 0 < InStr(cell.Value, "未", vbBinaryCompare) Then
                    cell.Style.ForeColor = Color.FromArgb(192, 0, 0)
                End If
            End If
            cell = view機能訓練記録_詳細.Rows(i).Cells(NAME_目標)

            If cell Is Nothing Then
            Else
                cell.Style.ForeColor = Color.Black
                If 0 < InStr(cell.Value, m文字列_計画書なし, vbBinaryCompare) Then
                    cell.Style.ForeColor = Color.FromArgb(192, 0, 0)
                ElseIf 0 < InStr(cell.Value, m文字列_目標なし, vbBinaryCompare) Then
                    cell.Style.ForeColor = Color.FromArgb(160, 160, 160)
                End If
            End If
        Next
    End Sub


    '********************************************************************************
    ''' <summary>         削除ボタン</summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    '********************************************************************************
    Private Sub evBtn削除Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Removes the saved detail rows and then the base row, and afterwards hands the caller a
        ' fresh empty record; the dialog closes with OK in every case.
        If MsgBox("全記録が削除されます。続行しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then Exit Sub
        If fc.AdoObj_Upd.LockありのDB更新(AddressOf dbDeleteProc) = True Then
            編集用_機能訓練記録データ = cデータ_機能訓練記録01_基本.f_Create空の機能訓練記録データ基本と詳細(対象年月日, 機能訓練計画書データ, 実績スケジュール)
            機能訓練記録データ = 編集用_機能訓練記録データ
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Function dbDeleteProc(ByVal adoObj As cAdo) As Boolean
        Dim del基本 As New cSqlString

        ' Only details that have both a PK and an update key exist in the database, so only their
        ' keys are collected for one combined delete.
        For Each 詳細 As cデータ_機能訓練記録02_詳細 In 編集用_機能訓練記録データ._p詳細02データ_リスト.ToArray
            If 0 < 詳細.PK_機能訓練記録_詳細 AndAlso 詳細.更新キー <> "" Then
            Else
                Continue For
            End If

            del基本.Add(詳細.更新キー, "'", ",", "")
        Next
        If del基本.IsEmpty = False Then
            For Each row As cAdo In New SelectUpdate(cデータ_機能訓練記録02_詳細._TBL名, del基本.Text("更新キー", False, False), adoObj)
                row.Delete()
                row.Update()
            Next
        End If

        ' The base row is deleted after its details, and only if it was saved before.
        If 0 < 編集用_機能訓練記録データ.PK_機能訓練記録_基本 AndAlso 編集用_機能訓練記録データ.更新キー <> "" Then
            For Each row As cAdo In New SelectUpdate(cデータ_機能訓練記録01_基本._TBL名, String.Format("[更新キー] = '{0}'", 編集用_機能訓練記録データ.更新キー.Replace("'", "''")), adoObj)
                row.Delete()
                row.Update()
            Next
        End If


        Return True
    End Function


    ''' <summary>
    ''' Saves like OK and then leaves the date, the record time and the service type in dケア記録_課金記録
    ''' for the billing screen that follows.
    ''' </summary>
    Private Sub btn続けて課金を登録_Click(sender As Object, e As EventArgs) Handles btn続けて課金を登録.Click
        If isDataOK() = False Then Exit Sub

        If MsgBox("保存しますか？", vbYesNo + vbInformation) = MsgBoxResult.No Then Exit Sub
        If fc.AdoObj_Upd.LockありのDB更新(AddressOf updateProc) = True Then
            機能訓練記録データ = 編集用_機能訓練記録データ
        End If

        dケア記録_課金記録.Is続けて課金を登録 = True
        dケア記録_課金記録.課金画面用記録日時 = 対象年月日
        dケア記録_課金記録.課金画面用記録時刻 = 機能訓練記録データ.記録日時
        dケア記録_課金記録.課金画面用サービス種類 = 機能訓練記録データ.サービス種類

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Grid row model whose property names are the column names. The row refresh after a detail
    ''' edit copies values into cells by those same names, so renaming a property also renames its
    ''' column.
    ''' </summary>
    Public Class c機能訓練記録_詳細
        Public Property 項番 As String
        Public Property 報告者 As String
        Public Property カテゴリ1 As String
        Public Property カテゴリ2 As String
        Public Property 訓練内容 As String
        Public Property 目標 As String
        Public Property 実施状況 As String
        Public Property 中止理由 As String
        Public Property 時間 As String
        Public Property 実施回数 As String
        Public Property ボルグスケール As String
        Public Property 達成度 As String
        Public Property メモ As String

        Public Property 特記事項_メニュー As String
        Public Property 特記事項_個人 As String


        ''' <summary>
        ''' The reporter key is turned into the staff member's name through mCashManager, and the
        ''' free-text fields are passed through DecodeChar before display.
        ''' </summary>
        Public Sub New(項番 As String, 報告者 As String, カテゴリ1 As String, カテゴリ2 As String, 訓練内容 As String, 目標 As String, 実施状況 As String, 中止理由 As String, 時間 As String, 実施回数 As String, ボルグスケール As String, 達成度 As String, メモ As String, 特記事項_メニュー As String, 特記事項_個人 As String)
            Me.項番 = 項番
            With mCashManager.Get職員情報(報告者)
                Me.報告者 = .氏名
            End With
            Me.カテゴリ1 = カテゴリ1
            Me.カテゴリ2 = カテゴリ2
            Me.訓練内容 = 訓練内容
            Me.目標 = 目標
            Me.特記事項_メニュー = fc.s文字関係.DecodeChar(特記事項_メニュー, True)
            Me.特記事項_個人 = fc.s文字関係.DecodeChar(特記事項_個人, True)
            Me.実施状況 = 実施状況
            Me.中止理由 = fc.s文字関係.DecodeChar(中止理由, True)
            Me.時間 = 時間
            Me.実施回数 = 実施回数
            Me.ボルグスケール = ボルグスケール
            Me.達成度 = fc.s文字関係.DecodeChar(達成度, True)
            Me.メモ = fc.s文字関係.DecodeChar(メモ, True)
        End Sub
    End Class
End Class
