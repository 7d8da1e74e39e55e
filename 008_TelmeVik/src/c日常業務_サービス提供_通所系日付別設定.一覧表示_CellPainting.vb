' Builds the per-date client grid for the day-care list and paints its cells by hand.
' s_show一覧全データ_再表示 filters the full client list into the display list and fills one row per
' client. It fills cells by matching each public property of c通所系日付別設定DataSet to the column of the
' same name. It then totals the countable cells into the footer labels, restores the selected row
' and lines the header labels up with the scrolled columns. The CellPainting handler draws each
' cell's background itself and hands the text to the column's f_showセル表示 painter, or to the
' centred default when a column has none.
Option Explicit On
Option Strict Off

Partial Public Class c日常業務_サービス提供_通所系日付別設定
    Inherits c一覧表示_基本クラス

    Private Sub s_show一覧全データ_再表示()
        ' The display list is rebuilt from scratch on every call, so filter conditions are
        ' reapplied to the full list each time.
        Me._p表示用_利用者データ_リスト = New List(Of c通所系日付別設定DataSet)
        For Each oDataSet As c通所系日付別設定DataSet In Me._p全利用者データ_リスト
            If Me.f_Is表示データ_条件絞込みOK(oDataSet) = True Then
                Me._p表示用_利用者データ_リスト.Add(oDataSet)
            End If
        Next

		Dim view As DataGridView = クライアントForm.view日付別利用者一覧
		Dim viewRow As DataGridViewRow = Nothing
        ' Clearing the rows means row i of the grid lines up with index i of _p表示用_利用者データ_リスト; the
        ' selection loop and the CellPainting handler both rely on that.
        view.Rows.Clear()

		For Each oUser As c通所系日付別設定DataSet In Me._p表示用_利用者データ_リスト
			'行の追加
			view.Rows.Add()
			'全セル読込み専用
			viewRow = view.Rows(view.Rows.Count - 1)
			'行の高さ設定
			viewRow.Height = 51

			' Every public instance property must have a grid column of the same name, because
			' Cells.Item(name) throws ArgumentException for an unknown column name. Only
			' properties are used; fields are looked up separately, for tooltips only.
			For Each oMemberInfo As System.Reflection.MemberInfo In GetType(c通所系日付別設定DataSet).GetMembers(System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Public)
				Dim viewイメージCell As DataGridViewCell = Nothing
				Dim imageフィールド As System.Reflection.FieldInfo = Nothing
				Dim imageフィールド_ToolTip名称 As String = ""
				Dim imageフィールド_値 As String = Nothing
				Dim isCreateイメージ As Integer = 0

				If oMemberInfo.MemberType = Reflection.MemberTypes.Property Then
					imageフィールド_ToolTip名称 = oMemberInfo.Name
					' The DirectCast to String requires each public property to return a String
					' (or Nothing).
					imageフィールド_値 = DirectCast(CType(oMemberInfo, System.Reflection.PropertyInfo).GetValue(oUser, Nothing), String)

					'最後に値を設定する
					viewRow.Cells.Item(imageフィールド_ToolTip名称).Value = imageフィールド_値

					' The tooltip text comes from a public field named "ツールチップ_" plus the property
					' name. For example, property 入浴記録 takes its tooltip from field ツールチップ_入浴記録. A
					' property with no such field gets no tooltip.
					For Each imageフィールド In GetType(c通所系日付別設定DataSet).GetFields()
						'フィールドのから値の取得
						If "ツールチップ_" & oMemberInfo.Name = imageフィールド.Name Then
							viewRow.Cells.Item(imageフィールド_ToolTip名称).ToolTipText = Trim(imageフィールド.GetValue(oUser))
							Exit For
						End If
					Next

					'読み込み専用
					viewRow.Cells.Item(imageフィールド_ToolTip名称).ReadOnly = True
				End If
			Next

		Next

		' One counter slot per footer label, indexed by the footer list's position. iaHoushiKin is
		' sized to match, so both arrays share the same index.
		Dim iaAnkenKazu() As Integer
		Dim iaHoushiKin() As Integer
		ReDim iaAnkenKazu(cView列フッタ._pView列フッタ_リスト.Count - 1)
		ReDim iaHoushiKin(iaAnkenKazu.Length - 1)

		For Each oUser As c通所系日付別設定DataSet In Me._p表示用_利用者データ_リスト
			' StrConv to wide form lets a half-width spelling of キャンセル match too. Cancelled,
			' absent and stopped rows stay on screen but add nothing to any footer total.
			If StrConv(oUser.出欠席, VbStrConv.Wide) = "キャンセル" OrElse oUser.出欠席 = "欠席" Then
				Continue For
			ElseIf oUser.出欠席 = "中止" Then
				Continue For
			End If

			For Each oMemberInfo As System.Reflection.MemberInfo In GetType(c通所系日付別設定DataSet).GetMembers(System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Public)
				If oMemberInfo.MemberType = Reflection.MemberTypes.Property Then
					' The cFor wrapper exposes _pInt処理中Index, the position of the current footer
					' in its list, which picks the counter slot.
					Dim oFor As cFor(Of cView列フッタ) = New cFor(Of cView列フッタ)(cView列フッタ._pView列フッタ_リスト, cFor(Of cView列フッタ).en処理順.先頭から)
					Dim 実施フラグ As Boolean = False
					For Each iView列フッタ As cView列フッタ In oFor
						If iView列フッタ.Name = oMemberInfo.Name Then
							Dim imageValue As String
							Dim imageArray() As String

							'情報が存在する
							実施フラグ = True
							imageValue = DirectCast(CType(oMemberInfo, System.Reflection.PropertyInfo).GetValue(oUser, Nothing), String)
							imageArray = Split(imageValue, vbCr)
							ReDim Preserve imageArray(1)

							If 0 < InStr(iView列フッタ.Name, "付帯") Then
								Dim 件数 As Integer = 1
								If 0 < InStrRev(imageArray(0), " ") Then
									件数 = fc.ToInt(Mid(imageArray(0), InStrRev(imageArray(0), " ") + 1), False)
								ElseIf "" = imageArray(0) Then
									件数 = 0
								End If
								iaAnkenKazu(oFor._pInt処理中Index) += 件数
								iaHoushiKin(oFor._pInt処理中Index) += fc.ToInt(Replace(Mid(imageArray(1), 2), ",", ""), False) 'IDは含まず

							ElseIf 0 < InStr(iView列フッタ.Name, "加減算_") Then
								' An adjustment cell is counted unless it is exactly "×" or starts
								' with "-".
								If "×" = imageValue OrElse "-" = Mid(imageValue, 1, 1) Then
								Else
									'空白またはNullではない
									iaAnkenKazu(oFor._pInt処理中Index) += 1 '入力が確認された場合に限る
								End If

							ElseIf 0 < InStr(iView列フッタ.Name, "食事摂取記録_") Then
								If 0 < InStr(iView列フッタ.Name, "水分") Then
								Else
									If "" <> imageArray(0) Then
										iaAnkenKazu(oFor._pInt処理中Index) += 1 '入力が確認された場合に限る
									End If
								End If

							ElseIf 0 < InStr(iView列フッタ.Name, "入浴記録") Then
								If "" = imageArray(1) OrElse 0 < InStr(imageArray(1), "未実施") Then
								Else
									'空白またはNullではない
									iaAnkenKazu(oFor._pInt処理中Index) += 1 '入力が確認された場合に限る
								End If

							ElseIf 0 < InStr(iView列フッタ.Name, "機能訓練記録") Then
								ReDim Preserve imageArray(3)
								If 0 < InStr(imageArray(1), "実施") Then
									' "実施" is two characters, so +3 skips it and one more
									' character. For example, "実施:2" gives Mid from position 4,
									' which is "2", so the cell counts once because 2 > 0.
									Dim 件数 As Integer = fc.ToInt(Mid(imageArray(1), InStr(imageArray(1), "実施") + 3), False)
									If 0 < 件数 Then
										iaAnkenKazu(oFor._pInt処理中Index) += 1 '入力が確認された場合に限る
									End If
								End If

							Else
								'空白またはNullではない
								iaAnkenKazu(oFor._pInt処理中Index) += 1 '入力が確認された場合に限る
							End If
						End If
					Next
				End If
			Next

		Next

		Dim oFooterFor As cFor(Of cView列フッタ) = New cFor(Of cView列フッタ)(cView列フッタ._pView列フッタ_リスト, cFor(Of cView列フッタ).en処理順.先頭から)
		For Each oView列 As cView列フッタ In oFooterFor
			' Starting every footer at a blank means columns with no rule below show nothing, and
			' 水分 columns keep this blank.
			oView列.FooterText = " "
			If 0 < InStr(oView列.Name, "付帯") Then
				' {0:C} formats with the current culture's currency, followed by the item count in
				' brackets, for example an amount and then "(4)".
				oView列.FooterText = String.Format("{0:C}({1:D})", iaHoushiKin(oFooterFor._pInt処理中Index), iaAnkenKazu(oFooterFor._pInt処理中Index))

			ElseIf 0 < InStr(oView列.Name, "加減算_") Then
				oView列.FooterText = String.Format("{0:D} 件", iaAnkenKazu(oFooterFor._pInt処理中Index))

			ElseIf 0 < InStr(oView列.Name, "食事摂取記録_") Then
				If 0 < InStr(oView列.Name, "水分") Then
				Else
					' Non-水分 meal columns are set to an empty string, so their counts are not
					' shown.
					oView列.FooterText = ""
				End If

			ElseIf 0 < InStr(oView列.Name, "入浴記録") Then
				oView列.FooterText = String.Format("{0:D} 件", iaAnkenKazu(oFooterFor._pInt処理中Index))

			ElseIf 0 < InStr(oView列.Name, "機能訓練記録") Then
				oView列.FooterText = String.Format("{0:D} 件", iaAnkenKazu(oFooterFor._pInt処理中Index))

			End If

			oView列.Refresh()
		Next


		' The user whose PK_Key matches the shared Selected利用者Key is selected and scrolled to the
		' top. Every other row is deselected, which undoes the default selection left by adding
		' rows.
		Dim oUserFor As cFor(Of c通所系日付別設定DataSet) = New cFor(Of c通所系日付別設定DataSet)(_p表示用_利用者データ_リスト, cFor(Of c通所系日付別設定DataSet).en処理順.先頭から)
		For Each oUser As c通所系日付別設定DataSet In oUserFor
			If "" <> mFirstCare_共通情報.Selected利用者Key AndAlso mFirstCare_共通情報.Selected利用者Key = oUser.利用者キャッシュ.PK_Key Then
				'選択されているする行
				クライアントForm.view日付別利用者一覧.Rows(oUserFor._pInt処理中Index).Selected = True
				クライアントForm.view日付別利用者一覧.FirstDisplayedScrollingRowIndex = oUserFor._pInt処理中Index
			Else
				クライアントForm.view日付別利用者一覧.Rows(oUserFor._pInt処理中Index).Selected = False
			End If
		Next

		クライアントForm.lbl表示件数.Text = String.Format("表示利用者数：{0,3} 名", view.Rows.Count)

		view.Focus()

		'固定列の再表示
		Dim iHorizontalScrollingOffset As Integer = クライアントForm.view日付別利用者一覧.HorizontalScrollingOffset
		Dim iLeft As Integer = 0
		' The header labels sit over the grid, so they are repositioned here. Frozen visible
		' columns only add their width. The first scrolling column subtracts the horizontal offset
		' once, and each later label follows the previous one.
		For iColumnIndex As Integer = 0 To クライアントForm.view日付別利用者一覧.Columns.Count - 1
			Dim viewListColumn As DataGridViewColumn = クライアントForm.view日付別利用者一覧.Columns.Item(iColumnIndex)
			If viewListColumn.Visible = False Then
				Continue For
			End If

			If viewListColumn.Frozen = True Then
				'固定列の
				iLeft += viewListColumn.Width
			Else
				If 0 <> iHorizontalScrollingOffset Then
					'固定列でない場合の固定列の幅分を減算する
					iLeft -= iHorizontalScrollingOffset
					' Zeroing the offset stops it being subtracted again. For example, frozen
					' widths 100 and 50 with an offset of 30 place the first scrolling header at
					' 120.
					iHorizontalScrollingOffset = 0
				End If

				' _pView列ヘッダ_リスト is indexed by grid column index, so it must hold one entry per
				' column, in the same order.
				cView列ヘッダ._pView列ヘッダ_リスト(iColumnIndex).Left = iLeft
				cView列ヘッダ._pView列ヘッダ_リスト(iColumnIndex).Refresh()
				iLeft += cView列ヘッダ._pView列ヘッダ_リスト(iColumnIndex).Width
			End If
		Next

		view = Nothing
	End Sub

	''' <summary>
	''' Returns True when a cell should be greyed and left without text. Rows whose record kind is
	''' one of the four 予定 kinds return False. For any other row, columns whose names contain the
	''' listed words return False and all other columns return True.
	''' </summary>
	Private Function is欠席による非表示セル(ByVal i行_Index As Integer, ByVal i列_Index As Integer) As Boolean
		Dim imageColumnName As String = クライアントForm.view日付別利用者一覧.Columns.Item(i列_Index).Name

		' Rows of a client not absent are never greyed, whatever the column.
		If en_kubunKirokuNissji.通所予定 = Me._p表示用_利用者データ_リスト(i行_Index).f_Get記録区分(Nothing, Nothing, Nothing) _
			OrElse en_kubunKirokuNissji.通所予定_ショートステイ複数回ケアプラン = Me._p表示用_利用者データ_リスト(i行_Index).f_Get記録区分(Nothing, Nothing, Nothing) Then
			Return False

		ElseIf en_kubunKirokuNissji.ショートステイ予定 = Me._p表示用_利用者データ_リスト(i行_Index).f_Get記録区分(Nothing, Nothing, Nothing) _
			OrElse en_kubunKirokuNissji.ショートステイ予定_複数回ケアプラン = Me._p表示用_利用者データ_リスト(i行_Index).f_Get記録区分(Nothing, Nothing, Nothing) Then
			Return False
		End If

		If 0 <> InStr(imageColumnName, "利用者") _
				OrElse 0 <> InStr(imageColumnName, "週間") _
				OrElse 0 <> InStr(imageColumnName, "予定") _
				OrElse 0 <> InStr(imageColumnName, "実績") _
				OrElse 0 <> InStr(imageColumnName, "欠席") _
				OrElse 0 <> InStr(imageColumnName, "お便り") _
				OrElse 0 <> InStr(imageColumnName, "〆") _
				OrElse 0 <> InStr(imageColumnName, "バイタル") _
			Then
			' 0 <> Nothing compares 0 with the Integer default 0, so this returns False.
			Return 0 <> Nothing
		Else
			Return 0 <> 1
		End If
	End Function

	''' <summary>
	''' Draws cell backgrounds and content itself. It then lets the event draw only the parts still
	''' left in targetPaintPaste, and sets Handled so the grid does not paint the cell again.
	''' </summary>
	Private Sub クライアントForm_DataGridView1_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
		Dim targetPaintPaste As DataGridViewPaintParts = e.PaintParts
		Dim il選択行か_既定描画 As Boolean
		Dim il欠席による非表示セル As Boolean = False
		Dim img_column As DataGridViewColumn
		Dim img_cell As DataGridViewCell

		' Header cells have index -1. They return before Handled is set, so the grid paints them
		' normally.
		If 0 > e.ColumnIndex OrElse 0 > e.RowIndex Then
			Exit Sub
		End If

		img_column = CType(sender, DataGridView).Columns.Item(e.ColumnIndex)
		img_cell = CType(sender, DataGridView).Rows(e.RowIndex).Cells.Item(e.ColumnIndex)

		'選択行か判定
		il選択行か_既定描画 = (e.PaintParts And DataGridViewPaintParts.SelectionBackground) = DataGridViewPaintParts.SelectionBackground _
			AndAlso (e.State And DataGridViewElementStates.Selected) = DataGridViewElementStates.Selected

		'欠席に__による非表示セルかを判定する
		il欠席による非表示セル = Me.is欠席による非表示セル(e.RowIndex, e.ColumnIndex)

		If (e.PaintParts And DataGridViewPaintParts.Background) = DataGridViewPaintParts.Background Then

			'背景描画
			Dim i行_Index As Integer = e.RowIndex
			Dim i列_Index As Integer = e.ColumnIndex
			Dim View列名 As String = クライアントForm.view日付別利用者一覧.Columns.Item(i列_Index).Name
			Dim gradientColor As Color
			Dim gradientColorD As Color

			' The selected colour is used only when this paint pass includes the selection
			' background and the cell is selected. The flag on the line above uses the same test.
			If (e.PaintParts And DataGridViewPaintParts.SelectionBackground) = DataGridViewPaintParts.SelectionBackground _
				AndAlso (e.State And DataGridViewElementStates.Selected) = DataGridViewElementStates.Selected Then
				'選択行
				gradientColor = Color.FromArgb(136, 136, 136)
				gradientColorD = gradientColor

				'カレントセルの場合
				If "" <> mCellフォーカス中_Name Then
					' The focused cell, tracked in the mCellフォーカス中 fields, gets its own gradient
					' pair on top of the row colours.
					If i行_Index = mCellフォーカス中_行Index AndAlso i列_Index = mCellフォーカス中_列Index Then
						gradientColor = mCell_選択行_フォーカス中_明るい背景色
						gradientColorD = mCell_選択行_フォーカス中_暗い背景色
					End If
				End If
			Else
				'それ以外の行
				gradientColor = Color.FromArgb(249, 253, 255)
				gradientColorD = Color.FromArgb(234, 238, 242)

				'カレントセルの場合
				If "" <> mCellフォーカス中_Name Then
					If i行_Index = mCellフォーカス中_行Index AndAlso i列_Index = mCellフォーカス中_列Index Then
						gradientColor = Me.mCell_通常行_フォーカス中_明るい背景色
						gradientColorD = Me.mCell_通常行_フォーカス中_暗い背景色
					End If
				End If

				' Greying applies only to unselected rows, so a selected absent row still shows
				' the selection colour.
				If il欠席による非表示セル = True Then
					gradientColor = Color.FromArgb(220, 220, 220)
					gradientColorD = gradientColor
				End If
			End If

			Using gradientBrush As System.Drawing.Drawing2D.LinearGradientBrush = New System.Drawing.Drawing2D.LinearGradientBrush( _
						  e.CellBounds, gradientColor, gradientColorD, System.Drawing.Drawing2D.LinearGradientMode.Vertical)

				e.Graphics.FillRectangle(gradientBrush, e.CellBounds)

				If il欠席による非表示セル = True Then
					If 0 < InStr(img_column.Name, "開始終了時間") Then
						Using Pen As Pen = New Pen(Drawing.Color.FromArgb(136, 136, 136))
							e.Graphics.DrawLine(Pen, e.CellBounds.Left + e.CellBounds.Width - 2, e.CellBounds.Top, e.CellBounds.Left + e.CellBounds.Width - 2, e.CellBounds.Top + e.CellBounds.Height)
						End Using
					End If
				End If
			End Using

			'背景描画完了
			targetPaintPaste = targetPaintPaste And Not DataGridViewPaintParts.Background And Not DataGridViewPaintParts.SelectionBackground

		End If

		If (e.PaintParts And DataGridViewPaintParts.ContentForeground) = DataGridViewPaintParts.ContentForeground Then
			'イベントに応じた処理を行なう
			Dim view列幅 As cView列ヘッダ = cView列ヘッダ.f_Find列(img_column.Name)

			' Columns with no header entry keep ContentForeground, so e.Paint draws their text the
			' default way.
			If view列幅 Is Nothing Then
			Else
				If il欠席による非表示セル = True Then
					' Greyed cells drop the content part, leaving only the grey background
					' visible.
					targetPaintPaste = targetPaintPaste And Not DataGridViewPaintParts.ContentForeground
				Else
					If view列幅.f_showセル表示 Is Nothing Then
						targetPaintPaste = f_showセル_デフォルト_センタリング(e.Graphics, view列幅, img_cell, il選択行か_既定描画, e.CellBounds, targetPaintPaste)
					Else
						' Each painter draws the text and returns the paint parts still to be
						' drawn by e.Paint.
						targetPaintPaste = view列幅.f_showセル表示.Invoke(e.Graphics, view列幅, img_cell, il選択行か_既定描画, e.CellBounds, targetPaintPaste)
					End If
				End If
			End If
		End If

		e.Paint(e.ClipBounds, targetPaintPaste)

		e.Handled = True
	End Sub


	''' <summary>
	''' Draws the cell text centred in MS Gothic 9pt, in white on selected rows. It returns the
	''' parts without ContentForeground so the grid does not draw the text a second time.
	''' </summary>
	Private Function f_showセル_デフォルト_センタリング( _
				   ByVal g As Graphics _
				   , ByVal col As cView列ヘッダ _
				   , ByVal cell As DataGridViewCell _
				   , ByVal isSelected As Boolean _
				   , ByVal clipBounds As Rectangle _
				   , ByVal paintParts As DataGridViewPaintParts _
					) As DataGridViewPaintParts
		Dim colColor As Color = Color.Black      '既定の文字色
		If isSelected = True Then
			colColor = Color.White
		End If
		Dim valueString As String = ""
		Dim iLeft As Integer
		Dim iTop As Integer
		Dim sizeString As SizeF

		' A DBNull value is shown as an empty string.
		If IsDBNull(cell.Value) = False Then
			valueString = Trim(CType(cell.Value, String))
		End If

		Using brush As SolidBrush = New SolidBrush(colColor)
			Using font As Font = New Font("ＭＳ ゴシック", 9.0!)
				iLeft = clipBounds.Left : iTop = 0
				sizeString = g.MeasureString(valueString, font)
				' The offset is half the spare space: a 100 pixel wide cell with 40 pixel wide
				' text starts at Left + 30.
				iLeft = clipBounds.Left + CType(((clipBounds.Width - sizeString.Width) / 2.0!), Integer)    'センタリング
				iTop = clipBounds.Top + CType(((clipBounds.Height - sizeString.Height) / 2.0!), Integer)    'センタリング
				g.DrawString(valueString, font, brush, iLeft, iTop)
			End Using
		End Using
		Return paintParts And Not DataGridViewPaintParts.ContentForeground     'コンテント表示する処理は追加しない
	End Function


	Private Function f_showセル_利用者名( _
				   ByVal g As Graphics _
				   , ByVal col As cView列ヘッダ _
				   , ByVal cell As DataGridViewCell _
				   , ByVal isSelected As Boolean _
				   , ByVal clipBounds As Rectangle _
				   , ByVal paintParts As DataGridViewPaintParts _
					) As DataGridViewPaintParts
		Dim valueString As String = ""
		Dim valueStringArray() As String     'イメージ情報

		If IsDBNull(cell.Value) = False Then
			valueString = Trim(CType(cell.Value, String))
		End If

		valueStringArray = Split(valueString, vbCr)
		' Pads the array to index 2, so a value with fewer lines reads the missing ones as
		' Nothing.
		ReDim Preserve valueStringArray(2)

		Dim iLeft As Integer = clipBounds.Left + 4, iTop As Integer = 0
		Dim c As Color
		c = Color.Black
		If isSelected = True Then
			c = Color.White
		ElseIf 0 < InStr(valueStringArray(2), "予") Then
			c = PropIni.Get介護予防_文字色()
		End If

		Using brush As SolidBrush = New SolidBrush(c)
			Using font As Font = New Font("ＭＳ ゴシック", 9.0!)
				Dim sizeString As SizeF = g.MeasureString(Replace(valueString, vbCr, ""), font)     '1行分の高さ

				iTop = clipBounds.Top + CType(((clipBounds.Height - sizeString.Height) / 2.0!), Integer)
				' Shifts the block up by half a line height so the two lines sit around the
				' vertical centre of the cell.
				iTop = iTop - CType(sizeString.Height / 2.0!, Integer)
				g.DrawString(valueStringArray(0), font, brush, iLeft, iTop)
				iTop += CType(sizeString.Height, Integer) + 2
				g.DrawString(valueStringArray(1), font, brush, iLeft, iTop)
				If 0 < InStr(valueStringArray(2), "*") Then
					iTop += CType(sizeString.Height, Integer) - 1
					g.DrawString("*", font, brush, iLeft, iTop)
				End If
			End Using
		End Using
		Return paintParts And Not DataGridViewPaintParts.ContentForeground     'コンテント表示する処理は追加しない

	End Function


	Private Function f_showセル_週間( _
				   ByVal g As Graphics _
				   , ByVal col As cView列ヘッダ _
				   , ByVal cell As DataGridViewCell _
				   , ByVal isSelected As Boolean _
				   , ByVal clipBounds As Rectangle _
				   , ByVal paintParts As DataGridViewPaintParts _
					) As DataGridViewPaintParts
		Dim valueString As String = ""
		Dim valueStringArray() As String     'イメージ情報

		If IsDBNull(cell.Value) = False Then
			valueString = Trim(CType(cell.Value, String))
		End If

		valueStringArray = Split(valueString, vbCr)
		ReDim Preserve valueStringArray(1)

		f_showセル_週間予定実績_記号(g, valueStringArray(0) _
			, clipBounds.Left, clipBounds.Top, clipBounds.Width, clipBounds.Height, isSelected)
        If "" <> valueStringArray(1) Then

            f_showセル_自費サービス(g, valueStringArray(1) _
                    , clipBounds.Left - (clipBounds.Width * 0), clipBounds.Top, clipBounds.Width * 3, clipBounds.Height, isSelected)
        End If
        Return paintParts And Not DataGridViewPaintParts.ContentForeground   'コンテント表示する処理は追加しない

	End Function


	Private Function f_showセル_予定( _
				   ByVal g As Graphics _
				   , ByVal col As cView列ヘッダ _
				   , ByVal cell As DataGridViewCell _
				   , ByVal isSelected As Boolean _
				   , ByVal clipBounds As Rectangle _
				   , ByVal paintParts As DataGridViewPaintParts _
					) As DataGridViewPaintParts
		Dim valueString As String = ""
		Dim valueStringArray() As String     'イメージ情報

		If IsDBNull(cell.Value) = False Then
			valueString = Trim(CType(cell.Value, String))
		End If

		valueStringArray = Split(valueString, vbCr)
		ReDim Preserve valueStringArray(1)

		f_showセル_週間予定実績_記号(g, valueStringArray(0) _
			, clipBounds.Left, clipBounds.Top, clipBounds.Width, clipBounds.Height, isSelected)
        If "" <> valueStringArray(1) Then
            f_showセル_自費サービス(g, valueStringArray(1) _
                    , clipBounds.Left - (clipBounds.Width * 1), clipBounds.Top, clipBounds.Width * 3, clipBounds.Height, isSelected)
        End If
        Return paintParts And Not DataGridViewPaintParts.ContentForeground   'コンテント表示する処理は追加しない

	End Function


	Private Function f_showセル_実績( _
				   ByVal g As Graphics _
				   , ByVal col As cView列ヘッダ _
				   , ByVal cell As DataGridViewCell _
				   , ByVal isSelected As Boolean _
				   , ByVal clipBounds As Rectangle _
				   , ByVal paintParts As DataGridViewPaintParts _
					) As DataGridViewPaintParts
		Dim valueString As String = ""
		Dim valueStringArray() As String     'イメージ情報

		If IsDBNull(cell.Value) = False Then
			valueString = Trim(CType(cell.Value, String))
		End If

		valueStringArray = Split(valueString, vbCr)
		ReDim Preserve valueStringArray(1)

		f_showセル_週間予定実績_記号(g, valueStringArray(0) _
			, clipBounds.Left, clipBounds.Top, clipBounds.Width, clipBounds.Height, isSelected)
        If "" <> valueStringArray(1) Then
            f_showセル_自費サービス(g, valueStringArray(1) _
                    , clipBounds.Left - (clipBounds.Width * 2), clipBounds.Top, clipBounds.Width * 3, clipBounds.Height, isSelected)
        End If

        Return paintParts And Not DataGridViewPaintParts.ContentForeground   'コンテント表示する処理は追加しない

	End Function


	''' <summary>
	''' Draws the value 8 pixels from the left, centred vertically in the given height, in white
	''' when the row is selected.
	''' </summary>
	Private Function f_showセル_週間予定実績_記号(ByVal g As Graphics, ByVal value As String _
		 , ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, ByVal isSelected As Boolean) As Boolean
		Dim colColor As Color
		Dim iLeft As Integer
		Dim iTop As Integer

		colColor = Color.Black
		If isSelected = True Then
			colColor = Color.White
		End If
		Using brush As SolidBrush = New SolidBrush(colColor)
			Using font As Font = New Font("ＭＳ ゴシック", 9.0!)
				Dim size記号 As SizeF

				iLeft = left + 8 : iTop = 0
				size記号 = g.MeasureString(value, font)
				iTop = top + CType(((height - size記号.Height) / 2.0!), Integer)    'センタリング
				g.DrawString(value, font, brush, iLeft, iTop)
			End Using
		End Using
	End Function
End Class
