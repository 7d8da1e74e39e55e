''' <summary>
''' Drives the hospital home-care plan screen. It binds the single form instance, builds its data
''' object from the form's controls and fills a month combo. The combo runs from three months ahead
''' back to a fixed start, marking the months that already have a plan. New, copy and delete also
''' reach the linked referral-letter record that shares PK_計画基準, and deletes and saves refresh the
''' cached user list. Text-box resizes restack the group boxes, and printing is handed to
''' c印刷_居宅療養管理指導計画書_病院診療所. The shared mSelected対象年月 and the module-level saved index keep the chosen
''' month across combo rebuilds.
''' </summary>
Public Class c療養管理_在宅医療計画書

  Inherits Abstract画面_基本_計画書関連

  Private WithEvents クライアントForm As f居宅療養管理指導計画書_在宅医療計画書

  Overrides Sub クライアントForm_Nothing()
    クライアントForm = Nothing
  End Sub

  Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
    Get
      Return クライアントForm
    End Get
  End Property

  Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
    Get
      Return クライアントForm.My利用者パネル1
    End Get
  End Property

  Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
    Get
      Return クライアントForm.cmb計画作成日
    End Get
  End Property

  Public Const DB_TBL_NAME As String = "T_サービス計画_療養管理_病院_在宅医療計画書"

  Private mKijunSelIndex As Integer

  Public Sub New()
    クライアントForm = My.Forms.f居宅療養管理指導計画書_在宅医療計画書
    ' These controls stay outside enable/disable sweeps so the page buttons and the switch button
    ' keep working while the form is locked.
    Dim 無視リスト() As Control = {クライアントForm.My療養管理_医師向け_計画書PageButton1 _
                                  , クライアントForm.btn切り替え _
                                  }
    ' Grows m無視するコントロール one slot per pass, so afterwards it holds exactly the controls listed
    ' above, in the same order.
    For i As Integer = 0 To 無視リスト.Length - 1
      ReDim Preserve m無視するコントロール(i)
      m無視するコントロール(i) = 無視リスト(i)
    Next
    Me.AddHandler_Sub()
    ' The form is registered with Run before CreateControlList, and the data object is built from
    ' that control list, so these steps must keep this order.
    Run.クライアントForm = クライアントForm
    Run.クライアントFormLoadCompeted = True

    Dim Cont_List = MyBase.CreateControlList()
    SetContextMenu(DB_TBL_NAME, Cont_List, "")
    Me.mData = New cデータ_療養管理_在宅医療計画書(Cont_List, DB_TBL_NAME)

    療養管理_利用者リスト更新()

    ' Starts the shared month selection at the current year-month, so the first combo build
    ' selects this month.
    mSelected対象年月 = fc.d日付関係.西暦YM_Int(Now())

  End Sub
  Overrides Sub AddHandler_Sub()
    MyBase.AddHandler_Sub()
    With クライアントForm
      AddHandler .My療養管理_医師向け_計画書PageButton1._MyButtonsClicking, AddressOf クライアントForm_計画書PageButtonsCliking
      AddHandler .btn切り替え._MyClicking, AddressOf クライアントForm_btn切り替えClicking
      AddHandler .btn切り替え._MyClick, AddressOf クライアントForm_btn切り替えClick

      ' The left-column text boxes all feed one handler that restacks the left group boxes,
      ' whichever box changed.
      AddHandler .tb1.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
      AddHandler .tb2.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
      AddHandler .tb7.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
      AddHandler .tb8.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left

      AddHandler .tb10_1.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
      AddHandler .tb10_2.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
      AddHandler .tb10_3.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
      AddHandler .tb10_4.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
      AddHandler .tb10_5.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
      AddHandler .tb14.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
    End With
  End Sub

  Private Sub クライアントForm_計画書PageButtonsCliking( _
      ByVal sender As MyButton _
      , ByRef isCancel As Boolean)
    ' The shared clicking check writes its flag into this local, and that value becomes the page
    ' button's 変更フラグ rather than this handler's isCancel.
    Dim 以前の値 As Boolean
    カテゴリ別共通リスト_Clicking(以前の値)
    クライアントForm.My療養管理_医師向け_計画書PageButton1.変更フラグ = 以前の値
  End Sub

  Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
    ' When the print dialog opens, its date combo is enabled and all three documents are ticked by
    ' default.
    With CType(sender, Dlg印刷_居宅療養管理指導計画書_病院診療所)
      .cmb対象帳票作成日.Enabled = True
      .chk在宅医療計画書.Checked = True
      .chk診療情報提供書.Checked = True
      .chk日常生活自立度説明書.Checked = True
    End With
  End Sub
  Private m印刷処理クラス As c印刷_居宅療養管理指導計画書_病院診療所
  Protected Overrides Sub Create印刷処理クラスインスタンス()
    ' Passes the user key, the loaded plans, the current index, the current data and its PK_計画基準.
    ' The print class uses that key to load documents when the print target is of another type.
    m印刷処理クラス = New c印刷_居宅療養管理指導計画書_病院診療所(クライアントForm, _
               mFirstCare_共通情報.Selected利用者Key, CType(mViewList, cデータ_療養管理_在宅医療計画書()), mSelIndex, Me.PropData, Me.mData.PK_計画基準)
  End Sub
  Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
    Get
      Return Me.m印刷処理クラス
    End Get
  End Property
  ''' <summary>
  ''' Ignores its arguments: it always loads every plan of the selected user, newest 対象年月 first,
  ''' then rebuilds the combo. It restores the index that クライアントForm_DataListSelected last saved in
  ''' mBrivariaModule.
  ''' </summary>
  Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
    Me.mViewList = cデータ_基本.MakeList(Of cデータ_療養管理_在宅医療計画書)(DB_TBL_NAME _
                              , String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key) _
                              , "[対象年月] desc", "")
    Me.利用者リスト_make基準年月コンボ(Me.mViewList, クライアントForm.cmb計画作成日, Nothing)
    クライアントForm.cmb計画作成日.SelectedIndex = mBrivariaModule.m居宅療養管理指導SelIndex
  End Sub

  Public Overrides Sub カテゴリ別共通リスト_Click後_利用者Change()
    ' Selects the combo item whose key equals the shared 基準年月 and records its index; if no item
    ' matches, the selection and mSelIndex stay as they were.
    For Each d As cComboData In クライアントForm.cmb計画作成日.Items
      If d.内部キー = mFirstCare_共通情報.Selected基準年月 Then
        クライアントForm.cmb計画作成日.SelectedItem = d
        mSelIndex = クライアントForm.cmb計画作成日.SelectedIndex
        Exit For
      End If
    Next
  End Sub

  Public Shared mSelected対象年月 As String
  ''' <summary>
  ''' Each month gets exactly one item, listed newest first. A month with a matching record shows
  ''' its creation date after the month label; a month without one shows only the month. Records
  ''' with an empty 対象年月 are skipped.
  ''' </summary>
  Public Shared Sub 利用者リスト_make基準年月コンボ( _
                                 ByVal arg作成状況リスト() As Iデータ_居宅療養管理指導計画書 _
                                   , ByVal cmb基準年月 As ComboBox _
                                   , Optional ByVal i指定年月日 As Date = Nothing _
                                  )
    If mAdo.isNullDate(i指定年月日) Then i指定年月日 = fc.d日付関係.月初(fc.d日付関係.当日)

    With cmb基準年月
      .Items.Clear()
      Dim i As Date = CDate("平成18年4月1日")
      Dim Max作成年月 As Date = i
      ' DateSerial rolls the month over, so in month 11 the value 11+3=14 becomes month 2 of the
      ' next year; the list starts three months ahead of today.
      Dim b今月を作成月とする As Date = DateSerial(Year(Today), Month(Today) + 3, 1)
      i = b今月を作成月とする
      Dim is現在の月の予定 As Boolean
      ' Steps back one month per pass until the fixed start month has been added, so that month is
      ' the last item.
      While CDate(i) >= Max作成年月
        is現在の月の予定 = False
        Dim data As Iデータ_居宅療養管理指導計画書
        For Each data In arg作成状況リスト

          If data.Get対象年月 = "" Then Continue For

          If fc.d日付関係.西暦YM_Int(i) = data.Get対象年月 Then
            Dim 作成者年月日 = ""
            If mAdo.isNullDate(data.Get作成年月日) Then
              作成者年月日 = ""
            Else
              作成者年月日 = fc.d日付関係.和暦簡略Dot表示YMD(data.Get作成年月日)
            End If
            .Items.Add(New cComboData(fc.d日付関係.和暦YM(i, False) & " " & 作成者年月日, fc.d日付関係.西暦YM_Int(i)))
            is現在の月の予定 = True
            Exit For
          End If
        Next

        If Not is現在の月の予定 Then
          .Items.Add(New cComboData(fc.d日付関係.和暦YM(i, False), fc.d日付関係.西暦YM_Int(i)))
        End If

        ' Compares as strings with the shared month, so the item for the last chosen month is
        ' selected as soon as it is added.
        If CStr(fc.d日付関係.西暦YM_Int(i)) = mSelected対象年月 Then
          .SelectedIndex = .Items.Count - 1
        End If

        i = fc.d日付関係.翌月または前月(i, -1)

      End While

    End With

  End Sub

  Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)
    ' Only the user part is formatted here; the trailing {0} for 対象年月 is left in the key handed to
    ' the base handler.
    Me.mFindKey = String.Format("[FK_利用者] = '{0}' And", mFirstCare_共通情報.Selected利用者Key) & "[対象年月] = '{0}'"
    MyBase.クライアントForm_DataListSelected(sender, e)

    ' Saves the index module-wide so InvokeMakeList can restore it after the list is rebuilt.
    mBrivariaModule.m居宅療養管理指導SelIndex = mSelIndex
    Init新規と削除ボタン()
    mSelected対象年月 = CType(Me.画面_DataSelectList.SelectedItem, cComboData).内部キー
  End Sub

  Public Sub Init新規と削除ボタン()
    ' An empty 更新キー means the shown month has no saved plan. The inputs are swept with False, but
    ' the month combo stays usable, and only New is offered; a saved plan offers only Delete.
    If Me.PropData.更新キー = "" Then
      MyBase.初期状態_コントロール全有効化(False, m無視するコントロール)
      クライアントForm.cmb計画作成日.Enabled = True
      Me.mBtn新規.Enabled = True
      Me.mBtn削除.Enabled = False
    Else
      Me.mBtn新規.Enabled = False
      Me.mBtn削除.Enabled = True
    End If
  End Sub

  Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
    MyBase.bcInitCombo(combo)

    ' Runs only for combos with a Tag. The tag text decides which list is loaded, and one tag can
    ' match several of the branches below.
    If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub
    Dim tag As String = combo.Tag
    Dim comboName As String = combo.Name
    Dim staticStr() As String = Nothing

    With combo
      If InStr(tag, "要介護度") > 0 Then
        .Items.Clear()
        .Items.Add(New cComboData("", ""))
        .Items.Add(New cComboData("申請無し", "申請無し"))
        .Items.Add(New cComboData("該当無し", "該当無し"))
        .Items.Add(New cComboData("要支援１", "要支援１"))
        .Items.Add(New cComboData("要支援２", "要支援２"))
        .Items.Add(New cComboData("経過介護", "経過介護"))
        .Items.Add(New cComboData("要介護１", "要介護１"))
        .Items.Add(New cComboData("要介護２", "要介護２"))
        .Items.Add(New cComboData("要介護３", "要介護３"))
        .Items.Add(New cComboData("要介護４", "要介護４"))
        .Items.Add(New cComboData("要介護５", "要介護５"))
      End If

      If InStr(tag, "支援事業者") > 0 Then

        Dim is自社にあり As Boolean = False
        ' Checks whether the company itself runs any service type from 訪問介護 up to 98 other than
        ' the two care-planning types.
        For i As Integer = enServiceType.訪問介護 To 98
          If i = enServiceType.居宅介護支援 OrElse i = enServiceType.介護予防支援 Then Continue For
          If mCashManager.Get自社情報.Is自社_サービス提供事業所(i) Then
            is自社にあり = True
            Exit For
          End If
        Next

        .Items.Clear()
        .Items.Add(New cComboData("", ""))
        For Each data As cCashJigyosyo In mCashManager.mJigyosyoJoho_V2
          If data Is Nothing Then Continue For

          If data.PK_サービス事業者 = "" Then Continue For
          If data.有効フラグ = "" Then Continue For
          If Not (data.GetTantoService(enServiceType.居宅介護支援) OrElse data.GetTantoService(enServiceType.介護予防支援)) Then Continue For

          ' If the company runs other services, every active office offering either care-planning
          ' service is listed. Otherwise only offices offering 居宅介護支援 pass, because the empty
          ' branch keeps them and the else skips the rest.
          If Not is自社にあり AndAlso data.GetTantoService(enServiceType.居宅介護支援) Then
          ElseIf Not is自社にあり Then
            Continue For
          End If

          .Items.Add(New cComboData(data.事業所番号 & " " & data.GetKobetuMeisyo(enServiceType.居宅介護支援), data.事業所番号))
        Next
      End If

      If InStr(tag, "医師名") > 0 Then

        .Items.Clear()
        For Each Data As cデータ_ログイン In mCashManager.mSyokuinJoho
          If Data IsNot Nothing Then
            ' Only valid staff are listed, shown as surname and given name and keyed by staff
            ' code.
            If Data.IsYuko Then .Items.Add(New cComboData(Data.Sei & " " & Data.Mei, Data.SyokuinCode))
          End If
        Next

      End If

    End With
  End Sub
  Public Overrides Sub InvokeEnabledControls(ByRef itemList As System.Collections.Generic.List(Of cItemData), ByVal isEnabled As Boolean)
    MyBase.InvokeEnabledControls(itemList, isEnabled)
  End Sub
  Private mData As cデータ_療養管理_在宅医療計画書
  Public Overrides ReadOnly Property PropData() As cデータ_基本
    Get
      Return mData
    End Get
  End Property
  Public Overrides Sub Click_新規ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
    If Me.新規ボタンClick時_判定() Then Exit Sub

    Me.Is複写 = False
    Me.mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功
    ' Unsaved edits are saved first. Creation continues only when that save succeeded or the user
    ' chose to go on; the status is preset to success so a screen without edits continues.
    If IsUpdate Then
      Me.Click_保存ボタン(Nothing, Nothing)
    End If
    If Me.mClick保存ボタン_ステータス = en.保存ボタン_ステータス.ユーザが処理続行 _
        OrElse Me.mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then

      Dim isNew As Boolean = True
      With New d島村_新規作成_基本Dlg(画面_DataSelectList.Items.Count)
        If .ShowDialog = DialogResult.OK Then
          ' The second radio button means copy the previous month's plan instead of starting
          ' blank; cancelling the dialog stops here.
          If .RadioButton2.Checked Then isNew = False
        Else
          Exit Sub
        End If
      End With
      If isNew Then
        Me.InvokeClearData()
        Me.InvokeData2Screen()
        Me.初期状態_コントロール全有効化(True, m無視するコントロール)
        Me.SetForm新規ボタン(False)
        Me.SetForm保存ボタン(False)
        Me.SetForm削除ボタン(False)
      Else
        Me.Is複写 = True
        '「前計画を複写」  　⇒　前計画の[入力項目]をセット
        'このシート以外のデータは、
        'Ｔ_サービス計画_療養管理_病院_支援向け診療情報提供書

        Dim selected計画 As cComboData = クライアントForm.cmb計画作成日.SelectedItem
        ' Turns the selected key (year in four digits, month in two) into the first of that month,
        ' then steps back one. For example, a key for month 05 looks for month 04.
        Dim select基準日 As Date = fc.d日付関係.翌月または前月(CDate(Left(selected計画.内部キー, 4) & "/" & Mid(selected計画.内部キー, 5, 2) & "/01 00:00:00"), -1)
        Dim is存在する As Boolean = False
        For Each data As cデータ_療養管理_在宅医療計画書 In Me.mViewList
          If fc.d日付関係.西暦YM_Int(select基準日) = data.対象年月 Then
            cデータ_基本.CopyTo(data, Me.mData)
            is存在する = True
            Exit For
          End If
        Next
        ' The copied data is re-dated to the selected month. This happens before the existence
        ' check, so mData already carries the new month when the message below appears.
        mData.対象年月 = selected計画.内部キー

        If Not is存在する Then
          MsgBox("前月のデータは存在しません。")
          Exit Sub
        End If

        Me.InvokeData2Screen()
        Me.初期状態_コントロール全有効化(True, m無視するコントロール)
        Me.SetForm新規ボタン(False)
        Me.SetForm削除ボタン(False)
        ' Clears the key copied from the source record, so the copy is no longer tied to that
        ' record.
        Me.Getデータ_基本().更新キー = ""

      End If
      Me.SetForm印刷ボタン(False)
      Me.画面_DataSelectList.Enabled = False

      If Me.Is複写 Then
        Me.IsUpdate = True
        ' Uses mData's PK_計画基準 as it stands after the copy to load the matching referral letter
        ' into pCopyTeikyosyoData.
        Dim str_PK As String = String.Format("[PK_計画基準] = '{0}'", mData.PK_計画基準)
        mData.pCopyTeikyosyoData = New cデータ_療養管理_支援向け診療情報提供書
        mData.pCopyTeikyosyoData.LoadData("", str_PK, "")
      Else
        新規作成時の処理()
      End If

      Me.Invoke新規ボタンクリック後の処理()

      ' Sets 対象年月 again from the combo, because InvokeClearData on the new path leaves it unset.
      Dim selected As cComboData = クライアントForm.cmb計画作成日.SelectedItem
      mData.対象年月 = selected.内部キー
    End If
  End Sub

  Public Overrides Function InvokeDeleteData() As Boolean
    Dim flag As Boolean = False
    For Each data As cデータ_療養管理_在宅医療計画書 In Me.mViewList
      ' Finds the loaded plan with the same 更新キー, deletes it, and also deletes the referral letter
      ' that shares its PK_計画基準. The result reflects only the plan deletion.
      If data.更新キー = mData.更新キー Then
        flag = data.DeleteData("", "")
        Dim strWhere As String = String.Format("[PK_計画基準] ={0}", data.PK_計画基準)
        Dim the診療情報提供書 As New cデータ_療養管理_支援向け診療情報提供書
        the診療情報提供書.LoadData("T_サービス計画_療養管理_病院_支援向け診療情報提供書", strWhere, "")
        the診療情報提供書.DeleteData("", "")
        Exit For
      End If
    Next

    If flag Then
      利用者リスト更新()
    End If

    Return flag
  End Function
  Public Overrides Sub Click_削除ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim is保存済み As Boolean = False
    データ保存確認(is保存済み, "削除", False)
    ' Restarts the screen only when, after the save check, no edits are pending.
    If Not Me.IsUpdate Then
      Me.クライアントForm_Myプログラム開始()
    End If
  End Sub

  Public Overrides Sub クライアントForm_Myプログラム開始()
    MyBase.クライアントForm_Myプログラム開始()
    Me.Init新規と削除ボタン()
  End Sub

  ''' <summary> 表示しているテキストボックスの領域確保
  ''' <para>ラベルは対象テキストボックスの上にある前提</para>
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks>上揃いでないコントロール間は全て対象テキストボックスの下([tb名]→[縦のサイズ変更で隠れるコントロール名])
  ''' <para>[tb1]→[gb3, gb5, gb4, gb7, gb2, gb8]</para>
  ''' <para>[tb7]→[gb3, gb5, gb4, gb7, gb2, gb8]</para>
  ''' <para>[tb2]→[gb2, gb8]</para>
  ''' <para>[tb8]→[gb8]</para></remarks>
  Private Sub クライアントForm_TextSizeChanged_Left(ByVal sender As Object, ByVal e As System.EventArgs)
    With クライアントForm
      ' Each group box is grown to enclose its text box plus 10 pixels, and the next box is placed
      ' 10 below it. For example, tb1 at Top 20 with Height 100 makes gb1 130 high.
      .gb1.Height = .tb1.Top + .tb1.Height + 10
      .gb3.Top = .gb1.Top + .gb1.Height + 10
      .gb5.Top = .gb3.Top + .gb3.Height + 10
      .gb4.Top = .gb5.Top + .gb5.Height + 10
      .gb7.Top = .gb4.Top + .gb4.Height + 10

      .gb7.Height = .tb7.Top + .tb7.Height + 10
      .gb2.Top = .gb7.Top + .gb7.Height + 10

      .gb2.Height = .tb2.Top + .tb2.Height + 10
      .gb8.Top = .gb2.Top + .gb2.Height + 10

      .gb8.Height = .tb8.Top + .tb8.Height + 10

    End With
  End Sub
  ''' <summary> 表示しているテキストボックスの領域確保
  ''' <para>ラベルは対象テキストボックスの上にある前提</para>
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks>上揃いでないコントロール間は全て対象テキストボックスの下([tb名]→[縦のサイズ変更で隠れるコントロール名])
  ''' <para>[tb10_1]→[gb10_2, gb10_3, gb10_4, gb10_5]</para>
  ''' <para>[tb10_2]→[gb10_3, gb10_4, gb10_5]</para>
  ''' <para>[tb10_3]→[gb10_4, gb10_5]</para>
  ''' <para>[tb10_4]→[gb10_5]</para>
  ''' <para>[tb10_5]→</para>
  ''' <para>[tb14]→</para></remarks>
  Private Sub クライアントForm_TextSizeChanged_Right(ByVal sender As Object, ByVal e As System.EventArgs)
    With クライアントForm
      .gb10_1.Height = .tb10_1.Top + .tb10_1.Height + 10
      .gb10_2.Top = .gb10_1.Top + .gb10_1.Height + 10

      .gb10_2.Height = .tb10_2.Top + .tb10_2.Height + 10
      .gb10_3.Top = .gb10_2.Top + .gb10_2.Height + 10

      .gb10_3.Height = .tb10_3.Top + .tb10_3.Height + 10
      .gb10_4.Top = .gb10_3.Top + .gb10_3.Height + 10

      .gb10_4.Height = .tb10_4.Top + .tb10_4.Height + 10
      .gb10_5.Top = .gb10_4.Top + .gb10_4.Height + 10

      .gb10_5.Height = .tb10_5.Top + .tb10_5.Height + 10

      ' The outer box is the sum of its five inner boxes plus 80, and the boxes below it are then
      ' stacked with 10-pixel gaps.
      .gb10.Height = .gb10_1.Height + .gb10_2.Height + .gb10_3.Height + .gb10_4.Height + .gb10_5.Height + 80

      .gb11.Top = .gb10.Top + .gb10.Height + 10
      .gb12.Top = .gb11.Top + .gb11.Height + 10
      .gb13.Top = .gb12.Top + .gb12.Height + 10

      .gb14.Top = .gb13.Top + .gb13.Height + 10

      .gb14.Height = .tb14.Top + .tb14.Height + 10

    End With
  End Sub

  Public Overrides Sub bc保存成功()
    MyBase.bc保存成功()
    療養管理_利用者リスト更新()
  End Sub

  Public Shared Sub 療養管理_利用者リスト更新()
    ' Reloads both the plan and the referral-letter data into the cached users with the key array
    ' {0}, then redraws the user list without resetting tab or sheet.
    Dim kString() As Integer = {0}
    cCashRiyosya.LoadData_療養管理_在宅医療計画書(fc.AdoObj_Upd, kString, mCashManager.mRiyosya)
    cCashRiyosya.LoadData_療養管理_支援向け診療情報提供書(fc.AdoObj_Upd, kString, mCashManager.mRiyosya)
    m利用者リスト.RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
  End Sub

  Private Sub クライアントForm_btn切り替えClicking(ByVal sender As Object, ByRef isCancel As Boolean)
    カテゴリ別共通リスト_Clicking(isCancel)
  End Sub

  Private Sub クライアントForm_btn切り替えClick(ByVal sender As Object, ByVal e As System.EventArgs)

    ' Stores the pharmacist screen as the initial view, then opens the care-guidance sheet of the
    ' care-plan tab.
    PropIni.画面_居宅療養管理計画書_初期表示 = "薬剤師"
    Run.DispatchPage(en.タブボタン_番号.居宅サービス計画, en.タブシート_番号.提供サービス計画書_療養指導, 0, False)

  End Sub

  Public Overrides Sub 新規作成時の処理()
    Dim tmp利用者 As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
    ' The new plan's care level and validity dates come from the user's insurance information. The
    ' level is chosen only if a combo item has the same key.
    Dim 保険情報 As cCashHokensyo = tmp利用者.GetHokensyoInf(#12/31/2099#, False, "")
    With クライアントForm
      For Each d As cComboData In .Cmb要介護度.Items
        If 保険情報.Yokaigodo = d.内部キー Then
          .Cmb要介護度.SelectedItem = d
          Exit For
        End If
      Next
      .Date有効FROM._My日付 = 保険情報(False)
      .Date有効TO._My日付 = 保険情報.syuryoBi(False)
    End With
  End Sub

End Class
