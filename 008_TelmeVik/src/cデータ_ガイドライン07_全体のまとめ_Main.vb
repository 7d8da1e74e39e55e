''' <summary>
''' Holds the summary section of a guideline assessment, loads and saves its note rows, and turns
''' both into print cells. LoadData_Ado reads the base record, then fetches the matching rows from
''' Z_アセスメント_ガイドラインv4_全体のまとめ into Seqデータリスト and joins their notes into 特記事項. SaveSequences writes a
''' row list back under a user lock. Printガイドライン chooses between paged note printing and the single
''' three-panel page of PrintData_三面, and both layouts add cell lists to m印刷処理.PrintDataListOfList.
''' The second class, cデータ_ガイドライン07_全体のまとめ_Seq, is one note row of that table.
''' </summary>
Public Class cデータ_ガイドライン07_全体のまとめ_Main
    Inherits Abstractデータ_アセスメント_ガイドライン
    Implements Iデータ_計画書系_新規_複写_関連データ有
    ''' <summary>
    ''' 安全確保 and 権利擁護 are compared with exactly "なし" and "あり" when printing. Any other value,
    ''' including Nothing, leaves both boxes as □.
    ''' </summary>
    Public 安全確保 As String
    Public 権利擁護 As String
    Public 身体機能的状況 As String
    ''' <summary>
    ''' The three situation texts are printed only on the three-panel page. Each is wrapped at 18
    ''' characters and cut to 49 lines.
    ''' </summary>
    Public 精神心理的状況 As String
    Public 社会環境的状況 As String
    ''' <summary>
    ''' Printed only on the three-panel page, wrapped at 61 characters and cut to 11 lines.
    ''' </summary>
    Public 現段階 As String
    ''' <summary>
    ''' Only the exact value "あり" selects the three-panel page. Any other value prints the paged
    ''' 特記事項 instead.
    ''' </summary>
    Public 全体のまとめ印刷 As String
    ''' <summary>
    ''' Filled by LoadData_Ado. SaveSequences deletes rows by the 更新キー values held here, so these
    ''' are the keys from the last load.
    ''' </summary>
    Public Seqデータリスト() As cデータ_ガイドライン07_全体のまとめ_Seq
    ''' <summary>
    ''' Returns a new empty instance so new or copy handling can create this data type without
    ''' knowing it.
    ''' </summary>
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Dim d As New cデータ_ガイドライン07_全体のまとめ_Main
        Return d
    End Function
    ''' <summary>
    ''' Copies the user key, name and registration number from the parent. DirectCast throws
    ''' InvalidCastException unless the parent is a cデータ_ガイドライン00_基準. Setting d to Nothing only
    ''' drops the local reference.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        Dim d As cデータ_ガイドライン00_基準 = DirectCast(ParentData, cデータ_ガイドライン00_基準)

        Me.FK_利用者 = d.FK_利用者
        Me.氏名 = d.氏名
        Me.登録seq番号 = d.登録seq番号
        d = Nothing

    End Sub
    ''' <summary>
    ''' Returns the runtime type rather than a fixed type.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.[GetType]
    End Function

    ''' <summary>
    ''' Rebuilt by LoadData_Ado from the loaded rows. SaveSequences does not read it; it writes only
    ''' the list it is given.
    ''' </summary>
    Public Property 特記事項 As String
    ''' <summary>
    ''' Binds the record to table T_アセスメント_ガイドライン07_全体のまとめ with no item list.
    ''' </summary>
    Public Sub New()
        MyClass.New(Nothing, "T_アセスメント_ガイドライン07_全体のまとめ")
    End Sub
    Public Sub New(ByVal itemList As System.Collections.Generic.List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub
    Public Overrides Sub ClearData()
        MyBase.ClearData()
    End Sub
    ''' <summary>
    ''' Returns False without touching the row list when the base load fails. Otherwise it also
    ''' loads the note rows and always returns True.
    ''' </summary>
    Public Overrides Function LoadData_Ado(adoobj As cAdo) As Boolean
        If MyBase.LoadData_Ado(adoobj) Then
            ' The filter takes the user key from the shared mFirstCare_共通情報.Selected利用者Key, not
            ' from Me.FK_利用者, with single quotes doubled. Rows are sorted by 全体のまとめ_Seq so the
            ' joined text keeps row order.
            Me.Seqデータリスト = cデータ_基本.MakeList(Of cデータ_ガイドライン07_全体のまとめ_Seq)("Z_アセスメント_ガイドラインv4_全体のまとめ", String.Format("[FK_利用者] = '{0}' And [登録seq番号] = '{1}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"), Me.登録seq番号), "[全体のまとめ_Seq]", "")
            ' Reset before joining so repeated loads do not append twice. Pieces are joined with
            ' no separator, so "AB" and "CD" become "ABCD"; any line breaks must already be inside
            ' the stored pieces.
            Me.特記事項 = ""
            If Me.Seqデータリスト IsNot Nothing Then
                For Each s In Me.Seqデータリスト
                    Me.特記事項 &= s.全体のまとめ_特記事項

                Next
            End If
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Replaces or adds note rows for a record. With IsNot複写 True (the default), the previously
    ''' loaded rows are deleted first. With False, existing rows stay and the new list is only
    ''' appended.
    ''' </summary>
    Public Sub SaveSequences(ByVal NewDataList As System.Collections.Generic.List(Of cデータ_ガイドライン07_全体のまとめ_Seq), Optional ByVal IsNot複写 As Boolean = True)
        ' The lock call supplies the connection used for every command below. It is released only
        ' at the end of the method.
        Dim Adoobj As cAdo = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

        If IsNot複写 AndAlso Me.Seqデータリスト IsNot Nothing Then
            For Each s In Me.Seqデータリスト
                ' Each old row is removed by its own 更新キー, with quotes doubled so a key cannot
                ' break the SQL literal.
                Dim cmd As String = String.Format("Delete From [{0}] Where [更新キー] = '{1}'", "Z_アセスメント_ガイドラインv4_全体のまとめ", Replace(CStr(s.更新キー), "'", "''"))
                Adoobj.ExecCmd(cmd, False)

            Next
        End If

        For Each s In NewDataList
            ' A recordset is reopened for each row only to append to it. The Is Null filter on
            ' 更新キー keeps existing keyed rows out of it.
            Adoobj.GetRs_Update("Z_アセスメント_ガイドラインv4_全体のまとめ", String.Format("[{0}] Is Null", "更新キー"))
            Adoobj.Append()
            Adoobj.SetString("FK_利用者", s.FK_利用者)
            Adoobj.SetString("氏名", s.氏名)
            Adoobj.SetInt("登録seq番号", s.登録seq番号)
            Adoobj.SetInt("全体のまとめ_Seq", s.全体のまとめ_Seq)
            Adoobj.SetString("全体のまとめ_特記事項", s.全体のまとめ_特記事項)
            Adoobj.Update()
        Next
        ' Releases the user lock taken at the start, passing an empty string and
        ' DateTime.MinValue.
        mLock.UnLockDB(Adoobj, "", System.DateTime.MinValue)
    End Sub
    ''' <summary>
    ''' Replaces the caller's list with a page-1 header list. 特記事項 is then split into lines that
    ''' PrinDataBody stacks 40 units apart, with a new page and header at set line counts.
    ''' </summary>
    Public Overrides Sub Printガイドライン(ByRef pdList As System.Collections.Generic.List(Of TelmeVik.c印刷_Cell), printWidth As Short, grayColor As System.Drawing.Color, arg基準データ As cデータ_ガイドライン00_基準, argデータ_認定調査 As cデータ_利用者情報_認定調査票)
        ' This first list is never added to PrintDataListOfList here. It is what the caller gets
        ' back when the text yields no printable lines.
        pdList = New List(Of TelmeVik.c印刷_Cell)
        Me.Printガイドライン07_全体のまとめ(pdList, printWidth, grayColor, 1, arg基準データ, argデータ_認定調査)
        ' Wraps the note at 61 characters per line, breaking on CR LF.
        Dim ss() As String = TelmeVik.m印刷処理.MakeSentence(Me.特記事項, 61, Chr(13) & Chr(10), False)

        Dim Currentrowtop As Integer = 80
        Dim CurrentPage = 1
        ' The three-panel page replaces the caller's list and registers itself, so the note lines
        ' are not printed in this mode.
        If Me.全体のまとめ印刷 = "あり" Then
            Me.PrintData_三面(pdList, printWidth, grayColor, arg基準データ)
            Exit Sub
        End If

        ' Index 0 of the split result is never printed. When ss has one element or none, the loop
        ' body never runs and no page is registered.
        For i = 1 To ss.Length - 1

            If i = 1 OrElse i Mod 59 = 0 Then
                pdList = New List(Of TelmeVik.c印刷_Cell)
                TelmeVik.m印刷処理.PrintDataListOfList.Add(pdList)
                Me.Printガイドライン07_全体のまとめ(pdList, printWidth, grayColor, CurrentPage, arg基準データ, argデータ_認定調査)
                Currentrowtop = 80

                CurrentPage += 1
            End If

            Me.PrinDataBody(pdList, ss(i), Currentrowtop)
        Next

    End Sub

    ''' <summary>
    ''' Draws the page frame, the two check items and the page label. pdList is ByVal, but List is a
    ''' reference type, so the cells still land in the caller's list.
    ''' </summary>
    Private Sub Printガイドライン07_全体のまとめ(ByVal pdList As System.Collections.Generic.List(Of TelmeVik.c印刷_Cell), printWidth As Short, grayColor As System.Drawing.Color, ItsPageNo As Integer, arg基準データ As cデータ_ガイドライン00_基準, argデータ_認定調査 As cデータ_利用者情報_認定調査票)

        Dim Ss() As String = New String(0) {}
        Dim wc As TelmeVik.c印刷_Cell
        '------------ ヘッダー-------------------------
        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
            ' A black box 150 wide, overlaid by the white "7" cell that starts at left 100.
            .NoFrame = False : .BackColor = System.Drawing.Color.Black
            .left = 0 : .top = 0 : .height = 50 : .width = 150
        End With

        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .Text1 = "7"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True : .FontColor = Color.White
            .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 100 : .top = 0 : .height = 50 : .width = 150
        End With

        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .Text1 = "全体のまとめ"
            .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = TelmeVik.en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            ' With height 0 and bottom alignment, the title sits on the line y = 48, just under
            ' the top of the box.
            .left = 150 : .top = 48 : .height = 0 : .width = printWidth
        End With
        '総括の枠
        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc

            .NoFrame = False
            ' Frame from y 80 to 2600. It encloses up to 59 body lines (ending at 2440) and the
            ' check rows at 2480 and 2530.
            .left = 0 : .top = 80 : .height = 2520 : .width = 1800
        End With

        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "1. 安全確保への対応の必要性"
            .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 10 : .top = 2480 : .height = 50 : .width = 100 * 7
        End With

        ' Only text and width are set on the copies below. Their other settings come from the
        ' copied label cell.
        wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.右, 1)
        With wc
            .Text1 = "なし"
            ' ■ marks the option that matches the stored value, and □ marks the other.
            If Me.安全確保 = "なし" Then .Text1 = "■" & wc.Text1 Else .Text1 = "□" & wc.Text1
            .width = 150
        End With

        wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.右, 1)
        With wc
            .Text1 = "あり"
            If Me.安全確保 = "あり" Then .Text1 = "■" & wc.Text1 Else .Text1 = "□" & wc.Text1

        End With


        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "2. 権利擁護に関する対応の必要性"
            .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 10 : .top = 2530 : .height = 50 : .width = 100 * 7
        End With

        wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.右, 1)
        With wc
            .Text1 = "なし"
            If Me.権利擁護 = "なし" Then .Text1 = "■" & wc.Text1 Else .Text1 = "□" & wc.Text1
            .width = 150
        End With

        wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.右, 1)
        With wc
            .Text1 = "あり"
            If Me.権利擁護 = "あり" Then .Text1 = "■" & wc.Text1 Else .Text1 = "□" & wc.Text1
        End With

        wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.右, 1)
        With wc

            ' Moves the last copy 450 units further right, so the page label stands apart from the
            ' boxes, for example "全体のまとめ：2P".
            .left = .left + (3 * 150) : .Text1 = "全体のまとめ：" & ItsPageNo & "P"
        End With
    End Sub
    ''' <summary>
    ''' Builds one full page: three columns for the situation texts, a box for 現段階 and the two check
    ''' items. It appends the page to PrintDataListOfList itself.
    ''' </summary>
    Function PrintData_三面(ByRef pdList As System.Collections.Generic.List(Of TelmeVik.c印刷_Cell), printWidth As Short, grayColor As System.Drawing.Color, KijunData As cデータ_ガイドライン00_基準) As Boolean
        ' The ByRef list is replaced, so the caller's list ends up pointing at this page.
        pdList = New List(Of TelmeVik.c印刷_Cell)
        Dim SS() As String = New String(0) {}
        Dim wc As TelmeVik.c印刷_Cell
        Dim wPage, iResult As Integer
        '------------ ヘッダー-------------------------
        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = False : .BackColor = System.Drawing.Color.Black
            .left = 0 : .top = 0 : .height = 50 : .width = 150
        End With

        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .Text1 = "7"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True : .FontColor = Color.White
            .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 100 : .top = 0 : .height = 50 : .width = 150
        End With

        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .Text1 = "全体のまとめ・人の３面"
            .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = TelmeVik.en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 150 : .top = 48 : .height = 0 : .width = printWidth
        End With

        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .FontBold = True
            .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.センター

            .NoFrame = True
            ' An empty centered cell at the top right. It has no text set here.
            .left = 1200 : .top = 20 : .height = 50 : .width = 600

        End With

        '1 身向
        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.センター
            .Text1 = "身体機能的状況"
            .NoFrame = False
            ' Three gray headers 600 wide at x 0, 600 and 1200 fill the 1800-unit width.
            .left = 0 : .top = 80 : .height = 50 : .width = 600 : .BackColor = grayColor

        End With
        wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.右, 1)
        With wc
            .Text1 = "精神心理的状況"


        End With

        wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.右, 1)
        With wc
            .Text1 = "社会環境的状況"

        End With

        '2 身向
        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .NoFrame = False
            ' Column frame from y 130 to 2100. Its left and top are kept in wPage and iResult for
            ' the text and rule cells below.
            .left = 0 : .top = 80 + 50 : .height = 1970 : .width = 600
            wPage = .left : iResult = .top
        End With

        SS = New String(0) {}

        SS = TelmeVik.m印刷処理.MakeSentence(Me.身体機能的状況, 18, Chr(13) & Chr(10), False)

        ReDim Preserve SS(49)


        ' First text line at the frame's own position, narrowed to 40 high and indented 20.
        wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.同位置, 1)
        With wc

            .Fontsize = 8 : .FontName = "ＭＳ ゴシック" : .FontBold = False
            .NoFrame = True : .Text1 = SS(1) : .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ : .height = 40
            .left = wPage + 20
        End With
        For i = 2 To 49


            wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.下, 1)
            wc.Text1 = SS(i)
        Next
        'dot>
        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .AttrLineDot = True
            .FrameBold = 1
            .height = 0 : .BackColor = grayColor
            ' Dotted rules are 540 wide, starting one row below the frame top at y 170.
            .left = wPage + 20 : .width = 540 + 0 : .top = (iResult) + 1 * 40
        End With

        For i = 0 To 47

            wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.下, 1)

            ' The top is set explicitly rather than relying on the copy offset. Rules fall at 170,
            ' 210 … up to 130 + 40 + 40×47 = 2050.
            wc.top = (iResult) + 1 * 40 + (40 * i)
        Next

        '3 身向
        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .NoFrame = False
            ' Second column at x 600. Same layout as the first, with iResult reset to its top.
            .left = 600 : .top = 80 + 50 : .height = 1970 : .width = 600
            wPage = .left : iResult = .top
        End With


        SS = New String(0) {}

        SS = TelmeVik.m印刷処理.MakeSentence(Me.精神心理的状況, 18, Chr(13) & Chr(10), False)

        ReDim Preserve SS(49)

        wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.同位置, 1)
        With wc

            .Fontsize = 8 : .FontName = "ＭＳ ゴシック" : .FontBold = False
            .NoFrame = True : .Text1 = SS(1) : .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ : .height = 40
            ' The top is set explicitly to the frame top for this column.
            .top = iResult : .left = wPage + 20
        End With
        For i = 2 To 49


            wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.下, 1)
            wc.Text1 = SS(i)
        Next

        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .AttrLineDot = True
            .FrameBold = 1
            .height = 0 : .BackColor = grayColor
            .left = wPage + 20 : .width = 540 + 0 : .top = (iResult) + 1 * 40
        End With

        For i = 0 To 47

            wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.下, 1)

            wc.top = (iResult) + 1 * 40 + (40 * i)
        Next

        '4 身向
        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .NoFrame = False
            ' Third column at x 1200, finishing the 1800 width.
            .left = 1200 : .top = 80 + 50 : .height = 1970 : .width = 600
            wPage = .left : iResult = .top
        End With
        SS = New String(0) {}

        SS = TelmeVik.m印刷処理.MakeSentence(Me.社会環境的状況, 18, Chr(13) & Chr(10), False)

        ReDim Preserve SS(49)

        wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.同位置, 1)
        With wc

            .Fontsize = 8 : .FontName = "ＭＳ ゴシック" : .FontBold = False
            .NoFrame = True : .Text1 = SS(1) : .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ : .height = 40
            .top = iResult
            .left = wPage + 20
        End With
        For i = 2 To 49


            wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.下, 1)
            wc.Text1 = SS(i)
        Next



        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .AttrLineDot = True
            .FrameBold = 1
            .height = 0 : .BackColor = grayColor
            .left = wPage + 20 : .width = 540 + 0 : .top = iResult + 1 * 40
        End With

        For i = 0 To 47

            wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.下, 1)

            wc.top = iResult + 1 * 40 + (40 * i)
        Next

        '総括ヘッダーの枠
        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .FontBold = False
            .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " <現段階で確認できていないこと・その他>"
            .NoFrame = False
            ' Gray header row for 現段階 at y 2100, directly under the three columns.
            .left = 0 : .top = 2100 : .height = 50 : .width = (1800) : .BackColor = grayColor
        End With
        '総括の枠
        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc

            .NoFrame = False
            ' Box from y 2150 to 2550.
            .left = 0 : .top = 2150 : .height = 400 : .width = 1800
            wPage = .left : iResult = .top
        End With

        SS = New String(0) {}

        SS = TelmeVik.m印刷処理.MakeSentence(Me.現段階, 61, Chr(13) & Chr(10), False)

        ReDim Preserve SS(12 - 1)

        wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.同位置, 1)
        With wc

            .Fontsize = 8 : .FontName = "ＭＳ ゴシック" : .FontBold = False
            .NoFrame = True : .Text1 = SS(1) : .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ : .height = 40
            .left = wPage + 20

        End With


        For i = 2 To 11


            wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.下, 1)
            wc.Text1 = SS(i)

        Next
        'dot>
        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .AttrLine = True
            .FrameBold = 1
            .height = 0 : .BackColor = grayColor
            ' Solid rules here, 1770 wide, spanning almost the whole box.
            .left = wPage + 20 : .width = 540 + 1230 + 0 : .top = iResult + 1 * 40

        End With

        ' Ten rules at y 2190, 2230 … up to 2550.
        For i = 0 To 9

            wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.下, 1)
            wc.top = iResult + 1 * 40 + (40 * i)
        Next
        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .NoFrame = False
            ' Framed row from y 2550 to 2600 holding both check items.
            .left = 0 : .top = 2550 : .height = 50 : .width = (1800)
        End With

        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "1. 安全確保への対応の必要性"
            .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .left = 10 : .top = 2550 : .height = 50 : .width = (100 * 5)
        End With

        wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.右, 1)
        With wc
            .Text1 = "なし"
            If Me.安全確保 = "なし" Then .Text1 = "■" & wc.Text1 Else .Text1 = "□" & wc.Text1
            .width = 150
        End With

        wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.右, 1)
        With wc
            .Text1 = "あり"
            If Me.安全確保 = "あり" Then .Text1 = "■" & wc.Text1 Else .Text1 = "□" & wc.Text1
        End With

        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "2. 権利擁護に関する対応の必要性"
            .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            ' The second item shares the row at x 910 instead of sitting on its own line as on the
            ' paged layout.
            .left = 910 : .top = 2550 : .height = 50 : .width = 540
        End With

        wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.右, 1)
        With wc
            .Text1 = "なし"
            If Me.権利擁護 = "なし" Then .Text1 = "■" & wc.Text1 Else .Text1 = "□" & wc.Text1
            .width = 150
        End With

        wc = wc.CellCopy(wc, pdList, TelmeVik.en.印刷セル_コピー方向.右, 1)
        With wc
            .Text1 = "あり"
            If Me.権利擁護 = "あり" Then .Text1 = "■" & wc.Text1 Else .Text1 = "□" & wc.Text1
        End With

        ' The whole three-panel layout is registered as a single page.
        TelmeVik.m印刷処理.PrintDataListOfList.Add(pdList)
    End Function

    ''' <summary>
    ''' Adds one text line at RefTop, indented 20 and 40 high. It then moves RefTop to the line's
    ''' bottom, for example 80 to 120, so successive calls stack lines.
    ''' </summary>
    Public Sub PrinDataBody(ByRef pdList As System.Collections.Generic.List(Of TelmeVik.c印刷_Cell), ByVal s As String, ByRef RefTop As Integer)

        Dim wc As TelmeVik.c印刷_Cell
        wc = New TelmeVik.c印刷_Cell
        pdList.Add(wc)
        With wc
            .Fontsize = 8 : .FontName = "ＭＳ ゴシック" : .FontBold = False
            .NoFrame = True : .Text1 = s : .TextAlignH = TelmeVik.en.印刷セル_テキスト印刷位置.左寄せ : .height = 40
            .top = RefTop : .left = 1 * 20
            RefTop = .top + .height
        End With
    End Sub
End Class
''' <summary>
''' One stored note piece of the summary, ordered by 全体のまとめ_Seq within a user and registration
''' number.
''' </summary>
Public Class cデータ_ガイドライン07_全体のまとめ_Seq
    Inherits cデータ_基本
    Implements Iデータ_計画書系_新規_複写_関連データ有
    Public FK_利用者 As String
    Public 氏名 As String
    Public 登録seq番号 As Integer
    Public 全体のまとめ_Seq As Integer
    Public 全体のまとめ_特記事項 As String
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Dim d As New cデータ_ガイドライン07_全体のまとめ_Seq
        Return d
    End Function

    ''' <summary>
    ''' Copies the user key, name and registration number from a parent that must be a
    ''' cデータ_ガイドライン00_基準. Otherwise DirectCast throws InvalidCastException.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        Dim d As cデータ_ガイドライン00_基準 = DirectCast(ParentData, cデータ_ガイドライン00_基準)

        Me.FK_利用者 = d.FK_利用者
        Me.氏名 = d.氏名
        Me.登録seq番号 = d.登録seq番号
        d = Nothing

    End Sub

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.[GetType]
    End Function
    Public Sub New()
        ' Binds the row to the same table that LoadData_Ado reads and SaveSequences writes.
        MyClass.New(Nothing, "Z_アセスメント_ガイドラインv4_全体のまとめ")
    End Sub
    Public Sub New(ByVal itemList As System.Collections.Generic.List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
    End Sub
End Class
