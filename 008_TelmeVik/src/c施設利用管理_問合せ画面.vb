' Runs an inquiry intake screen: a list of records from T_入居管理_問合せ, one record held in mData that
' the form edits, checks before saving, a receipt printout, and a button that adds the inquiry's
' person to M_利用者_個人. The constructor creates the form, wires its events and binds mData.
' クライアントForm_Myプログラム開始 then clears mData, rebuilds the list and leaves only the list enabled.
' Clicking a row loads that record by 更新キー and enables editing. After a save, a delete or a change
' of user in the common list, the screen is reset through クライアントForm_Myプログラム開始 again. The reset
' after a save is skipped while mIs画面切替え直前 is set. The filter, keys and order are kept in fields
' that InvokeMakeList and InvokeLoadData both overwrite.
Imports TelmeVik.FileUtility
Imports System.Runtime
Imports System.Runtime.InteropServices
Imports PRO_Interface


Public Class c施設利用管理_問合せ画面
  Inherits c画面_基本

  Private WithEvents クライアントForm As f施設利用管理_問い合わせ
  '画面に設定されるFormインスタンス

  Public Overrides Function InvokePrintData() As Boolean
    ' The page list is emptied first, so the preview shows only the pages added by the receipt
    ' call below; Show is given pages 0 through Count - 1.
    m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))()
    Dim プレビュー As New c印刷プレビュー(en.印刷_方向.たて, "")

    ' This prints from mData, not from the form, so Click_印刷ボタン copies the screen into mData
    ' before calling here.
    cデータ_苦情処理.Print問い合わせ_苦情受付票(mData)

    プレビュー.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
    Return True
  End Function

  Public Const DB_TBL_NAME As String = "T_入居管理_問合せ"
  ''' <summary>
  ''' This is a format string whose {0} to {3} are filled from mKey1 to mKey4. InvokeLoadData
  ''' replaces it with a key filter, and every InvokeMakeList call here passes "[更新キー] Is Not Null"
  ''' again to restore it.
  ''' </summary>
  Private mFindStr As String = "[更新キー] Is Not Null"
  Private mKey1 As String = ""
  Private mKey2 As String = ""
  Private mKey3 As String = ""
  Private mKey4 As String = ""
  Private mOrderStr As String = "Order By [受付_日付] desc, [受付_時刻] desc"
  Private mData As cデータ_施設利用管理_問合せ
  ''' <summary>
  ''' Holds every loaded row, hidden ones included. List2MySelectList may skip rows, so list
  ''' positions need not match positions in this array.
  ''' </summary>
  Private mViewList As cデータ_施設利用管理_問合せ()
  Private m表示用List As cデータ_施設利用管理_問合せ()

  Private WithEvents m相談者ふりがな As IMEComp.Furigana
  Private WithEvents m本人氏名ふりがな As IMEComp.Furigana

  ''' <summary>
  ''' Set by the register button once the user accepts a duplicate name; addProc then appends even
  ''' though a row with the same 姓 and 名 exists.
  ''' </summary>
  Private mIs同姓同名でも登録 As Boolean
  ''' <summary>
  ''' Is True only while the base class handles the click that precedes a switch to another row;
  ''' bc保存成功 reads it so that a save made then does not reset the screen.
  ''' </summary>
  Private mIs画面切替え直前 As Boolean = False
  ''' <summary>
  ''' The last user key taken from the common list, so a repeated click on the same user does not
  ''' reset the screen.
  ''' </summary>
  Private mOld_PK_Riyosya As String = ""

  Sub New()
    '画面クライアントフォームにインスタンスを設定（必須処理）
    Me.クライアントForm = New f施設利用管理_問い合わせ
    ' Controls stay hidden until クライアントForm_Myプログラム開始 shows them.
    Me.初期処理前_コントロール非表示()

    Me.AddHandler_Sub()

    Run.クライアントForm = Me.クライアントForm
    Run.クライアントFormLoadCompeted = True

    ' The control list is built only after the form exists and its handlers are attached; mData is
    ' bound to those controls and to the table name.
    Dim c As List(Of cItemData) = Me.CreateControlList()
    mData = New cデータ_施設利用管理_問合せ(c, DB_TBL_NAME)

    With Me.クライアントForm
      Me.m相談者ふりがな = New IMEComp.Furigana(.txt相談者氏名)
      Me.m本人氏名ふりがな = New IMEComp.Furigana(.txt本人氏名)

      .txt問合せ_内容.ContextMenuStrip = _
          New cMyContextMenu(DB_TBL_NAME, fc.s文字関係.Mid_指定文字直前まで(.txt問合せ_内容.Tag, ","), "", Nothing, Nothing)

      .MyTime2.TextBox1.BackColor = Color.FromArgb(232, 255, 232)

      ' In 居住 mode the residential service panel takes the general panel's place, at the same left
      ' and 6 px higher; otherwise the residential panel is hidden. editLine also switches on this
      ' mode.
      If Is居住モード() Then
        .baseサービス種類.Visible = False
        .base居住用_サービス種類.Top = .baseサービス種類.Top - 6
        .base居住用_サービス種類.Left = .baseサービス種類.Left
      Else
        .base居住用_サービス種類.Visible = False
      End If
    End With
  End Sub

#Region "オーバーライド-処理関連"
  ''' <summary>
  ''' Resets the screen to a cleared record, an unselected and rebuilt list, and all controls
  ''' disabled except the list. The list is enabled only if it has rows, so the user must pick a row
  ''' or start a new entry before editing.
  ''' </summary>
  Public Overrides Sub クライアントForm_Myプログラム開始()
    With Me.クライアントForm
      If Is生活介護版() Then
        .Panel1.Visible = False
        .lblサービス種類.Visible = False
        .lbl見出し_サービス種類.Visible = False
      End If
    End With

    Me.InvokeClearData()
    Me.クライアントForm.lst問合せ.ListIndex = -1
    Me.InvokeMakeList("[更新キー] Is Not Null", , , , , Me.mOrderStr)

    Me.初期処理前_コントロール全表示()

    Me.初期状態_コントロール全有効化(False)
    Me.クライアントForm.lst問合せ.Parent.Enabled = True
    Me.クライアントForm.lst問合せ.Enabled = Me.クライアントForm.lst問合せ.List.Count > 0

    ' The panel is filled from mData's 本人 name and reading, and mData has just been cleared.
    Me.bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)

    Me.Notifyカテゴリ別共通リスト_Refresh()
  End Sub

  '新規作成時の複写(ロジック)
  Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
    Get
      Return True
    End Get
  End Property

  Public Overrides ReadOnly Property Is新規作成時のダイアログで複写を有効にする() As Boolean
    Get
      ' Copying on new is offered only while a row is selected.
      Return Me.クライアントForm.lst問合せ.ListIndex >= 0
    End Get
  End Property

  '新規作成時の複写の後処理
  Public Overrides Sub 新規作成のデータ複写後の処理()
    With Me.mData
      ' An empty 更新キー makes the next save a new record. It also makes InvokeData2Screen apply
      ' new-entry defaults, which replace the copied 連絡区分 with 電話 and the 担当 with the login user.
      .更新キー = ""
      .受付_日付 = fc.d日付関係.西暦YMD(fc.d日付関係.当日())
      .受付_時刻 = fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
      .要回答 = False
      .処理済 = False
      .処理済_年月日 = Nothing
    End With
    Me.InvokeData2Screen()
  End Sub

  Public Overrides Sub クライアントForm_Nothing()
    Me.クライアントForm = Nothing
  End Sub

  '画面に設定されているデータクラスを取得する
  Public Overrides Function Getデータ_基本() As cデータ_基本
    Return Me.mData
  End Function

  '画面に設定されているクライアントFormを取得する
  Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
    Return Me.クライアントForm
  End Function

  Private Sub クライアントForm_最小化(sender As Object, e As System.EventArgs)
    If Me.クライアントForm Is Nothing Then Return
    If Me.クライアントForm.Visible = True Then
      Me.カテゴリ別共通リスト_通常表示()
    Else
      Me.カテゴリ別共通リスト_非表示()
    End If
  End Sub

  ''' <summary>
  ''' The checks run in order; the first failure shows its message with the field label and returns
  ''' False. At least one of 要回答 and 処理済 must be set.
  ''' </summary>
  Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
    Dim data As cデータ_施設利用管理_問合せ = Me.mData

    If mAdo.isNullDate(data.受付_日付) Then
      PropMsg.Show("6201", MsgBoxStyle.OkOnly, "受付日付")
      Return False
    End If

    If mAdo.isNullDate(data.受付_時刻) Then
      PropMsg.Show("6201", MsgBoxStyle.OkOnly, "受付時刻")
      Return False
    End If

    If "" = data.受付_担当者ID Then
      PropMsg.Show("6202", MsgBoxStyle.OkOnly, "担当者")
      Return False
    End If

    If "" = data.連絡区分 Then
      PropMsg.Show("6202", MsgBoxStyle.OkOnly, "連絡区分")
      Return False
    End If

    If data.要回答 = False AndAlso data.処理済 = False Then
      PropMsg.Show("6202", MsgBoxStyle.OkOnly, "「要回答」または「処理済み」")
      Return False
    End If

    If "" = data.問合せ_区分 Then
      PropMsg.Show("6201", MsgBoxStyle.OkOnly, "問合せ区分")
      Return False
    End If

    If "" = data.問合せ_内容 Then
      PropMsg.Show("6201", MsgBoxStyle.OkOnly, "問合せ内容")
      Return False
    End If

    Return True
  End Function

