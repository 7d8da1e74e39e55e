' Lays out the printed pages of the add-on/subtraction (加減算) listing as c印刷_Cell lists in three
' shapes: one row per service record, one row per day of a month, and one row per user for a
' month. The two monthly drivers start a cell list with PrintHeader, add body rows that each move
' a shared RefTop down by one row height, end with a footer, and push the list onto
' m印刷処理.PrintDataListOfList. Each cell is made with CellCopy to the right of or below the cell
' before it, so the order of the steps sets the layout. Body rows add per-column counts into the
' shared a加算毎件数 array, which the footers print as totals. The per-record footer also depends on
' Left合計Start, which the body sets.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Public Class c実績管理_サービス提供_加算設定と表示
	Inherits c一覧表示_基本クラス
	
	''' <summary>
	''' Appends one row for a single service record: serial number, then user name or service day,
	''' then time span, service name, one cell per add-on column of the selected service type, an
	''' optional death or discharge date cell, and a closing rule line.
	''' </summary>
	Private Sub PrintBody利用者別(ByVal 通しNo As Integer, ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByVal i利用者データ As c一覧_実績_加減算_日付別)
		Dim sTmp As String
		Dim TmpCell As New c印刷_Cell
        PrintDataList.Add(TmpCell)
		
		With TmpCell
			.NoFrame = False
			.Top = RefTop
			.AttrLine = False
			.Height = 45
			.Width = 80
			.TextAlignH = en.印刷セル_テキスト印刷位置.センター
			.Text1 = 通しNo
			' With 通しNo 4 the row gets the light grey fill and with 5 it stays white, so
			' neighbouring rows alternate.
			If 通しNo Mod 2 = 0 Then '偶数行の色分け
				.BackColor = System.Drawing.Color.FromArgb(244, 244, 244)
			Else
				.BackColor = System.Drawing.Color.White
			End If
		End With
		' RefTop moves down by the 45-unit row height right after the first cell, so the caller's
		' next row starts directly under this one. Cells copied to the right keep this row's Top.
		RefTop = TmpCell.Top + TmpCell.Height
		
		TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With TmpCell
			' When mPageNo is 0 the row is laid out per user with a name column; any other value
			' shows the service day with its weekday instead.
			If mPageNo = 0 Then 
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
				.Text1 = fc.s文字関係.Mid_半角文字数指定(i利用者データ.cr.simei, 15)
				.Width = wid利用者名
			Else
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
				.Text1 = fc.d日付関係.日付D(i利用者データ.実績スケジュール.サービス開始日時) & "日" & fc.d日付関係.曜日_カッコつき1文字(i利用者データ.実績スケジュール.サービス開始日時)
				.Width = wid月日
			End If
		End With
		
		TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With TmpCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The first two characters of 対象_サービス種類 are joined to 対象_サービスコード to form the code
            ' passed to サービス日付String.
            .Text1 = サービス日付String(Mid(i利用者データ.実績スケジュール.対象_サービス種類, 1, 2) & i利用者データ.実績スケジュール.対象_サービスコード, i利用者データ.実績スケジュール.サービス開始日時, i利用者データ.実績スケジュール.サービス終了日時, i利用者データ.実績スケジュール.Is福祉用具, i利用者データ.実績スケジュール.Is通院乗降)
			.Width = wid開始終了
		End With
		' Left合計Start records the right edge of the time column. PrintFooter利用者別 places its 合計
		' label there, so at least one body row must run before the footer.
		Left合計Start = TmpCell.Left + TmpCell.Width
		
		TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With TmpCell
			.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
			.FontName = "ＭＳ ゴシック"

			' The font shrinks as the service name grows. A 15-character name prints at size 7, a
			' 20-character name at size 6, and a 12-character name stays at size 8.
			If Len(i利用者データ.実績スケジュール.サービスコード名称) > 12 Then
				If Len(i利用者データ.実績スケジュール.サービスコード名称) > 17 Then
					.FontSize = 6
				Else
					.FontSize = 7
				End If
			Else
				.FontSize = 8
			End If
			
			.Text1 = i利用者データ.実績スケジュール.サービスコード名称
			.Width = widサービス名称
		End With
		
		'加減算オプション情報
		Dim 件数 As Integer = 0
		
		Dim iTmp As Integer = 0 '加減算オプション件数
		
		For	Each sTmp In i利用者データ.Make加減算List
			If sTmp <> "---" Then 件数 += 1
		Next 
		
		' ilist picks which add-on column definition in mサービス種類別加減算List applies to the selected
		' service type. The same index is used for the column count and for the width split below.
		Dim ilist As Integer = GetコンボボックスNo(Selectedサービス種類)
		
		' One cell is made per add-on column, left to right, and column i is matched against its
		' 内部キー.
		For i As Integer = 0 To mサービス種類別加減算List(ilist).Length - 1
			TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
			With TmpCell
				' Only the first entry of Make加減算List that contains the column's key is used,
				' because of the Exit For. As a result, a加算毎件数(i) rises by at most one per row and
				' per column.
				For	Each sTmp In i利用者データ.Make加減算List
					'保険情報を探し加算情報を更新、その他情報を入力
					If InStr(sTmp, mサービス種類別加減算List(ilist)(i).内部キー) > 0 Then
						Dim sInfo As String = i利用者データ.Get加減算オプション_値(sTmp)
						a加算毎件数(i) += 1
						' The ElseIf branches are tested in order, so an entry that contains
						' several markers gets the label of the first one that matches. Inside a
						' branch the digit test decides the grade. For example, an entry
						' containing "3" shows Ⅲ, otherwise an entry containing "2" shows Ⅱ, and
						' any other entry shows Ⅰ.
						If InStr(sTmp, "提供体制強化加算Ⅰ") > 0 Or InStr(sTmp, "対象_11_事業所加算") > 0 Then
							If InStr(sTmp, "3") > 0 Then
								.Text1 = "Ⅲ"
							ElseIf InStr(sTmp, "2") > 0 Then 
								.Text1 = "Ⅱ"
							Else
								.Text1 = "Ⅰ"
							End If
						ElseIf InStr(sTmp, "対象_14_短期集中") > 0 Then
							If InStr(sTmp, "3") > 0 Then
								.Text1 = "3月以内"
							Else
								.Text1 = "1月以内"
							End If
						ElseIf InStr(sTmp, "対象_16_短期集中リハ") > 0 Then
							If InStr(sTmp, "3") > 0 Then
								.Text1 = "3月以内"
							Else
								.Text1 = "1月以内"
							End If
						ElseIf InStr(sTmp, "対象_16_認知症短期集中") > 0 Then
							.Text1 = "該当"
						ElseIf InStr(sTmp, "13_資格者区分") > 0 Then
							' "02" is tested before "01", and an entry containing neither shows
							' 正看護師.
							If InStr(sTmp, "02") > 0 Then
								.Text1 = "理学療法士"
							ElseIf InStr(sTmp, "01") > 0 Then 
								.Text1 = "准看護師"
							Else
								.Text1 = "正看護師"
							End If
						ElseIf InStr(sTmp, "対象_13_二人訪問", CompareMethod.Binary) > 0 Then
							If InStr(sTmp, "2") > 0 Then
								.Text1 = "複２"
							Else
								.Text1 = "複１"
							End If
						ElseIf InStr(sTmp, "対象_15_機能訓練", CompareMethod.Binary) > 0 Then
							If InStr(sTmp, "3") > 0 Then
								.Text1 = "加算Ⅱ"
							Else
								.Text1 = "加算Ⅰ"
							End If
						ElseIf InStr(sTmp, "対象_7X_機能訓練", CompareMethod.Binary) > 0 Then
							.Text1 = "該当"
						ElseIf InStr(sTmp, "減算指定") > 0 Then
							If InStr(sTmp, "欠") > 0 Then
								.Text1 = "職員欠員"
							Else
								.Text1 = "定員超過"
							End If
						Else
							.Text1 = "該当"
						End If
                        Exit For
					End If
				Next 
				' Only the first add-on column gets a width. It splits the space left of the
				' printable width evenly across the columns, plus one slot when the date column
				' will follow. For example, width 2800, Left 1200, 4 columns and iAdjust 1 give
				' 1600/5 = 320. The other columns are copied from this cell and get no width of
				' their own here.
				If i = 0 Then
					Dim iAdjust As Integer = 0
					If mPageNo = 0 And Is死亡日_退院日あり(Selectedサービス種類) Then
						iAdjust = 1
					End If
					.Width = CInt((m印刷処理.PrintableSize.Width - .Left) / (mサービス種類別加減算List(ilist).Length + iAdjust))
				End If
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
				.FontSize = 7
			End With
		Next 
		
		Dim iサービス種類 As Integer = fc.ToInt(i利用者データ.実績スケジュール.対象_サービス種類, False)
		' On the per-user layout, service types 13, 14, 16 and 64 get one more cell. Type 13 shows
		' the death date, types 14 and 64 show 対象_14_退院日, and type 16 shows 対象_16_退院日. A null date
		' leaves the cell empty.
		If mPageNo = 0 Then 
			Select Case iサービス種類
				Case 13, 14, 16, 64
					TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
					With TmpCell
						If iサービス種類 = 13 Then
							If isNullDate(i利用者データ.死亡日) = False Then
								.Text1 = fc.d日付関係.和暦簡略Dot表示YMD(i利用者データ.死亡日)
							End If
						ElseIf iサービス種類 = 14 Or iサービス種類 = 64 Then
							If isNullDate(i利用者データ.実績メイン.対象_14_退院日) = False Then
								.Text1 = fc.d日付関係.和暦簡略Dot表示YMD(i利用者データ.実績メイン.対象_14_退院日)
							End If
						ElseIf iサービス種類 = 16 Then
							If isNullDate(i利用者データ.実績メイン.対象_16_退院日) = False Then
								.Text1 = fc.d日付関係.和暦簡略Dot表示YMD(i利用者データ.実績メイン.対象_16_退院日)
							End If
						End If
						.FontName = "ＭＳ ゴシック"
						.FontSize = 8
					End With
			End Select
		End If
		
		件数 = 0
		' Every entry other than "---" counts toward m対象日数合計件数, whether or not it matched a
		' printed column.
		For	Each sTmp In i利用者データ.Make加減算List
			If sTmp <> "---" Then 件数 += 1
		Next 
		
		m対象日数合計件数 = m対象日数合計件数 + 件数
		
		' A zero-height line cell across the full print width, starting at Left 0, underlines the
		' row.
		TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With TmpCell
			.Left = 0
			.AttrLine = True
			.Width = PrintWidth
			.Height = 0
		End With
	End Sub
	
	''' <summary>
	''' Closes the per-record listing with a double rule, the service count given by 利用者数, a 合計
	''' label aligned to Left合計Start, and one "計 n件" cell per add-on column taken from a加算毎件数.
	''' </summary>
	Private Sub PrintFooter利用者別(ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByVal 利用者数 As Integer)
		Dim i As Integer
		Dim TmpCell As New c印刷_Cell
        PrintDataList.Add(TmpCell)

		With TmpCell
			.AttrLine = True
			.Top = RefTop
			.Width = PrintWidth
			.Height = 0
		End With
		
		TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
		With TmpCell
			.Top = .Top + 4
		End With
		
		TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
		With TmpCell
			.AttrLine = False
			.NoFrame = True
			.Left = 80
			.Height = 45
			.Width = 220
			.FontBold = True
			.TextAlignH = en.印刷セル_テキスト印刷位置.センター
			.Text1 = "介護保険サービス件数：" & 利用者数 & "件"
		End With
		
		TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
		With TmpCell
			.Left = Left合計Start
			.Width = 450
			.TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
			.Text1 = "合計："
		End With
		
		Dim ilist As Integer = GetコンボボックスNo(Selectedサービス種類)

		' The loop runs over every slot of a加算毎件数, so the number of total cells follows that
		' array's size and not the column list. A zero count prints an empty cell.
		For i = 0 To UBound(a加算毎件数)
			TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
			With TmpCell
				If a加算毎件数(i) <> 0 Then
					.Text1 = "計 " & a加算毎件数(i) & "件"
				Else
					.Text1 = ""
				End If
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
				
				If i = 0 Then
					Dim iAdjust As Integer = 0
                    ' Here the extra width slot depends only on the service type being 13, 14, 16
                    ' or 64 on page 0, while the body row checks Is死亡日_退院日あり.
                    Select Case Selectedサービス種類
                        Case 13, 14, 16, 64
                            If mPageNo = 0 Then iAdjust = 1
                    End Select
                    .Width = CInt((m印刷処理.PrintableSize.Width - .Left) / (mサービス種類別加減算List(ilist).Length + iAdjust))
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Puts every day of m日付List on a single page. It resets the monthly totals, prints the header
    ''' once, and adds the footer when the list has any entries.
    ''' </summary>
    Private Sub Print月別表示日付毎(ByVal PageNo As Integer, ByVal PrintWidth As Integer, ByVal d基準年月 As String, ByVal selected利用者 As String, ByVal m日付List() As c一覧_実績_加減算_月別表示_日付毎用)
        Dim TmpList As List(Of c印刷_Cell)
        Dim RefTopY, 件数, UserNo, i As Integer

        件数 = 0
        m全体ページ数 = 1
        TmpList = New List(Of c印刷_Cell)

        m月別表示日付毎_合計利用者数 = 0
        m月別表示日付毎_合計件数 = 0

        UserNo = 1
        For i = 0 To m日付List.Length - 1
            ' UserNo is never reset here, so only the first pass creates the list and header, and
            ' every later day is appended to that same list.
            If UserNo = 1 Then
                件数 += 1
                RefTopY = 0
                TmpList = New List(Of c印刷_Cell)
                PrintHeader(PageNo, RefTopY, TmpList, PrintWidth, Date.MinValue, selected利用者, d基準年月, Date.MinValue, 件数)
                PrintBody月別表示日付毎(i + 1, RefTopY, TmpList, PrintWidth, m日付List(i))
            Else
                PrintBody月別表示日付毎(i + 1, RefTopY, TmpList, PrintWidth, m日付List(i))
            End If
            UserNo += 1
        Next

        ' 件数 is above zero only if the loop ran, so an empty day list adds no page at all. This
        ' also keeps the footer's division by m日付List.Length from seeing zero.
        If 件数 > 0 Then
            PrintFooter月別表示日付毎(RefTopY, TmpList, PrintWidth, m日付List.Length)
            m印刷処理.PrintDataListOfList.Add(TmpList)
        End If

    End Sub

    ''' <summary>
    ''' Appends one row for a day: serial number, date, number of users, add-on total for the day,
    ''' and one count cell per add-on column. The daily user and add-on totals are added to the
    ''' monthly totals the footer prints.
    ''' </summary>
    Private Sub PrintBody月別表示日付毎(ByVal 通しNo As Integer, ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByVal i日付毎データ As c一覧_実績_加減算_月別表示_日付毎用)
        Dim TmpCell As New c印刷_Cell
        PrintDataList.Add(TmpCell)
        Dim i, j, i日付毎件数, ilist As Integer

        With TmpCell
            .NoFrame = False
            .Top = RefTop
            .Text1 = 通しNo
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Height = 45
            .Width = 80
            If 通しNo Mod 2 = 0 Then '偶数行の色分け
                .BackColor = System.Drawing.Color.FromArgb(244, 244, 244)
            Else
                .BackColor = System.Drawing.Color.White
            End If
        End With

        TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With TmpCell '日付
            .Width = wid月日
            .Left = 80
            .Text1 = fc.d日付関係.日付D(i日付毎データ.サービス年月日) & "日" & fc.d日付関係.曜日_カッコつき1文字(i日付毎データ.サービス年月日)
        End With

        ' RefTop is advanced from the date cell, which sits on the same row as the serial cell, so
        ' the next row starts 45 units lower.
        RefTop = TmpCell.Top + TmpCell.Height

        TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With TmpCell '利用者数
            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(i日付毎データ.利用者リスト.Count, 2) & " 名"
            .Width = 200
        End With

        m月別表示日付毎_合計利用者数 += i日付毎データ.利用者リスト.Count

        ' i日付毎件数 is zeroed before being passed to Calc日付単位の合計. The value it holds afterwards is
        ' printed and added to m月別表示日付毎_合計件数.
        i日付毎件数 = 0
        i日付毎データ.Calc日付単位の合計(i日付毎件数)

        TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With TmpCell
            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(i日付毎件数, 2) & " 件"
            .Width = 200
        End With

        m月別表示日付毎_合計件数 += i日付毎件数

        ilist = GetコンボボックスNo(Selectedサービス種類)

        For j = 0 To mサービス種類別加減算List(ilist).Length - 1
            TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)

            With TmpCell
                ' Matching here is by exact equality with each 加減算リスト entry and does not stop at
                ' the first hit. If one key appears twice, both counts are added to a加算毎件数(j) and
                ' the cell shows the last one.
                For i = 0 To i日付毎データ.加減算リスト.Count - 1
                    If mサービス種類別加減算List(ilist)(j).内部キー = i日付毎データ.加減算リスト(i) Then
                        a加算毎件数(j) += i日付毎データ.加減算件数(i)
                        .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(i日付毎データ.加減算件数(i), 3) & " 件"
                    End If
                Next

                If j = 0 Then
                    Dim iAdjust As Integer = 0
                    Select Case Selectedサービス種類
                        Case 13, 14, 16, 64
                            If mPageNo = 0 Then iAdjust = 1
                    End Select
                    .Width = CInt((m印刷処理.PrintableSize.Width - .Left) / (mサービス種類別加減算List(ilist).Length + iAdjust))
                End If

            End With

        Next

    End Sub

    ''' <summary>
    ''' Prints two footer rows under a double rule. The upper row holds monthly totals and the lower
    ''' row holds averages per day (サービス件数 is the number of day rows), followed by the add-on column
    ''' totals and a note line.
    ''' </summary>
    Private Sub PrintFooter月別表示日付毎(ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByVal サービス件数 As Integer)
        Dim TmpCell As New c印刷_Cell
        PrintDataList.Add(TmpCell)
        Dim TmpCell2 As c印刷_Cell
        Dim i, ilist As Integer

        With TmpCell
            .AttrLine = True
            .Top = RefTop
            .Width = PrintWidth
            .Height = 0
        End With

        TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With TmpCell
            .Top = .Top + 4
        End With

        TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With TmpCell
            .AttrLine = False
            .NoFrame = True
            .Left = 80
            .Height = 45
            .Width = wid月日
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "上段：延べ"
        End With
        ' TmpCell2 is copied below the current upper-row cell for each average. TmpCell keeps
        ' moving right along the upper row, so each average sits under its total.
        TmpCell2 = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        TmpCell2.Text1 = "下段：平均"

        TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With TmpCell
            .Width = 200
            .Text1 = Format(m月別表示日付毎_合計利用者数, "##,##0") & " 名"
        End With

        TmpCell2 = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        ' The average uses CInt, which rounds halves to even. For example, 45 users over 30 days
        ' is 1.5 and shows 2 名, while 75 over 30 is 2.5 and also shows 2 名.
        TmpCell2.Text1 = CInt(m月別表示日付毎_合計利用者数 / サービス件数) & " 名"

        TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With TmpCell
            .Text1 = Format(m月別表示日付毎_合計件数, "##,##0") & " 件"
        End With

        TmpCell2 = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        TmpCell2.Text1 = CInt(m月別表示日付毎_合計件数 / サービス件数) & " 件"

        ilist = GetコンボボックスNo(Selectedサービス種類)
        For i = 0 To UBound(a加算毎件数)
            TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
            With TmpCell
                If a加算毎件数(i) <> 0 Then
                    .Text1 = "計 " & a加算毎件数(i) & " 件"
                Else
                    .Text1 = ""
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                If i = 0 Then
                    Dim iAdjust As Integer = 0
                    Select Case Selectedサービス種類
                        Case 13, 14, 16, 64
                            If mPageNo = 0 Then iAdjust = 1
                    End Select
                    .Width = CInt((m印刷処理.PrintableSize.Width - .Left) / (mサービス種類別加減算List(ilist).Length + iAdjust))
                End If
            End With
        Next

        ' The note is a 1-unit-wide, right-aligned cell whose Left is set to PrintWidth, so it
        ' sits against the right edge below the totals.
        TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With TmpCell
            .Left = PrintWidth
            .Width = 1
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "※加減算オプション合計件数"
        End With


    End Sub

    ''' <summary>
    ''' Splits the per-user rows into pages of 30. Each page gets its own header, and the footer is
    ''' attached after the last row.
    ''' </summary>
    Private Sub Print月別表示利用者毎(ByVal PageNo As Integer, ByVal PrintWidth As Integer, ByVal d基準年月 As String, ByVal selected利用者 As String, ByVal m利用者List() As c一覧_実績_加減算_月別表示_利用者毎用)
        Dim TmpList As List(Of c印刷_Cell)
        Dim RefTopY, 件数, UserNo, 頁件数, i As Integer

        件数 = 0
        頁件数 = 30
        ' The page count rounds up. For example, 61 users give Fix(90/30) = 3 pages, and exactly
        ' 60 give Fix(89/30) = 2.
        m全体ページ数 = Fix((m利用者List.Length + 頁件数 - 1) / 頁件数)

        TmpList = New List(Of c印刷_Cell)

        m月別表示日付毎_合計利用者数 = 0
        m月別表示日付毎_合計利用回数 = 0
        m月別表示日付毎_合計件数 = 0
        m月別表示日付毎_合計金額 = 0

        UserNo = 1
        For i = 0 To m利用者List.Length - 1

            ' UserNo counts rows within a page. A value of 1 opens a new list and header, and 30
            ' closes the page by adding the list. The reset to 0 then becomes 1 on the next row,
            ' and 件数 is the page number passed to PrintHeader.
            If UserNo = 1 Then
                件数 += 1
                RefTopY = 0
                TmpList = New List(Of c印刷_Cell)
                PrintHeader(PageNo, RefTopY, TmpList, PrintWidth, Date.MinValue, selected利用者, d基準年月, Date.MinValue, 件数)
                PrintBody月別表示利用者毎(i + 1, RefTopY, TmpList, PrintWidth, m利用者List(i))
            ElseIf UserNo = 頁件数 Then
                PrintBody月別表示利用者毎(i + 1, RefTopY, TmpList, PrintWidth, m利用者List(i))
                m印刷処理.PrintDataListOfList.Add(TmpList)
                UserNo = 0
            Else
                PrintBody月別表示利用者毎(i + 1, RefTopY, TmpList, PrintWidth, m利用者List(i))
            End If
            UserNo += 1
        Next

        If 件数 > 0 Then
            PrintFooter月別表示利用者毎(RefTopY, TmpList, PrintWidth, m利用者List.Length)
            ' When the user count is an exact multiple of 30, UserNo ends at 1 and the last list
            ' has already been added. The footer is then appended to that same list object, so it
            ' prints on the final page without adding the page twice.
            If UserNo <> 1 Then m印刷処理.PrintDataListOfList.Add(TmpList)
        End If

    End Sub

    ''' <summary>
    ''' Appends one row for a user: serial number, name cut to 15 half-width characters, visit
    ''' count, add-on total for the user, and one count cell per add-on column. It then draws a rule
    ''' line under the row.
    ''' </summary>
    Private Sub PrintBody月別表示利用者毎(ByVal 通しNo As Integer, ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByVal i利用者毎データ As c一覧_実績_加減算_月別表示_利用者毎用)
        Dim TmpCell As New c印刷_Cell
        PrintDataList.Add(TmpCell)
        Dim i, j, i利用者毎件数, ilist As Integer

        With TmpCell
            .NoFrame = False
            .Top = RefTop
            .AttrLine = False
            .Height = 45
            .Width = 80
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = 通しNo
            If 通しNo Mod 2 = 0 Then '偶数行の色分け
                .BackColor = System.Drawing.Color.FromArgb(244, 244, 244)
            Else
                .BackColor = System.Drawing.Color.White
            End If
        End With
        RefTop = TmpCell.Top + TmpCell.Height
        '利用者単位
        TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With TmpCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = fc.s文字関係.Mid_半角文字数指定(i利用者毎データ.cr.simei, 15)
            .Width = wid利用者名
        End With

        TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With TmpCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(i利用者毎データ.利用回数, 2) & " 件"
            .Width = 200
        End With

        m月別表示日付毎_合計利用回数 += i利用者毎データ.利用回数

        i利用者毎件数 = 0
        ' As in the daily row, the counter is zeroed before Calc利用者単位の合計, and its value afterwards
        ' is printed and added to the monthly add-on total.
        i利用者毎データ.Calc利用者単位の合計(i利用者毎件数)

        TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With TmpCell
            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(i利用者毎件数, 2) & " 件"
            .Width = 200
        End With
        m月別表示日付毎_合計件数 += i利用者毎件数


        ilist = GetコンボボックスNo(Selectedサービス種類)
        For j = 0 To mサービス種類別加減算List(ilist).Length - 1
            TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.右, 1)
            With TmpCell
                For i = 0 To i利用者毎データ.加減算リスト.Count - 1
                    ' Each matching key adds its count into a加算毎件数(j). That array is not cleared
                    ' in these methods, so it keeps growing across all rows of the print.
                    If mサービス種類別加減算List(ilist)(j).内部キー = i利用者毎データ.加減算リスト(i) Then
                        a加算毎件数(j) += i利用者毎データ.加減算件数(i)
                        .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(i利用者毎データ.加減算件数(i), 3) & " 件"
                    End If
                Next

                If j = 0 Then
                    Dim iAdjust As Integer = 0
                    Select Case Selectedサービス種類
                        Case 13, 14, 16, 64
                            If mPageNo = 0 Then iAdjust = 1
                    End Select
                    .Width = CInt((m印刷処理.PrintableSize.Width - .Left) / (mサービス種類別加減算List(ilist).Length + iAdjust))
                End If

            End With

        Next

        TmpCell = TmpCell.CellCopy(TmpCell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With TmpCell
            .Left = 0
            .AttrLine = True
            .Width = PrintWidth
            .Height = 0
        End With

    End Sub
End Class
