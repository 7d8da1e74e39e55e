' Builds the claim-amount summary block of form 2 as a list of print cells, and supplies checks
' that sort a record's exchange identification number into form groups. The layout routine starts
' 10 units below endOfTop and draws a vertical title and a 220-wide label column. It then fills
' four 300-wide service columns from yd(0) to yd(3) and adds a totals column reaching printWidth
' that is filled from ydKihon, then writes the bottom of its last row back into endOfTop. While it
' runs, bk3額集計 is the cell just placed, cell4 is the cell to whose right the next column starts,
' and cell1 is a bold frame drawn over a row of digit boxes and used as the anchor for the row
' below. ydKihon.公費識別フラグ picks which set of public-funding fields fills the funding rows.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class cListRecord
	
	'様式2 請求額集計欄
	Private Sub Print様式2_請求額集計欄(ByRef pDataList As List(Of c印刷_Cell), ByRef columnList() As Short, ByVal yd() As cRecord, ByVal ydKihon As cRecord, ByRef endOfTop As Integer)
		' yd is indexed 0 to 3 below, so it must hold at least four records; endOfTop is read as
		' the starting point and overwritten with the block's bottom edge.
		Dim topPoint As Integer
		
		'color 0=white 16777215
		Dim a乳幼枠Color As Long
		a乳幼枠Color = RGB(212, 212, 212)
		
		
		Dim 費目欄左 As Integer
		Dim Index1 As Integer
		Dim 枠横幅 As Short
		Dim 見出し高さ As Short
		Dim 行高さ As Short
		Dim 二行高さ As Short
		Dim 日数 As String
		Dim bk3額集計 As c印刷_Cell
		Dim bk3額集計_left As c印刷_Cell
		Dim Index2 As Integer
		Dim cell4 As c印刷_Cell
		Dim cell1 As c印刷_Cell
		Dim x As Integer
		
		費目欄左 = 10
		' Leaves a 10-unit gap below whatever was printed above this block.
		topPoint = endOfTop + 10
		
		bk3額集計 = New c印刷_Cell
		pDataList.Add(bk3額集計)
		'外枠
		With bk3額集計
			.FontName = "ＭＳ ゴシック"
			.Fontsize = 9
			.FrameBold = 5
			.left = 費目欄左 + 0
			.top = topPoint
			.width = 50 '小項目
			' The height of 755 is only provisional; it is recomputed from the last row of each
			' service column further down.
			.height = 755
		End With
		' Keeps a reference to the outer frame so its height can be stretched later, and makes it
		' the anchor for the label column.
		bk3額集計_left = bk3額集計
		cell4 = bk3額集計
		見出し高さ = 55
		行高さ = 50
		二行高さ = 60
		枠横幅 = 50
		'額集計
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
		With bk3額集計 '費目
			.TextAlignH = en.印刷セル_テキスト印刷位置.センター
			.NoFrame = True
			' The six vertical title characters start 250 below the frame top and are each 40
			' high, so they fill 240 units.
			.top = .top + 250
			.height = 40
			.Text1 = "請"
		End With
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
		bk3額集計.Text1 = "求"
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
		bk3額集計.Text1 = "額"
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
		bk3額集計.Text1 = "集"
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
		bk3額集計.Text1 = "計"
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
		bk3額集計.Text1 = "欄"
		
		' The label column is copied to the right of the outer frame (cell4), not to the right of
		' the last title character.
		bk3額集計 = bk3額集計.CellCopy(cell4, pDataList, en.印刷セル_コピー方向.右, 1)
		With bk3額集計 '費目ヘッダ
			.FrameBold = 5
			.FontName = "ＭＳ ゴシック"
			.Fontsize = 6
			.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
			.height = 見出し高さ
			.width = 220
			.Text1 = "①サービス種類"
			.Text2 = "　コード／②名称"
		End With
		' cell4 now points at the label header, so the first service column starts to its right.
		cell4 = bk3額集計
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
		With bk3額集計 '③
			.height = 行高さ
			.Text1 = "③サービス実日数"
		End With
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
		With bk3額集計 '④
			.Text1 = "④計画単位数"
		End With
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
		With bk3額集計 '⑤
			.height = 二行高さ
			.Text1 = "⑤限度額管理"
			.Text2 = "　対象単位数"
		End With
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
		With bk3額集計 '⑥
			.height = 二行高さ
			.Text1 = "⑥限度額管理"
			.Text2 = "　対象外単位数"
		End With
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
		With bk3額集計 '⑦
			.height = 二行高さ
			.Text1 = "⑦給付単位(④⑤の"
			.Text2 = "内少ない数)＋⑥"
		End With
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
		With bk3額集計 '⑧
			.height = 行高さ
			.Text1 = "⑧公費分単位数"
		End With
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
		With bk3額集計 '⑨
			.Text1 = "⑨単位数単価"
		End With
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
		With bk3額集計 '⑩
			.Text1 = "⑩保険請求額"
		End With
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
		With bk3額集計 '⑪
			.Text1 = "⑪利用者負担額"
		End With
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
		With bk3額集計 '⑫
			.Text1 = "⑫公費請求額"
		End With
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
		With bk3額集計 '⑬公費分本人負担
			.Text1 = "⑬公費分本人負担"
		End With
		
		' Each service column is 300 wide: two 50-wide code boxes under a 100-wide frame, then a
		' 200-wide name cell. Every digit row below it holds six 50-wide boxes.
		For Index1 = 0 To 3
			bk3額集計 = bk3額集計.CellCopy(cell4, pDataList, en.印刷セル_コピー方向.右, 1)
			With bk3額集計
				.FrameBold = 0
				.FontName = "ＭＳ ゴシック"
				.Fontsize = 10
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
				.width = 枠横幅
				.Text1 = Mid(yd(Index1).サービス種類コード, 1, 1)
			End With
			
			'③
			cell4 = bk3額集計 'cell4=request欄Header
			' This copy becomes the bold 100-wide frame over both code boxes. It is added to
			' pDataList only after the second box is placed.
			cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
			cell1.FrameBold = 5
			cell1.width = 枠横幅 * 2
			bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
			With bk3額集計
				.Text1 = Mid(yd(Index1).サービス種類コード, 2, 1)
			End With
			pDataList.Add(cell1)
			'コード
			bk3額集計 = bk3額集計.CellCopy(cell1, pDataList, en.印刷セル_コピー方向.右, 1)
			With bk3額集計
				.FrameBold = 5
				.FontName = "ＭＳ ゴシック"
				.Fontsize = 6
				.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
				' The name is split into two lines of up to 8 characters each, so characters past
				' the sixteenth are not printed.
				.Text1 = Mid(yd(Index1).サービス名称, 1, 8)
				.Text2 = Mid(yd(Index1).サービス名称, 9, 8)
				.width = 枠横幅 * 4
			End With
			
			' cell4 moves to the name cell so that the next service column, and finally the totals
			' column, start to its right.
			cell4 = bk3額集計
			日数 = Space(2 - Len(CStr(yd(Index1).サービス実日数))) & CStr(yd(Index1).サービス実日数)
			'8種類分の③
			bk3額集計 = bk3額集計.CellCopy(cell1, pDataList, en.印刷セル_コピー方向.下, 1)
			With bk3額集計 'サービス名称、コード上
				.FrameBold = 0
				.FontName = "ＭＳ ゴシック"
				.Fontsize = 10
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
				.height = 行高さ
				.width = 枠横幅
				If yd(Index1).サービス実日数 <> 0 Then
					.Text1 = Mid(日数, 1, 1)
				End If
			End With
			cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
			bk3額集計 = bk3額集計.CellCopy(cell1, pDataList, en.印刷セル_コピー方向.右, 1)
			With bk3額集計
				If yd(Index1).サービス実日数 <> 0 Then
					.Text1 = Mid(日数, 2, 1)
				End If
			End With
			cell1.width = 枠横幅 * 2
			cell1.FrameBold = 5
			pDataList.Add(cell1)
			'「日」
			bk3額集計 = bk3額集計.CellCopy(cell1, pDataList, en.印刷セル_コピー方向.右, 1)
			With bk3額集計
				.FrameBold = 5
				.FontName = "ＭＳ ゴシック"
				.Fontsize = 6
				.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
				.Text1 = "日"
				.width = 枠横幅 * 4
			End With
			
			'⑤,⑥,⑦;両隣が罫線ありのセル(左1個、右3個)
			'.計画単位数_OR_外部利用型給付上限単位数
			For Index2 = 0 To 5
				' Every digit row follows the same pattern. The first box is copied below the
				' previous row's cell1, and a same-position copy of it becomes the new cell1.
				' After the loop, cell1 is widened to six boxes, given a bold frame and added, and
				' the next row hangs below it.
				If Index2 = 0 Then
					bk3額集計 = bk3額集計.CellCopy(cell1, pDataList, en.印刷セル_コピー方向.下, 1)
					cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
				Else
					bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
				End If
				With bk3額集計
					.FrameBold = 0
					.TextAlignH = en.印刷セル_テキスト印刷位置.センター
					.width = 枠横幅
					' When the service code is the empty string, all six boxes stay blank.
					If yd(Index1).サービス種類コード <> vbNullString Then
						' The result of 数値_枠_変換(6, value, True) is indexed by Index2, and each
						' index gives the text for one of the six boxes.
						.Text1 = 数値_枠_変換(6, yd(Index1).計画単位数_OR_外部利用型給付上限単位数, True)(Index2)
					End If
				End With
			Next Index2
			cell1.width = 枠横幅 * 6
			cell1.FrameBold = 5
			pDataList.Add(cell1)
			'.限度額管理対象単位数_OR_外部利用型上限管理対象単位数
			For Index2 = 0 To 5
				If Index2 = 0 Then
					bk3額集計 = bk3額集計.CellCopy(cell1, pDataList, en.印刷セル_コピー方向.下, 1)
					cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
				Else
					bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
				End If
				With bk3額集計
					.FrameBold = 0
					.TextAlignH = en.印刷セル_テキスト印刷位置.センター
					.width = 枠横幅
					' Rows ⑤ to ⑦ use the two-line height of 60, matching their two-line labels.
					.height = 二行高さ
					If yd(Index1).サービス種類コード <> vbNullString Then
						.Text1 = 数値_枠_変換(6, yd(Index1).限度額管理対象単位数_OR_外部利用型上限管理対象単位数, True)(Index2)
					End If
				End With
			Next Index2
			With cell1
				.height = 二行高さ
				.width = 枠横幅 * 6
				.FrameBold = 5
			End With
			pDataList.Add(cell1)
			'.限度額管理対象外単位数_OR_外部利用型外単位数
			For Index2 = 0 To 5
				If Index2 = 0 Then
					bk3額集計 = bk3額集計.CellCopy(cell1, pDataList, en.印刷セル_コピー方向.下, 1)
					cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
				Else
					bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
				End If
				With bk3額集計
					.FrameBold = 0
					.TextAlignH = en.印刷セル_テキスト印刷位置.センター
					.width = 枠横幅
					If yd(Index1).サービス種類コード <> vbNullString Then
						.Text1 = 数値_枠_変換(6, yd(Index1).限度額管理対象外単位数_OR_外部利用型外単位数, True)(Index2)
					End If
				End With
			Next Index2
			cell1.width = 枠横幅 * 6
			cell1.FrameBold = 5
			pDataList.Add(cell1)
			'.給付単位
			For Index2 = 0 To 5
				If Index2 = 0 Then
					bk3額集計 = bk3額集計.CellCopy(cell1, pDataList, en.印刷セル_コピー方向.下, 1)
					cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
				Else
					bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
				End If
				With bk3額集計
					.FrameBold = 0
					.TextAlignH = en.印刷セル_テキスト印刷位置.センター
					.width = 枠横幅
					If yd(Index1).サービス種類コード <> vbNullString Then
						.Text1 = 数値_枠_変換(6, yd(Index1).給付単位, True)(Index2)
					End If
				End With
			Next Index2
			cell1.width = 枠横幅 * 6
			cell1.FrameBold = 5
			pDataList.Add(cell1)
			'.公費1_単位数合計)
			For Index2 = 0 To 5
				If Index2 = 0 Then
					bk3額集計 = bk3額集計.CellCopy(cell1, pDataList, en.印刷セル_コピー方向.下, 1)
					' The height is reset to 50 here because the row above was 60 high.
					bk3額集計.height = 行高さ
					cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
				Else
					bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
				End If
				With bk3額集計
					.FrameBold = 0
					.TextAlignH = en.印刷セル_テキスト印刷位置.センター
					.width = 枠横幅
					' The flag chooses which funding unit total appears. Only nonzero totals
					' print, and a flag outside 1 to 3 leaves the row blank.
					Select Case ydKihon.公費識別フラグ
						Case 1
							If yd(Index1).公費1_単位数合計 <> 0 Then
								.Text1 = 数値_枠_変換(6, yd(Index1).公費1_単位数合計, True)(Index2)
							End If
						Case 2
							If yd(Index1).公費2_単位数合計 <> 0 Then
								.Text1 = 数値_枠_変換(6, yd(Index1).公費2_単位数合計, True)(Index2)
							End If
						Case 3
							If yd(Index1).公費3_単位数合計 <> 0 Then
								.Text1 = 数値_枠_変換(6, yd(Index1).公費3_単位数合計, True)(Index2)
							End If
					End Select
				End With
			Next Index2
			cell1.width = 枠横幅 * 6
			cell1.FrameBold = 5
			pDataList.Add(cell1)
			
			'短期入所生活介護分下
			'.保険_単位数単価)
			For Index2 = 0 To 3
				' The unit price uses four boxes (数値_枠_変換 with width 4), and a zero price leaves
				' them blank.
				If Index2 = 0 Then
					bk3額集計 = bk3額集計.CellCopy(cell1, pDataList, en.印刷セル_コピー方向.下, 1)
					bk3額集計.height = 行高さ
					cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
				Else
					bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
				End If
				With bk3額集計
					.FrameBold = 0
					.TextAlignH = en.印刷セル_テキスト印刷位置.センター
					.width = 枠横幅
					If yd(Index1).保険_単位数単価 <> 0 Then
						.Text1 = 数値_枠_変換(4, yd(Index1).保険_単位数単価, True)(Index2)
					End If
				End With
			Next Index2
			With cell1
				.width = 枠横幅 * 4
				.FrameBold = 5
			End With
			pDataList.Add(cell1)
			' The 100-wide 円／単位 cell fills the rest of the 300-wide row after the four 50-wide
			' boxes.
			bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
			With bk3額集計
				.FrameBold = 5
				.width = 枠横幅 * 2
				.FontName = "ＭＳ ゴシック"
				.Fontsize = 6
				.Text1 = "円／単位"
			End With
			
			' Copy of the 円／単位 cell moved left by its own width plus 2. If that cell starts at L,
			' the marker starts at L−102, which is 2 units left of the boundary between the second
			' and third unit-price boxes. It has zero width and is bottom-aligned.
			bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
			With bk3額集計
				.NoFrame = True
				.left = .left - .width - 2
				.width = 0
				.top = .top + 6
				.FontName = "ＭＳ ゴシック"
				.Fontsize = 6
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
				.TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
				.Text1 = "▲"
			End With
			
			'bk3額集計.保険_請求額
			For Index2 = 0 To 5
				If Index2 = 0 Then
					' This row must be copied below cell1 (the unit-price frame), because bk3額集計
					' now holds the shifted marker cell.
					bk3額集計 = bk3額集計.CellCopy(cell1, pDataList, en.印刷セル_コピー方向.下, 1)
					cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
				Else
					bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
				End If
				With bk3額集計
					.FrameBold = 0
					.TextAlignH = en.印刷セル_テキスト印刷位置.センター
					.width = 枠横幅
					' Insurance amounts print only when the flag is 0 or 1 and the service code's
					' Val is nonzero. A blank code, or one that starts with non-digits, gives 0
					' and so leaves the row blank.
					If ydKihon.公費識別フラグ <= 1 Then
						If CInt(Val(yd(Index1).サービス種類コード)) <> 0 Then
							.Text1 = 数値_枠_変換(6, yd(Index1).保険_請求額, True)(Index2)
						End If
					End If
				End With
			Next Index2
			cell1.width = 枠横幅 * 6
			cell1.FrameBold = 5
			pDataList.Add(cell1)
			'.保険_利用者負担額
			For Index2 = 0 To 5
				If Index2 = 0 Then
					bk3額集計 = bk3額集計.CellCopy(cell1, pDataList, en.印刷セル_コピー方向.下, 1)
					cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
				Else
					bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
				End If
				With bk3額集計
					.FrameBold = 0
					.TextAlignH = en.印刷セル_テキスト印刷位置.センター
					.width = 枠横幅
					If ydKihon.公費識別フラグ <= 1 Then
						If CInt(Val(yd(Index1).サービス種類コード)) <> 0 Then
							.Text1 = 数値_枠_変換(6, yd(Index1).保険_利用者負担額, True)(Index2)
						End If
					End If
				End With
			Next Index2
			cell1.width = 枠横幅 * 6
			cell1.FrameBold = 5
			pDataList.Add(cell1)
			'公費請求額
			For Index2 = 0 To 5
				If Index2 = 0 Then
					bk3額集計 = bk3額集計.CellCopy(cell1, pDataList, en.印刷セル_コピー方向.下, 1)
					cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
				Else
					bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
				End If
				With bk3額集計
					.FrameBold = 0
					.TextAlignH = en.印刷セル_テキスト印刷位置.センター
					.width = 枠横幅
					If CInt(Val(yd(Index1).サービス種類コード)) <> 0 Then
						Select Case ydKihon.公費識別フラグ
							Case 1
								.Text1 = 数値_枠_変換(6, yd(Index1).公費1_請求額, True)(Index2)
							Case 2
								.Text1 = 数値_枠_変換(6, yd(Index1).公費2_請求額, True)(Index2)
							Case 3
								.Text1 = 数値_枠_変換(6, yd(Index1).公費3_請求額, True)(Index2)
							Case Else
								' Mid(Space(5) & "0", Index2 + 1, 1) returns a space for boxes 0
								' to 4 and "0" for box 5, which puts a right-aligned zero in the
								' row.
								.Text1 = Mid(Space(5) & "0", Index2 + 1, 1)
						End Select
					End If
				End With
			Next Index2
			cell1.width = 枠横幅 * 6
			cell1.FrameBold = 5
			pDataList.Add(cell1)
			'公費分本人負担
			For Index2 = 0 To 5
				If Index2 = 0 Then
					bk3額集計 = bk3額集計.CellCopy(cell1, pDataList, en.印刷セル_コピー方向.下, 1)
					cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
				Else
					bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
				End If
				With bk3額集計
					.FrameBold = 0
					.TextAlignH = en.印刷セル_テキスト印刷位置.センター
					.width = 枠横幅
					If CInt(Val(yd(Index1).サービス種類コード)) <> 0 Then
						Select Case ydKihon.公費識別フラグ
							Case 1
								.Text1 = 数値_枠_変換(6, yd(Index1).公費1_本人負担額, True)(Index2)
							Case 2
								.Text1 = 数値_枠_変換(6, yd(Index1).公費2_本人負担額, True)(Index2)
							Case 3
								.Text1 = 数値_枠_変換(6, yd(Index1).公費3_本人負担額, True)(Index2)
							Case Else
								.Text1 = Mid(Space(5) & "0", Index2 + 1, 1)
						End Select
					End If
				End With
			Next Index2
			cell1.width = 枠横幅 * 6
			cell1.FrameBold = 5
			pDataList.Add(cell1)
			' The outer frame is stretched to the bottom of this column's last row. The value is
			' recomputed on every pass, and all columns share the same row layout.
			bk3額集計_left.height = (cell1.top + cell1.height - bk3額集計_left.top)
		Next Index1
		
		'合計行
		Index1 = 0
		' The totals column is five stacked bold cells to the right of the last name cell, each
		' reaching printWidth. Their heights follow the label column's header and rows ③ to ⑥, and
		' the fifth carries the 給付率 caption.
		For Index2 = 1 To 5
			If Index2 = 1 Then
				bk3額集計 = bk3額集計.CellCopy(cell4, pDataList, en.印刷セル_コピー方向.右, 1)
			Else
				bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
			End If
			With bk3額集計
				.FrameBold = 5
				.width = printWidth - .left
				If Index2 = 2 Then
					.height = 行高さ
				ElseIf Index2 = 4 Then
					.height = 二行高さ
				ElseIf Index2 = 5 Then
					.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
					.FontName = "ＭＳ ゴシック"
					.Fontsize = 8
					.Text1 = "給付率（／１００）"
				End If
				
			End With
		Next Index2
		bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
		With bk3額集計
			' The 保険 label is narrowed by 150 to leave room for three 50-wide rate boxes on its
			' right.
			.width = .width - (枠横幅 * 3)
			.Text1 = "保険"
			.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
		End With
		
		' This 150-wide bold frame over the three rate boxes is added to pDataList only after the
		' boxes are placed.
		cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
		With cell1 '罫線Dummy
			.FrameBold = 5
			.width = 枠横幅 * 3
		End With
		
		' cell4 remembers the 保険 label so that the 公費 row can be copied directly below it.
		cell4 = bk3額集計 '保険請求額記号cell
		'保険の給付率
		For Index2 = 0 To 2
			bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
			With bk3額集計
				.FrameBold = 0
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
				.width = 枠横幅
				' The insurance rate fills three boxes, and only when the flag is 0 or 1 and the
				' rate is nonzero.
				If ydKihon.公費識別フラグ <= 1 Then
					If ydKihon.保険給付率 <> 0 Then
						.Text1 = 数値_枠_変換(3, ydKihon.保険給付率, True)(Index2)
					End If
				End If
			End With
		Next Index2
		'ピンクlineの最下段(公費併用がある場合、ここを1行足さないと罫線が表示されない)
		pDataList.Add(cell1)
		bk3額集計 = bk3額集計.CellCopy(cell4, pDataList, en.印刷セル_コピー方向.下, 1)
		With bk3額集計
			.Text1 = "公費"
			.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
			.height = 行高さ
		End With
		cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
		With cell1 '罫線Dummy
			.FrameBold = 5
			.width = 枠横幅 * 3
		End With
		
		cell4 = bk3額集計 '公費記号 cell
		'公費の給付率
		For Index2 = 0 To 2
			bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
			With bk3額集計
				.FrameBold = 0
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
				.width = 枠横幅
				Select Case ydKihon.公費識別フラグ
					' Flags 0 and 1 both read 公費1給付率, and a flag above 3 leaves the boxes blank.
					Case 0, 1
						If ydKihon.公費1給付率 <> 0 Then
							.Text1 = 数値_枠_変換(3, ydKihon.公費1給付率, True)(Index2)
						End If
					Case 2
						If ydKihon.公費2給付率 <> 0 Then
							.Text1 = 数値_枠_変換(3, ydKihon.公費2給付率, True)(Index2)
						End If
					Case 3
						If ydKihon.公費3給付率 <> 0 Then
							.Text1 = 数値_枠_変換(3, ydKihon.公費3給付率, True)(Index2)
						End If
				End Select
			End With
		Next Index2
		'ピンクlineの最下段(公費併用がある場合、ここを1行足さないと罫線が表示されない)
		pDataList.Add(cell1)
		
		' The 合計 label spans up to printWidth, and x keeps that width so the total rows can be
		' split into six boxes.
		bk3額集計 = bk3額集計.CellCopy(cell4, pDataList, en.印刷セル_コピー方向.下, 1)
		With bk3額集計
			.width = printWidth - .left
			x = .width
			.Text1 = "合計"
			.TextAlignH = en.印刷セル_テキスト印刷位置.センター
		End With
		'合計 保険請求額
		For Index2 = 0 To 5
			If Index2 = 0 Then
				' cell1 is copied before the With block narrows the box, so it keeps the full
				' width x and frames the whole row without being resized.
				bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.下, 1)
				cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
			Else
				bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
			End If
			With bk3額集計
				.FrameBold = 0
				.FontName = "ＭＳ ゴシック"
				.Fontsize = 10
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
				' Each of the six boxes is one sixth of x minus 1; for example, x = 300 gives
				' boxes 49 wide.
				.width = ((x) / 6) - 1
				If ydKihon.公費識別フラグ <= 1 Then
					' The ydKihon totals are converted with Val and then CInt, so text that is not
					' numeric prints as 0.
					.Text1 = 数値_枠_変換(6, CInt(Val(ydKihon.合計情報_保険請求額)), True)(Index2)
				End If
			End With
		Next Index2
		pDataList.Add(cell1)
		'合計 保険利用者負担額
		For Index2 = 0 To 5
			If Index2 = 0 Then
				bk3額集計 = bk3額集計.CellCopy(cell1, pDataList, en.印刷セル_コピー方向.下, 1)
				cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
			Else
				bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
			End If
			With bk3額集計
				.FrameBold = 0
				.FontName = "ＭＳ ゴシック"
				.Fontsize = 10
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
				.width = ((x) / 6) - 1
				If ydKihon.公費識別フラグ <= 1 Then
					.Text1 = 数値_枠_変換(6, CInt(Val(ydKihon.合計情報_保険利用者負担額)), True)(Index2)
				End If
			End With
		Next Index2
		pDataList.Add(cell1)
		'合計 公費請求額
		For Index2 = 0 To 5
			If Index2 = 0 Then
				bk3額集計 = bk3額集計.CellCopy(cell1, pDataList, en.印刷セル_コピー方向.下, 1)
				cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
			Else
				bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
			End If
			With bk3額集計
				.FrameBold = 0
				.FontName = "ＭＳ ゴシック"
				.Fontsize = 10
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
				.width = ((x) / 6) - 1
				' Flag 0 uses the 公費1 totals. No Case Else branch exists, so a flag above 3 leaves
				' these boxes blank.
				Select Case ydKihon.公費識別フラグ
					Case 0, 1
						.Text1 = 数値_枠_変換(6, CInt(Val(ydKihon.合計情報_公費1請求額)), True)(Index2)
					Case 2
						.Text1 = 数値_枠_変換(6, CInt(Val(ydKihon.合計情報_公費2請求額)), True)(Index2)
					Case 3
						.Text1 = 数値_枠_変換(6, CInt(Val(ydKihon.合計情報_公費3請求額)), True)(Index2)
				End Select
			End With
		Next Index2
		pDataList.Add(cell1)
		'合計 公費分本人負担
		For Index2 = 0 To 5
			If Index2 = 0 Then
				bk3額集計 = bk3額集計.CellCopy(cell1, pDataList, en.印刷セル_コピー方向.下, 1)
				cell1 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.同位置, 1)
			Else
				bk3額集計 = bk3額集計.CellCopy(bk3額集計, pDataList, en.印刷セル_コピー方向.右, 1)
			End If
			With bk3額集計
				.FrameBold = 0
				.FontName = "ＭＳ ゴシック"
				.Fontsize = 10
				.TextAlignH = en.印刷セル_テキスト印刷位置.センター
				.width = ((x) / 6) - 1
				Select Case ydKihon.公費識別フラグ
					Case 0, 1
						.Text1 = 数値_枠_変換(6, CInt(Val(ydKihon.合計情報_公費1本人負担額)), True)(Index2)
					Case 2
						.Text1 = 数値_枠_変換(6, CInt(Val(ydKihon.合計情報_公費2本人負担額)), True)(Index2)
					Case 3
						.Text1 = 数値_枠_変換(6, CInt(Val(ydKihon.合計情報_公費3本人負担額)), True)(Index2)
				End Select
				
			End With
		Next Index2
		pDataList.Add(cell1)
		' Returns the bottom edge of the last total row so the caller can place the next block
		' below it.
		endOfTop = cell1.top + cell1.height
	End Sub
	
	'様式８または9 判定
	Private Function Is様式8または9(ByVal ydKihon As cRecord) As Boolean
		' True when the numeric value of the identification number equals one of the three listed
		' codes. Or evaluates every comparison, and text that Val reads as 0 matches none of them.
		Return Val(ydKihon._交換情報識別番号) = 7183 Or Val(ydKihon._交換情報識別番号) = 7194 Or Val(ydKihon._交換情報識別番号) = 7195
	End Function
	
	'様式3 判定
	Private Function Is様式3(ByVal ydKihon As cRecord) As Boolean
		' Uses the same Val comparison as the check above, here against two codes.
		Return Val(ydKihon._交換情報識別番号) = 7143 Or Val(ydKihon._交換情報識別番号) = 7144
	End Function
	
	'様式4 判定
	Private Function Is様式4(ByVal ydKihon As cRecord) As Boolean
		'様式4  ⇒   7155
		'様式4-2 ⇒   7156
		Return Val(ydKihon._交換情報識別番号) = 7155 Or Val(ydKihon._交換情報識別番号) = 7156
	End Function
	
	'様式6の1と2
	Private Function Is様式6の1と2(ByVal ydKihon As cRecord) As Boolean
		'2014/04/01より、以下にへんこう
		'様式6の1の特殊変数 -> 7171
		'様式6の2の特殊変数 -> 7172
		Return Val(ydKihon._交換情報識別番号) = 7171 Or Val(ydKihon._交換情報識別番号) = 7172
	End Function
	
	'様式6の3と4と5と6と7
	Private Function Is様式6の3と4と5と6と7(ByVal ydKihon As cRecord) As Boolean
		'2014/04/01より、以下にへんこう
		'様式6の3の特殊変数 -> 7173
		'様式6の4の特殊変数 -> 7174
		'様式6の5の特殊変数 -> 7175
		'様式6の6の特殊変数 -> 7176
		'様式6の7の特殊変数 -> 7177
		Return Val(ydKihon._交換情報識別番号) = 7173 Or Val(ydKihon._交換情報識別番号) = 7174 Or Val(ydKihon._交換情報識別番号) = 7175 Or Val(ydKihon._交換情報識別番号) = 7176 Or Val(ydKihon._交換情報識別番号) = 7177
	End Function
End Class