#End Region

  ''' <summary>
  ''' The flag is held only around the base call, so a save made before switching rows does not
  ''' reset the screen. After a successful save, the selected row's entry in mViewList (found by
  ''' 更新キー, since list positions may differ) and its line are refreshed in place instead of
  ''' reloading the whole list.
  ''' </summary>
  Private Sub クライアントForm_My問合せリストClicking(sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
    With Me.クライアントForm
      Me.mIs画面切替え直前 = True
      MyBase.カテゴリ別共通リスト_Clicking(isCancel)
      Me.mIs画面切替え直前 = False

      If Me.mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then
        If .lst問合せ.ListIndex >= 0 Then
          ' This is a separate object, so the list entry does not share identity with mData, which
          ' the click that follows reloads.
          Dim data As New cデータ_施設利用管理_問合せ()

          cデータ_基本.CopyTo(Me.mData, data)
          Dim idx As Integer = Array.FindIndex(Me.mViewList, Function(v) v.更新キー = data.更新キー)
          If idx >= 0 Then Me.mViewList(idx) = data
          .lst問合せ.List(.lst問合せ.ListIndex) = editLine(data)
        End If
      End If

      .lst問合せ.Refresh()
    End With
  End Sub

  Private Sub クライアントForm_My問合せリストClick(ByVal Index As Integer, ByRef obj As cComboData)
    With Me.クライアントForm
      ' This also leaves mFindStr set to the key filter; the next InvokeMakeList call restores the
      ' list filter.
      Me.InvokeLoadData("[更新キー] = '{0}'", obj.内部キー)
      Me.InvokeData2Screen()

      Me.bcShow利用者パネル("")

      Me.初期状態_コントロール全有効化(True)
    End With
  End Sub

  Private Sub AddHandler_Sub()
    With Me.クライアントForm
      AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
      AddHandler .PictureBox5.Paint, AddressOf クライアントForm_見出し背景_Paint
      ' Both postal boxes share one handler, which tells them apart by sender.
      AddHandler .zip住所.Searched, AddressOf クライアントForm_SearchedMyYubin
      AddHandler .MyYubin1.Searched, AddressOf クライアントForm_SearchedMyYubin
      AddHandler .lst問合せ._MyListClicking, AddressOf クライアントForm_My問合せリストClicking
      AddHandler .lst問合せ._MyListClick, AddressOf クライアントForm_My問合せリストClick
      AddHandler .chk全表示.CheckedChanged, AddressOf クライアントForm_全表示Click
      AddHandler .btn利用者基本情報に登録.Click, AddressOf クライアントForm_btn利用者基本情報に登録Click
      AddHandler .chk処理済み.CheckedChanged, AddressOf クライアントForm_chk処理済Click
    End With
  End Sub

  Public Overrides Sub Click_印刷ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' IsUpdate is saved and restored, so copying the screen into mData for printing leaves the
    ' unsaved-changes state as it was.
    Dim IsUpdate As Boolean = Me.IsUpdate

    Me.InvokeScreen2Data()

    Me.InvokePrintData()

    Me.IsUpdate = IsUpdate
  End Sub

  ' コンボボックス初期設定
  Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
    ' The branch is chosen by a substring of the Tag, tested in the order 担当者, 性別, 要介護, サービス種類, so
    ' the first match wins. Every branch starts with a blank entry.
    If combo Is Nothing OrElse combo.Tag Is Nothing Then Return

    Dim Tags As String() = Nothing

    With combo
      If 0 < InStr(CStr(.Tag), "担当者") Then

        combo.Items.Clear()
        combo.Items.Add(New cComboData("", ""))

        For Each data As cデータ_ログイン In mCashManager.mSyokuinJoho
          If data Is Nothing Then Continue For
          Dim disp As String = data.氏名
          ' Inactive staff stay listed, marked "*無効* " and keyed by SyokuinCode, so older records
          ' can still show their 担当者.
          If Not data.IsYuko Then disp = "*無効* " & disp
          combo.Items.Add(New cComboData(disp, data.SyokuinCode))
        Next

      ElseIf 0 < InStr(CStr(.Tag), "性別") Then

        combo.Items.Clear()
        combo.Items.Add(New cComboData("", ""))
        combo.Items.Add(New cComboData("男性", "男性"))
        combo.Items.Add(New cComboData("女性", "女性"))

      ElseIf 0 < InStr(CStr(.Tag), "要介護") Then

        combo.Items.Clear()
        combo.Items.Add(New cComboData("", ""))
        combo.Items.Add(New cComboData("要支援１", "要支援１"))
        combo.Items.Add(New cComboData("要支援２", "要支援２"))
        combo.Items.Add(New cComboData("要介護１", "要介護１"))
        combo.Items.Add(New cComboData("要介護２", "要介護２"))
        combo.Items.Add(New cComboData("要介護３", "要介護３"))
        combo.Items.Add(New cComboData("要介護４", "要介護４"))
        combo.Items.Add(New cComboData("要介護５", "要介護５"))

      ElseIf 0 < InStr(CStr(.Tag), "サービス種類") Then

        combo.Items.Add(New cComboData("", ""))
        ' The key "9" is the value editLine shows as "その他" in 居住 mode.
        combo.Items.Add(New cComboData("その他", "9"))

        Dim lst小 As Integer() = {43, 11, 12, 13, 14, 15, 16, 17, 31, 71, 72, 73}

        For Each サービス種類コード As Integer In lst小
          ' Each code in lst小 is offered only when this lookup gives a non-empty string for it.
          If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(サービス種類コード) Then
            combo.Items.Add(New cComboData(c請求_基本.Getサービス種類名称(サービス種類コード, en.Getサービス種類名称_オプション.短縮名), CStr(サービス種類コード)))
          End If
        Next

        combo.SelectedIndex = 0
      End If
    End With
  End Sub

  Private Sub クライアントForm_見出し背景_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    With e.Graphics
      Dim c2 As Color = Color.FromArgb(228, 230, 233)
      Dim c1 As Color = Color.FromArgb(212, 216, 220)
      Dim pic = DirectCast(sender, PictureBox)

      fc.gグラフィック関係.draw四角形_グラデーション(e.Graphics, 0, 0, pic.Width, pic.Height, c1, c2)
      ' The line is drawn at Height - 1, so it falls on the last visible pixel row.
      fc.gグラフィック関係.draw直線(e.Graphics, 0, pic.Height - 1, pic.Width, pic.Height - 1, Color.FromArgb(0, 153, 255), 1)
    End With
  End Sub

  Private Sub クライアントForm_全表示Click(sender As Object, e As EventArgs)
    ' The selection is cleared before the rebuild because the row positions change.
    Me.クライアントForm.lst問合せ.ListIndex = -1
    Me.InvokeMakeList("[更新キー] Is Not Null", , , , , Me.mOrderStr)
  End Sub

  Private Sub クライアントForm_chk処理済Click(sender As Object, e As EventArgs)
    With DirectCast(sender, CheckBox)
      If .Checked Then
        ' Checking fills the date with today only when it is empty; unchecking leaves the date
        ' unchanged.
        If mAdo.isNullDate(Me.クライアントForm.MyDate1._My日付) Then
          Me.クライアントForm.MyDate1._My日付 = fc.d日付関係.当日()
        End If
      End If
    End With
  End Sub

  Private Sub クライアントForm_btn利用者基本情報に登録Click(sender As Object, e As EventArgs)
    With Me.クライアントForm
      ' Requires a name with a space between 姓 and 名 (full-width spaces count), a reading, a 性別
      ' past the blank entry at index 0, and a birth date.
      If "" <> .txt本人氏名.Text AndAlso 0 <> InStr(Replace(.txt本人氏名.Text, "　", " "), " ") _
         AndAlso "" <> .txt本人氏名フリガナ.Text _
         AndAlso 1 <= .ComboBox1.SelectedIndex _
         AndAlso Not mAdo.isNullDate(.date生年月日._My日付) Then
        'ここはOKです。
      Else
        MsgBox("利用者基本情報に登録する情報が不足しています。" & vbCr & _
               "本人の氏名(姓と名の間に空白必要)・フリガナ・性別・生年月日 を確認してください")
        Exit Sub
      End If

      Dim disp_氏名 As String = Replace(.txt本人氏名.Text, "　", " ")
      Dim disp_姓 As String = ""
      Dim disp_名 As String = ""

      If 0 < InStr(disp_氏名, " ") Then
        disp_姓 = Mid(disp_氏名, 1, InStr(disp_氏名, " ") - 1)
        disp_名 = Mid(disp_氏名, InStr(disp_氏名, " ") + 1)
      End If

      mIs同姓同名でも登録 = False
      ' Quotes are doubled for the SQL literal. Only the first matching row asks the question: No
      ' cancels, Yes sets the flag, which also skips the confirmation below.
      For Each adoObj As cAdo In New SelectAll("M_利用者_個人", String.Format("[姓] = '{0}' And [名] = '{1}'", Replace(disp_姓, "'", "''"), Replace(disp_名, "'", "''")), "", Nothing)
        ' 同姓同名があります
        If MsgBox("同姓同名の利用者が登録済みです。それでも登録しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
          Return
        Else
          mIs同姓同名でも登録 = True
        End If
        Exit For
      Next

      If mIs同姓同名でも登録 = False AndAlso MsgBoxResult.No = MsgBox(disp_氏名 & " さんを利用者基本情報に登録しますか？", MsgBoxStyle.YesNo) Then
        Return
      End If

      Dim updAdo As cAdo = AdoObj_Upd
      ' addProc runs inside the locked update and receives the update object.
      updAdo.LockありのDB更新(New cAdo.updateProc(AddressOf addProc))
    End With
  End Sub

  Private Function addProc(ByVal AdoObj As cAdo) As Boolean
    Dim ado As cAdo = AdoObj

    Dim 登録番号 As Integer = 0
    ' Takes 登録番号 from the first K_管理情報 row and adds 1, storing the result back. For example, 41
    ' becomes 42, giving the key "KY000042". With no row the number stays 0, giving "KY000000".
    For Each data As cAdo In New SelectUpdate("K_管理情報", "", AdoObj)
      登録番号 = mAdo.Null2Int(data.GetInt("登録番号")) + 1

      data.SetInt("登録番号", 登録番号)
      data.Update()
      Exit For
    Next

    Dim names() As String = Split(Replace(クライアントForm.txt本人氏名.Text, "　", " "), " ")
    Dim フリガナsAry() As String = Split(Replace(クライアントForm.txt本人氏名フリガナ.Text, "　", " "), " ")
    ' Resizing to two elements makes index 1 exist even when the reading has no space. "ヤマダ" gives
    ' {"ヤマダ", Nothing}, and any third part is dropped.
    ReDim Preserve フリガナsAry(1)
    Dim 性別 As String = DirectCast(クライアントForm.ComboBox1.SelectedItem, cComboData).内部キー
    Dim 生年月日 As DateTime = クライアントForm.date生年月日._My日付

    ado.GetRs_Update("M_利用者_個人", String.Format("[姓] = '{0}' And [名] = '{1}'", Replace(names(0), "'", "''"), Replace(names(1), "'", "''")))
    ' The same name is queried again inside the lock, and a row is appended only if none is found
    ' or a duplicate was accepted.
    If Me.mIs同姓同名でも登録 OrElse AdoObj.EOF Then
      Dim PK_Riyosya As String = "KY" & Format(登録番号, "000000")

      ado.Append()
      ado.SetString("更新キー", System.Guid.NewGuid.ToString)
      ado.SetString("PK_利用者", PK_Riyosya)
      ado.SetString("姓", names(0))
      ado.SetString("名", names(1))
      ado.SetString("姓_ﾌﾘｶﾞﾅ", フリガナsAry(0))
      ado.SetString("名_ﾌﾘｶﾞﾅ", フリガナsAry(1))
      ado.SetDate("生年月日", 生年月日)
      ado.SetString("性別", 性別)
      ado.SetBoolean("有効フラグ", True)

      ado.SetString("電話番号", クライアントForm.MyTel1._My電話番号)
      ado.SetString("携帯番号", クライアントForm.MyTel2._My電話番号)
      If Is居住モード() Then
        ado.SetBoolean("高齢者住宅版_入居の利用者", True)
      End If
      ado.SetString("連絡先1_関係", クライアントForm.MyHistoryCombo2._Myデータ取得または設定)
      ado.SetString("連絡先1_氏名", クライアントForm.txt相談者氏名.Text)
      ado.SetString("連絡先1_郵便番号", クライアントForm.zip住所._My郵便番号)
      ado.SetString("連絡先1_TEL", クライアントForm.txt相談者TEL._My電話番号)
      ado.SetString("連絡先1_都道府県", クライアントForm.hist都道府県._Myデータ取得または設定)
      ado.SetString("連絡先1_市区町村", クライアントForm.hist市区町村._Myデータ取得または設定)
      ado.SetString("連絡先1_住所", クライアントForm.txt住所１.Text)
      ado.SetString("連絡先1_携帯", クライアントForm.MyTel3._My電話番号)

      '現状/相談者/申込者is本人 なら電話番号にコピー
      If クライアントForm.CheckBox4.Checked Then
        ' With CheckBox4 checked, the person's address comes from the 相談者 fields, and the 相談者 TEL
        ' fills 電話番号 only when the person's own phone is empty. Otherwise the person's own address
        ' block is used.
        If "" = クライアントForm.MyTel1._My電話番号 AndAlso "" <> クライアントForm.txt相談者TEL._My電話番号 Then
          ado.SetString("電話番号", クライアントForm.txt相談者TEL._My電話番号)
        End If

        ado.SetString("住所_郵便番号", クライアントForm.zip住所._My郵便番号)
        ado.SetString("住所_都道府県", クライアントForm.hist都道府県._Myデータ取得または設定)
        ado.SetString("住所_市区町村", クライアントForm.hist市区町村._Myデータ取得または設定)
        ado.SetString("住所_その他", クライアントForm.txt住所１.Text)
      Else
        ado.SetString("住所_郵便番号", クライアントForm.MyYubin1._My郵便番号)
        ado.SetString("住所_都道府県", クライアントForm.MyHistoryCombo4._Myデータ取得または設定)
        ado.SetString("住所_市区町村", クライアントForm.MyHistoryCombo1._Myデータ取得または設定)
        ado.SetString("住所_その他", クライアントForm.TextBox1.Text)
      End If

      ado.Update()

      ' The cache is told of the new user after the row is written.
      mCashManager.Update管理情報_利用者基本(AdoObj, PK_Riyosya, False)
    End If

    Return True
  End Function

  Private Sub 相談者ふりがな_Converted(sender As Object, e As IMEComp.ConvertedEventArgs) Handles m相談者ふりがな.Converted
    With クライアントForm.txt相談者フリガナ
      ' Each reading the IME reports as the name is converted is appended to the reading box.
      .Text = .Text & e.FuriganaString
    End With
  End Sub

  Private Sub 本人氏名ふりがな_Converted(sender As Object, e As IMEComp.ConvertedEventArgs) Handles m本人氏名ふりがな.Converted
    With クライアントForm.txt本人氏名フリガナ
      .Text = .Text & e.FuriganaString
    End With
  End Sub

  Private Sub クライアントForm_SearchedMyYubin(sender As MyYubin, addr As MyYubin.Yubin_Address)
    ' Skipped while a record is being shown, so a stored address is not overwritten by postal
    ' lookup results.
    If Me.IsData2Screen処理中 Then Return

    With Me.クライアントForm
      If sender.Equals(.zip住所) Then
        .hist都道府県._Myデータ取得または設定 = addr.PrefectureKanji
        .hist市区町村._Myデータ取得または設定 = addr.CityKanji
        .txt住所１.Text = addr.AreaKanji
      Else
        .MyHistoryCombo4._Myデータ取得または設定 = addr.PrefectureKanji
        .MyHistoryCombo1._Myデータ取得または設定 = addr.CityKanji
        .TextBox1.Text = addr.AreaKanji
      End If
    End With
  End Sub

  ' ActiveList更新
  Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "",
                             Optional ByVal key1 As String = "",
                             Optional ByVal key2 As String = "",
                             Optional ByVal key3 As String = "",
                             Optional ByVal key4 As String = "",
                             Optional ByVal orderStr As String = "")

    ' Empty arguments keep the previous values, so an empty string cannot clear a stored key or
    ' filter.
    If findStr <> "" Then Me.mFindStr = findStr
    If key1 <> "" Then Me.mKey1 = key1
    If key2 <> "" Then Me.mKey2 = key2
    If key3 <> "" Then Me.mKey3 = key3
    If key4 <> "" Then Me.mKey4 = key4
    If orderStr <> "" Then Me.mOrderStr = orderStr

    Dim c As String = ""
    Dim GroupBy As String = ""
    Dim joinStr As String = ""

    ' The keys fill the filter's placeholders; the filter "[更新キー] Is Not Null" has none, so the
    ' keys do not affect it.
    Me.mViewList = cデータ_基本.MakeList(Of cデータ_施設利用管理_問合せ)(Me.mData.SQL_TblName, _
                   String.Format(Me.mFindStr, Me.mKey1, Me.mKey2, Me.mKey3, Me.mKey4), _
                   orderStr, _
                   joinStr)

    Me.List2MySelectList()
  End Sub

  ''' <summary>
  ''' データに対応するラインの文字列を返す
  ''' </summary>
  Private Function editLine(ByVal data As cデータ_施設利用管理_問合せ) As cComboData
    Dim 更新キー As String = ""
    Dim col1 As String = ""
    Dim col2 As String = ""
    Dim col3 As String = ""
    Dim col4 As String = ""
    Dim col5 As String = ""
    Dim col6 As String = ""
    Dim col7 As String = ""
    Dim col8 As String = ""

    With data
      ' Example: " " + the 和暦 date + "(" + the first character of the weekday + ")" + the time in
      ' hours and minutes.
      col1 = " " & fc.d日付関係.和暦YMD(.受付_日付, False) & "(" & Mid(fc.d日付関係.曜日_String(.受付_日付), 1, 1) & ")" & fc.d日付関係.時間HM(.受付_時刻, False)

      col2 = .連絡区分

      Dim data_担当者 As cデータ_ログイン = mCashManager.Get職員情報(.受付_担当者ID)
      ' Each name is limited to 13 half-width units and then to 13 characters, so the columns keep
      ' their pixel positions.
      col3 = Mid(fc.s文字関係.Mid_半角文字数指定(data_担当者.氏名, 13, False), 1, 13)
      col4 = Mid(fc.s文字関係.Mid_半角文字数指定(.相談者_氏名, 13, False), 1, 13)
      col5 = Mid(fc.s文字関係.Mid_半角文字数指定(.本人_氏名, 13, False), 1, 13)

      If Is居住モード() Then
        ' Code 9 shows "その他", matching the combo entry; other codes show the short name with
        ' "サービス" removed.
        If ToInt(.苦情対象サービス種類, False) = 9 Then
          col6 = "その他"
        Else
          col6 = c請求_基本.Getサービス種類名称(ToInt(.苦情対象サービス種類, False), en.Getサービス種類名称_オプション.短縮名)
          col6 = Replace(col6, "サービス", "")
        End If
      Else
        If .種類_16 Then
          col6 = "デイケア"
        Else
          col6 = "　　　　"
        End If

        col6 &= "・"

        If .種類_22 Then
          col6 &= "ショート"
        Else
          col6 &= "　　　　"
        End If

        col6 &= "・"

        If .種類_52 Then
          col6 &= "老健"
        Else
          col6 &= "　　"
        End If
      End If

      col7 = Mid(fc.s文字関係.Mid_半角文字数指定(.問合せ_区分, 20, False), 1, 20)

      If .要回答 Then
        col8 = "要回答"
      Else
        col8 = "　　　"
      End If

      col8 &= "・"

      If .処理済 Then
        col8 &= "処理済み"
      Else
        col8 &= "　　　"
      End If

      更新キー = .更新キー
    End With

    Dim Columns As String() = {col1, col2, col3, col4, col5, col6, col7, col8}
    ' These are pixel positions for the eight columns; in 居住 mode the sixth starts at 521 instead
    ' of 503.
    Dim Columns_Left As Integer() = {4, 172, 225, 316, 408, 503, 660, 795}

    If Is居住モード() Then
      Columns_Left(5) += 18
    End If

    Dim item As New cComboData("", 更新キー)
    Dim Col As Integer
    For Col = 0 To Columns.Length - 1
      Dim DispColor As Color = Color.Black

      ' Grey for hidden rows takes precedence over blue, which marks a row that needs a reply and
      ' is not yet done.
      If data.非表示 Then
        DispColor = Color.FromArgb(160, 160, 160)
      ElseIf data.要回答 AndAlso Not data.処理済 Then
        DispColor = Color.Blue
      End If

      item._MyAddItem(Columns(Col), True, DispColor, Columns_Left(Col))
    Next

    Return item
  End Function

  Private Sub List2MySelectList()
    Dim show全表示 As Boolean = False

    If Me.クライアントForm.chk全表示.Checked Then show全表示 = True

    With Me.クライアントForm.lst問合せ
      .ListClear()

      Dim i As Integer
      For i = 0 To Me.mViewList.Length - 1
        ' Hidden rows are skipped unless 全表示 is checked.
        If Not show全表示 AndAlso Me.mViewList(i).非表示 Then Continue For

        .ListAdd(editLine(Me.mViewList(i)))
      Next

      ' The view returns to the top, and the list is disabled when it is empty.
      ._My行頭Index = 0
      .Refresh()
      .Enabled = .List.Count > 0
    End With
  End Sub

  ''' <summary>
  ''' データの内容を読み込む
  ''' </summary>
  Public Sub InvokeLoadData(Optional ByVal findStr As String = "",
                            Optional ByVal key1 As String = "",
                            Optional ByVal key2 As String = "",
                            Optional ByVal key3 As String = "",
                            Optional ByVal key4 As String = "",
                            Optional ByVal orderStr As String = "")
    If findStr <> "" Then Me.mFindStr = findStr
    If key1 <> "" Then Me.mKey1 = key1
    If key2 <> "" Then Me.mKey2 = key2
    If key3 <> "" Then Me.mKey3 = key3
    If key4 <> "" Then Me.mKey4 = key4
    If orderStr <> "" Then Me.mOrderStr = orderStr

    ' The placeholders are filled from this call's arguments, not from the stored keys, so a key
    ' must be passed on every call.
    Me.mData.LoadData("", String.Format(Me.mFindStr, key1, key2, key3, key4), "")
  End Sub

  ''' <summary>The time box gives the time alone (on 1900/01/01); the reception time is held on the reception day, as a new entry's is.</summary>
  Public Overrides Function InvokeScreen2Data() As Boolean
    Dim isOK As Boolean = MyBase.InvokeScreen2Data()
    ' Runs after the base copy, so 受付_日付 already holds the screen's date.
    mData.受付_時刻 = cV4_日常業務_苦情処理.受付日の時刻(mData.受付_日付, クライアントForm.MyTime2, mData.受付_時刻)
    Return isOK
  End Function

  ''' <summary>
  ''' 現在保持してるデータに画面を更新する
  ''' </summary>
  Public Overrides Sub InvokeData2Screen()
    MyBase.InvokeData2Screen()

    With Me.クライアントForm
      ' An empty key means a new entry: today's date and time, 電話, and the logged-in user as 担当 if
      ' the combo has a matching key. IsUpdate is cleared so these defaults alone do not count as
      ' edits.
      If "" = Me.mData.更新キー Then
        .lst問合せ.ListIndex = -1

        .MyDate2._My日付 = fc.d日付関係.当日()
        .MyTime2.Text = fc.d日付関係.時間HM(fc.d日付関係.当日(), False)
        .radio連絡区分_電話.Checked = True

        For Each combo As cComboData In .cmb受付担当.Items
          If "" <> PropRes.LoginUserId AndAlso PropRes.LoginUserId = combo.内部キー Then
            .cmb受付担当.SelectedItem = combo
            Exit For
          End If
        Next

        Me.IsUpdate = False
      End If
    End With
  End Sub

  Public Overrides Sub bcShow利用者パネル(PK_Key As String)
    With Me.クライアントForm
      m利用者パネル情報.Set利用者パネル情報_問合せ管理画面(.My利用者パネル1, Me.mData.本人_氏名, Me.mData.本人_フリガナ)
    End With
  End Sub

  Public Overrides Sub bc保存成功()
    With Me.mData
      ' While the screen is switching to another row, the list and selection are kept; otherwise a
      ' save resets the screen.
      If Me.mIs画面切替え直前 Then
        '何もしない
      Else
        Me.クライアントForm_Myプログラム開始()
      End If
    End With
  End Sub

  ' レコード削除
  Public Overrides Function InvokeDeleteData() As Boolean
    Dim success As Boolean = MyBase.InvokeDeleteData()

    If success Then
      ' On success the screen is reset, so the deleted row leaves the list and the form is
      ' cleared.
      Me.クライアントForm_Myプログラム開始()
    End If

    Return success
  End Function

  Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
    MyBase.bcカテゴリ別共通リスト_Refresh()
    Me.Notifyカテゴリ別共通リスト_Refresh()
  End Sub

  'カテゴリ別共通リストをクリックしたときのイベント
  Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    Me.mIs画面切替え直前 = True
    MyBase.カテゴリ別共通リスト_Clicking(isCancel)
    Me.mIs画面切替え直前 = False
  End Sub

  'カテゴリ別共通リスト クリック後
  Public Overrides Sub カテゴリ別共通リスト_Click(PK_Riyosya As String)
    ' An empty key or the same user as last time is ignored; a different user resets the screen.
    If "" = PK_Riyosya Then
      '何もしない
      Return
    End If

    If mOld_PK_Riyosya = PK_Riyosya Then
      '何もしない
      Return
    End If

    mOld_PK_Riyosya = PK_Riyosya

    Me.クライアントForm_Myプログラム開始()
  End Sub

  Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
    ' This screen asks for no category list display.
    Return en.XXリスト表示.リスト表示なし
  End Function

End Class
