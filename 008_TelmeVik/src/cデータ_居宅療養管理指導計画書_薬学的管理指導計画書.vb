''' <summary>
''' Holds one pharmaceutical management guidance plan record for a user and lays it out as printable
''' cells. A new record is tied to its parent plan through SetParamaterTo関連データAt新規作成時, and the
''' interface properties expose that key, the creation date and the target month. PrintKeikakusyo
''' builds four text blocks and lets m印刷処理.ChangePageList split them into pages. For each page it
''' calls PrintHeader, then PrintGyoMidashi where a block opens a section, then PrintKeikakusyoBody
''' for the rows. It then adds the pharmacy name and signature area, always ends with a prescription
''' page from Print処方内容Page, and stamps every page with a numbered footer once the total is known.
''' Layout state passes between the helpers through a shared cell list and a ByRef top position that
''' each helper moves down.
''' </summary>
Public Class cデータ_居宅療養管理指導計画書_薬学的管理指導計画書

    Inherits cデータ_基本

    Implements Iデータ_居宅療養管理指導計画書, Iデータ_計画書系_新規_複写_関連データ有

    'ITEMDEFMARK-Start

    Public FK_利用者 As String
    ''' <summary>
    ''' Key of the parent plan; copied from the parent when a new record is created and returned by
    ''' GetPK_Key.
    ''' </summary>
    Public PK_計画基準 As Integer
    ''' <summary>
    ''' The calendar reads the year from the first four characters and the month from characters
    ''' five and six; when empty, the calendar prints January 1901.
    ''' </summary>
    Public 対象年月 As String
    Public 作成年月日 As Date
    Public 利用者氏名 As String
    ''' <summary>
    ''' Slash-separated text: element i (from 1) is printed in calendar slot i of 42, so entries are
    ''' positional rather than day numbers, and element 0 is never printed.
    ''' </summary>
    Public 訪問日 As String
    ''' <summary>
    ''' When empty, four spaces are printed so the "月 回" line keeps room for a handwritten count.
    ''' </summary>
    Public 訪問回数 As String
    Public 訪問備考 As String
    Public 傷病名 As String
    Public 経過状況 As String
    Public 服薬状況 As String
    Public 服薬状況_管理者 As String
    Public 保管状況 As String
    Public 保管状況_管理者 As String
    ''' <summary>
    ''' Only "有" or "無" ticks a box on the prescription page; any other value leaves both boxes
    ''' empty.
    ''' </summary>
    Public 栄養薬有無 As String
    Public 処方内容 As String
    Public 問題点と対策 As String

    'ITEMDEFMARK-End

    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        ' Lets the shared new/copy logic create a fresh instance of this concrete type without
        ' knowing the type.
        Return New cデータ_居宅療養管理指導計画書_薬学的管理指導計画書
    End Function

    Public Sub SetParamaterTo関連データAt新規作成時(ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        ' CType throws InvalidCastException if the parent is not a cデータ_居宅療養管理指導計画書_基本, so callers
        ' must pass the parent plan record.
        Dim CopyParentData As cデータ_居宅療養管理指導計画書_基本 = CType(ParentData, cデータ_居宅療養管理指導計画書_基本)
        ' Copies the parent's key, user, name and month so a new record starts linked to the same
        ' plan, user and target month.
        Me.PK_計画基準 = CopyParentData.PK_計画基準
        Me.FK_利用者 = CopyParentData.FK_利用者
        Me.利用者氏名 = CopyParentData.利用者氏名
        Me.対象年月 = CopyParentData.対象年月
        CopyParentData = Nothing
    End Sub

    ''' <summary>
    ''' データの親キーとなる計画書基本のPKを返すプロパティ
    ''' </summary>
    Public ReadOnly Property GetPK_Key As Integer Implements Iデータ_居宅療養管理指導計画書.GetPK_Key
        Get
            Return Me.PK_計画基準
        End Get
    End Property

    ''' <summary>
    ''' 編集画面上で入力された「作成年月日」を返すプロパティ
    ''' </summary>
    Public ReadOnly Property Get作成年月日() As Date Implements Iデータ_居宅療養管理指導計画書.Get作成年月日
        Get
            Return Me.作成年月日
        End Get
    End Property

    ''' <summary>
    ''' このクラスのプロパティである「対象年月」をそのまま返すプロパティ
    ''' </summary>
    Public ReadOnly Property Get対象年月() As String Implements Iデータ_居宅療養管理指導計画書.Get対象年月
        Get
            Return Me.対象年月
        End Get
    End Property


    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Sub New()

        ' Binds the record to its table with no item list; the overload below does the shared
        ' setup.
        Me.New(Nothing, "T_サービス計画_療養管理_薬剤師_薬学的管理指導計画書")

    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)

        MyBase.New(itemList, tblName)

        ModifyList("FK_利用者") '利用者テーブルへの外部キー
        ModifyList("PK_計画基準") '計画基準テーブルへの外部キー
        ModifyList("対象年月")
        ModifyList("作成年月日")
        ModifyList("利用者氏名")

    End Sub

    ''' <summary>
    ''' 帳票に値を設定する。
    ''' </summary>
    Public Sub PrintKeikakusyo(ByVal kd As cデータ_居宅療養管理指導計画書_基本, printWidth As Integer, Is事業所控え As Boolean)
        Dim PageNo As Integer = 1
        Dim PCell As New List(Of c印刷_Cell)
        Dim 行リスト_List As New List(Of List(Of m印刷処理.c複数行))
        Dim 行リスト As New List(Of m印刷処理.c複数行)
        Dim 文字列 As New m印刷処理.c複数行
        Dim LineCount As Integer : Dim YPos As Integer = 0
        Dim EmptyLineCount(0) As Integer : Dim GyoKaisuSum As Integer = 0
        Dim EmptyLine As Integer = 0

        行リスト = New List(Of m印刷処理.c複数行)
        文字列 = New m印刷処理.c複数行
        文字列.見出し = m印刷処理.MakeSentence("傷病名", 10, vbCrLf, False)
        文字列.本文 = 行指定MakeSentence(Me.傷病名, 36, 5)
        文字列.本文(1) = vbCr & 文字列.本文(1)

        ' Both arrays are resized to the same upper bound 行数 so heading and body line up row for
        ' row, with the shorter one padded by empty entries.
        ReDim Preserve 文字列.見出し(文字列.行数)
        ReDim Preserve 文字列.本文(文字列.行数)
        行リスト.Add(文字列)
        行リスト_List.Add(行リスト)

        行リスト = New List(Of m印刷処理.c複数行)
        文字列 = New m印刷処理.c複数行
        文字列.見出し = m印刷処理.MakeSentence("症状・治療の経過状況", 10, vbCrLf, False)
        文字列.本文 = 行指定MakeSentence(Me.経過状況, 36, 5)

        ReDim Preserve 文字列.見出し(文字列.行数)
        ReDim Preserve 文字列.本文(文字列.行数)
        行リスト.Add(文字列)
        行リスト_List.Add(行リスト)

        行リスト = New List(Of m印刷処理.c複数行)
        文字列 = New m印刷処理.c複数行

        文字列.本文 = 行指定MakeSentence(cデータ_居宅療養管理指導計画書_指導記録簿.Set服薬状況Str( _
                                        Me.服薬状況, Me.服薬状況_管理者, Me.保管状況, Me.保管状況_管理者), 36, 0)
        文字列.本文(1) = vbCr & 文字列.本文(1)

        ReDim Preserve 文字列.見出し(文字列.行数)
        ReDim Preserve 文字列.本文(文字列.行数)
        行リスト.Add(文字列)
        行リスト_List.Add(行リスト)

        行リスト = New List(Of m印刷処理.c複数行)
        文字列 = New m印刷処理.c複数行

        文字列.本文 = 行指定MakeSentence(Me.問題点と対策, 36, 7)
        文字列.本文(1) = vbCr & 文字列.本文(1)

        ReDim Preserve 文字列.見出し(文字列.行数)
        ReDim Preserve 文字列.本文(文字列.行数)
        行リスト.Add(文字列)
        行リスト_List.Add(行リスト)

        Dim Count As Integer = 0

        Dim GyoCount As Integer = 0
        LineCount = 0
        ' Splits the four blocks into pages; each page is a list of row groups, and
        ' PrintKeikakusyoBody prints the first element of each group.
        Dim PageList As List(Of List(Of List(Of m印刷処理.c複数行))) = m印刷処理.ChangePageList(行リスト_List, 45, 80, True)
        Dim PList As New List(Of List(Of c印刷_Cell))

        Dim NaiyouPageCount As Integer = 1
        Dim Index As Integer = 0

        ' Every page after the first pushes the finished cell list into both the global print list
        ' and PList before starting a new one; PList later drives the footers.
        For Each LineList As List(Of List(Of m印刷処理.c複数行)) In PageList
            Index += 1
            If Index <> 1 Then
                LineCount = 150
                PageNo = PageNo + 1
                m印刷処理.PrintDataListOfList.Add(PCell)
                PList.Add(PCell)
                PCell = New List(Of c印刷_Cell)
            End If
            ' PrintHeader always resets LineCount to just below the header, and on page 1 moves it
            ' further down, below the visit calendar block.
            PrintHeader(kd, printWidth, PCell, LineCount, Index, Is事業所控え)
            GyoCount = 0
            For Each LineList2 As List(Of m印刷処理.c複数行) In LineList
                GyoCount = GyoCount + 1
                ' Section headings are numbered by NaiyouPageCount across all pages. With the
                ' markers set above, the 傷病名, 服薬状況 and 問題点と対策 blocks get headings 1, 2 and 3,
                ' while 経過状況 continues section 1.
                If InStr(LineList2(0).本文(1), vbCr) > 0 Then
                    PrintGyoMidashi(NaiyouPageCount, printWidth, PCell, LineCount)
                    NaiyouPageCount = NaiyouPageCount + 1
                End If
                PrintKeikakusyoBody(Index, PCell, LineCount, LineList2, GyoCount, printWidth)
            Next
        Next

        ' Starting a new page here puts the pharmacy name and signature area together on a fresh
        ' page with its own header; the page number passed is one more than the pages finished so
        ' far.
        If LineCount > 2300 Then '処方内容がページの一番下に来ているのでページを改める。
            m印刷処理.PrintDataListOfList.Add(PCell)
            PList.Add(PCell)
            PCell = New List(Of c印刷_Cell)
            PrintHeader(kd, printWidth, PCell, LineCount, PList.Count + 1, Is事業所控え)
        End If
        cデータ_居宅療養管理指導計画書_指導記録簿.Print作成薬局名(kd, printWidth, PCell, LineCount)

        Print署名欄(PCell, LineCount, printWidth)

        ' The signature page is always closed here, so the prescription page below always starts
        ' on its own page.
        m印刷処理.PrintDataListOfList.Add(PCell)
        PList.Add(PCell)
        PCell = New List(Of c印刷_Cell)
        PrintHeader(kd, printWidth, PCell, LineCount, PList.Count + 1, Is事業所控え)

        Print処方内容Page(printWidth, PCell, LineCount, Me.処方内容, Me.栄養薬有無)
        m印刷処理.PrintDataListOfList.Add(PCell)
        PList.Add(PCell)

        ' Footers are added only now because each one needs the final page count. The lists in
        ' PList are the same objects already queued in the global print list, so the added cells
        ' appear on those pages.
        For i As Integer = 0 To PList.Count - 1
            Me.PrintFooter(kd, printWidth, PList(i), i + 1, PList.Count)
        Next

    End Sub

    ''' <summary>
    ''' Adds the header cells to pdList and always sets RefTop. Only page 1 also gets the patient,
    ''' institution and visit-plan block.
    ''' </summary>
    Private Sub PrintHeader(ByVal kd As cデータ_居宅療養管理指導計画書_基本,
              printWidth As Integer,
              ByRef pdList As List(Of c印刷_Cell),
              ByRef RefTop As Integer,
              ByVal PageNo As Integer, Is事業所控 As Boolean)

        Dim Cell As c印刷_Cell
        Dim Cell2 As c印刷_Cell

        ' The copy label is printed only when the ini setting is non-empty, and the flag decides
        ' between 事業所控 and 利用者控.
        If PropIni.計画書_療養管理指導_控印刷 <> "" Then
            Cell = New c印刷_Cell
            pdList.Add(Cell)
            With Cell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 12
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                If (Is事業所控) Then
                    .Text1 = "事業所控"
                Else
                    .Text1 = "利用者控"
                End If

                .height = 60 : .width = 250
            End With
        End If

        Cell = New c印刷_Cell
        pdList.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14 : .FontBold = False : .NoFrame = True
            .Text1 = "薬学的管理指導計画書"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = printWidth : .left = 0 : .top = 50
            .height = 50
        End With
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)

        With Cell
            .Fontsize = 9
            ' A null creation date prints blank year, month and day spaces for handwriting.
            If mAdo.isNullDate(作成年月日) Then
                .Text1 = "作成年月日　　　年　　月　　日"
            Else
                .Text1 = "作成年月日　" & fc.d日付関係.和暦YMD(作成年月日)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .height = 40
        End With
        ' For pages after the first this is the final RefTop; on page 1 it is moved again, below
        ' the calendar block.
        RefTop = Cell.top + Cell.height + 50

        If PageNo = 1 Then
            Dim 氏名欄 As c印刷_Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下) : Dim Cell3 As c印刷_Cell
            With 氏名欄
                .top = .top + 20 : .NoFrame = False : .height = 150 : .width = 50
            End With

            Cell2 = 氏名欄.CellCopy(氏名欄, pdList, en.印刷セル_コピー方向.同位置)
            With Cell2
                .NoFrame = True : .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .height = 75
                .Text1 = "氏"
            End With
            Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.下)
            With Cell2
                .Text1 = "名"
            End With
            Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.下)

            With Cell2
                .height = 50 : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = False
                .Text1 = "生年月日"
                .width = 200
            End With
            Dim 利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(kd.FK_利用者)
            Dim birth As String = "　　　年　月　日 （　）歳"
            ' A null birth date keeps the blank placeholder; otherwise the Japanese-era date and
            ' the age are joined.
            If Not mAdo.isNullDate(利用者情報.birth) Then
                birth = fc.d日付関係.和暦YMD(利用者情報.birth) &
                         String.Format("（ {0} ）歳", fc.d日付関係.年齢(利用者情報.birth))
            End If
            Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.右) : With Cell2
                .Text1 = birth : .width = 450
            End With
            Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.右) : With Cell2
                .Text1 = "性別" : .width = 100
            End With
            Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.右) : With Cell2
                ' Inside With, Cell2.left is the new cell's left edge, so this cell runs from that
                ' edge to the page midpoint.
                .Text1 = 利用者情報.seibetu : .width = printWidth / 2 - Cell2.left
            End With

            Dim 氏名カナ欄 As c印刷_Cell = 氏名欄.CellCopy(氏名欄, pdList, en.印刷セル_コピー方向.右) : With 氏名カナ欄
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .height = 50
                .width = printWidth / 2 - 50
                ' Personal details on this page pass through ConvertSecretString under the
                ' PrintOption個人情報印刷抑止_計画書_アセスメント等 setting, as does the name in the footer.
                .Text1 = "(フリガナ)  " & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 利用者情報.KanaSei & " " & 利用者情報.KanaMei, 0)
            End With

            Cell2 = 氏名カナ欄.CellCopy(氏名カナ欄, pdList, en.印刷セル_コピー方向.下)
            With Cell2
                .Fontsize = 14
                .height = 100
                .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(kd.FK_利用者).simei, 0)
            End With

            Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.右)
            With Cell2
                .Fontsize = 9 : .top = .top - 50 : .NoFrame = False : .height = 150 : .width = 50
            End With
            Cell3 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.同位置)
            With Cell3
                .NoFrame = True : .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .height = 75
                .Text1 = "住"
            End With
            Cell3 = Cell3.CellCopy(Cell3, pdList, en.印刷セル_コピー方向.下)
            With Cell3
                .Text1 = "所"
            End With
            Cell = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.右)
            With Cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .height = 50
                .width = printWidth / 2 - 50
                .Text1 = "〒" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.利用者住所_郵便番号, 0)
            End With

            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
            With Cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .height = 100
            End With

            Dim SetAddress() As String
            SetAddress = m印刷処理.MakeSentence(kd.利用者住所_都道府県 & kd.利用者住所_市区町村 & kd.利用者住所_その他 & kd.利用者住所_その他2, 20, vbCrLf, False)
            ' Makes indices 1 to 3 exist: a short address prints blank lines, and text that wraps
            ' beyond three 20-wide lines is dropped.
            ReDim Preserve SetAddress(3)
            Cell2 = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置)
            With Cell2
                .NoFrame = True
                .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, SetAddress(1), 0)
                .Text2 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, SetAddress(2), 0)
                .Text3 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, SetAddress(3), 0)
            End With

            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
            With Cell
                .left = .left - 50 : .Text1 = "電話番号  " & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.利用者TEL, 0) : .width = .width + 50 : .height = 50
            End With
            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
            With Cell
                ' Full-width cells 5 high act as thin spacers between the header sections.
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .left = 0 : .height = 5 : .width = printWidth
            End With

            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
            With Cell
                .Text1 = "医療機関名" : .height = 50 : .width = 300
            End With
            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右)
            With Cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .Text1 = kd.病院名 : .width = printWidth / 2 - .width
            End With
            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右)
            With Cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .Text1 = "処方医名" : .width = 300
            End With
            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右)
            With Cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.主治医師名, 0) : .width = printWidth / 2 - .width
            End With

            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
            With Cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .left = 0 : .height = 5 : .width = printWidth
            End With

            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
            With Cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .Text1 = "訪問予定日" : .height = 50
            End With


            ' The calendar is drawn from the top of the 700×500 box created next, and RefTop is
            ' then set below that box.
            PrintKeikakusyoCalender(pdList, Cell.top + Cell.height, printWidth, Me.対象年月, Me.訪問日)
            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
            With Cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .Text1 = "" : .height = 500 : .width = 700
            End With
            RefTop = Cell.top + Cell.height


            Dim 訪問回数Str As String
            If Me.訪問回数 = "" Then
                訪問回数Str = Space(4)
            Else
                訪問回数Str = Me.訪問回数
            End If

            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右)

            With Cell
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = String.Format("月 {0} 回", 訪問回数Str)
                .height = 50
                ' Takes the width left over after the 700-wide calendar box; this cell and the
                ' 450-high cell below it together match the box's height of 500.
                .width = printWidth - .width
            End With

            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
            With Cell
                .height = 450
            End With

            Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置)
            With Cell
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "特記事項" : .height = 50
            End With

            Dim Stmp() As String = m印刷処理.MakeSentence(Me.訪問備考, 34, vbCrLf, False)
            ' Exactly eight note lines (indices 1 to 8) are printed: shorter notes leave blank
            ' lines and longer ones are cut off.
            ReDim Preserve Stmp(8)
            For 行 As Integer = 1 To Stmp.Length - 1
                Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
                With Cell
                    .NoFrame = True
                    .Text1 = Stmp(行)
                End With
            Next

        End If

    End Sub

    ''' <summary>
    ''' Prints one row group as a 420-wide heading cell on the left and a framed body cell filling
    ''' the rest of the width, then moves RefTop to the bottom of the row.
    ''' </summary>
    Private Sub PrintKeikakusyoBody(ByVal PageNo As Integer,
                                    ByRef pdList As List(Of c印刷_Cell),
                                    ByRef RefTop As Integer,
                                    ByVal StrList As List(Of m印刷処理.c複数行),
                                    ByVal GyoKaisu As Integer,
                                    ByVal printWidth As Integer)

        Dim midashiGyoDanCount As Integer = 35
        Dim Count As Integer = 0
        Dim StartTop As Integer = RefTop

        Dim Cell As c印刷_Cell
        Dim Cell2 As c印刷_Cell
        Dim Strs() As String = StrList(0).見出し

        ' Makes sure index 1 exists, so an empty heading prints one blank line instead of failing.
        If (Strs.Length <= 1) Then
            ReDim Preserve Strs(1)
        End If

        ' A carriage return in the first heading line drops the height of each line from 35 to 10.
        If InStr(Strs(1), vbCr) > 0 Then midashiGyoDanCount = 10

        Cell = New c印刷_Cell
        pdList.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9 : .FontBold = False : .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop : .left = 0
            .height = (Strs.Length - 1) * midashiGyoDanCount + 10
            .width = 420
        End With

        ' The body cell copied to the right takes this same height. Because both arrays were
        ' resized to the same bound, the heading line count equals the body line count.
        RefTop = Cell.top + Cell.height



        Cell2 = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置)
        With Cell2
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = Strs(1) : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10 : .left = .left + 1 : .height = midashiGyoDanCount
        End With
        For Count = 2 To Strs.Length - 1
            Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.下)
            Cell2.Text1 = Strs(Count)
        Next

        Strs = StrList(0).本文 '本文の印刷
        If (Strs.Length <= 1) Then
            ReDim Preserve Strs(1)
        End If
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右)
        With Cell
            .NoFrame = False : .width = printWidth - .left : .BackColor = Color.White
        End With

        Cell2 = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.同位置)
        With Cell2
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .Text1 = Strs(1) : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Body text starts 5 below the cell top, while heading text starts 10 below.
            .top = .top + 5
            .height = midashiGyoDanCount
        End With
        For Count = 2 To Strs.Length - 1
            Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.下, 1)
            Cell2.Text1 = Strs(Count)
        Next

    End Sub

    ''' <summary>
    ''' Places the footer 150 above the bottom of the printable area, showing the user's name
    ''' followed by "page / total".
    ''' </summary>
    Private Sub PrintFooter(ByVal kd As cデータ_居宅療養管理指導計画書_基本,
              printWidth As Integer,
              ByRef pdList As List(Of c印刷_Cell),
              ByVal PageNo As Integer, ByVal MaxNo As Integer)

        Dim Cell As New c印刷_Cell
        pdList.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9 : .FontBold = False : .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(kd.FK_利用者).simei, 0) & String.Format(" 様  {0} / {1}", PageNo, MaxNo)
            .top = m印刷処理.PrintableSize.Top + m印刷処理.PrintableSize.Height - 150 : .width = printWidth : .left = 0
            .height = 40
        End With
    End Sub

    ''' <summary>
    ''' Adds a 5-high spacer and a 50-high bold section title across the full width, then moves
    ''' RefTop below them.
    ''' </summary>
    Private Sub PrintGyoMidashi(ByVal MidashiInt As Integer,
              printWidth As Integer,
              ByRef pdList As List(Of c印刷_Cell),
              ByRef RefTop As Integer)

        Dim Cell As New c印刷_Cell

        pdList.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9 : .FontBold = False
            .top = RefTop : .width = printWidth : .left = 0
            .height = 5
        End With

        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
        With Cell
            .FontBold = True
            ' Numbers 1 to 3 set a title; any other number keeps the text of the spacer cell
            ' copied above.
            Select Case MidashiInt
                Case 1 : .Text1 = "処方医からの情報"
                Case 2 : .Text1 = "服薬状況・保管に関する情報"
                Case 3 : .Text1 = "薬剤から考えられる実施すべき指導内容、及び問題点と対策（副作用・相互作用・その他）"
                Case 4
            End Select
            .height = 50
        End With
        RefTop = Cell.top + Cell.height
    End Sub

    ''' <summary>
    ''' 対象年月の訪問予定日カレンダーを印刷する。
    ''' </summary>
    Public Shared Sub PrintKeikakusyoCalender(ByRef pdList As List(Of c印刷_Cell),
                                              ByRef RefTop As Integer,
                                              ByVal printWidth As Integer,
                                              ByVal 対象年月Str As String,
                                              ByVal 訪問日Str As String)

        ' Fallback so that CDate still receives a valid date.
        If 対象年月Str = "" Then 対象年月Str = "190101"
        Dim 日 As Integer
        ' Builds the first day of the target month; text shorter than six characters or with
        ' non-numeric year or month parts makes CDate throw.
        Dim 基準日 As Date = CDate(Left(対象年月Str, 4) & "/" & Mid(対象年月Str, 5, 2) & "/01 00:00:00")
        Dim 日付() As String
        Dim Index As Integer
        Dim 開始曜日 As Integer
        Dim 左端 As Integer
        Dim 月末日 As Integer
        Dim Cell As New c印刷_Cell
        pdList.Add(Cell)
        Dim Cell2 As c印刷_Cell
        Dim 日付Cell As c印刷_Cell
        Dim 訪問日List() As String
        Dim 行Top As Integer
        Dim 訪問Cell As c印刷_Cell

        With Cell
            .Text1 = "　　" & fc.d日付関係.和暦YM(基準日, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop + 30
            .left = 50
            .width = 735
            .height = 50
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
        End With

        Cell2 = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右, 1)
        Cell2 = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下, 1)
        Cell2.left = Cell2.left
        左端 = Cell2.left
        ' The weekday header runs from Sunday in red to Saturday in blue, in 80-wide cells
        ' starting at 左端.
        Cell2.width = 80
        Cell2.Text1 = "日"
        Cell2.height = 80
        Cell2.FontColor = Color.Red
        Cell2.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        Cell = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.下, 1)
        Cell.top = Cell.top - 80
        Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.右, 1)
        Cell2.FontColor = Color.Black
        Cell2.Text1 = "月"
        日付Cell = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.下, 1)
        Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.右, 1)
        Cell2.Text1 = "火"
        Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.右, 1)
        Cell2.Text1 = "水"
        Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.右, 1)
        Cell2.Text1 = "木"
        Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.右, 1)
        Cell2.Text1 = "金"
        Cell2 = Cell2.CellCopy(Cell2, pdList, en.印刷セル_コピー方向.右, 1)
        Cell2.Text1 = "土"
        Cell2.FontColor = Color.Blue

        ' Slots 1 to 42 form six weeks of seven days; element 0 is unused.
        ReDim 日付(42)
        開始曜日 = fc.d日付関係.曜日_Index(fc.d日付関係.月初(基準日), True)
        月末日 = fc.d日付関係.日付D_Int(fc.d日付関係.月末(基準日))
        For i As Integer = 1 To 開始曜日 - 1
            日付(i) = ""
        Next
        日 = 1
        ' Day 1 goes in slot 開始曜日. For example, a 30-day month whose first day maps to slot 3
        ' fills slots 3 to 32 with "1" to "30", and slots 1 and 2 stay blank.
        For i As Integer = 開始曜日 To 開始曜日 + 月末日 - 1
            日付(i) = CStr(日)
            日 = 日 + 1
        Next
        For i As Integer = 開始曜日 + 1 + 月末日 To 42
            日付(i) = ""
        Next

        訪問日List = fc.s文字関係.RedimPreserve(Split(訪問日Str, "/"), 42)
        行Top = 日付Cell.top
        Index = 1
        For 週 As Integer = 1 To 6
            For 曜日 As Integer = 1 To 7
                ' Starting one cell width left of 左端 lets the step below place the first cell of
                ' each week exactly at 左端.
                If 曜日 = 1 Then 日付Cell.left = 左端 - 日付Cell.width
                With 日付Cell
                    .Text1 = 日付(Index)
                    .left = .left + .width
                    .top = 行Top
                    .height = 50
                    .Fontsize = 10
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                End With
                日付Cell = 日付Cell.CellCopy(日付Cell, pdList, en.印刷セル_コピー方向.同位置, 1)
                訪問Cell = 日付Cell.CellCopy(日付Cell, pdList, en.印刷セル_コピー方向.同位置, 1)
                With 訪問Cell
                    .Text1 = 訪問日List(Index)
                    .left = .left - 2
                    .Fontsize = 16
                End With
                Index = Index + 1
            Next
            行Top = 行Top + 日付Cell.height
        Next
    End Sub


    ''' <summary>
    ''' Draws the prescription page: a title, a framed box reaching to 250 above the printable
    ''' height, the wrapped prescription text inside it, and the supplement checkbox row below.
    ''' </summary>
    Public Shared Sub Print処方内容Page(ByVal printWidth As Integer,
                                        ByRef pdList As List(Of c印刷_Cell),
                                        ByRef RefTop As Integer,
                                        ByVal 処方内容Str As String,
                                        ByVal 栄養薬Str As String)

        Dim 栄養薬 As String

        Dim CellSTR As New c印刷_Cell
        pdList.Add(CellSTR)

        With CellSTR
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True

            .top = RefTop
            .width = printWidth
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター

            .Text1 = "定時処方内容（処方ラベル貼付欄）"
            .left = 0
            .height = 50

        End With

        Dim 処方内容 As String()
        処方内容 = m印刷処理.MakeSentence(処方内容Str, 36, vbCrLf, False)
        ' Grows the array by one so index 1 exists even when MakeSentence returns only index 0;
        ' the extra last element prints as a blank line.
        ReDim Preserve 処方内容(処方内容.Length)

        CellSTR = CellSTR.CellCopy(CellSTR, pdList, en.印刷セル_コピー方向.下)
        With CellSTR
            .left = 0
            ' The box height leaves 250 below it within the printable height, which holds the
            ' checkbox row and the footer.
            .height = m印刷処理.PrintableSize.Height - .top - 250
        End With
        Dim CellSTR1 As c印刷_Cell
        CellSTR1 = CellSTR.CellCopy(CellSTR, pdList, en.印刷セル_コピー方向.同位置)
        With CellSTR1
            .height = 45 : .Text1 = 処方内容(1) : .FontBold = False : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .NoFrame = True
        End With
        For i As Integer = 2 To 処方内容.Length - 1
            CellSTR1 = CellSTR1.CellCopy(CellSTR1, pdList, en.印刷セル_コピー方向.下)
            With CellSTR1
                .Text1 = 処方内容(i)
            End With
        Next i

        栄養薬 = "□有　□無"

        If 栄養薬Str = "有" Then
            栄養薬 = "■有　□無"
        ElseIf 栄養薬Str = "無" Then
            栄養薬 = "□有　■無"
        End If

        ' Copied downward from the big box, so the checkbox row sits directly under it.
        CellSTR = CellSTR.CellCopy(CellSTR, pdList, en.印刷セル_コピー方向.下)
        With CellSTR
            .FontBold = False : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "栄養薬（OTC・サプリメント・健康食品等）"
            .width = 800 : .height = 50
        End With
        CellSTR = CellSTR.CellCopy(CellSTR, pdList, en.印刷セル_コピー方向.右)
        With CellSTR
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = 栄養薬
            .width = printWidth - .width
        End With
    End Sub


    ''' <summary>
    ''' Adds the consent text from the initial settings, a blank date line, and a signature row of
    ''' label, empty box and seal cell; RefTop is not changed here.
    ''' </summary>
    Private Sub Print署名欄(ByRef pdList As List(Of c印刷_Cell),
                            ByRef RefTop As Integer, ByVal printWidth As Integer)

        Dim Cell As New c印刷_Cell
        Dim Cell1 As c印刷_Cell
        pdList.Add(Cell)
        With Cell
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9
            .Text1 = Space(2) & mCashManager.m初期値情報.薬学的管理指導計画書_利用者同意欄文章
            ' Bottom alignment keeps the consent text just above the date line that follows.
            .NoFrame = True : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .width = 890
            .top = RefTop : .height = 100 : .left = 0

        End With
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
        With Cell
            .Text1 = "　　　　  年　　 月　　 日" : .NoFrame = True : .height = 60 : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.センター
        End With
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.下)
        With Cell
            .NoFrame = False : .height = 100 : .width = 330 : .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .Text1 = "利用者同意署名欄"
        End With
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右)
        With Cell
            .Text1 = "" : .NoFrame = False : .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 350
        End With
        Cell = Cell.CellCopy(Cell, pdList, en.印刷セル_コピー方向.右)
        With Cell
            .Text1 = "印" : .NoFrame = False : .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 100
        End With


    End Sub

End Class
