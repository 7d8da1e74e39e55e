' Builds the printed monthly views of the add-on and deduction settings as lists of print cells,
' one list per page, queued on m印刷処理.PrintDataListOfList. s_print月別表示利用者毎 pages the per-user rows
' 30 at a time: it calls s_printHeader at the top of each page, s_printBody月別表示利用者毎 for each row,
' and PrintFooter月別表示利用者毎 once after the last row. The per-date body and footer use the same cell
' layout. Each body adds its row's counts into the shared total fields and a加算毎件数, and the footers
' print those as totals and averages, so the totals must be reset before the first row and the
' footer must run after the last. The remaining members connect the base list class to the client
' form's controls.
Option Strict Off
Option Explicit On

Imports TelmeVik.fc
Imports TelmeVik.c文字定数
Imports TelmeVik.c日付定数
Imports System.Drawing.Printing
Partial Public Class c実績管理_サービス提供_V5_加算設定と表示
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' Set by the per-user print to the ceiling of rows over 30; for example, 61 rows give
    ''' (61+29)/30 = 3 pages.
    ''' </summary>
    Dim m全体ページ数 As Integer
    ''' <summary>
    ''' These column widths are set outside these methods; the bodies and footers both use them, so
    ''' the footer labels line up with the row columns.
    ''' </summary>
    Dim m印刷Cell幅_利用者名 As Integer
    Dim m印刷Cell幅_月日 As Integer


    ''' <summary>
    ''' Running count for each add-on item, by item position. The bodies index it with the positions
    ''' of f_get加減算_項目List, so it needs at least that many slots before the first row. The footers
    ''' print one total per slot.
    ''' </summary>
    Dim a加算毎件数() As Integer
    ''' <summary>
    ''' The bodies add to these totals and the footers read them; they are reset at the start of the
    ''' per-user print.
    ''' </summary>
    Private m月別表示日付毎_合計利用者数 As Integer
    Private m月別表示日付毎_合計利用回数 As Integer
    Private m月別表示日付毎_合計件数 As Integer
    Private m月別表示日付毎_合計金額 As Integer

    ''' <summary>
    ''' The controls of this form are what the overriding members below return; IsUpdate and the
    ''' screen properties dereference it.
    ''' </summary>
    Private クライアントForm As f実績管理_サービス提供_V5_加減算設定

    ''' <summary>
    ''' Lays out one row for a single date: serial number, day with weekday, user count, total
    ''' count, then one cell per add-on item. It also adds the row's figures to the shared totals.
    ''' </summary>
    Private Sub s_printBody月別表示日付毎(ByVal 通しNo As Integer, ByRef RefTop As Integer,
                            ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer,
                            ByVal i日付毎データ As c一覧表示_データクラス)

        Dim w1Cell As c印刷_Cell

        Dim d As Dictionary(Of String, c月間DB_データ) = i日付毎データ.Dic一行分の月間スケジュール
        Dim 件数 As Integer
        Dim 日付 As Date = Nothing
        Dim kvp As KeyValuePair(Of String, c月間DB_データ)
        Dim da As c月間DB_データ = Nothing
        Dim sqlWHERE As New cSqlString
        Dim 利用者人数 As Integer = 0
        ' 日付 keeps the サービス開始日時 of the first entry reached, because it is only set while still
        ' empty. The loop also counts the entries.
        For Each kvp In d
            da = kvp.Value
            '-----------一行分表示データ取得-------------------
            If isNullDate(日付) Then 日付 = da.サービス開始日時
            sqlWHERE.Add(da.FK_利用者, True, "'", ",", "")
            利用者人数 = 利用者人数 + 1
        Next
        w1Cell = New c印刷_Cell
        PrintDataList.Add(w1Cell)
        With w1Cell
            .NoFrame = False
            .top = RefTop
            .Text1 = 通しNo
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .height = 45
            .width = 80
            ' Even serial numbers get a light grey fill (244,244,244) and odd ones white, so the
            ' rows alternate in shade.
            If 通しNo Mod 2 = 0 Then
                .BackColor = Color.FromArgb(
                            CType(CType(244, Byte), Integer),
                    CType(CType(244, Byte), Integer),
                    CType(CType(244, Byte), Integer))
            Else
                .BackColor = Color.White
            End If
        End With

        w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With w1Cell
            .width = m印刷Cell幅_月日
            .left = 80 '前回記録用
            .Text1 = fc.d日付関係.日付D(日付) & "日" & fc.d日付関係.曜日_カッコつき1文字(日付)
        End With

        ' RefTop moves to the bottom of this 45-high row, so the caller's next row starts below
        ' it.
        RefTop = w1Cell.top + w1Cell.height

        w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With w1Cell
            ' The row shows d.Count, and 利用者人数, which counts the same entries, goes into the
            ' total.
            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(d.Count, 2, False) & " 名"
            .width = CInt(200)
        End With
        m月別表示日付毎_合計利用者数 += 利用者人数

        Dim 件数2() As Integer = Nothing
        件数 = Me.f_count日付単位の合計(d, Me.f_get加減算_項目List(Me.f_get選択中_サービス種類), 件数2)
        w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With w1Cell
            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(件数, 2, False) & " 件"
            .width = 200
        End With
        m月別表示日付毎_合計件数 += 件数


        For w1Count As Integer = 0 To Me.f_get加減算_項目List(Me.f_get選択中_サービス種類).Length - 1
            w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
            With w1Cell
                ' Every item count is added to its running total, but only counts above zero are
                ' printed, so zero cells stay blank.
                a加算毎件数(w1Count) += 件数2(w1Count)
                If 0 < 件数2(w1Count) Then
                    .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(件数2(w1Count), 3, False) & " 件"
                End If
                If w1Count = 0 Then
                    ' Only the first add-on cell sets its width: the printable width to the right
                    ' of its left edge, split evenly by the number of items. For example, width
                    ' 1000, left 600 and four items give 100 each. The later cells are copies of
                    ' it.
                    .width = CInt((m印刷処理.PrintableSize.Width - .left) / Me.f_get加減算_項目List(Me.f_get選択中_サービス種類).Length)
                End If
            End With
        Next

    End Sub

    ''' <summary>
    ''' Closes the per-date view. It draws a rule under the last row, then labelled totals on the
    ''' upper line and averages on the lower line, then the add-on totals. サービス件数 is the divisor for
    ''' the averages, so it must not be zero: CInt of the infinite or NaN quotient throws.
    ''' </summary>
    Private Sub s_printFooter月別表示日付毎(ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer,
                              ByVal サービス件数 As Integer)


        Dim w1Cell As c印刷_Cell
        w1Cell = New c印刷_Cell
        PrintDataList.Add(w1Cell)

        With w1Cell
            .AttrLine = True
            .top = RefTop
            .width = PrintWidth
            .height = 0
        End With
        '枠無し補助欄
        w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With w1Cell
            .top = .top + 4
        End With

        w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With w1Cell
            .AttrLine = False
            .NoFrame = True
            .left = 80
            .height = 45
            .width = m印刷Cell幅_月日
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "上段：延べ"
        End With

        Dim w2Cell As c印刷_Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With w2Cell
            .Text1 = "下段：平均"
        End With

        w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With w1Cell
            .width = 200
            .Text1 = Format(m月別表示日付毎_合計利用者数, "##,##0") & " 名"
        End With
        w2Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With w2Cell
            ' An average is the total over サービス件数, rounded by CInt, which rounds halves to even.
            ' For example, 57 over 10 prints 6, and 25 over 10 prints 2.
            .Text1 = CInt(m月別表示日付毎_合計利用者数 / サービス件数) & " 名"
        End With


        w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With w1Cell
            .Text1 = Format(m月別表示日付毎_合計件数, "##,##0") & " 件"
        End With
        w2Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With w2Cell
            .Text1 = CInt(m月別表示日付毎_合計件数 / サービス件数) & " 件"
        End With

        ' The loop runs over the array's own bounds rather than the item list, giving one total
        ' column per slot. Totals of zero stay blank.
        For w1Count As Integer = 0 To UBound(a加算毎件数)
            w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
            With w1Cell
                If a加算毎件数(w1Count) <> 0 Then .Text1 = "計 " & a加算毎件数(w1Count) & " 件"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                If w1Count = 0 Then
                    .width = CInt((m印刷処理.PrintableSize.Width - .left) / Me.f_get加減算_項目List(Me.f_get選択中_サービス種類).Length)
                End If
            End With
        Next

        ' A 1-wide, right-aligned cell placed at the print width's right edge, so the note is set
        ' against that edge.
        w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With w1Cell
            .left = PrintWidth
            .width = 1
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "※加減算オプション合計件数"
        End With
    End Sub


    ''' <summary>
    ''' ''実績年月日
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_print月別表示利用者毎(ByVal PrintWidth As Integer,
                                ByVal d基準年月 As String, ByVal selected利用者 As String,
                                ByVal i一覧データ_リスト As List(Of c一覧表示_データクラス))

        ' PageCount is the position of the next row on its page. At 1 a new page starts with its
        ' header; at 30 the page is closed and queued. Resetting to 0 and then incrementing brings
        ' it back to 1.
        Dim PageCount As Integer
        Dim 印刷CellTop As Integer
        Dim pageNo As Integer = 0
        Dim DEFAULT_行数 As Integer = 30

        Me.m全体ページ数 = CInt(Fix((i一覧データ_リスト.Count + DEFAULT_行数 - 1) / DEFAULT_行数))

        'Printクラスを変更するときは、下記をコメントアウトする
        '-----------1ページヘッダー分----------------------------------
        Dim PrintDataList As New List(Of c印刷_Cell)

        ' Only the scalar totals are reset here; a加算毎件数 keeps whatever it already holds.
        m月別表示日付毎_合計利用者数 = 0
        m月別表示日付毎_合計利用回数 = 0
        m月別表示日付毎_合計件数 = 0
        m月別表示日付毎_合計金額 = 0

        PageCount = 1
        Dim idx As Integer
        For idx = 0 To i一覧データ_リスト.Count - 1
            If PageCount = 1 Then
                pageNo += 1
                印刷CellTop = 0
                ' Each page gets a fresh list, because the previous list is already queued and
                ' must not receive this page's cells.
                PrintDataList = New List(Of c印刷_Cell)
                s_printHeader(印刷CellTop, PrintDataList, PrintWidth, Nothing, selected利用者, d基準年月, Nothing, pageNo)
                s_printBody月別表示利用者毎(idx + 1, 印刷CellTop, PrintDataList, PrintWidth, i一覧データ_リスト(idx))

            ElseIf PageCount = DEFAULT_行数 Then
                s_printBody月別表示利用者毎(idx + 1, 印刷CellTop, PrintDataList, PrintWidth, i一覧データ_リスト(idx))
                ' Row 30 is written before its page is queued, so every full page holds exactly 30
                ' rows.
                m印刷処理.PrintDataListOfList.Add(PrintDataList)
                PageCount = 0
            Else
                s_printBody月別表示利用者毎(idx + 1, 印刷CellTop, PrintDataList, PrintWidth, i一覧データ_リスト(idx))
            End If
            PageCount += 1

        Next

        '最後のページがDEFAULT_行数のときはすでにPrintDataListがAddされており空なので、無条件にフッターを印刷するとエラー
        If pageNo > 0 Then
            ' With 60 rows, the second page is already queued and PageCount is back to 1.
            ' PrintDataList still refers to that queued list, so the footer cells are appended to
            ' it. With 61 rows, the third page holds one row plus the footer and is queued on the
            ' next line. With no rows, pageNo stays 0 and nothing is queued.
            Me.PrintFooter月別表示利用者毎(印刷CellTop, PrintDataList, PrintWidth, i一覧データ_リスト.Count)
            ' The last page is queued together with its footer; one closed at DEFAULT_行数 rows is queued already.
            If PageCount <> 1 Then m印刷処理.PrintDataListOfList.Add(PrintDataList)
        End If
    End Sub

    ''' <summary>
    ''' Lays out one row for a user: serial number, name, usage count, total count, per-item counts
    ''' and a closing rule. It also adds the row's figures to the shared totals.
    ''' </summary>
    Private Sub s_printBody月別表示利用者毎(ByVal 通しNo As Integer, ByRef RefTop As Integer,
                                ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer,
                                ByVal i利用者毎_一覧データ As c一覧表示_データクラス)

        Dim w1Cell As New c印刷_Cell
        '罫線
        PrintDataList.Add(w1Cell)

        With w1Cell
            .NoFrame = False
            .top = RefTop
            .AttrLine = False
            .height = 45
            .width = 80
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = 通しNo
            If 通しNo Mod 2 = 0 Then
                .BackColor = Color.FromArgb(CType(CType(244, Byte), Integer),
                    CType(CType(244, Byte), Integer),
                    CType(CType(244, Byte), Integer))
            Else
                .BackColor = Color.White
            End If
        End With
        '実績記録部分
        RefTop = w1Cell.top + w1Cell.height

        w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With w1Cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The name is cut by the helper to 15 half-width characters so it fits the name
            ' column.
            .Text1 = fc.s文字関係.Mid_半角文字数指定(i利用者毎_一覧データ.利用者キャッシュデータ.simei, 15, False)
            .width = m印刷Cell幅_利用者名
        End With

        w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With w1Cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(i利用者毎_一覧データ.Dic一行分の月間スケジュール.Count, 2, False) & " 件"
            .width = CInt(200)
        End With
        ' The usage count is the number of schedule entries for this user; the footer totals it
        ' and averages it.
        m月別表示日付毎_合計利用回数 += i利用者毎_一覧データ.Dic一行分の月間スケジュール.Count

        Dim 件数2() As Integer
        ' This uses the same counting as the per-date row, so the footer's add-on totals mix
        ' correctly with either view.
        Dim 件数 As Integer = Me.f_count日付単位の合計(i利用者毎_一覧データ.Dic一行分の月間スケジュール, Me.f_get加減算_項目List(Me.f_get選択中_サービス種類), 件数2)
        w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With w1Cell
            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(件数, 2, False) & " 件"
            .width = 200
        End With
        m月別表示日付毎_合計件数 += 件数


        For w1Count As Integer = 0 To Me.f_get加減算_項目List(Me.f_get選択中_サービス種類).Length - 1
            w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
            With w1Cell
                a加算毎件数(w1Count) += 件数2(w1Count)
                If 0 < 件数2(w1Count) Then
                    .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(件数2(w1Count), 3, False) & " 件"
                End If
                If w1Count = 0 Then
                    .width = CInt((m印刷処理.PrintableSize.Width - .left) / Me.f_get加減算_項目List(Me.f_get選択中_サービス種類).Length)
                End If
            End With
        Next

        ' A zero-height rule cell from the left margin across the full print width separates this
        ' row from the next.
        w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With w1Cell
            .left = 0
            .AttrLine = True
            .width = PrintWidth
            .height = 0
        End With

    End Sub

    ''' <summary>
    ''' Matches the per-date footer, except that the label uses the name column's width and the
    ''' first total is the usage count. The caller passes the row count, which is at least 1 here,
    ''' as the divisor.
    ''' </summary>
    Private Sub PrintFooter月別表示利用者毎(ByRef RefTop As Integer, ByVal PrintDataList As List(Of c印刷_Cell), ByVal PrintWidth As Integer, ByVal サービス件数 As Integer)


        Dim w1Cell As New c印刷_Cell
        PrintDataList.Add(w1Cell)

        With w1Cell
            .AttrLine = True
            .top = RefTop
            .width = PrintWidth
            .height = 0
        End With
        '枠無し補助欄
        w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.同位置, 1)
        With w1Cell
            .top = .top + 4
        End With

        w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With w1Cell
            .AttrLine = False
            .NoFrame = True '枠無し
            .left = 80
            .height = 45
            .width = m印刷Cell幅_利用者名
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "上段：延べ"
        End With

        Dim w2Cell As c印刷_Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With w2Cell
            .Text1 = "下段：平均"
        End With

        w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With w1Cell
            .width = 200
            .Text1 = Format(m月別表示日付毎_合計利用回数, "##,##0") & " 件"
        End With
        w2Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With w2Cell
            .Text1 = CInt(m月別表示日付毎_合計利用回数 / サービス件数) & " 件"
        End With


        w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
        With w1Cell
            .Text1 = Format(m月別表示日付毎_合計件数, "##,##0") & " 件"
        End With
        w2Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With w2Cell
            .Text1 = CInt(m月別表示日付毎_合計件数 / サービス件数) & " 件"
        End With

        For w1Count As Integer = 0 To UBound(a加算毎件数)
            w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.右, 1)
            With w1Cell
                If a加算毎件数(w1Count) <> 0 Then .Text1 = "計 " & a加算毎件数(w1Count) & " 件"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                If w1Count = 0 Then
                    .width = CInt((m印刷処理.PrintableSize.Width - .left) / Me.f_get加減算_項目List(Me.f_get選択中_サービス種類).Length)
                End If
            End With
        Next

        w1Cell = w1Cell.CellCopy(w1Cell, PrintDataList, en.印刷セル_コピー方向.下, 1)
        With w1Cell
            .left = PrintWidth
            .width = 1
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = "※加減算オプション合計件数"
        End With

    End Sub

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    Public Overrides Sub クライアントForm_Nothing()

    End Sub

    ''' <summary>
    ''' Setting the flag also enables or disables the save button to match it; this throws if
    ''' クライアントForm is not set.
    ''' </summary>
    Public Overrides Property IsUpdate() As Boolean
        Get
            Return MyBase.IsUpdate
        End Get
        Set(ByVal value As Boolean)
            MyBase.IsUpdate = value
            Me.クライアントForm.btn保存.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' Gives the base class the form's count label, list control and service type button, so it can
    ''' drive them without knowing the form.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_lbl表示件数() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl表示件数
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
        Get
            Return Me.クライアントForm.My一覧SelectList_加減算設定_MyComboButton1.My一覧SelectList1
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_Myサービス種類Button() As Myサービス種類ボタン
        Get
            Return クライアントForm.Myサービス種類ボタン1
        End Get
    End Property




End Class
