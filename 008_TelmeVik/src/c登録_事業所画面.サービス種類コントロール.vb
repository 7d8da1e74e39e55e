' Builds the office-registration screen's service-type list and its row of service icons, and
' checks and clears the home-nursing medical-insurance inputs. initサービス種類コントロール fills the cObjList
' from mData and picks the first checked service, and the list's events write edits back into
' mData. initIconサービス種類 creates one button per service pair, ShowIconサービス種類 lays out the ones
' whose service is checked, and a button click selects the matching list row. The
' medical-insurance panel, its clear button and its validation all apply only while
' mWelnolio_PropIni.IsDebug_訪問看護_医療保険 is True.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class c登録_事業所画面
    Inherits c画面_基本
	
    ''' <summary>
    ''' Holds the checked flag, per-service office name and rank, and the detail fields, all indexed
    ''' by service code; the list events and validation read and write it directly.
    ''' </summary>
    Private mData As cデータ_登録_事業所 'データ
    Private WithEvents クライアントForm As f登録_事業所画面
	
    ''' <summary>
    ''' Created once in initサービス種類コントロール; its events drive both the property panels and mData.
    ''' </summary>
    Private WithEvents mサービス種類コントロール As cObjList

    ''' <summary>
    ''' Can run more than once: the control is created only on the first call, but items are added
    ''' each time.
    ''' </summary>
    Private Sub initサービス種類コントロール()

        With クライアントForm
            If mサービス種類コントロール Is Nothing Then
                ' Row template: a checkbox, a service-name label, a per-service office-name
                ' textbox and a rank combo box, with a scrollbar over the base list panel.
                mサービス種類コントロール = New cObjList(.baseサービス種類リスト.Parent, .baseサービス種類リスト, .scrlサービス種類リスト, .chkサービス1, .lblサービス名1, .txtサービス種類別事業所名1, .cmbレベル1)
            End If

            ' Despite its name this holds a service code, not a list index; リストのIndex holds the
            ' matching row position.
            Dim defaultSelectlistIndex As Integer = 0
            Dim リストのIndex As Integer = -1

            Dim wServリスト() As String
            wServリスト = {"43.居宅介護支援", "46.介護予防支援", _
                        "11.訪問介護", "61.介護予防訪問介護", _
                        "12.訪問入浴", "62.介護予防訪問入浴", _
                        "13.訪問看護", "63.介護予防訪問看護", _
                        "14.訪問リハ", "64.介護予防訪問リハ", _
                        "15.通所介護", "65.介護予防通所介護", _
                        "72.認知通所", "74.介護予防認知通所", _
                        "16.通所リハ", "66.介護予防通所リハ", _
                        "17.福祉用具", "67.介護予防福祉用具", _
                        "21.短期生活", "24.介護予防短期生活", _
                        "22.短期老健", "25.介護予防短期老健", _
                        "23.短期医療", "26.介護予防短期医療", _
                        "31.療養指導", "34.介護予防療養指導", _
                        "38.GH短期", "39.介護予防GH短期", _
                        "27.特定施設短期", "28.地域特定施設短期", _
                        "71.夜間対応訪問介護", "73.小規模多機能", "75.予防小規模多機能", _
                        "76.定期・随時介護看護"}

            ' Service 77 is always listed, either third (after 43 and 46) when authenticated, or
            ' last.
            If fc.Is複合型サービス版_認証済み Then
                Dim l As List(Of String) = New List(Of String)(wServリスト)
                l.Insert(2, "77.複合型サービス")
                wServリスト = l.ToArray
            Else
                ' Grows the 34-entry array to 35 elements, so index 34 takes the appended 77
                ' entry.
                ReDim Preserve wServリスト(wServリスト.Length)
                wServリスト(wServリスト.Length - 1) = "77.複合型サービス"
            End If

            mサービス種類コントロール.BeginUpdate()
            For i As Integer = 0 To wServリスト.Length - 1
                Dim Data As New cObjList.ObjListData
                With Data
                    ' The integer fc.ToInt derives from each entry's text is the key for every
                    ' mData lookup on that row.
                    Dim SerId As Integer = fc.ToInt(wServリスト(i))
                    .列1サービス種類 = mData.サービス種類(SerId)
                    ' The 0 test keeps only the first checked service in list order, e.g. if 46
                    ' and 13 are both checked, 46 wins because it comes earlier.
                    If (0 = defaultSelectlistIndex) AndAlso (mData.サービス種類(SerId) = True) Then
                        defaultSelectlistIndex = SerId
                        リストのIndex = i
                    End If

                    .列1サービス名称 = wServリスト(i)
                    .列2サービス用事業所名称 = mData.サービス種類nn_名称(SerId)
                    .列3ランク = mData.サービス種類nn_ランク(SerId)
                End With
                mサービス種類コントロール.Items.Add(Data)
            Next
            mサービス種類コントロール.EndUpdate()

            ' Group boxes named "grp" + two digits are indexed by those digits (e.g. "grp13…" goes
            ' to slot 13) and stacked at the same position, so only the one shown is seen.
            For Each c As Control In .baseサービス種類別プロパティ.Controls
                If VB.Left$(c.Name, 3) = "grp" Then
                    Dim serType As Integer = fc.ToInt(Mid$(c.Name, 4, 2))
                    mサービス種類プロパティ_画面リスト(serType) = CType(c, System.Windows.Forms.GroupBox)
                    c.Left = 0
                    c.Top = CType(26, Integer)
                End If
            Next

            'データが存在する場合の初期表示
            show非表示_サービス種類() 'とりあえずみんな非表示
            ' Selects a row on open only when some service is checked and it has a property group
            ' box.
            If defaultSelectlistIndex > 0 Then
                If (Not mサービス種類プロパティ_画面リスト(defaultSelectlistIndex) Is Nothing) Then
                    show対象_サービス種類(defaultSelectlistIndex)
                    mサービス種類コントロール.ListIndex = リストのIndex
                End If
            End If
        End With

    End Sub
	
    ''' <summary>
    ''' Clicking a row only changes the property panel when that row's checkbox is on; an unchecked
    ''' row leaves the current panel shown.
    ''' </summary>
    Private Sub mサービス種類コントロール_MyServiceSelected(ByVal sender As cObjList, ByVal clickingData As cObjList.ObjListData) Handles mサービス種類コントロール._MyServiceSelected
        Dim wサービス種類TAG As Integer = fc.ToInt(clickingData.列1サービス名称)
        If clickingData.列1サービス種類 Then
            If (Not mサービス種類プロパティ_画面リスト(wサービス種類TAG) Is Nothing) Then
                show対象_サービス種類(wサービス種類TAG)
            Else
                show非表示_サービス種類()
            End If
        End If
    End Sub
	
	''' <summary>
	''' Any edit to a row marks the screen as updated and copies the checkbox, name and rank back
	''' into mData for that service code.
	''' </summary>
	Private Sub mサービス種類コントロール_MyValueChanged(ByVal sender As cObjList, ByVal changedData As cObjList.ObjListData) Handles mサービス種類コントロール._MyValueChanged
		
		IsUpdate = True
		Dim Index As Integer = fc.ToInt(changedData.列1サービス名称)
		mData.サービス種類(Index) = changedData.列1サービス種類
		' Called before the show call so that unchecking a service leaves no panel visible.
		show非表示_サービス種類()
		If changedData.列1サービス種類 Then
			If (Not mサービス種類プロパティ_画面リスト(Index) Is Nothing) Then
				show対象_サービス種類(Index)
                ' Moves the list selection to the row of the changed service by scanning for the
                ' row whose name text yields the same code.
                For i As Integer = 0 To Me.mサービス種類コントロール.Items.Count - 1
                    If (Index = fc.ToInt(Me.mサービス種類コントロール.Items(i).列1サービス名称)) Then
                        Me.mサービス種類コントロール.ListIndex = i
                        Exit For
                    End If
                Next
			End If
		End If
		' Name and rank are saved even when the service was just unchecked.
		mData.サービス種類nn_名称(Index) = changedData.列2サービス用事業所名称
		mData.サービス種類nn_ランク(Index) = changedData.列3ランク
		
	End Sub
	
	
	''' <summary>
	''' The four arrays are parallel: entry i of each belongs to the same service, so their order
	''' must stay identical.
	''' </summary>
	Private Sub initIconサービス種類()
		Dim Icons() As System.Drawing.Image = {My.Resources.アイコン_サービス事業所_43_通常, My.Resources.アイコン_サービス事業所_46_通常, My.Resources.アイコン_サービス事業所_11_通常, My.Resources.アイコン_サービス事業所_12_通常, My.Resources.アイコン_サービス事業所_13_通常, My.Resources.アイコン_サービス事業所_14_通常, My.Resources.アイコン_サービス事業所_15_通常, My.Resources.アイコン_サービス事業所_16_通常, My.Resources.アイコン_サービス事業所_17_通常, My.Resources.アイコン_サービス事業所_21_通常, My.Resources.アイコン_サービス事業所_22_通常, My.Resources.アイコン_サービス事業所_23_通常, My.Resources.アイコン_サービス事業所_38_通常, My.Resources.アイコン_サービス事業所_31_通常, My.Resources.アイコン_サービス事業所_71_通常, My.Resources.アイコン_サービス事業所_72_通常, My.Resources.アイコン_サービス事業所_73_通常, My.Resources.特定施設_短期利用, My.Resources.地域密着型特定施設, My.Resources.定期巡回, My.Resources.複合型}
		Dim ア_Icons() As System.Drawing.Image = {My.Resources.アイコン_サービス事業所_43_MO, My.Resources.アイコン_サービス事業所_46_MO, My.Resources.アイコン_サービス事業所_11_MO, My.Resources.アイコン_サービス事業所_12_MO, My.Resources.アイコン_サービス事業所_13_MO, My.Resources.アイコン_サービス事業所_14_MO, My.Resources.アイコン_サービス事業所_15_MO, My.Resources.アイコン_サービス事業所_16_MO, My.Resources.アイコン_サービス事業所_17_MO, My.Resources.アイコン_サービス事業所_21_MO, My.Resources.アイコン_サービス事業所_22_MO, My.Resources.アイコン_サービス事業所_23_MO, My.Resources.アイコン_サービス事業所_38_MO, My.Resources.アイコン_サービス事業所_31_MO, My.Resources.アイコン_サービス事業所_71_MO, My.Resources.アイコン_サービス事業所_72_MO, My.Resources.アイコン_サービス事業所_73_MO, My.Resources.特定施設_短期利用_MO, My.Resources.地域密着型特定施設_MO, My.Resources.定期巡回_MO, My.Resources.複合型_MO}
		Dim P_Icons() As System.Drawing.Image = {My.Resources.アイコン_サービス事業所_43_選択, My.Resources.アイコン_サービス事業所_46_選択, My.Resources.アイコン_サービス事業所_11_選択, My.Resources.アイコン_サービス事業所_12_選択, My.Resources.アイコン_サービス事業所_13_選択, My.Resources.アイコン_サービス事業所_14_選択, My.Resources.アイコン_サービス事業所_15_選択, My.Resources.アイコン_サービス事業所_16_選択, My.Resources.アイコン_サービス事業所_17_選択, My.Resources.アイコン_サービス事業所_21_選択, My.Resources.アイコン_サービス事業所_22_選択, My.Resources.アイコン_サービス事業所_23_選択, My.Resources.アイコン_サービス事業所_38_選択, My.Resources.アイコン_サービス事業所_31_選択, My.Resources.アイコン_サービス事業所_71_選択, My.Resources.アイコン_サービス事業所_72_選択, My.Resources.アイコン_サービス事業所_73_選択, My.Resources.特定施設_短期利用_選択, My.Resources.地域密着型特定施設_選択, My.Resources.定期巡回_選択, My.Resources.複合型_選択}
		Dim WName() As String = {"Iconサービス種類43", "Iconサービス種類46", "Iconサービス種類11", "Iconサービス種類12", "Iconサービス種類13", "Iconサービス種類14", "Iconサービス種類15", "Iconサービス種類16", "Iconサービス種類17", "Iconサービス種類21", "Iconサービス種類22", "Iconサービス種類23", "Iconサービス種類38", "Iconサービス種類31", "Iconサービス種類71", "Iconサービス種類72", "Iconサービス種類73", "Iconサービス種類27", "Iconサービス種類28", "Iconサービス種類76", "Iconサービス種類77"}
		
		
		Const wStartLeft As Integer = 385
		Const wStartTop As Integer = 47
		
		For i As Integer = 0 To Icons.Length - 1
			Dim aMyトグルボタン As New MyImageボタン
			Dim wボタン As MyImageボタン
			wボタン = aMyトグルボタン
			Me.クライアントForm.Controls.Add(aMyトグルボタン)
			
			Dim wSetName As String = WName(i)
			' The last two characters of the button name give its service code, e.g.
			' "Iconサービス種類27" gives 27.
			Dim wSerNo As Integer = fc.ToInt(VB.Right(wSetName, 2))
			
			mIconサービス種類コントロールリスト(wSerNo) = aMyトグルボタン
			' The same button is also stored under the paired code, e.g. the 13 button under 63
			' and the 21 button under 24, so either code of a pair finds it.
			If (11 <= wSerNo) And (wSerNo <= 17) Then
				mIconサービス種類コントロールリスト(50 + wSerNo) = aMyトグルボタン
			ElseIf (21 <= wSerNo) And (wSerNo <= 23) Then
				mIconサービス種類コントロールリスト(3 + wSerNo) = aMyトグルボタン
			ElseIf wSerNo = 31 Then
				mIconサービス種類コントロールリスト(34) = aMyトグルボタン
			ElseIf wSerNo = 38 Then 
				mIconサービス種類コントロールリスト(39) = aMyトグルボタン
			ElseIf wSerNo = 72 Then 
				mIconサービス種類コントロールリスト(74) = aMyトグルボタン
			ElseIf wSerNo = 73 Then 
				mIconサービス種類コントロールリスト(75) = aMyトグルボタン
			End If
			
			With wボタン
				' Buttons start hidden; ShowIconサービス種類 decides which appear and where.
				.Visible = False
				.Name = WName(i)
				' The normal, hover and pressed images come from the parallel arrays, and the
				' pressed image is reused as the selected image.
				._Myボタンタイプ = en.ButtonType.コマンド_ボタン動作
				._Myイメージ_通常 = Icons(i)
				._Myイメージ_フォーカス = ア_Icons(i)
				._Myイメージ_クリック = P_Icons(i)
				._Myイメージ_選択 = P_Icons(i)
				.Width = 60
				.Height = 20
				.Refresh()
				.BringToFront()
			End With
			AddHandler aMyトグルボタン._MyClick, AddressOf クライアントForm_Clickサービス種類ボタン
		Next
	End Sub
	
	''' <summary>
	''' Rebuilds the icon row from the checked flags in mData.
	''' </summary>
	Private Sub ShowIconサービス種類()
		Dim StartLeft As Integer = 385
		Dim ColLeft As Integer = StartLeft
		Dim StartTop As Integer = 47
		Dim RowTop As Integer = StartTop
		
		For Each xボタン As MyImageボタン In mIconサービス種類コントロールリスト
			If (Not xボタン Is Nothing) Then xボタン.Visible = False
		Next
		
		
		' Each row pairs a service with its preventive counterpart; 0 marks a service with no
		' counterpart, and the button is stored under the first code.
		Dim hDic(,) As Integer = {{43, 0}, {46, 0}, {11, 61}, {12, 62}, {13, 63}, {14, 64}, {15, 65}, {16, 66}, {17, 67}, {21, 24}, {22, 25}, {23, 26}, {31, 34}, {38, 39}, {71, 0}, {72, 74}, {73, 75}, {27, 0}, {28, 0}, {76, 0}, {77, 0}}
		
		' hDic.Length counts all 42 cells, so stepping by 2 and dividing by 2 visits rows 0 to 20.
		For i As Integer = 0 To hDic.Length - 1 Step 2
			
			Dim LineSer1 As Integer = hDic(i / 2, 0)
			Dim LineSer2 As Integer = hDic(i / 2, 1)
			
			' A pair's button appears when either code is checked, e.g. 61 alone shows the 11
			' button.
			If mData.サービス種類(LineSer1) OrElse mData.サービス種類(LineSer2) Then
				If (Not mIconサービス種類コントロールリスト(LineSer1) Is Nothing) OrElse (Not mIconサービス種類コントロールリスト(LineSer2) Is Nothing) Then
					Dim aMyトグルボタン As MyImageボタン = mIconサービス種類コントロールリスト(LineSer1)
					
					Dim wボタン As MyImageボタン = aMyトグルボタン
					' 43 and 46 sit on the first row at fixed spots (left 385 and 452); every
					' other visible button goes on the second row 22 pixels lower, packed left to
					' right 67 apart, so if 11 and 15 are the only ones checked they land at 385
					' and 452.
					If 43 = LineSer1 Then
						wボタン.Left = StartLeft
						wボタン.Top = StartTop
					ElseIf 46 = LineSer1 Then 
						wボタン.Left = StartLeft + 67
						wボタン.Top = StartTop
					Else
						wボタン.Left = ColLeft
						ColLeft += 67
						wボタン.Top = StartTop + 22
					End If
					wボタン.Visible = True
				End If
			End If
		Next
	End Sub
	
	''' <summary>
	''' Shared handler for every icon button; finds the clicked button's code, then selects that
	''' service's list row.
	''' </summary>
	Private Sub クライアントForm_Clickサービス種類ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
		' Scanning upward from 11 finds the lower code of a pair first, e.g. 13 rather than 63,
		' because both slots hold the same button.
		Dim wSerNo As Integer = 11
		Do
			If (Not mIconサービス種類コントロールリスト(wSerNo) Is Nothing) AndAlso mIconサービス種類コントロールリスト(wSerNo).Equals(sender) Then
				Exit Do
			End If
			wSerNo += 1
		Loop While wSerNo <= 99
		
		' wポジ counts rows so the matching row's position can be set as ListIndex.
		Dim wポジ As Integer = 0
		For Each d As cObjList.ObjListData In mサービス種類コントロール.Items
			With d
				If fc.ToInt(.列1サービス名称) = wSerNo Then
					' Setting -1 first makes the next assignment a change of value even when that
					' row was already selected.
					mサービス種類コントロール.ListIndex = -1
					mサービス種類コントロール.ListIndex = wポジ
					' Called directly so the property panel follows the icon click as it does a
					' row click.
					mサービス種類コントロール_MyServiceSelected(mサービス種類コントロール, d)
					Exit For
				End If
			End With
			wポジ += 1
		Next
	End Sub
	
	''' <summary>
	''' This screen always uses the office-information list.
	''' </summary>
	Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
		
		Return en.XXリスト表示.事業所情報リスト
	End Function
	
	''' <summary>
	''' Appends one message per problem to errMsg and sets syurui to the first failing service code
	''' only while it is still 0, so earlier failures keep priority.
	''' </summary>
	Private Sub Isサービス種類エラーチェック_Welnolio(ByRef errMsg As List(Of String), ByVal wMsgPtn As String, ByVal wServiceName As String, ByRef syurui As Integer)
		
		With mData
			
			' Only the home-nursing and combined services carry the medical-insurance fields.
			If (wServiceName = "13.訪問看護") OrElse (wServiceName = "77.複合型サービス") Then 
				
				If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
					
					' Validation runs only when something has been entered in the
					' medical-insurance panel; an empty panel passes.
					If Not check_医療入力有無() Then
						' A facility type other than station gives one message and stops, skipping
						' the field checks below.
						If .詳細_訪問看護_施設区分 <> "1.訪問看護ステーション" Then
							errMsg.Add(String.Format(wMsgPtn, wServiceName & "(医療保険)", "病院又は診療所では、医療保険対応機能は使用できません。病院又は診療所の場合は、医療保険対応項目をクリアしてください。" & vbCrLf & "訪問看護ステーションの場合は、[施設等の区分]で訪問看護ステーションを選択してください。" ))
							If 0 = syurui Then syurui = fc.ToInt(wServiceName)
							Exit Sub
						End If
						
						If "" = .詳細_訪問看護_医療_都道府県番号 Then
							errMsg.Add(String.Format(wMsgPtn, wServiceName & "(医療保険)", "「都道府県番号」を入力してください"))
							If 0 = syurui Then syurui = fc.ToInt(wServiceName)
						Else
							If Not fc.s文字関係.Is全部数字(.詳細_訪問看護_医療_都道府県番号) Then
								errMsg.Add(String.Format(wMsgPtn, wServiceName & "(医療保険)", "「都道府県番号」には数字を入力してください"))
								If 0 = syurui Then syurui = fc.ToInt(wServiceName)
							Else
								' The number must be all digits and from 1 to 47, e.g. "5" passes
								' and "48" fails; CInt is reached only after the digit check.
								If (1 > CInt(.詳細_訪問看護_医療_都道府県番号)) OrElse (47 < CInt(.詳細_訪問看護_医療_都道府県番号)) Then
									errMsg.Add(String.Format(wMsgPtn, wServiceName & "(医療保険)", "「都道府県番号」を正しく入力してください。都道府県番号 " & .詳細_訪問看護_医療_都道府県番号 & " は不正です。"))
									If 0 = syurui Then syurui = fc.ToInt(wServiceName)
								End If
							End If
						End If
						
						If "" = .詳細_訪問看護_医療_ステーションコード Then
							errMsg.Add(String.Format(wMsgPtn, wServiceName & "(医療保険)", "「ステーションコード」を入力してください"))
							If 0 = syurui Then syurui = fc.ToInt(wServiceName)
						Else
							' Only the length is checked here, e.g. "123456" fails with six
							' characters.
							If 7 <> .詳細_訪問看護_医療_ステーションコード.Length Then
								errMsg.Add(String.Format(wMsgPtn, wServiceName & "(医療保険)", "「ステーションコード」は７桁で入力してください。"))
								If 0 = syurui Then syurui = fc.ToInt(wServiceName)
							End If
						End If
						
						If "" = .詳細_訪問看護_医療_事業者名 Then
							errMsg.Add(String.Format(wMsgPtn, wServiceName & "(医療保険)", "「事業者名」を入力してください"))
							If 0 = syurui Then syurui = fc.ToInt(wServiceName)
						End If
						
						' The remaining checks treat an empty string as no option selected.
						If "" = .詳細_訪問看護_医療_特別地域 Then
							errMsg.Add(String.Format(wMsgPtn, wServiceName & "(医療保険)", "「特別地域加算」を選択してください"))
							If 0 = syurui Then syurui = fc.ToInt(wServiceName)
						End If
						If "" = .詳細_訪問看護_医療_緊急時訪問看護加算 Then
							errMsg.Add(String.Format(wMsgPtn, wServiceName & "(医療保険)", "「緊急時訪問看護加算」を選択してください"))
							If 0 = syurui Then syurui = fc.ToInt(wServiceName)
						End If
						If "" = .詳細_訪問看護_医療_24時間_対応連絡_体制加算 Then
							errMsg.Add(String.Format(wMsgPtn, wServiceName & "(医療保険)", "「24時間対応/連絡体制加算」を選択してください"))
							If 0 = syurui Then syurui = fc.ToInt(wServiceName)
						End If
						If "" = .詳細_訪問看護_医療_特別管理加算 Then
							errMsg.Add(String.Format(wMsgPtn, wServiceName & "(医療保険)", "「特別管理加算」を選択してください"))
							If 0 = syurui Then syurui = fc.ToInt(wServiceName)
						End If
						
						If "" = .詳細_訪問看護_医療_機能強化型_区分 Then
							errMsg.Add(String.Format(wMsgPtn, wServiceName & "(医療保険)", "「機能強化型」を選択してください"))
							If 0 = syurui Then syurui = fc.ToInt(wServiceName)
						End If
						If "" = .詳細_訪問看護_医療_精神科重症患者早期集中支援管理連携加算 Then
							errMsg.Add(String.Format(wMsgPtn, wServiceName & "(医療保険)", "「精神科重症患者早期集中支援管理連携加算」を選択してください"))
							If 0 = syurui Then syurui = fc.ToInt(wServiceName)
						End If
					End If
					
				End If
				
			End If
		End With
		
	End Sub
	
	
	''' <summary>
	''' Shows the medical-insurance panel only when the flag is on, and disables its clear button
	''' when billing data already exists.
	''' </summary>
	Private Sub show訪問看護_医療保険_Welnolio()
		If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then 
			クライアントForm.grp訪問看護_医療保険.Visible = True
			クライアントForm.btnクリア_医療保険.Enabled = True
			Dim CashSvJi As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(13))
			' The data check applies only when the cached office number equals the number on the
			' form.
			If CashSvJi.事業所番号 = クライアントForm.txt事業所番号.Text Then
				
				Dim tblName As String = c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.プラン)
				With fc.AdoObj_Seq
					Dim sql_where As String = ""
					' Any row in the plan table with one of these three columns filled counts as
					' existing input.
					sql_where = String.Format("[指示期間_開始] is not NULL or [主治医の氏名] is not NULL Or [特別指示１_開始] is not NULL" )
					.GetRs_SelectAll(tblName, sql_where, "")
					If Not .EOF Then
						'入力データがある時
						クライアントForm.btnクリア_医療保険.Enabled = False
					End If
				End With
				
			End If
		Else
			クライアントForm.grp訪問看護_医療保険.Visible = False
		End If
	End Sub
	
	
	''' <summary>
	''' The clear button gets its handler only when the flag is on, matching when the panel is
	''' shown.
	''' </summary>
	Private Sub AddHandler_Sub_Welnolio()
		If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then 
			AddHandler クライアントForm.btnクリア_医療保険.Click, AddressOf クライアントForm_btnクリア_医療保険_ボタン_Click
		End If
	End Sub
	
	''' <summary>
	''' Clears textboxes and radio buttons directly in the panel and one level down inside panels,
	''' then blanks the six selection fields in mData.
	''' </summary>
	Private Sub クライアントForm_btnクリア_医療保険_ボタン_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		For Each c As Control In クライアントForm.grp訪問看護_医療保険.Controls
			If TypeOf c Is System.Windows.Forms.TextBox Then
				Dim MyTB As System.Windows.Forms.TextBox = c
				MyTB.Text = ""
			ElseIf TypeOf c Is System.Windows.Forms.RadioButton Then
				Dim MyRB As System.Windows.Forms.RadioButton = c
				MyRB.Checked = False
			ElseIf TypeOf c Is System.Windows.Forms.Panel Then
				For Each p As Control In c.Controls
					If TypeOf p Is System.Windows.Forms.RadioButton Then
						Dim MyRB As System.Windows.Forms.RadioButton = p
						MyRB.Checked = False
					End If
				Next
			End If
		Next
		mData.詳細_訪問看護_医療_24時間_対応連絡_体制加算 = ""
		mData.詳細_訪問看護_医療_緊急時訪問看護加算 = ""
		mData.詳細_訪問看護_医療_特別管理加算 = ""
		mData.詳細_訪問看護_医療_特別地域 = ""
		mData.詳細_訪問看護_医療_機能強化型_区分 = ""
		mData.詳細_訪問看護_医療_精神科重症患者早期集中支援管理連携加算 = ""
		
		
	End Sub
	
	''' <summary>
	''' Returns True when nothing is entered: no text in any textbox and no checked radio button,
	''' searched the same one level into panels as the clear handler.
	''' </summary>
	Private Function check_医療入力有無() As Boolean
		For Each c As Control In クライアントForm.grp訪問看護_医療保険.Controls
			If TypeOf c Is System.Windows.Forms.TextBox Then
				Dim MyTB As System.Windows.Forms.TextBox = c
				If "" <> MyTB.Text Then
					Return False
				End If
			ElseIf TypeOf c Is System.Windows.Forms.RadioButton Then
				Dim MyRB As System.Windows.Forms.RadioButton = c
				If MyRB.Checked Then
					Return False
				End If
			ElseIf TypeOf c Is System.Windows.Forms.Panel Then
				For Each p As Control In c.Controls
					If TypeOf p Is System.Windows.Forms.RadioButton Then
						Dim MyRB As System.Windows.Forms.RadioButton = p
						If MyRB.Checked Then
							Return False
						End If
					End If
				Next
			End If
		Next
		Return True
	End Function
End Class
