' Screen controller for the inquiry-record form of a care plan: it ties one header record
' (cデータ_照会内容) and its detail rows to a specific plan-sheet 1 and, optionally, to one service-staff
' meeting held under that plan. On program start it loads every plan-sheet 1 of the selected user,
' and that list drives the view list, printing, the creation-date label and the meeting combo.
' When a record is selected, the meetings for its plan base are loaded into ComboBox1 and the
' saved meeting is reselected. On save, the chosen meeting's number, date and times are copied
' into the record together with the detail and deleted rows from the inquiry panel. The list
' position and the last saved update key are kept so the same record is reselected afterwards.
Imports System.Drawing.Printing

Public Class c計画書_照会内容
   Inherits Abstract画面_基本_計画書関連
   Private WithEvents クライアントForm As f計画書_照会内容
   Public Const DB_TBL_NAME As String = "T_サービス計画_居宅_照会内容_01基本"

   Private mData As cデータ_照会内容
   '複数計画書が存在する場合の件数も取得する
   Private 関連計画書1データリスト As cデータ_計画書_計画書1()
   Private mKaigiList As cデータ_サービス担当者会議()

   Private mSelectedKaigiData As New cデータ_サービス担当者会議

   ''' <summary>
   ''' 出席者リスト初期化時、その他欄以外にロードしておく ComboBoxのリスト
   ''' </summary>
   Private cmb出席者lst() As ComboBox

   Private m印刷処理クラス As c印刷_サービス計画_居宅サービス計画_4_5_6

   Public Overrides Sub クライアントForm_Nothing()
      Me.クライアントForm = Nothing
   End Sub

   Public Overrides ReadOnly Property 画面_クライアントForm() As System.Windows.Forms.Form
      Get
         Return Me.クライアントForm
      End Get
   End Property

   Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
      Get
         Return Me.クライアントForm.My利用者パネル1
      End Get
   End Property

   Public Overrides ReadOnly Property 画面_DataSelectList() As System.Windows.Forms.ComboBox
      Get
         Return Me.クライアントForm.cmb照会作成日
      End Get
   End Property

   ''' <summary>
   ''' コンストラクタ(作成中のフォームをNewする)
   ''' </summary>
   Public Sub New()
      ' Restores the list position saved by the previous instance; DataListSelected writes it back
      ' to the same module field.
      mSelIndex = mBrivariaModule.m照会内容SelectedIndex
      クライアントForm = New f計画書_照会内容
      ' The page-button control is placed in the ignore list, so the base class skips it when it
      ' works over the form's controls.
      ReDim m無視するコントロール(0)
      m無視するコントロール(0) = クライアントForm.My居宅_計画書PageButton1

      Me.AddHandler_Sub()
      Run.クライアントForm = クライアントForm
      Run.クライアントFormLoadCompeted = True
      ' The control list is built only after the form exists and its handlers are attached; the
      ' same list is used for the context menu and for mapping the header record to the table.
      Dim aList As List(Of cItemData) = MyBase.CreateControlList
      mBrivariaModule.SetContextMenu(DB_TBL_NAME, aList, "")
      mData = New cデータ_照会内容(aList, DB_TBL_NAME)
   End Sub

   ''' <summary>
   ''' PropDataプロパティ
   ''' </summary>
   Public Overrides ReadOnly Property PropData() As cデータ_基本
      Get
         Return (mData)
      End Get
   End Property


   ''' <summary>
   ''' [oldName: リスト選択可能にする]
   ''' </summary>
   Public Overrides Sub クライアントForm_Myプログラム開始()
      ' Plan-sheet 1 rows for the selected user, newest plan number first, with single quotes
      ' doubled to keep the key a valid SQL literal. This must run before the base start-up,
      ' because listing, printing and display all read this list.
      Me.関連計画書1データリスト = cデータ_基本.MakeList(Of cデータ_計画書_計画書1)("T_サービス計画_居宅_計画書1", _
                   String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "[計画書番号] desc", "")
      MyBase.クライアントForm_Myプログラム開始()
   End Sub


   Public Overrides Sub AddHandler_Sub()
      MyBase.AddHandler_Sub()
      ' ComboBox1 holds the meeting list; changing its selection updates mSelectedKaigiData and
      ' marks the record as changed.
      AddHandler Me.クライアントForm.ComboBox1.SelectedIndexChanged, AddressOf クライアントForm_会議作成日リストSelected
      AddHandler Me.クライアントForm.My照会内容パネル1.TextChanged, AddressOf Event_値変更
   End Sub
   '------------------------------------------------------------------------------
   ' 印刷ダイアログを初期化する
   '------------------------------------------------------------------------------
   Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)
      ' Limits the shared print dialog to the inquiry section: the other sections are unchecked
      ' and disabled, while the two signature options stay available.
      With DirectCast(sender, Dlg印刷_サービス計画_居宅サービス計画_4_5_6)
         .chkサービス計画書1.Checked = False
         .chkサービス計画書2.Checked = False
         .chk週間計画表.Checked = False
         .chk担当者会議.Checked = False
         .chk照会内容.Checked = True
         .chkモニタリング.Checked = False
         .chkサービス計画書1.Enabled = False
         .chkサービス計画書2.Enabled = False
         .chk週間計画表.Enabled = False
         .chk担当者会議.Enabled = False
         .chk照会内容.Enabled = True
         .chkモニタリング.Enabled = False
         .chk計画書1事業者用.Enabled = False
         .chk交付者署名.Enabled = True
         .chk利用者同意署名.Enabled = True
         .chk計画書2改ページしない.Enabled = False
         .chk担当者会議_出席者捺印欄.Enabled = False
         .chkモニタリング記録者.Enabled = False
      End With
   End Sub
   Protected Overrides Sub Create印刷処理クラスインスタンス()
      ' Landscape print job that receives the plan-sheet 1 list, the current list position, the
      ' record, its plan base and the view list, so the printed page matches the selection on
      ' screen.
      m印刷処理クラス = New c印刷_サービス計画_居宅サービス計画_4_5_6("照会内容：対応する担当者会議", _
                Me.クライアントForm, mFirstCare_共通情報.Selected利用者Key, _
                Me.関連計画書1データリスト, Me.mSelIndex, _
                en.印刷_方向.よこ, Me.mData, Me.mData.FK_計画_基準, mViewList)
   End Sub

   Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
      Get
         Return (m印刷処理クラス)
      End Get
   End Property


   Public Overrides Sub InvokeDataSelectListChanged_Load前()
      With Me.クライアントForm
         ' Clears the selected detail row before another record is loaded, so no stale row stays
         ' selected.
         .My照会内容パネル1.選択行 = Nothing
      End With
   End Sub


   Public Overrides Function InvokeClearData() As Boolean
      With Me.クライアントForm
         ' Empties the plan date label, the meeting combo and the detail rows before the base
         ' class clears the bound controls.
         .lbl計画書1作成日.Text = ""
         .ComboBox1.Items.Clear()
         .My照会内容パネル1.行ClearData()
      End With
      Return MyBase.InvokeClearData()
   End Function

   Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
      MyBase.InvokeEnabledControls(itemList, isEnabled)
      With Me.クライアントForm
         .btn印刷.Enabled = isEnabled
      End With

   End Sub

   Protected Overrides Function Createデータ_基本インスタンス() As cデータ_基本
      Return (New cデータ_照会内容)
   End Function

   Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", _
         Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", _
         Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", _
         Optional ByVal orderStr As String = "")

      ' View list joined with plan-sheet 1, newest plan first and, within a plan, the newest
      ' header sequence first.
      Me.makeViewList居宅サービス計画_4_5_6(Me.mData, Me.関連計画書1データリスト, DB_TBL_NAME,
          String.Format("{0}.計画書番号 desc, {0}.基本seq番号 desc", DB_TBL_NAME))
      MyBase.InvokeMakeList()
   End Sub



   Public Overrides Function InvokeMakeListData(d As cデータ_基本) As cComboData
      ' The item must derive from Abstractデータ_サービス計画_居宅サービス計画_4_5_6, or the cast throws; the combo
      ' entry is formatted per plan sheet.
      Return (DirectCast(d, Abstractデータ_サービス計画_居宅サービス計画_4_5_6).CreateComboDataBy計画書毎())
   End Function

   Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As Date, ByVal NewK1Data As cデータ_計画書_計画書1, ByVal NewService As String, _
                  ByVal Newひな型 As cデータ_日常業務_日誌_基本)
      ' A new record is tied to the chosen plan-sheet 1: it takes that sheet's plan base, and the
      ' label shows the sheet's plan-change date in Japanese era form.
      Me.mData.新規_データ_計画書_計画書1 = NewK1Data
      Me.クライアントForm.lbl計画書1作成日.Text = fc.d日付関係.和暦YMD(NewK1Data.S計画変更日, False)
      Me.mData.FK_計画_基準 = NewK1Data.FK_計画_基準
   End Sub

   ''' <summary>
   ''' 「計画書作成日更新」
   ''' </summary>
   Public Overrides Sub 利用者リスト更新()
      利用者リスト更新_照会内容("")
      MyBase.利用者リスト更新()
   End Sub
   ''' <summary>
   ''' [旧:利用者リストの担当者会議(計画書4)の最新計画書作成日,担当者会議の最新計画書作成日の更新]
   ''' </summary>
   Public Shared Sub 利用者リスト更新_照会内容(Optional ByVal sqlStr As String = "")
      ' Shared so it can run without a form. If no rows are found, the count and latest-date
      ' fields for this screen are cleared; otherwise they are recomputed from the table, limited
      ' to the plan bases of the rows found.
      Dim dataList As cデータ_基本() = Abstractデータ_サービス計画_居宅サービス計画_4_5_6.getViewListLeftJoin居宅サービス計画書1(New cデータ_照会内容, DB_TBL_NAME, "")
      If dataList Is Nothing OrElse dataList.Length = 0 Then
         mBrivariaModule.利用者個人_計画書作成日_Clear("照会内容_回数", "照会内容_最新作成日", Nothing)
      Else
         mBrivariaModule.利用者個人_計画書作成日_update(DB_TBL_NAME,
                        "", "照会内容_回数", "レコード作成情報",
                        "照会内容_最新作成日", True, Abstractデータ_サービス計画_居宅サービス計画_4_5_6.getSQLstring_IN_FK_計画_基準(dataList), Nothing)
      End If
   End Sub

   Public Overrides Sub 新規作成のデータ複写後の処理()
      With Me.クライアントForm
         ' After copying data into a new record, it is relinked to the new plan-sheet 1, and the
         ' creation-date list is deselected so the copy is not shown as the existing entry.
         Me.mData.新規_データ_計画書_計画書1 = Me.NewK1Data
         .cmb照会作成日.SelectedIndex = -1
      End With
   End Sub

   Public Overrides Sub InvokeLoadData(Optional ByVal findStr As String = "") '<--Invokeパラメータ必ずチェック
      MyBase.InvokeLoadData(findStr)
   End Sub

   Public Overrides Sub InvokeData2Screen()
      MyBase.InvokeData2Screen()

      Dim d作成日 As Date
      ' The last plan sheet whose plan base matches wins. If none matches, the date keeps its
      ' default value and the label is left as it was.
      For Each aData As cデータ_計画書_計画書1 In 関連計画書1データリスト
         If mData.FK_計画_基準 = aData.FK_計画_基準 Then
            d作成日 = aData.S計画変更日
         End If
      Next
      With Me.クライアントForm
         If mAdo.isNullDate(d作成日) = False Then
            .lbl計画書1作成日.Text = fc.d日付関係.和暦YMD(d作成日, False)
         End If
         .My照会内容パネル1.行Data2Screen(mData.詳細行データ, False)
      End With
   End Sub


   Public Overrides Function InvokeScreen2Data() As Boolean
      If MyBase.InvokeScreen2Data() = False Then Return (False)
      With Me.クライアントForm
         ' Index 0 is the blank entry added first and -1 means nothing is selected; both reset the
         ' meeting to a freshly built object, so its values replace any previously linked meeting.
         If .ComboBox1.SelectedIndex <= 0 Then
            mSelectedKaigiData = New cデータ_サービス担当者会議
         End If

         mData.計画書4回数 = mSelectedKaigiData.回数
         mData.計画書4開催日 = mSelectedKaigiData.開催日
         mData.計画書4開始時間 = mSelectedKaigiData.開始時間
         mData.計画書4終了時間 = mSelectedKaigiData.終了時間

         ' Detail rows and deleted rows come from the panel and are stored on the record, for the
         ' base save to persist.
         mData.詳細行データ = Me.クライアントForm.My照会内容パネル1.行Screen2Data(Of cデータ_照会内容_詳細)()
         mData.削除行データ = Me.クライアントForm.My照会内容パネル1.削除行データ
      End With

      Return (True)
   End Function

   Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
      Dim done As Boolean = MyBase.InvokeSaveData(isNew)
      If done Then
         ' A successful save records the update key, so the following List2MySelectList can find
         ' and reselect this record.
         If done Then
            Me.前回作成時データ_更新キー = Me.mData.更新キー
         End If
      End If
      Return (done)
   End Function

   Public Overrides Sub List2MySelectList()
      mSelIndex = GetSelectedIndexOf作成リストBy前回作成時データ()
      MyBase.List2MySelectList()
   End Sub

   Public Overrides Sub クライアントForm_DataListSelected(sender As Object, e As System.EventArgs)
      MyBase.クライアントForm_DataListSelected(sender, e)
      With Me.クライアントForm
         ' Meetings under the selected record's plan base, newest plan and highest meeting number
         ' first.
         Me.mKaigiList = cデータ_基本.MakeList(Of cデータ_サービス担当者会議)("T_サービス計画_居宅_担当者会議",
                            String.Format("[FK_計画_基準] = '{0}'", Me.mData.FK_計画_基準), "[計画書番号] desc,[回数] desc", "")
      End With
      Me.KaigiList2MySelectList()

      ' Fills the combo, which raises SelectedIndexChanged and sets IsUpdate. IsUpdate is then
      ' reset, because only loading has taken place.
      mBrivariaModule.m照会内容SelectedIndex = mSelIndex
      Me.IsUpdate = False
   End Sub

   Private Sub クライアントForm_詳細行パネルChanged(ByVal sender As Object, ByVal e As System.EventArgs)
      Me.IsUpdate = True
   End Sub

   ''' <summary>
   ''' Rebuilds ComboBox1 with a blank entry first, then one entry per meeting whose plan base
   ''' matches a loaded plan-sheet 1. Meetings with no match get plan number 0 and are skipped.
   ''' Example: plan 3, meeting 2, 10:00 to 11:30 gives "No03 - 02 &lt;era date&gt; 10:00～11:30".
   ''' </summary>
   Private Sub KaigiList2MySelectList()
      Dim strD As String
      Dim bIs小規模 As Boolean = False
      Dim a計画書番号 As Integer
      Dim mSelectIndex As Integer = 0
      Dim head As String

      With Me.クライアントForm.ComboBox1
         .Text = ""
         .Items.Clear()
         .Items.Add("")
         For Each aKaigiData As cデータ_サービス担当者会議 In Me.mKaigiList
            a計画書番号 = 0
            For Each aK1Data As cデータ_計画書_計画書1 In 関連計画書1データリスト
               'INNER JOINによって 複数件あり得る where句で縛り直し
               If aKaigiData.FK_計画_基準 = aK1Data.FK_計画_基準 Then
                  a計画書番号 = aK1Data.計画書番号
                  bIs小規模 = aK1Data.Is小規模多機能計画
               End If
            Next
            If a計画書番号 = 0 Then Continue For

            If mAdo.isNullDate(aKaigiData.開催日) Then
               strD = "平成  年  月  日"
            Else
               strD = fc.d日付関係.和暦YMD(aKaigiData.開催日, False)
            End If

            head = "No"
            ' With the small-scale edition licensed, the prefix is 小 for small-scale plans (複 when
            ' the combined edition is also licensed) and two spaces otherwise; without that
            ' licence it stays "No".
            If fc.Is小規模多機能版_認証済み Then
               If bIs小規模 Then
                  head = "小"
                  If fc.Is複合型サービス版_認証済み Then
                     head = Replace(head, "小", "複")
                  End If
               Else
                  head = Space(2)
               End If
            End If

            .Items.Add(New cComboData(
                           head & Format(mAdo.Null2Int(a計画書番号), "0#") &
                           " - " & Format(mAdo.Null2Int(aKaigiData.回数), "0#") & " " & strD & " " & Format(aKaigiData.開始時間, "HH:mm") &
                           "～" & Format(aKaigiData.終了時間, "HH:mm"), aKaigiData.回数))
         Next

         ' Selects the first meeting whose number equals the record's saved meeting number, with
         ' +1 for the blank entry. If none matches, the cleared selection remains.
         If .Items.Count > 0 Then
            For Each aKaigiData As cデータ_サービス担当者会議 In Me.mKaigiList
               If aKaigiData.回数 = mData.計画書4回数 Then
                  .SelectedIndex = mSelectIndex + 1
                  Exit For
               End If
               mSelectIndex += 1
            Next
         End If
      End With
   End Sub


   Private Sub クライアントForm_会議作成日リストSelected(ByVal sender As Object, ByVal e As System.EventArgs)
      With Me.クライアントForm
         If .ComboBox1.SelectedIndex > 0 Then
            ' Combo index minus one gives the meeting's position in mKaigiList. The blank entry
            ' leaves mSelectedKaigiData as it is here; InvokeScreen2Data resets it.
            mSelectedKaigiData = Me.mKaigiList((.ComboBox1.SelectedIndex - 1))
         End If
      End With
      Me.IsUpdate = True
   End Sub

   Public Overrides Sub Click_新規ボタン(sender As Object, e As System.EventArgs)
      ' Creating a record is refused while a user is selected who has no plan-sheet 1, because
      ' every record must link to one.
      If mFirstCare_共通情報.Selected利用者Key <> "" Then
         If Me.関連計画書1データリスト.Length = 0 Then
            MsgBox("計画書(1)が一件も作成されていません。")
            Exit Sub
         End If
      End If
      MyBase.Click_新規ボタン(sender, e)
   End Sub

   Public Overrides Sub Invoke新規ボタンクリック後の処理()
      ' A new record lists meetings for its newly linked plan base. Having none only triggers a
      ' warning; creation still goes ahead, without a meeting.
      Me.mKaigiList = cデータ_基本.MakeList(Of cデータ_サービス担当者会議)("T_サービス計画_居宅_担当者会議",
          String.Format("[FK_計画_基準] = '{0}'", Me.mData.新規_データ_計画書_計画書1.FK_計画_基準), "[計画書番号] desc,[回数] desc", "")

      Me.KaigiList2MySelectList()
      If Me.mKaigiList.Length = 0 Then
         MsgBox("計画書 No" &
                Format(mAdo.Null2Int(Me.mData.新規_データ_計画書_計画書1.計画書番号), "0#") &
                "：" &
                fc.d日付関係.和暦YMD(Me.mData.新規_データ_計画書_計画書1.計画基準日, False) &
                vbNewLine & "に対して作成された「担当者会議」がありません。")
      End If
   End Sub

End Class
