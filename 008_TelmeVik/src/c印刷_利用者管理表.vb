' Builds the page cells for a client management sheet. Active clients are taken from the cache,
' given print fields from their insurance record, sorted, split into one group per care manager,
' and printed 27 rows per page. Each page is a fresh cell list, filled in turn by the header,
' detail and footer routines and then appended to m印刷処理.PrintDataListOfList. These routines pass
' the running vertical position between them through a ByRef integer. Sort order, print date,
' target date and the manager filter come from shared fields, and the detail routine reads the 印刷用
' fields that makeRiyosyaList writes onto each client.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic


Public Class c印刷_利用者管理表
	Inherits cデータ_基本
	
	Public Overrides Function GetDataClassType() As System.Type
		GetDataClassType = Me.GetType
	End Function
	
''' <summary>
''' Orders clients for printing. Nothing sorts before any client, and two Nothing values compare
''' equal. The key depends on the shared Isソート順_氏名 flag, so the flag must hold the wanted mode
''' before the sort runs.
''' </summary>
Private Class cソート_利用者データ
Implements IComparer(Of cCashRiyosya)

        Public Function Compare(ByVal x As cCashRiyosya, ByVal y As cCashRiyosya) As Integer Implements IComparer(Of cCashRiyosya).Compare
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            Else
                If c印刷_利用者管理表.Isソート順_氏名 Then
                    ' Name mode compares the kana surname and given name, joined by a space and
                    ' passed through f_Adjustソート用_姓名. Clients whose adjusted names are equal fall
                    ' through to Return 0.
                    Dim xName As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(x.KanaSei & " " & x.KanaMei)
                    Dim yName As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(y.KanaSei & " " & y.KanaMei)
                    If StrComp(xName, yName) < 0 Then Return -1
                    If StrComp(xName, yName) > 0 Then Return 1
                Else
                    ' Number mode compares the key built in makeRiyosyaList. Both parts are
                    ' zero-padded, so plain string comparison orders them like numbers. For
                    ' example, insurer "1234" with insured "56" becomes "001234" + "0000000056",
                    ' and Right keeps only the rightmost digits of a longer value.
                    Dim xKey As String = x.印刷ソート用_保険者_被保番号
                    Dim yKey As String = y.印刷ソート用_保険者_被保番号
                    If xKey = yKey Then Return 0
                    If xKey < yKey Then Return -1
                    If xKey > yKey Then Return 1
                End If
                Return 0
            End If
        End Function

    End Class
    '-------------------------
    Public Shared Isソート順_氏名 As Boolean = True
    '-------------------------
    Public Shared 印刷日付 As Date
    Public Shared Is開始日付指定 As Boolean = False
    Public Shared Is終了日付指定 As Boolean = False
	''' <summary>
	''' Target date. It selects which insurance record each client uses, appears in the header as a
	''' year-month, and is compared with each certification end date for the months-remaining mark.
	''' </summary>
	Public Shared 指定年月日 As Date
	'---------------------------------------
	Public Shared ケアマネージャ_Key As String = ""
    ''' <summary>
    ''' Manager name shown in the header. It is overwritten from the first client of each page.
    ''' </summary>
    Public Shared ケアマネージャ_氏名 As String = ""
    '--------------------------------------------------------------------------------------------------
    Public Sub Exec利用者管理表印刷()
        '----------------------------
        ケアマネージャ_氏名 = ""
        '----------------------------
        Dim MyRiyosyaList As List(Of cCashRiyosya) = Me.makeRiyosyaList()
        ' Sorting before grouping keeps each manager's clients in the chosen order, because the
        ' grouping loop appends in list order. Groups come out in the order in which each manager
        ' first appears.
        MyRiyosyaList.Sort(New cソート_利用者データ)
        '-------------------------------------
        'ケアマネージャ単位のリストに分ける
        Dim MyRiyosyaListList As New List(Of List(Of cCashRiyosya))
        Dim b_is追加済 As Boolean = False
        For Each RiyosyaInf As cCashRiyosya In MyRiyosyaList
            b_is追加済 = False
            For Each MyList As List(Of cCashRiyosya) In MyRiyosyaListList
                For Each MyRiyosyaInf As cCashRiyosya In MyList
                    ' Only the first member of each group is compared, because Exit For follows
                    ' unconditionally. That is enough, since every member of a group shares the
                    ' same TantosyaId.
                    If MyRiyosyaInf.TantosyaId = RiyosyaInf.TantosyaId Then
                        b_is追加済 = True
                        'リスト追加
                        MyList.Add(RiyosyaInf)
                    End If
                    Exit For
                Next
                If b_is追加済 = True Then Exit For
            Next
            ' No existing group matched, so this client starts a new group.
            If b_is追加済 = False Then
                'リスト追加
                Dim L As New List(Of cCashRiyosya)
                L.Add(RiyosyaInf)
                MyRiyosyaListList.Add(L)
            End If
        Next
        '-------------------------------------
        Dim MyPagePdList As List(Of c印刷_Cell) = Nothing
        Dim i_io連番 As Integer = 0		'利用者の連番(保険者単位ではなく、ケアマネージャ単位)
        Dim i_TotalPageNo As Integer = 0

        For Each MyList As List(Of cCashRiyosya) In MyRiyosyaListList
            '------------
            Dim i_TopOfDetail As Integer = 0	'明細時、先頭行
            ' Numbering restarts for each manager. It then carries across that manager's pages,
            ' because the detail routine takes it ByRef.
            i_io連番 = 0
            Dim RowsOfDetailPrint As Integer = 27

            Dim riyosyaIdx As Integer
            ' Each pass prints one page starting at riyosyaIdx. With 30 clients the loop runs for
            ' 0 and 27, and the second page fills rows for indexes 27 to 29 and leaves the rest
            ' blank.
            For riyosyaIdx = 0 To MyList.Count - 1 Step RowsOfDetailPrint
                ' The page's first client supplies the manager key and name for the header. All
                ' clients on the page share that manager.
                Dim RiyosyaInf As cCashRiyosya = MyList.Item(riyosyaIdx)

                ケアマネージャ_Key = RiyosyaInf.TantosyaId
                ケアマネージャ_氏名 = RiyosyaInf.TantosyaSimei
                '----------------------------------------

                MyPagePdList = New List(Of c印刷_Cell)
                '-----------
                'ヘッダ印刷
                Me.print利用者管理表_ヘッダ(MyPagePdList, i_TopOfDetail)
                '-----------------------------------------------------------
                '-----------
                i_TotalPageNo += 1
                ' The order of calls matters. The header sets i_TopOfDetail to the bottom of its
                ' band, the detail grid starts from there and moves it below its legend, and the
                ' footer draws from that point. i_TotalPageNo is never reset, so page numbers run
                ' on across managers.
                Me.print利用者管理表_明細(riyosyaIdx, MyList, i_io連番, MyPagePdList, i_TopOfDetail)
                '-----------
                Me.print利用者管理表_フッタ(MyPagePdList, MyList.Count, i_TotalPageNo, i_TopOfDetail)
                '----------
                m印刷処理.PrintDataListOfList.Add(MyPagePdList)
            Next

        Next


    End Sub
	'------------------------------------------------------------------------------------------------------------------

    Private Function makeRiyosyaList() As List(Of cCashRiyosya)
		
        ' Collects clients from the cache. It skips Nothing entries, entries with an empty PK_Key
        ' and entries whose IsYuko is False. When ケアマネージャ_Key is non-empty, it also skips clients
        ' of other managers.
        Dim MyList As New List(Of cCashRiyosya)
		'-----------------------------------------------------
        For Each RiyosyaInf As cCashRiyosya In mCashManager.mRiyosya
            If RiyosyaInf Is Nothing Then Continue For
            If RiyosyaInf.PK_Key = "" Then Continue For

            Dim RS_Inf As cCashRiyosya = RiyosyaInf

            If RiyosyaInf.IsYuko = False Then Continue For
            If ケアマネージャ_Key <> "" Then
                If ケアマネージャ_Key <> RiyosyaInf.TantosyaId Then Continue For		'ケアマネージャ指定
            End If

            '------------------
            Dim MyHokensyoInf As cCashHokensyo = Nothing
            Dim is対象データあり As Boolean = False

            ' Looks up the insurance record valid on the target date. If that record has an empty
            ' insured number, the lookup is repeated with fc.d日付関係.初期日付 as the date.
            MyHokensyoInf = RiyosyaInf.GetHokensyoInf(指定年月日, False, "")
            If MyHokensyoInf.HihoNo = "" Then MyHokensyoInf = RiyosyaInf.GetHokensyoInf(fc.d日付関係.初期日付, False, "")

            is対象データあり = True

            If is対象データあり = False Then Continue For
            '-----------------------
            RiyosyaInf.印刷ソート用_保険者_被保番号 = Right("000000" & MyHokensyoInf.HokensyaNo, 6) & _
                                                                Right("0000000000" & MyHokensyoInf.HihoNo, 10)
            '-------------------------
            RiyosyaInf.印刷用_有効期間_開始 = MyHokensyoInf.開始日
            ' Validity period, care level and application category are copied from the same record
            ' onto the client object from the cache. The detail routine then prints them without
            ' repeating the lookup.
            RiyosyaInf.印刷用_有効期間_終了 = MyHokensyoInf.syuryoBi
            '----------------------
            RiyosyaInf.印刷用_要介護度 = MyHokensyoInf.Yokaigodo
            RiyosyaInf.印刷用_申請区分 = MyHokensyoInf.SinseiKubun
            '---------------------------------
            MyList.Add(RiyosyaInf)
            '----------------------------------------------------------------------------------
            RS_Inf = Nothing
            Call fc._DoEvents()
        Next
		
        ' If no client passes the filters, the list is empty, no group is formed and no page is
        ' added.
        Return MyList
    End Function
    ''' <summary>
    ''' Adds the title band: office name, title, target year-month, and the manager label and name.
    ''' Below these it adds a thin grey bar, whose bottom edge is returned through endOfTop.
    ''' </summary>
    Private Sub print利用者管理表_ヘッダ(ByVal pdList As List(Of c印刷_Cell), ByRef endOfTop As Integer)
        Dim bk申請中の色 As System.Drawing.Color = Drawing.Color.FromArgb(212, 212, 212)
        '-----------------
        Dim ss() As String
        ReDim ss(0)
        '---------------------
        Dim Col_End As Integer = 2690
        Dim Row_Height As Integer = 50
        '---------------------
        Dim y当月 As Integer = 0
        Dim x As Integer = 10

        Dim PD As c印刷_Cell
        '-----------


        '１行目
        '--------------------------------------------------------------------------------------
        PD = New c印刷_Cell()
        pdList.Add(PD)
        '--------------------------------------------------
        With PD
            .Copies = 1

            ' The code reads ss from index 1. ReDim Preserve fixes the upper bound at 2, so ss(1)
            ' and ss(2) can always be read and any further lines are dropped.
            ss = m印刷処理.MakeSentence(mCashManager.mJisyaJoho.事業所名称, 24, vbCrLf, False)
            ReDim Preserve ss(2)

            .Text1 = ss(1)
            .Text2 = ss(2)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = x + 30
            .top = 55
            y当月 = .top
        End With

        '//////////////////////////////////
        PD = PD.CellCopy(PD, pdList, en.印刷セル_コピー方向.右, 1)
        '//////////////////////////////////
        With PD
            ' The title ignores x. It spans from 0 to Col_End and is centred across the whole
            ' page.
            .left = 0
            .width = Col_End
            '-----------
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "居宅介護支援 利用者管理表"
        End With
        '//////////////////////////////////
        PD = PD.CellCopy(PD, pdList, en.印刷セル_コピー方向.右, 1)
        '//////////////////////////////////
        With PD
            .left = x + 1740
            .width = 0
            '-----------
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            ' Shows the year-month of the target date, the same date that later drives the
            ' months-remaining column.
            .Text1 = "（" & fc.d日付関係.__和暦YM_MyDate内部用(指定年月日) & "分）"
        End With

        '//////////////////////////////////
        PD = PD.CellCopy(PD, pdList, en.印刷セル_コピー方向.右, 1)
        '//////////////////////////////////
        With PD
            .left = x + 2250
            .width = 0
            '-----------
            .FontName = "ＭＳ ゴシック"
			.Fontsize = 10
			.FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .Text1 = "担当者名"
        End With

        '//////////////////////////////////
        PD = PD.CellCopy(PD, pdList, en.印刷セル_コピー方向.右, 1)
        '//////////////////////////////////
        With PD
            .left = x + 2430
            .width = 0
            '-----------
            .FontName = "ＭＳ ゴシック"
			.Fontsize = 9
			.FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            ' Uses the name that Exec利用者管理表印刷 set from the page's first client.
            .Text1 = ケアマネージャ_氏名


        End With

        '-----------------------------------
        '次の行へ・・一旦位置を保存
        PD = PD.CellCopy(PD, pdList, en.印刷セル_コピー方向.下, 1)
        '-----------------------------------
        With PD
            ' Moves the copy 10 units further down and stretches it from x to Col_End as a 20-high
            ' grey bar. endOfTop becomes its bottom edge, and the detail grid starts 20 units
            ' below that.
            .top += 10
            .width = Col_End - x
            .left = x
            .height = 20
            endOfTop = .top + .height
            .BackColor = bk申請中の色
            .NoFrame = True
        End With

    End Sub

    ''' <summary>
    ''' Draws one page of the grid. It adds a 55-high row of column titles, then exactly 27 client
    ''' rows from stIdx, then a client total and a legend for the grey shading. io連番 advances only
    ''' for rows that hold a client, and TopOfDetail is moved below the legend for the footer.
    ''' </summary>
    Private Sub print利用者管理表_明細(ByVal stIdx As Integer,
                                    ByVal riyosyaList As List(Of cCashRiyosya),
                                    ByRef io連番 As Integer,
                                    ByVal pdList As List(Of c印刷_Cell),
									ByRef TopOfDetail As Integer)


        Dim i_Idx As Integer
        Dim Idx As Integer

        Dim pd氏名 As c印刷_Cell
        Dim pd氏名wk As c印刷_Cell
        Dim pd左端 As c印刷_Cell

        Dim Col_End As Integer = 2690      '1050 * 12.5 / 4.88
        Dim bk申請中の色 As System.Drawing.Color = Drawing.Color.FromArgb(212, 212, 212)

        Dim x As Integer = 10

        Dim w氏名 As Integer = 280
        Dim w性別 As Integer = 65
        Dim w歳 As Integer = 75
        Dim w電話 As Integer = 230

        Dim w要請 As Integer = 160
        Dim W認定有効 As Integer = 330
        Dim W作成日 As Integer = 105
        Dim w備考 As Integer = 330

        '--------------------------------------------------
        '罫線部分
        '--------------------------------------------------
        pd氏名 = New c印刷_Cell()
        pdList.Add(pd氏名)
        '--------------------------------------------------

        With pd氏名
            .top = TopOfDetail + 20
            .width = w氏名
            .left = x
            .height = 55
            .FrameBold = 5
            '-----------
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9

            .Text1 = "氏名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
        End With

        '//////////////////////////////////
        pd氏名wk = pd氏名
        pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
        '//////////////////////////////////
        With pd氏名
            ' Only the width and caption change. Settings not assigned here come from the cell
            ' copied.
            .width = w性別
            '-----------
            .Text1 = "性別"
        End With
        '//////////////////////////////////
        pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
        '//////////////////////////////////
        With pd氏名
            .width = w歳
            '-----------
            .Text1 = "年齢"
        End With
        '//////////////////////////////////
        pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
        '//////////////////////////////////
        With pd氏名
            .width = w電話
            '-----------
            .Text1 = "電話番号"
        End With
        '//////////////////////////////////
        pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
        '//////////////////////////////////
        With pd氏名
            .width = w要請
            '-----------
            .Text1 = "要介護度"
        End With
        '//////////////////////////////////
        pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
        '//////////////////////////////////
        With pd氏名
            ' The font drops to 8 for this caption and is set back to 9 in the next column,
            ' because each copy keeps the previous cell's font.
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .width = W認定有効
            .Text1 = "認定有効期限・直近月数"
        End With
        '//////////////////////////////////
        pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
        '//////////////////////////////////
        With pd氏名
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .width = W作成日
            '-----------
            .Text1 = "作成日"
        End With
        '//////////////////////////////////
        pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
        '//////////////////////////////////
        With pd氏名
            ' 訪問日, 依頼日, 記録日 and the blank 日 column keep the W作成日 width of the 作成日 cell they are
            ' copied from.
            .Text1 = "訪問日"
        End With
        '//////////////////////////////////
        pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
        '//////////////////////////////////
        With pd氏名
            .Text1 = "依頼日"
        End With
        '//////////////////////////////////
        pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
        '//////////////////////////////////
        With pd氏名
            .Text1 = "記録日"
        End With
        '//////////////////////////////////
        pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
        '//////////////////////////////////
        With pd氏名
            .Text1 = "　　日"
        End With
        '//////////////////////////////////
        pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
        '//////////////////////////////////
        With pd氏名
            .width = w備考
            '-----------
            .Text1 = "備　　考"
        End With


        '//////////////////////////////////
        pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
        '//////////////////////////////////
        With pd氏名
            ' The address column takes whatever width remains up to Col_End.
            .width = Col_End - .left
            .Text1 = "住　　所"
        End With
        '--------------------------------------------------------------------------------------------------------
        For i_Idx = 1 To 27
            Idx = stIdx + i_Idx - 1
            '-----------------------------------
            '次の行へ・・一旦位置を保存
            pd氏名 = pd氏名.CellCopy(pd氏名wk, pdList, en.印刷セル_コピー方向.下, 1)
            '-----------------------------------
            With pd氏名
                .FrameBold = 5
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' Only rows with a client get a number. For example, if io連番 stands at 27 after
                ' the previous page, the first row here shows 28.
                If Idx <= riyosyaList.Count - 1 Then
                    io連番 += 1
                    .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(io連番, 2, False) & " " & riyosyaList.Item(Idx).simei
                End If
            End With
            '//////////////////////////////////
            pd左端 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.同位置, 1)
            ' This row's name cell becomes the source for the next row's downward copy.
            pd氏名wk = pd氏名
            '//////////////////////////////////
            pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
            '//////////////////////////////////
            With pd氏名
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .width = w性別
                If Idx <= riyosyaList.Count - 1 Then
                    .Text1 = riyosyaList.Item(Idx).seibetu
                End If
            End With
            '//////////////////////////////////
            pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
            '//////////////////////////////////
            With pd氏名
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .width = w歳
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                If Idx <= riyosyaList.Count - 1 Then
                    .Text1 = fc.d日付関係.年齢(riyosyaList(Idx).birth, Date.MinValue)
                End If
            End With
            '//////////////////////////////////
            pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
            '//////////////////////////////////
            With pd氏名
                .width = w電話
                If Idx <= riyosyaList.Count - 1 Then
                    .Text1 = riyosyaList.Item(Idx).TEL
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With
            '//////////////////////////////////
            pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
            '//////////////////////////////////
            With pd氏名
                ' Reset to white first, because the cell is copied from the previous column. Only
                ' a client whose application category contains "申請中" gets the grey that the legend
                ' explains.
                .BackColor = Drawing.Color.White
                .width = w要請
                If Idx <= riyosyaList.Count - 1 Then
                    Dim b_isしん利用者 As Boolean = (0 < InStr(riyosyaList.Item(Idx).印刷用_申請区分, "申請中"))
                    If b_isしん利用者 Then
                        .BackColor = bk申請中の色
                    End If
                    .Text1 = riyosyaList.Item(Idx).印刷用_要介護度
                End If
            End With
            '///////////////////////////////////////////////////////////////////////////
            pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
            '//////////////////////////////////
            With pd氏名
                .width = W認定有効
                If Idx <= riyosyaList.Count - 1 Then
                    .Text1 = _
                        fc.d日付関係.__和暦YMD_印刷用_年号の後に空白無し(riyosyaList(Idx).印刷用_有効期間_終了, _
                                                                "", "平成  年  月  日")
                End If
            End With
            ' pdMonth keeps the certification cell, so the columns after the overlay continue from
            ' it and not from the overlay.
            Dim pdMonth As c印刷_Cell

            '//////////////////////////////////
            pdMonth = pd氏名
            ' Overlay cell at the same position as the certification cell, shifted so it begins 50
            ' units before that cell's right edge. It is unframed and white and carries the
            ' months-remaining mark.
            pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.同位置, 1)
            '//////////////////////////////////
            With pd氏名
                .BackColor = Drawing.Color.White
                .NoFrame = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = True
                .left += (.width - 50)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                ' If mAdo.isNullDate is False and the end date is not before the target date,
                ' DateDiff "m" counts the calendar-month boundaries between the two dates. Counts
                ' 0 to 2 are printed and larger counts leave the cell empty. A target date after
                ' the end date prints "×". For example, an end date in the month after the target
                ' month gives 1.
                Dim iMonth As Integer = 0
                If Idx <= riyosyaList.Count - 1 Then
                    If Not mAdo.isNullDate(riyosyaList(Idx).印刷用_有効期間_終了) And 指定年月日 <= riyosyaList(Idx).印刷用_有効期間_終了 Then
                        iMonth = CInt(DateDiff("m", 指定年月日, riyosyaList(Idx).印刷用_有効期間_終了))
                        If iMonth <= 2 Then
                            .Text1 = iMonth
                        End If
                    End If

                    If 指定年月日 > riyosyaList(Idx).印刷用_有効期間_終了 Then
                        .Text1 = "×"
                    End If
                End If

            End With
            '//////////////////////////////////
            pd氏名 = pd氏名.CellCopy(pdMonth, pdList, en.印刷セル_コピー方向.右, 1)
            '//////////////////////////////////
            With pd氏名
                ' White again, because the source cell may carry the grey of a pending row. This
                ' cell and the next four print only "/".
                .BackColor = Drawing.Color.White
                .width = W作成日
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = "/"
            End With

            '//////////////////////////////////
            pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
            '//////////////////////////////////
            With pd氏名
                .Text1 = "/"
            End With
            '//////////////////////////////////
            pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
            '//////////////////////////////////
            With pd氏名
                .Text1 = "/"
            End With
            '//////////////////////////////////
            pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
            '//////////////////////////////////
            With pd氏名
                .Text1 = "/"
            End With
            '//////////////////////////////////
            pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
            '//////////////////////////////////
            With pd氏名
                .Text1 = "/"
            End With
            '//////////////////////////////////
            pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
            '//////////////////////////////////
            With pd氏名
                ' The remarks column gets its width and alignment but no text.
                .width = w備考
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            End With

            '//////////////////////////////////
            pd氏名 = pd氏名.CellCopy(pd氏名, pdList, en.印刷セル_コピー方向.右, 1)
            '//////////////////////////////////
            With pd氏名
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .width = Col_End - .left
                '-----------
                If Idx <= riyosyaList.Count - 1 Then
                    Dim X住所 As String

                    X住所 = riyosyaList.Item(Idx).JusyoSiku & riyosyaList.Item(Idx).JusyoSonota1 & riyosyaList.Item(Idx).JusyoSonota2

                    ' Addresses of 21 characters or more are split by MakeSentence with width 26
                    ' and printed on two lines at size 7. Shorter ones are split with width 20,
                    ' and only the first part is printed, at size 9.
                    If X住所.Length >= 21 Then
                        Dim s() As String

                        s = m印刷処理.MakeSentence(X住所, 26, vbCrLf, False)

						' The result is resized to upper bound 2 before s(1) and s(2) are read.
						s = fc.s文字関係.RedimPreserve(s, 2)

						.Fontsize = 7
						.Text1 = s(1)
						.Text2 = s(2)
					Else
                        Dim s() As String

                        s = m印刷処理.MakeSentence(X住所, 20, vbCrLf, False)

						s = fc.s文字関係.RedimPreserve(s, 2)


						.Text1 = s(1)
						.Text2 = ""


                    End If

                End If
                '-----------------------------------
                pd左端.width = .left + .width - pd左端.left
                '-----------------------------------
            End With
            pdList.Add(pd左端)
			pd左端.FrameBold = 5

		Next

		' The loop leaves i_Idx at 28, so stIdx becomes the first index after this page. The
		' change stays local because stIdx is ByVal.
		stIdx = stIdx + i_Idx - 1

		'-------------
		'合計
		pd氏名 = pd氏名.CellCopy(pd氏名wk, pdList, en.印刷セル_コピー方向.下, 1)
		With pd氏名
			.top += 20
			.height = 20
			.NoFrame = True
			' The total "N名" appears only on a manager's last page, when the next start index is
			' past the list. For example, with 30 clients stIdx is 54 after the second page, and
			' 54 is greater than 29.
			If stIdx > riyosyaList.Count - 1 Then
				.Text1 = Format(riyosyaList.Count, "##") & "名"
			End If
		End With

		'------------------------------------------------------------------------------------------------
		pd氏名 = pd氏名.CellCopy(pdList, en.印刷セル_コピー方向.右)
		' A 50-wide framed grey swatch at the fixed left position 680, raised 5 units. Together
		' with the caption in the next cell, it forms the legend for pending clients.
		With pd氏名
			.BackColor = bk申請中の色
			.width = 50
                .height = 30
                .left = 680
                .top -= 5
                .NoFrame = False
		End With
		'--------------------
		pd氏名 = pd氏名.CellCopy(pdList, en.印刷セル_コピー方向.右)
		With pd氏名
			.NoFrame = True
			.BackColor = Drawing.Color.White
			.FontSet(8, "ＭＳ ゴシック", False)
			.Text1 = " ：申請中の利用者"
		End With
		'--------------------------
		TopOfDetail = pd氏名.top + pd氏名.height + 5

	End Sub

    Private Sub print利用者管理表_フッタ(ByVal pdList As List(Of c印刷_Cell),
                                        ByVal riyosyaCnt As Integer,
                                        ByVal pageNo As Integer,
                                        ByRef endOfTop As Integer)

        Dim bk申請中の色 As System.Drawing.Color = Drawing.Color.FromArgb(212, 212, 212)

        Dim PD申請中 As c印刷_Cell

        Dim Col_End As Integer = 2690
        Dim s() As String
        ReDim s(0)
        '---------------------
        Dim x As Integer = 10


        '-----------------------------------------------
        ' コピーライト
        '-----------------------------------------------

        PD申請中 = New c印刷_Cell()
        pdList.Add(PD申請中)
        '--------------------------------------------------
        With PD申請中
            .NoFrame = True
            .BackColor = bk申請中の色
            .height = 10
            ' A 10-high grey bar 5 units below the detail area, spanning x to Col_End like the
            ' header bar.
            .top = endOfTop + 5
            .left = x
            .width = Col_End - .left
        End With

        PD申請中 = New c印刷_Cell()
        pdList.Add(PD申請中)
        '--------------------------------------------------
        Dim y印刷 As Integer
        With PD申請中
            .NoFrame = True
            .Text1 = "印刷　　"
            ' 印刷日付 is the shared print date and is read here as set by the caller.
            .Text1 += fc.d日付関係.__和暦YMD_MyDate内部用(印刷日付, "")
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = x
            .top = endOfTop + 15
            ' y印刷 is the anchor for two elements: the page number sits 40 below it, and the
            ' date-column key starts at the same height.
            y印刷 = .top
            .width = 0
            .height = 30
        End With

        '1--------------------
        PD申請中 = PD申請中.CellCopy(PD申請中, pdList, en.印刷セル_コピー方向.下, 1)
        '//////////////////////////////////
        With PD申請中
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 6
            .Text1 = "Copyright Example Soft Co.,Ltd"
        End With

        '-----------------------------------------------
        'ページ番号
        '-----------------------------------------------
        PD申請中 = New c印刷_Cell()
        pdList.Add(PD申請中)
        '--------------------------------------------------
        With PD申請中
            .NoFrame = True
            .left = x
            .width = Col_End - .left
            .top = y印刷 + 40
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            ' pageNo counts pages across all managers, so numbering continues from one manager to
            ' the next.
            .Text1 = pageNo
        End With

        '-----------------------------------------------
        '「作成日」にまるをしている時
        '-----------------------------------------------
        PD申請中 = New c印刷_Cell()
        pdList.Add(PD申請中)
        '--------------------------------------------------
        With PD申請中
            .NoFrame = True
            .left = x + 2100
            .height = 25
            .top = y印刷
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .Text1 = "作成日　　プラン（サービス利用票／別表）の作成日"
        End With

        '1--------------------
        PD申請中 = PD申請中.CellCopy(PD申請中, pdList, en.印刷セル_コピー方向.下, 1)
        '//////////////////////////////////
        With PD申請中
            .Text1 = "訪問日　　利用者様宅への訪問日"
        End With
        '2--------------------
        PD申請中 = PD申請中.CellCopy(PD申請中, pdList, en.印刷セル_コピー方向.下, 1)
        '//////////////////////////////////
        With PD申請中
            .Text1 = "依頼日　　サービス提供事業者への依頼日"
        End With
        '3--------------------
        PD申請中 = PD申請中.CellCopy(PD申請中, pdList, en.印刷セル_コピー方向.下, 1)
        '//////////////////////////////////
        With PD申請中
            .Text1 = "記録日　　サービス計画書の記録日"
        End With


    End Sub
End Class
