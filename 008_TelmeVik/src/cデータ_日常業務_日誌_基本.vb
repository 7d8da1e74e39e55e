''' <summary>
''' Holds one work-journal header row and its detail rows, loads and saves them as a unit, and lays
''' them out as printable portrait sheets. LoadData reads the header through the base class, then
''' fills the detail array by template number or by 登録Seq番号. SaveData writes the header first,
''' physically deletes rows queued in 削除行データ, then stamps header keys onto each detail row and saves
''' it. SaveData_Lock直後 assigns the numbers for new records. PrintKeikakusyoTate wraps each detail's
''' 項目 and 内容 into line arrays, splits them into pages, and calls the header, body and footer
''' methods for each sheet; the header sets 内容width, which the body then reads.
''' </summary>
Public Class cデータ_日常業務_日誌_基本
    Inherits cデータ_基本

    Public 職員コード As String
    Public 姓名 As String
    Public 年月日 As Date
    Public 作成番号 As Integer
    Public 登録Seq番号 As Integer
    Public ひな型番号 As Integer
    Public 認証欄名1 As String
    Public 認証欄名2 As String
    Public 認証欄名3 As String
    Public ひな型名 As String
    Public 項目 As String

    ''' <summary>
    ''' Width of the 項目 column in print units. The header subtracts it from the printable width to
    ''' get 内容width, and both the header column boxes and each body row use it.
    ''' </summary>
    Private 項目width As Integer = 500
    ''' <summary>
    ''' Set only by PrintKeikakusyoTateHeader, so it stays zero until a header has been laid out.
    ''' Body rows on the same page read it for the width of the right-hand column.
    ''' </summary>
    Private 内容width As Integer

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Detail rows of this journal. LoadData replaces the whole array, ClearData resets it to four
    ''' empty rows, and SaveData stamps header keys onto every element before saving it.
    ''' </summary>
    Private _詳細_日常業務_日誌行データ As cデータ_日常業務_日誌_詳細()
    Public Property 詳細_日常業務_日誌行データ() As cデータ_日常業務_日誌_詳細()
        Get
            Return _詳細_日常業務_日誌行データ
        End Get
        Set(ByVal Value As cデータ_日常業務_日誌_詳細())
            _詳細_日常業務_日誌行データ = Value
        End Set
    End Property

    ''' <summary>
    ''' Detail rows removed in the editor. When this is not Nothing, SaveData passes it to
    ''' Delete削除行データ after the header has been saved.
    ''' </summary>
    Private _削除行データ As List(Of cデータ_基本)
    Public Property 削除行データ() As List(Of cデータ_基本)
        Get
            Return _削除行データ
        End Get
        Set(ByVal Value As List(Of cデータ_基本))
            _削除行データ = Value
        End Set
    End Property

    ''' <summary>
    ''' 基本画面 _日常業務_日誌 ( 業務日誌 ) 情報クラス
    ''' </summary>
    Public Sub New()
        Me.New(CType(Nothing, List(Of cItemData)), "T_日常業務_業務日誌_基本")
    End Sub

    ''' <summary>
    ''' 基本画面 _日常業務_日誌 ( 業務日誌 ) 情報クラス
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("職員コード")
        Me.ModifyList("姓名")
        Me.ModifyList("年月日")
        Me.ModifyList("作成番号")
        Me.ModifyList("登録Seq番号")
        Me.ModifyList("ひな型番号")
        Me.ModifyList("ひな型名")
        Me.ModifyList("項目")
    End Sub

    Public Overrides Function LoadData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultFindStr As String = "", Optional ByVal defaultOrderStr As String = "") As Boolean


        ' The base load runs first so that ひな型番号 and 登録Seq番号 hold the header's values before the
        ' detail filters below use them. Its result is what this method returns, whatever the
        ' detail query yields.
        Dim rtn As Boolean = MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr)

        Dim st抽出詳細項目 As String = ""

        ' In view mode (閲覧 1, 作成 0) the detail query is narrowed to rows whose 項目 contains 行動予定.
        ' The extra clause is appended only in the 登録Seq番号 branch, so template mode ignores it.
        If (m日誌閲覧モード = 1 And m日誌作成モード = 0) = True Then
            st抽出詳細項目 = " And [項目] Like '%行動予定%'"

        End If

        ' Template mode selects detail rows by ひな型番号 and ordinary journals select them by 登録Seq番号;
        ' both are ordered by 詳細番号. Example: 登録Seq番号 12 in view mode gives the filter [登録Seq番号] =
        ' '12' And [項目] Like '%行動予定%'.
        If mIs日誌_ひな型作成モード = True Then
            '' 登録Seq番号とひな型番号異なるため別で処理
            Me._詳細_日常業務_日誌行データ = cデータ_基本.MakeList(Of cデータ_日常業務_日誌_詳細)("T_日常業務_業務日誌_詳細", String.Format("[ひな型番号] = '{0}'", Me.ひな型番号), "[詳細番号]", "")
        Else
            Me._詳細_日常業務_日誌行データ = cデータ_基本.MakeList(Of cデータ_日常業務_日誌_詳細)("T_日常業務_業務日誌_詳細", String.Format("[登録Seq番号] = '{0}'", Me.登録Seq番号) & st抽出詳細項目, "[詳細番号]", "")

        End If


        Return rtn

    End Function

    Public Overrides Sub ClearData()

        MyBase.ClearData()

        ' ReDim Preserve to index i on each pass shrinks or grows the array one step at a time.
        ' Whatever length it had before, or if it was Nothing, it ends with exactly four fresh
        ' detail rows at indices 0 to 3.
        For i As Integer = 0 To 3
            ReDim Preserve Me._詳細_日常業務_日誌行データ(i)
            Me._詳細_日常業務_日誌行データ(i) = New cデータ_日常業務_日誌_詳細
        Next

    End Sub

    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean

        ' Numbers are assigned only for new records. An existing record keeps its stored ひな型番号,
        ' 登録Seq番号 and 作成番号.
        If isNew = True Then

            '' 業務日誌のテンプレ編集は、作成保存するためひな型番号を作成する
            '' 作成保存は職員コード、作成年月日、作成帳票の組み合わせにより、
            '' SAVE時に読込する際は一つに決まる（主キーとしてデータの重なりを防ぐ）
            '' 新規作成時に別に保存している既存ひな型を呼び出すため、新規作成時にそのための番号を作る

            If mIs日誌_ひな型作成モード = True Then

                ' 施設情報である為、最新のカウント番号を持ってきて、+1する
                Me.ひな型番号 = Get最大_計画基準番号_改(adoObj, "T_日常業務_業務日誌_基本", "ひな型番号", True, "")

            Else

                ' A non-template journal stores Integer.MinValue in ひな型番号 instead of a numbered
                ' template value. It then takes 登録Seq番号 from the whole table, with no filter.
                Me.ひな型番号 = Integer.MinValue

                '' 作成した日誌ひな型は、登録Seq番号に格納する
                '' 同一作成年月日、同一対象者の日誌の保存数は1だけなので
                '' 作成番号は採番しない
                Me.登録Seq番号 = Get最大_計画基準番号_改(adoObj, "T_日常業務_業務日誌_基本", "登録Seq番号", True, "")

                ' 作成番号 is numbered within one staff member and one date. The filter takes the
                ' staff key from mFirstCare_共通情報.Selected職員Key, not from Me.職員コード, doubles any
                ' single quote so it cannot end the SQL literal, and embeds 年月日 as text.
                Me.作成番号 = Get最大_計画基準番号_改(adoObj, "T_日常業務_業務日誌_基本", "作成番号", False, String.Format("[職員コード] = '{0}' And [年月日] = '{1}'", Replace(CStr(mFirstCare_共通情報.Selected職員Key), "'", "''"), Me.年月日))
            End If

        End If

        ' Returns True on every path.
        Return True

    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean


        If isNew = True Then
            '新規作成している時(Lock直後) 作成番号を最大値+1で作成している
            '同じ計画書を作成したとしても異なる作成番号になるので、ここではisNewをもどす処理は入れない
        End If


        ' The staff management cache is refreshed only after the base write succeeds. On failure
        ' the method returns False and leaves the cache as it is.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then
            Return False
        Else

            mCashManager.Update管理情報_職員情報(adoObj)
            Return True
        End If

    End Function

    Public Overrides Function SaveData_Extra(ByVal adoObj As cAdo, ByRef isUpdate As Boolean) As Boolean

        ''通常の施設情報であるため 更新は常に True
        isUpdate = True
        Return True
    End Function

    ''' <summary>
    ''' 業務日誌  保存処理
    ''' </summary>
    Public Overrides Function SaveData(ByVal isNew As Boolean, Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean

        ' The header is saved first. If that fails, neither the queued deletions nor the detail
        ' rows are touched.
        Dim rtn As Boolean = MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)

        If rtn = False Then
            Return rtn
        End If

        '削除対象データをデータベース上から物理削除
        '--------------------------------------------------------------------
        If Me._削除行データ IsNot Nothing Then

            ' A failed deletion makes the result False, but the detail rows are still saved.
            If Not Delete削除行データ(Me._削除行データ) Then rtn = False
        End If

        ' Iterates over the array as it stands and saves the rows one by one. A failure on one row
        ' does not stop the rest.
        For Each d As cデータ_日常業務_日誌_詳細 In Me.詳細_日常業務_日誌行データ

            ' Template rows get only the template number. Journal rows get the header's name,
            ' staff code and 登録Seq番号. These are read after MyBase.SaveData has run, so any value
            ' set during that save is copied.
            If mIs日誌_ひな型作成モード = True Then
                d.ひな型番号 = Me.ひな型番号
            Else
                d.姓名 = Me.姓名
                d.職員コード = Me.職員コード

                d.登録Seq番号 = Me.登録Seq番号

            End If


            ' For a new header every row is forced to insert, even rows that already carried an
            ' 更新キー.
            If isNew = True Then
                d.更新キー = ""
            End If

            ' An empty 更新キー makes the row save with isNew True; any other value saves it with
            ' isNew False.
            If d.更新キー <> "" Then
                ' A failed row save makes the return value False.
                If d.SaveData(False, "", "") = False Then rtn = False
            Else
                If d.SaveData(True, "", "") = False Then rtn = False
            End If
        Next

        Return rtn

    End Function

    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean

        ' Same pattern as SaveData_Ado: the staff cache is refreshed only when the base delete
        ' succeeds.
        Dim rtn As Boolean = MyBase.DeleteData_Ado(adoObj)

        If rtn = False Then
            Return False
        Else
            mCashManager.Update管理情報_職員情報(adoObj)
            Return True
        End If
    End Function


    ''' <summary>
    ''' 業務日誌 印刷データ整形
    ''' </summary>
    Public Sub PrintKeikakusyoTate(ByVal arg印刷事業所名称 As String, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)))

        ' mst印刷セット gets one entry per detail row, and each entry is a two-element list. Index 0
        ' holds the wrapped 項目 and index 1 the wrapped 内容; PrintKeikakusyoTateBody reads them by
        ' those positions.
        Dim mst印刷セット As New List(Of List(Of m印刷処理.c複数行))
        Dim mstRow As New List(Of m印刷処理.c複数行)
        Dim mC複数行 As New m印刷処理.c複数行

        For Each dtl As cデータ_日常業務_日誌_詳細 In 詳細_日常業務_日誌行データ

            Dim len() As Integer = New Integer(1) {}

            Dim mintMaxLines As Integer = 0
            mstRow = New List(Of m印刷処理.c複数行)
            mC複数行 = New m印刷処理.c複数行

            ' 項目 is wrapped at width 11 with a leading vbCrLf, and 内容 below is wrapped at width
            ' 40. len keeps the array lengths from before the trim that follows.
            mC複数行.本文 = m印刷処理.MakeSentence(vbCrLf & dtl.項目, 11, vbCrLf, False)
            len(0) = mC複数行.本文.Length

            ' 安全措置として、下１行がゴミであることがある。 本来は MakeSentence でちゃんと処理すべき
            ReDim Preserve mC複数行.見出し(mC複数行.行数)
            ReDim Preserve mC複数行.本文(mC複数行.行数)

            mstRow.Add(mC複数行)

            mC複数行 = New m印刷処理.c複数行
            mC複数行.本文 = m印刷処理.MakeSentence(dtl.内容, 40, vbCrLf, False)
            len(1) = mC複数行.本文.Length

            ' 安全措置として、下１行がゴミであることがある。 本来は MakeSentence でちゃんと処理すべき
            ReDim Preserve mC複数行.見出し(mC複数行.行数)
            ReDim Preserve mC複数行.本文(mC複数行.行数)

            mstRow.Add(mC複数行)

            ' Both columns of a row take the longer column's height so the two frames line up.
            ' Example: if 項目 wraps to an array of 3 and 内容 to an array of 9, mintMaxLines is 9 and
            ' both 行数 become 8.
            For Each length As Integer In len
                If length > mintMaxLines Then
                    mintMaxLines = length
                End If
            Next
            For Each oneMc複数行 As m印刷処理.c複数行 In mstRow
                oneMc複数行.行数 = mintMaxLines - 1
            Next

            For Each oneMC複数行 As m印刷処理.c複数行 In mstRow
                ' The arrays are kept to at least index 6 even when 行数 is smaller. In the example
                ' above both are resized to index 8, while a row whose longest array is 4 gets 行数
                ' 3 and arrays up to index 6.
                If mintMaxLines - 1 < 6 Then
                    ReDim Preserve oneMC複数行.見出し(6)
                    ReDim Preserve oneMC複数行.本文(6)
                Else
                    ReDim Preserve oneMC複数行.見出し(mintMaxLines - 1)
                    ReDim Preserve oneMC複数行.本文(mintMaxLines - 1)
                End If
            Next

            mst印刷セット.Add(mstRow)
        Next

        'ページ設計
        Dim mst印刷ページセット As List(Of List(Of List(Of m印刷処理.c複数行))) = m印刷処理.ChangePageList(mst印刷セット, 52, 52, True)

        ' The printable width, narrowed to Short, is passed as printWidth to every layout method.
        Dim maxWidth As Short = CShort(m印刷処理.PrintableSize.Width)

        Dim mstPrintCellOneSheet As New List(Of c印刷_Cell)
        Dim mintPageTop As Integer = 0
        Dim PageNo As Integer = 0

        For Each oneSheet As List(Of List(Of m印刷処理.c複数行)) In mst印刷ページセット

            PageNo += 1

            ' mintPageTop is passed ByRef. The header sets it to the bottom of the column
            ' headings, and each body row advances it by its own height.
            mintPageTop = 0
            Dim i As Integer = 0
            mstPrintCellOneSheet = New List(Of c印刷_Cell)

            PrintKeikakusyoTateHeader(PageNo, mstPrintCellOneSheet, mintPageTop, maxWidth)

            Dim mst印字内容 As List(Of m印刷処理.c複数行)

            For Each mst印字内容 In oneSheet
                i += 1
                PrintKeikakusyoTateBody(mstPrintCellOneSheet, mintPageTop, mst印字内容, i, PageNo, maxWidth)
            Next

            ' The page number printed is PrintDataListOfList.Count + 1, taken before this sheet is
            ' added. It therefore counts sheets already in the list from earlier calls, not
            ' PageNo.
            PrintKeikakusyoTateFooter(arg印刷事業所名称, mstPrintCellOneSheet, PrintDataListOfList.Count, maxWidth)

            PrintDataListOfList.Add(mstPrintCellOneSheet)

        Next
    End Sub

    ''' <summary>
    ''' Adds the fixed top of a sheet: the title, the reporter and date rows with underlines, a
    ''' three-column approval block, and the 項目/内容 column boxes. Positions are fixed print units
    ''' measured from the top of the sheet.
    ''' </summary>
    Private Sub PrintKeikakusyoTateHeader(ByVal PageNo As Integer, _
                                          ByRef pdList As List(Of c印刷_Cell), _
                                          ByRef RefTop As Integer, _
                                          ByVal printWidth As Integer)

        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        Dim leftMargin As Integer = 10
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－

        Dim mxCell As c印刷_Cell
        Dim odd As c印刷_Cell

        Dim yCell As c印刷_Cell

        ''''''詳細１行の高さ''''''''''''
        Dim mintCell1Height As Integer = 30
        ' ''''''''COPY用''''''''''''''''
        Dim wari(0) As String

        Dim rowLeft As Integer
        Dim rowWidth As Integer
        Dim rowTop As Integer
        Dim ColorYYY As Long = RGB(212, 212, 212)
        '一応定義しておく あとでgetで取得
        Dim a As Integer

        Dim InputLine As String
        Dim xCell As c印刷_Cell
        '●内容欄の幅の計算
        内容width = printWidth - 項目width


        '===========================================================================
        '    タイトル
        '===========================================================================
        mxCell = New c印刷_Cell
        pdList.Add(mxCell)
        With mxCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            ' The title text is the template name ひな型名, centred over the full printable width.
            .Text1 = ひな型名
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True

            .left = 0
            .top = 70
            .height = 0
            .width = printWidth
        End With


        '===========================================================================
        '    報告者名
        '===========================================================================
        mxCell = New c印刷_Cell
        pdList.Add(mxCell)
        With mxCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "報告者名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

            .left = 40
            .top = 150
            .width = 670

            ' The label's left, width and top are kept so that the date row and both underlines
            ' can be placed relative to it.
            rowLeft = .left
            rowWidth = .width
            rowTop = .top
        End With

        '下線
        odd = mxCell

        ' The reporter name is looked up in the staff cache by 職員コード, with surname and given name
        ' joined by a space.
        InputLine = mCashManager.Get職員情報(Me.職員コード).Sei & " " & mCashManager.Get職員情報(Me.職員コード).Mei
        mxCell = mxCell.CellCopy(mxCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With mxCell
            ' Names longer than 8 characters drop to font size 8 and are split over Text1 and
            ' Text2 at the first space, with the space kept in Text1. Example: a 4-character
            ' surname and a 5-character given name give length 10 and a space at position 5, so
            ' Text1 holds 5 characters and Text2 holds 5.
            If Len(InputLine) > 8 Then
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
            Else
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
            End If

            .Text1 = InputLine

            If Len(InputLine) > 8 Then
                If InStr(InputLine, " ") > 0 Then
                    a = InStr(InputLine, " ")
                Else
                    a = 8
                End If

                .Text1 = Mid(InputLine, 1, a)
                .Text2 = Mid(InputLine, a + 1)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Copied from the label, so the name starts 240 units to its right, at left 280.
            .left += 240
            .width = 0
        End With

        'ペースセル 漢
        mxCell = mxCell.CellCopy(mxCell, pdList, en.印刷セル_コピー方向.同位置, 1)

        With mxCell
            .Fontsize = 11
            .FontBold = False
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The blank cell sits a further 330 units to the right, at left 610.
            .left += 330
        End With

        ' Copying odd, the label cell, instead of the name cell gives an underline with the
        ' label's left edge and width 670, drawn 6 units below the row top.
        mxCell = mxCell.CellCopy(odd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With mxCell
            'これは空セルの上コピー
            .AttrLine = True
            .FrameBold = 4
            .top = rowTop + 6
            .height = 0
        End With


        '===========================================================================
        '   作成年月日
        '===========================================================================
        mxCell = New c印刷_Cell
        pdList.Add(mxCell)
        With mxCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "作成年月日"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

            .left = rowLeft
            .width = 1200
            ' The date row sits 100 units below the reporter row, at top 250, and rowTop moves
            ' with it so its underline can follow.
            .top = rowTop + 100
            rowTop = .top
        End With

        '下線 odd
        odd = mxCell

        mxCell = mxCell.CellCopy(mxCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With mxCell
            .Fontsize = 11
            ' A null date prints empty year, month and day slots. Otherwise the Japanese-era date
            ' is printed with the weekday in brackets.
            If mAdo.isNullDate(Me.年月日) = True Then
                .Text1 = "　　　年　　月　　日"
            Else
                .Text1 = fc.d日付関係.和暦YMD(Me.年月日, False) & "(" & fc.d日付関係.曜日_String(Me.年月日) & ")"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left += 200
            .width = 0
        End With

        mxCell = mxCell.CellCopy(odd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With mxCell
            'これは空セルの上コピー
            .AttrLine = True
            .FrameBold = 4
            ' Width is reset to 670 because the date label was 1200 wide; this matches the
            ' reporter underline.
            .width = 670
            .top = rowTop + 6
            .height = 0
        End With

        '===========================================================================
        '    認証欄
        '===========================================================================
        mxCell = New c印刷_Cell
        pdList.Add(mxCell)
        With mxCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .NoFrame = False
            ' The approval heading row sits at left 740, top 100. Names 1 and 3 are cut to their
            ' first 10 characters.
            .Text1 = Mid(Me.認証欄名1, 1, 10)
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター

            .width = 350
            .left = 740
            .top = 100
            .height = 60
        End With


        ' A 100-high box is copied below the first heading and then copied twice to the right,
        ' giving one box under each of the three headings.
        yCell = mxCell.CellCopy(mxCell, pdList, en.印刷セル_コピー方向.下, 1)
        With yCell
            .height = 100
        End With

        yCell = yCell.CellCopy(yCell, pdList, en.印刷セル_コピー方向.右, 1)

        yCell = yCell.CellCopy(yCell, pdList, en.印刷セル_コピー方向.右, 1)

        xCell = mxCell.CellCopy(mxCell, pdList, en.印刷セル_コピー方向.右, 1)
        With xCell
            .Text1 = Me.認証欄名2
        End With

        xCell = xCell.CellCopy(xCell, pdList, en.印刷セル_コピー方向.右, 1)
        With xCell
            .Text1 = Mid(Me.認証欄名3, 1, 10)
        End With


        '===========================================================================
        '    項目書きこみ部
        '===========================================================================

        mxCell = New c印刷_Cell
        pdList.Add(mxCell)
        With mxCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False

            .Text1 = "項　目"

            .TextAlignH = en.印刷セル_テキスト印刷位置.センター

            .width = 項目width
            .left = 0
            ' Column headings sit at top 330 and are 50 high. The boxes below are a fixed 2340
            ' high, whatever rows the body adds.
            .top = 330
            .height = 50
        End With


        yCell = mxCell.CellCopy(mxCell, pdList, en.印刷セル_コピー方向.下, 1)
        With yCell
            .height = 2340
        End With

        mxCell = mxCell.CellCopy(mxCell, pdList, en.印刷セル_コピー方向.右, 1)
        With mxCell
            .Text1 = "内　容"
            ' Example: a printable width of 2000 leaves 内容width 1500 beside the 500-wide 項目
            ' column.
            .width = 内容width
        End With

        yCell = mxCell.CellCopy(mxCell, pdList, en.印刷セル_コピー方向.下, 1)
        With yCell
            .height = 2340
        End With

        ' RefTop becomes 380, the top of the first body row.
        RefTop = mxCell.top + mxCell.height
    End Sub

    ''' <summary>
    ''' Draws one detail row: a framed 項目 cell and a framed 内容 cell of equal height, each filled
    ''' with one 40-high borderless text cell per wrapped line. It then moves RefTop below the row.
    ''' </summary>
    Private Sub PrintKeikakusyoTateBody(ByRef pdList As List(Of c印刷_Cell), _
                                        ByRef RefTop As Integer, _
                                        ByVal StrList As List(Of m印刷処理.c複数行), _
                                        ByVal GyoKaisu As Integer, _
                                        ByVal PageNo As Integer, _
                                        ByVal printWidth As Integer)

        ' Index 0 is the 項目 column and index 1 the 内容 column, as built in PrintKeikakusyoTate.
        Dim StrL As m印刷処理.c複数行 = StrList.Item(0)
        Dim StrR As m印刷処理.c複数行 = StrList.Item(1)

        Dim top As Integer = RefTop

        Dim C行数 As Integer


        Dim mrigthCell As c印刷_Cell
        Dim mleftCell As c印刷_Cell

        Dim rigthAlignmentCell As c印刷_Cell
        Dim bodyAlignmentCell As c印刷_Cell
        ' Never assigned, so it keeps 0 and the 項目 frame starts at the left edge.
        Dim leftOfColumn As Integer

        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        '　基本項目
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
        mleftCell = New c印刷_Cell
        pdList.Add(mleftCell)

        With mleftCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .FontBold = False
            .Text1 = ""

            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop

            '項目散らし配置
            .left = leftOfColumn

            ' The frame is 45 high per line, while each text line below is 40 high, which leaves
            ' slack at the bottom. Example: 行数 8 gives a 360-high frame holding 320 units of text.
            .height = StrL.行数 * 45

            .width = 項目width

            ' Emphasised rows get bold text and a heavier frame.
            If StrL.強調表示 = True Then
                .FontBold = True
                .FrameBold = 5
            End If
        End With

        ' RefTop moves down by the frame height before the text cells are added, so the next row
        ' starts directly below this one.
        RefTop = mleftCell.top + mleftCell.height


        rigthAlignmentCell = mleftCell.CellCopy(mleftCell, pdList, en.印刷セル_コピー方向.同位置, 1)


        With rigthAlignmentCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .height = 40
            ' Lines are read from index 1 up to 行数, so index 0 of 本文 is never printed.
            .Text1 = StrL.本文(1)
        End With

        ' Each further line is a copy placed below the previous one. With 行数 1 the loop does not
        ' run.
        For C行数 = 2 To StrL.行数
            rigthAlignmentCell = rigthAlignmentCell.CellCopy(rigthAlignmentCell, pdList, en.印刷セル_コピー方向.下, 1)
            With rigthAlignmentCell
                .Text1 = StrL.本文(C行数)
            End With
        Next

        ' The 内容 frame is copied to the right of the 項目 frame and widened to 内容width.
        mrigthCell = mleftCell.CellCopy(mleftCell, pdList, en.印刷セル_コピー方向.右, 1)

        With mrigthCell
            '内容散らし配置
            .width = 内容width
        End With


        bodyAlignmentCell = mrigthCell.CellCopy(mrigthCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With bodyAlignmentCell
            ' 内容 text is printed at size 9, smaller than the size 11 used for 項目.
            .Fontsize = 9
            .NoFrame = True

            .height = 40
            '40のタワミ
            .Text1 = StrR.本文(1)
        End With

        For C行数 = 2 To StrR.行数

            '40のタワミ を ここで回収している
            bodyAlignmentCell = bodyAlignmentCell.CellCopy(bodyAlignmentCell, pdList, en.印刷セル_コピー方向.下, 1)
            With bodyAlignmentCell
                .Text1 = StrR.本文(C行数)
            End With
        Next

    End Sub

    ''' <summary>
    ''' Adds the office name and the page number at fixed positions below the column boxes, which
    ''' end at 2720.
    ''' </summary>
    Private Sub PrintKeikakusyoTateFooter(ByVal arg印刷事業所名称 As String, ByRef pdList As List(Of c印刷_Cell), ByVal PageCount As Integer, ByVal printWidth As Integer)

        Dim pmCell As c印刷_Cell

        '事業所名/シマ
        pmCell = New c印刷_Cell
        pdList.Add(pmCell)
        With pmCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = arg印刷事業所名称
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

            .left = 0
            .top = 2800
            .width = printWidth
        End With

        'ページ番号
        pmCell = New c印刷_Cell
        pdList.Add(pmCell)
        With pmCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            ' PageCount is the number of sheets already in the output list, so the first sheet
            ' prints 1.
            .Text1 = CStr(PageCount + 1)
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

            .left = 0
            .top = 2850
            .width = printWidth
        End With


    End Sub

End Class

Public Class cデータ_日常業務_日誌_詳細
    Inherits cデータ_基本
    Implements Iデータ_複数行入力クラス

    Public 職員コード As String
    Public 姓名 As String
    Public 登録Seq番号 As Integer
    Public 詳細番号 As Integer
    Public ひな型番号 As Integer
    Public 項目 As String
    Public 内容 As String

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' 日常業務_日誌_行データ 情報クラス
    ''' </summary>
    Public Sub New()
        Me.New(CType(Nothing, List(Of cItemData)), "T_日常業務_業務日誌_詳細")
    End Sub

    ''' <summary>
    ''' 日常業務_日誌_行データ 情報クラス
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("職員コード")
        Me.ModifyList("姓名")
        Me.ModifyList("登録Seq番号")
        Me.ModifyList("詳細番号")
        Me.ModifyList("ひな型番号")
    End Sub

    Public Property 表示用ソート番号() As Integer Implements Iデータ_複数行入力クラス.表示用ソート番号
        Get
            Return Me.詳細番号

        End Get
        Set(ByVal Value As Integer)
            Me.詳細番号 = Value
        End Set

    End Property

End Class
