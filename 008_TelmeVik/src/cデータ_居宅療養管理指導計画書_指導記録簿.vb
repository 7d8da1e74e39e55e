' Holds one record of a pharmacist's home-care medication management log and turns it into
' positioned print cells. The public fields carry the record, and the default constructor binds it
' to a fixed table name. SetParamaterTo関連データAt新規作成時 seeds a new record's keys from a parent plan
' record, and the read-only properties expose key, creation date and target month through the plan
' interface. Printing runs through PrintKeikakusyo, which builds one heading/body block per
' section and splits the blocks into pages. For each page it calls PrintHeader and then
' PrintKeikakusyoBody, sharing a ByRef vertical position, and at the end it appends the pharmacy
' block from Print作成薬局名 and stamps each page with PrintFooter.
Imports fc


''' <summary>
''' cデータ_居宅療養管理指導計画書_指導記録簿 の概要の説明です
''' </summary>
Public Class cデータ_居宅療養管理指導計画書_指導記録簿
    Inherits cデータ_基本
    Implements Iデータ_居宅療養管理指導計画書, Iデータ_計画書系_新規_複写_関連データ有

    'key項目
    Public FK_利用者 As String
    ''' <summary>
    ''' Plan key shared with the parent plan record; it is copied in at creation and returned by
    ''' GetPK_Key.
    ''' </summary>
    Public PK_計画基準 As Integer
    ''' <summary>
    ''' Target month, kept as a string and copied from the parent plan on creation.
    ''' </summary>
    Public 対象年月 As String

    ''' <summary>
    ''' Printed in the header when set; a null date, as tested by isNullDate, prints a blank date
    ''' template instead.
    ''' </summary>
    Public 作成年月日 As Date
    Public 利用者氏名 As String

    ''' <summary>
    ''' Each 有無 field is compared only against "有" and "無" by s有無; any other value, including empty,
    ''' prints with both boxes unchecked.
    ''' </summary>
    Public アレルギー有無 As String
    Public 体質アレルギー歴 As String
    Public 副作用有無 As String
    Public 副作用 As String
    Public 生活嗜好等 As String
    ''' <summary>
    ''' 服薬状況 and 保管状況 are matched against "良好" and "不安" in Set服薬状況Str, and each 管理者 field is
    ''' appended verbatim after its checkbox text.
    ''' </summary>
    Public 服薬状況 As String
    Public 服薬状況_管理者 As String
    Public 保管状況 As String
    Public 保管状況_管理者 As String
    Public 併用薬有無 As String
    Public 併用薬 As String
    Public 他科受診有無 As String
    Public 他科受診 As String
    Public 病歴 As String
    Public 指導上の注意 As String
    Public 調剤上の注意 As String
    Public その他 As String


    ''' <summary>
    ''' Gives the new/copy workflow a fresh, empty instance of this same record type through the
    ''' interface.
    ''' </summary>
    Public Function Createデータインスタンス() As cデータ_基本 Implements Iデータ_計画書系_新規_複写_関連データ有.Createデータインスタンス
        Return New cデータ_居宅療養管理指導計画書_指導記録簿
    End Function

    ''' <summary>
    ''' ParentData must be a cデータ_居宅療養管理指導計画書_基本, because the implicit conversion into P fails at
    ''' run time for any other type and a Nothing parent fails on the first member read. Only the
    ''' plan key, user key, user name and target month are taken over; every other field keeps its
    ''' default.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        Dim P As cデータ_居宅療養管理指導計画書_基本
        P = ParentData
        Me.PK_計画基準 = P.PK_計画基準
        Me.FK_利用者 = P.FK_利用者
        Me.利用者氏名 = P.利用者氏名
        Me.対象年月 = P.対象年月
        ' Clears only the local reference; the parent object itself is left untouched.
        P = Nothing
    End Sub
    ''' <summary>
    ''' 計画CheckObjectのため
    ''' </summary>
    Public ReadOnly Property GetPK_Key() As Integer Implements Iデータ_居宅療養管理指導計画書.GetPK_Key
        Get
            ' Returns the shared plan key, so records belonging to one parent plan report the same
            ' value.
            Return Me.PK_計画基準
        End Get
    End Property
    ''' <summary>
    ''' 計画CheckObjectのため
    ''' </summary>
    Public ReadOnly Property Get作成年月日() As System.DateTime Implements Iデータ_居宅療養管理指導計画書.Get作成年月日
        Get
            Return Me.作成年月日
        End Get
    End Property
    ''' <summary>
    ''' 計画CheckObjectのため
    ''' </summary>
    Public ReadOnly Property Get対象年月() As String Implements Iデータ_居宅療養管理指導計画書.Get対象年月
        Get
            Return Me.対象年月
        End Get
    End Property

    ''' <summary>
    ''' Reports the runtime type, so a derived class would report its own type rather than this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function


    ''' <summary>
    ''' Passes Nothing as the item list and fixes the table name, so every parameterless instance
    ''' targets that one table.
    ''' </summary>
    Public Sub New()
        MyClass.New(Nothing, "T_サービス計画_療養管理_薬剤師_管理指導記録簿")
    End Sub
    ''' <summary>
    ''' The five names passed to ModifyList are the four fields copied from the parent in
    ''' SetParamaterTo関連データAt新規作成時 plus 作成年月日.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("FK_利用者")
        Me.ModifyList("PK_計画基準")
        Me.ModifyList("対象年月")
        Me.ModifyList("作成年月日")
        Me.ModifyList("利用者氏名")
    End Sub

    Private Function s有無(ByVal Is有無 As String) As String
        Dim Str有無 As String = "　□　有　□　無"
        If Is有無 = "有" Then
            Str有無 = "　■　有　□　無"
        ElseIf Is有無 = "無" Then
            Str有無 = "　□　有　■　無"
        End If
        Return Str有無
    End Function
    Public Shared Function Set服薬状況Str(ByVal 服薬状況Str As String, ByVal 服薬状況管理者Str As String, 保管状況Str As String, 保管状況管理者Str As String) As String
        Dim Str As String

        If 服薬状況Str = "良好" Then
            Str = "■　良好　□　不安　　"
        ElseIf 服薬状況Str = "不安" Then
            Str = "□　良好　■　不安　　"
        Else
            Str = "□　良好　□　不安　　"
        End If

        Str = "服薬状況：" & Str & 服薬状況管理者Str & vbCrLf & _
        "保管状況："
        If 保管状況Str = "良好" Then
            Str &= "■　良好　□　不安　　"
        ElseIf 保管状況Str = "不安" Then
            Str &= "□　良好　■　不安　　"
        Else
            Str &= "□　良好　□　不安　　"
        End If
        Str &= 保管状況管理者Str
        Return Str

    End Function
#Region " *** 印刷 *** "
    ''' <summary>
    ''' Runs in a fixed order: build all section blocks, split them into pages, emit each page's
    ''' header and body, place the pharmacy block, then add the footers last, once the total page
    ''' count is known. kd supplies the patient, insurance and pharmacy data, while the section text
    ''' comes from this record's own fields.
    ''' </summary>
    Public Overloads Sub PrintKeikakusyo(ByVal kd As cデータ_居宅療養管理指導計画書_基本, ByVal printWidth As Integer)
        ' Holds the cells of the page being built; it is swapped for a new list at every page
        ' break, after the finished list has been stored.
        Dim pdList As New List(Of c印刷_Cell)  'PrintsにAddする元になるList
        '計画全項目を纏めておくList(List <Lines>)
        Dim KeikakuAllList As New List(Of List(Of c複数行))
        Dim Lines As New List(Of c複数行)
        Dim Work As New c複数行

        ' R is the running vertical position, shared ByRef with PrintHeader, PrintKeikakusyoBody
        ' and Print作成薬局名, and each of them advances it.
        Dim R As Integer = 0
        Dim ColCount(0) As Integer
        Dim GyoCount As Integer = 0

        '-- 体質・アレルギー等 --
        GyoCount = 0
        Lines = New List(Of c複数行)
        Work = New c複数行
        ' Headings are wrapped with width 10, or width 8 for the sections from 生活（嗜好等） onward
        ' except 服薬状況, 併用薬 and 他科受診.
        Work.見出し = m印刷処理.MakeSentence("体質・アレルギー等", 10, vbCrLf, False)
        ' The body is the checkbox line, a blank line and then the free text. 行指定MakeSentence gets
        ' 36 and 3 here, and the same values are used for every section except 服薬状況, which passes
        ' 0 as the last argument.
        Work.本文 = mBrivariaModule.行指定MakeSentence(s有無(Me.アレルギー有無) & vbCrLf & vbCrLf & Me.体質アレルギー歴, 36, 3)
        ' Resizing both arrays to upper bound Work.行数 gives heading and body the same index range,
        ' which PrintKeikakusyoBody relies on because it sizes the block from the heading array.
        ' Slots added by the padding hold Nothing.
        ReDim Preserve Work.見出し(Work.行数)
        ReDim Preserve Work.本文(Work.行数)
        Lines.Add(Work)
        KeikakuAllList.Add(Lines)
        '-- 副作用等 --
        Lines = New List(Of c複数行)
        Work = New c複数行
        Work.見出し = m印刷処理.MakeSentence("副作用等", 10, vbCrLf, False)
        Work.本文 = mBrivariaModule.行指定MakeSentence(s有無(Me.副作用有無) & vbCrLf & vbCrLf & Me.副作用, 36, 3)
        ReDim Preserve Work.見出し(Work.行数)
        ReDim Preserve Work.本文(Work.行数)
        Lines.Add(Work)
        KeikakuAllList.Add(Lines)
        '-- 生活（嗜好等）--
        Lines = New List(Of c複数行)
        Work = New c複数行
        Work.見出し = m印刷処理.MakeSentence("生活（嗜好等）", 8, vbCrLf, False)
        Work.本文 = mBrivariaModule.行指定MakeSentence(Me.生活嗜好等, 36, 3)
        ReDim Preserve Work.見出し(Work.行数)
        ReDim Preserve Work.本文(Work.行数)
        Lines.Add(Work)
        KeikakuAllList.Add(Lines)
        '-- 服薬状況 --
        Lines = New List(Of c複数行)
        Work = New c複数行
        Work.見出し = m印刷処理.MakeSentence("服薬状況", 10, vbCrLf, False)
        ' The body is the two-line text from Set服薬状況Str, so it carries its own line break and has
        ' no 有無 checkbox line.
        Work.本文 = mBrivariaModule.行指定MakeSentence(Set服薬状況Str(Me.服薬状況, Me.服薬状況_管理者, Me.保管状況, Me.保管状況_管理者), 36, 0)

        ReDim Preserve Work.見出し(Work.行数)
        ReDim Preserve Work.本文(Work.行数)
        Lines.Add(Work)
        KeikakuAllList.Add(Lines)
        '-- 併用薬 --
        Lines = New List(Of c複数行)
        Work = New c複数行
        Work.見出し = m印刷処理.MakeSentence("併用薬", 10, vbCrLf, False)
        Work.本文 = mBrivariaModule.行指定MakeSentence(s有無(Me.併用薬有無) & vbCrLf & vbCrLf & Me.併用薬, 36, 3)
        ReDim Preserve Work.見出し(Work.行数)
        ReDim Preserve Work.本文(Work.行数)
        Lines.Add(Work)
        KeikakuAllList.Add(Lines)
        '-- 他科受診 --
        Lines = New List(Of c複数行)
        Work = New c複数行
        Work.見出し = m印刷処理.MakeSentence("他科受診", 10, vbCrLf, False)
        Work.本文 = mBrivariaModule.行指定MakeSentence(s有無(Me.他科受診有無) & vbCrLf & vbCrLf & Me.他科受診, 36, 3)
        ReDim Preserve Work.見出し(Work.行数)
        ReDim Preserve Work.本文(Work.行数)
        Lines.Add(Work)
        KeikakuAllList.Add(Lines)

        '-- 病歴 --
        Lines = New List(Of c複数行)
        Work = New c複数行
        Work.見出し = m印刷処理.MakeSentence("病歴", 8, vbCrLf, False)
        Work.本文 = mBrivariaModule.行指定MakeSentence(Me.病歴, 36, 3)
        ReDim Preserve Work.見出し(Work.行数)
        ReDim Preserve Work.本文(Work.行数)
        Lines.Add(Work)
        KeikakuAllList.Add(Lines)
        '-- 指導上の注意 --
        Lines = New List(Of c複数行)
        Work = New c複数行
        Work.見出し = m印刷処理.MakeSentence("指導上の注意", 8, vbCrLf, False)
        Work.本文 = mBrivariaModule.行指定MakeSentence(Me.指導上の注意, 36, 3)
        ReDim Preserve Work.見出し(Work.行数)
        ReDim Preserve Work.本文(Work.行数)
        Lines.Add(Work)
        KeikakuAllList.Add(Lines)
        '-- 調剤上の注意 --
        Lines = New List(Of c複数行)
        Work = New c複数行
        Work.見出し = m印刷処理.MakeSentence("調剤上の注意", 8, vbCrLf, False)
        Work.本文 = mBrivariaModule.行指定MakeSentence(Me.調剤上の注意, 36, 3)
        ReDim Preserve Work.見出し(Work.行数)
        ReDim Preserve Work.本文(Work.行数)
        Lines.Add(Work)
        KeikakuAllList.Add(Lines)
        '-- その他 --
        Lines = New List(Of c複数行)
        Work = New c複数行
        Work.見出し = m印刷処理.MakeSentence("その他", 8, vbCrLf, False)
        Work.本文 = mBrivariaModule.行指定MakeSentence(Me.その他, 36, 3)
        ReDim Preserve Work.見出し(Work.行数)
        ReDim Preserve Work.本文(Work.行数)
        Lines.Add(Work)
        KeikakuAllList.Add(Lines)

        '==================================
        Dim TateCount As Integer = 0
        Dim PageNo As Integer = 0
        Dim ColMax As Integer = 0
        Const maxTateCount As Integer = 44
        Const maxYoko As Integer = 80

        ' Nested as pages, then the sections on each page, then each section's c複数行 block.
        Dim PageList As List(Of List(Of List(Of c複数行)))

        ' 1行の文字列が大きい場合にはさらに改行する。
        PageList = ChangePageList(KeikakuAllList, maxTateCount, maxYoko, True)

        ' Collects every finished page's cell list in order, so the footers can be numbered
        ' against the final count.
        Dim NewCellList As New List(Of List(Of c印刷_Cell))
        Dim PageNoX As Integer = 0
        For Each StrList As List(Of List(Of c複数行)) In PageList
            Dim GyoKaisu As Integer
            PageNoX += 1

            ' ２ページ目以降Headerを表示する
            If PageNoX <> 1 Then
                R = 150
                PageNo = PageNo + 1
                PrintDataListOfList.Add(pdList)
                NewCellList.Add(pdList)
                pdList = New List(Of c印刷_Cell)
            End If

            ' Called for every page; PageNoX decides whether the full patient and insurance block
            ' is drawn or only the title and date.
            PrintHeader(kd, printWidth, pdList, R, PageNoX)
            GyoKaisu = 0
            For Each GyoList As List(Of c複数行) In StrList
                GyoKaisu += 1
                ' Sections are drawn in list order, each placed directly below the previous one as
                ' R advances.
                PrintKeikakusyoBody(PageNoX, pdList, R, GyoList, GyoKaisu, printWidth)
            Next
        Next
        ' If the last page has already gone past 2300, the pharmacy block moves to a new page with
        ' a short header. For example, a single page ending at R = 2400 is stored first, so
        ' NewCellList.Count becomes 1 and the new page is numbered 2.
        If R > (2300) Then
            PrintDataListOfList.Add(pdList)
            NewCellList.Add(pdList)
            pdList = New List(Of c印刷_Cell)
            PrintHeader(kd, printWidth, pdList, R, NewCellList.Count + 1)
        End If
        ' The pharmacy block always goes at the bottom of the last page built so far, starting
        ' from the current R.
        Print作成薬局名(kd, printWidth, pdList, R)
        ' The final page is stored only here, since the loop stores a page only when the next one
        ' begins.
        PrintDataListOfList.Add(pdList)
        NewCellList.Add(pdList)


        ' NewCellList holds the same list objects as PrintDataListOfList, so a footer cell added
        ' here also appears in the stored pages. The footer reads "i / total".
        For i As Integer = 0 To NewCellList.Count - 1
            Me.PrintFooter(kd, printWidth, NewCellList(i), i + 1, NewCellList.Count)
        Next
    End Sub
    ''' -------------------------------------------------------------------
    ''' <summary>
    '''   ヘッダー印刷　印刷Catの専用</summary>
    ''' <param name="kd">         </param>
    ''' <param name="pdList">データ印刷順に並びcell情報</param>
    ''' <param name="RefTop">    位置、参照で実行順によって渡し戻す</param>
    ''' <param name="PageNo">  頁(最後のフッター用)</param>
    ''' <remarks></remarks>
    ''' -------------------------------------------------------------------
    Private Sub PrintHeader(ByVal kd As cデータ_居宅療養管理指導計画書_基本, ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, PageNo As Integer)

        '見出し
        Dim c As New c印刷_Cell
        ' Only this first cell is added to pdList explicitly; every later cell comes from
        ' CellCopy, which is handed pdList and a direction relative to the cell it copies.
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = False
            .NoFrame = True
            .Text1 = "居宅療養管理指導記録簿"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = printWidth
            .left = 0
            .top = 50
            .height = 50
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)

        '作成日時
        With c
            .Fontsize = 9
            ' A null creation date prints blank year, month and day slots so they can be filled in
            ' by hand.
            If isNullDate(Me.作成年月日) Then
                .Text1 = "作成年月日　　　　年　　月　　日"
            Else
                .Text1 = "作成年月日　" & 和暦YMD(Me.作成年月日, False)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .height = 40
        End With
        ' Position below the date line; this is the final RefTop for pages after the first, and
        ' page 1 overwrites it at the end of the block.
        RefTop = c.top + c.height + 50
        ' The patient, care-insurance, medical-insurance and public-funding details are printed
        ' only on the first page.
        If PageNo = 1 Then

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            With c
                .NoFrame = True
                .top = .top + 20
                .Text1 = "患者氏名"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = 50
            End With

            ' A framed box 150 high and 50 wide serves as the label column; 氏 and 名 are laid over
            ' it as two 75-high frameless cells.
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            With c
                .NoFrame = False
                .height = 150
                .width = 50
            End With
            Dim c2 As c印刷_Cell
            c2 = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c2
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .height = 75
                .Text1 = "氏"
            End With
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .Text1 = "名"
            End With

            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .height = 50
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .NoFrame = False
                .Text1 = "生年月日"
                .width = 200

            End With

            Dim cCR As cCashRiyosya
            ' The patient is looked up by kd.FK_利用者, not by this record's own FK_利用者.
            cCR = Get利用者情報(kd.FK_利用者)
            ' Default text with blank slots, used when no birth date is on file.
            Dim str生年月日 As String = "　　　年　月　日 （　）歳"
            If isNullDate(cCR.birth) = False Then
                ' The age comes from fc.d日付関係.年齢 with Date.MinValue as its second argument and is
                ' shown in the parentheses after the era date.
                str生年月日 = 和暦YMD(cCR.birth, False) & String.Format("（ {0} ）歳", fc.d日付関係.年齢(cCR.birth, Date.MinValue))
            End If
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c2
                .Text1 = str生年月日
                .width = 450

            End With

            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c2
                .Text1 = "性別"
                .width = 100
            End With
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c2
                .Text1 = cCR.seibetu
                ' Sizes the cell so the row ends exactly at the middle of the page width.
                .width = printWidth / 2 - .left
            End With

            ' Moves right of the label box to start the kana and name area, which spans half the
            ' page width minus the 50-wide label column.
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = 50
                .width = (printWidth / 2) - 50
                ' Kana, name, address, phone and most ID numbers pass through ConvertSecretString
                ' under the PropIni print option. 性別, 保険者番号, 老人負担者番号, the 公費負担者番号 fields, 病院名 and
                ' 要介護度 are printed as they are.
                .Text1 = "(フリガナ)  " & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, cCR.KanaSei & " " & cCR.KanaMei, 0)
            End With

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            With c
                .Fontsize = 14
                .height = 100
                .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, cCR.simei, 0)
            End With

            ' Moves 50 up so the 住所 label box starts level with the kana row rather than the
            ' taller name row.
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .Fontsize = 9
                .top = .top - 50
                .NoFrame = False
                .height = 150
                .width = 50
            End With

            '--住所--
            Dim c3 As c印刷_Cell
            c3 = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c3
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .height = 75
                .Text1 = "住"
            End With
            c3 = c3.CellCopy(c3, pdList, en.印刷セル_コピー方向.下, 1)
            With c3
                .Text1 = "所"
            End With

            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = 50
                .width = (printWidth / 2) - 50
                .Text1 = "〒" & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.利用者住所_郵便番号, 0)
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            With c
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .height = 100
            End With
            ' The address is wrapped at width 20. ReDim Preserve to upper bound 3 makes elements 1
            ' to 3 always exist, so a short address leaves empty lines, and any wrapped line after
            ' the third is dropped.
            Dim s住所() As String = m印刷処理.MakeSentence(kd.利用者住所_都道府県 & kd.利用者住所_市区町村 & kd.利用者住所_その他 & kd.利用者住所_その他2, 20, vbCrLf, False)
            ReDim Preserve s住所(3)
            c2 = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c2
                .NoFrame = True
                .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, s住所(1), 0)
                .Text2 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, s住所(2), 0)
                .Text3 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, s住所(3), 0)
            End With
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            With c
                ' Shifted left by 50 and widened by 50, so the phone row also covers the 住所 label
                ' column.
                .left = .left - 50
                .Text1 = "電話番号  " & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.利用者TEL, 0)
                .width = .width + 50
                .height = 50
            End With
            ' A 5-high cell across the full width, used as a horizontal rule between the patient
            ' block and the insurance block.
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            '罫線用
            With c
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = 0
                .height = 5
                .width = printWidth
            End With

            '保険者　介護
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            With c
                .Text1 = "介護保険"
                .height = 75
                .width = printWidth / 2
            End With

            '被保険者番号
            c2 = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .Text1 = "被保険者番号"
                .width = 300
            End With

            ' Width of one digit box for 被保険者番号, reused for 保険者番号 so the boxes line up. For
            ' example, with printWidth 2000 the area is 1000 - 300 = 700, so each box is 70; the
            ' 保険者番号 label is then 1000 - 6 × 70 = 580 wide.
            Dim ranWidth As Integer
            c3 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c3
                .width = printWidth / 2 - .width

            End With
            Dim S被保険者番号 As String = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.被保険者番号, 0)
            ' The first digit box sits on top of the framed area and nine more follow to the
            ' right, giving ten boxes. Mid returns an empty string past the end, so a shorter
            ' number leaves trailing boxes blank.
            c3 = c3.CellCopy(c3, pdList, en.印刷セル_コピー方向.同位置, 1)

            With c3
                .Text1 = Mid(S被保険者番号, 1, 1)

                .width = .width / 10
                ranWidth = .width
            End With
            For i As Integer = 2 To 10
                c3 = c3.CellCopy(c3, pdList, en.印刷セル_コピー方向.右, 1)
                With c3
                    .Text1 = Mid(S被保険者番号, i, 1)
                End With
            Next
            '保険者番号
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .Text1 = "保険者番号"
                ' Shrinks the label so exactly six ranWidth boxes end at the half-page line.
                .width = printWidth / 2 - (ranWidth * 6)
            End With
            c3 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c3
                .width = printWidth / 2 - .width
            End With
            c3 = c3.CellCopy(c3, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c3
                .Text1 = Mid(kd.保険者番号, 1, 1)
                .width = ranWidth
            End With
            For i As Integer = 2 To 6
                c3 = c3.CellCopy(c3, pdList, en.印刷セル_コピー方向.右, 1)
                With c3
                    .Text1 = Mid(kd.保険者番号, i, 1)
                End With
            Next
            '有効期限
            Dim 有効期間開始 As String = ""
            Dim 有効期間終了 As String = ""
            ' The start date is printed as the first character of 和暦簡略Dot表示YMD followed by 和暦YMD
            ' from its third character on; the end date below is built the same way. A null date
            ' contributes an empty string.
            If isNullDate(kd.認定有効期間開始) = False Then
                有効期間開始 = Mid(fc.d日付関係.和暦簡略Dot表示YMD(kd.認定有効期間開始), 1, 1) & _
                Mid(和暦YMD(kd.認定有効期間開始, False), 3)
            End If
            If isNullDate(kd.認定有効期間終了) = False Then
                有効期間終了 = Mid(fc.d日付関係.和暦簡略Dot表示YMD(kd.認定有効期間終了), 1, 1) & _
                Mid(和暦YMD(kd.認定有効期間終了, False), 3)
            End If

            ' The combined range is laid out one character per box in 21 boxes, and the 21st box
            ' has no frame.
            Dim Str有効期限 As String = 有効期間開始 _
            & "～" & _
            有効期間終了


            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .Text1 = "有効期限"
                .width = 200
            End With

            c3 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c3
                .width = printWidth / 2 - .width
            End With
            c3 = c3.CellCopy(c3, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c3
                .Text1 = Mid(Str有効期限, 1, 1)
                .width = .width / 21
            End With
            For i As Integer = 2 To 21
                c3 = c3.CellCopy(c3, pdList, en.印刷セル_コピー方向.右, 1)
                With c3
                    .Text1 = Mid(Str有効期限, i, 1)
                    If i = 21 Then
                        .NoFrame = True
                    End If
                End With
            Next

            '介護度
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .Text1 = "介護度"
                .width = 300
            End With

            c3 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c3
                .Text1 = kd.要介護度
                .width = printWidth / 2 - .width
            End With

            'ケアマネージャー
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .Text1 = "所属居宅介護支援事業所"
                .Fontsize = 7
            End With

            ' The value cell for 所属居宅介護支援事業所 is left empty; the support office name is printed on
            ' the next row instead.
            c3 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c3
                .Text1 = ""
                .width = printWidth / 2 - .width
            End With

            '支援事業者
            Dim 支援事業名 As String = ""
            ' 支援事業名 is passed to Get_サービス事業所情報_JigyosyoNo along with 43 and kd.支援事業者, and is
            ' printed afterward as the office name.
            Get_サービス事業所情報_JigyosyoNo(43, kd.支援事業者, "", 支援事業名, False, "", "")
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .Text1 = "支援事業者"
                .Fontsize = 9
            End With

            c3 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c3
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = 支援事業名
                .width = printWidth / 2 - .width
            End With

            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .Text1 = "医療機関名"
            End With
            c3 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c3
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = kd.病院名
                .width = printWidth / 2 - .width
            End With

            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .Text1 = "主治医氏名"
            End With

            c3 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c3
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.主治医師名, 0)
                .width = printWidth / 2 - .width
            End With

            '介護部終わり
            '医療保険開始
            c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
            With c
                .Text1 = "医療保険"
            End With

            c2 = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .Text1 = "保険番号"
                .width = 300
            End With

            c3 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c3
                .width = printWidth / 2 - .width
            End With
            ' The medical insurance number is spread over eight equal boxes, the same way as the
            ' care-insurance number.
            Dim S医療保険番号 As String = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.医療保険番号, 0)
            c3 = c3.CellCopy(c3, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c3

                .Text1 = Mid(S医療保険番号, 1, 1)
                .width = .width / 8

            End With
            For i As Integer = 2 To 8
                c3 = c3.CellCopy(c3, pdList, en.印刷セル_コピー方向.右, 1)
                With c3
                    .Text1 = Mid(S医療保険番号, i, 1)
                End With
            Next

            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .Text1 = "記号"
            End With
            c3 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c3
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.医療保険記号, 0)
                .width = printWidth / 2 - .width
            End With


            '公費負担始まり
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .Text1 = "老人負担番号"
                .width = 300
            End With
            c3 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c3
                .width = printWidth / 2 - .width
            End With
            c3 = c3.CellCopy(c3, pdList, en.印刷セル_コピー方向.同位置, 1)
            With c3
                .Text1 = Mid(kd.老人負担者番号, 1, 1)
                .width = .width / 8
            End With
            For i As Integer = 2 To 8
                c3 = c3.CellCopy(c3, pdList, en.印刷セル_コピー方向.右, 1)
                With c3
                    .Text1 = Mid(kd.老人負担者番号, i, 1)
                End With
            Next


            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .Text1 = "受給者番号"
            End With
            c3 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c3
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.受給者番号, 0)

                .width = printWidth / 2 - .width
            End With
            '**************
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .Text1 = "第1公費負担者番号"
            End With
            c3 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c3
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = kd.第1公費負担者番号
                .width = printWidth / 2 - .width
            End With
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .Text1 = "第1公費受給者番号"
            End With

            c3 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c3
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.第1公費受給者番号, 0)
                .width = printWidth / 2 - .width

            End With
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .Text1 = "第2公費負担者番号"
            End With
            c3 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c3
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = kd.第2公費負担者番号
                .width = printWidth / 2 - .width
            End With
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            With c2
                .Text1 = "第2公費受給者番号"
            End With

            c3 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
            With c3
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.第2公費受給者番号, 0)
                .width = printWidth / 2 - .width
            End With
            ' For page 1, the body starts 50 below the last row of the right-hand column, which is
            ' the longer of the two columns.
            RefTop = c3.top + c3.height + 50
        End If

    End Sub
    ''' -------------------------------------------------------------------
    ''' <summary>
    '''   計画書　本体印刷</summary>
    ''' <param name="pdList">データ印刷順に並びcell情報</param>
    ''' <param name="RefTop">    位置、参照で実行順によって渡し戻す</param>
    ''' <remarks></remarks>
    ''' -------------------------------------------------------------------
    Private Sub PrintKeikakusyoBody(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        ' HonbunHaba is the height of one text row. The pagination limits in PrintKeikakusyo are
        ' chosen separately from it, so changing it changes how full a page gets.
        Dim HonbunHaba As Integer = 35
        Dim RowCount As Integer = 0
        Dim Top As Integer = RefTop
        Const RyoHaba As Integer = 420
        ' Only the first c複数行 of the section is used, which matches the single-element lists built
        ' in PrintKeikakusyo.
        Dim S見出し() As String = StrList(0).見出し
        ' Pads the array to upper bound 1 so that element 1 can be read even when the wrapped
        ' heading came back empty or with only element 0.
        If S見出し.Length <= 1 Then
            ReDim Preserve S見出し(1)
        End If

        ' If the first heading line still contains a carriage return, the row height drops to 10.
        If InStr(S見出し(1), vbCr) > 0 Then
            HonbunHaba = 10
        End If

        '見出し　縦
        Dim c1, cWork As c印刷_Cell

        c1 = New c印刷_Cell
        pdList.Add(c1)
        With c1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = 0
            ' The block height follows the number of heading lines. For example, an upper bound of
            ' 3 gives 3 × 35 + 10 = 115; because the body array was resized to the same bound, the
            ' body fits in the same height.
            .height = (S見出し.Length - 1) * HonbunHaba + 10
            .width = RyoHaba
        End With
        ' Advances the shared position by the whole block, so the next section starts directly
        ' beneath it.
        RefTop = c1.top + c1.height
        cWork = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.同位置, 1)
        With cWork
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = S見出し(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The text starts 10 below the frame and 1 in from the left edge; each further line is
            ' copied downward, one per array element, starting at element 1.
            .top = .top + 10
            .left = .left + 1
            .height = HonbunHaba
        End With
        For i As Integer = 2 To S見出し.Length - 1
            cWork = cWork.CellCopy(cWork, pdList, en.印刷セル_コピー方向.下, 1)
            cWork.Text1 = S見出し(i)

        Next

        '本文
        Dim S本文() As String = StrList(0).本文
        If S本文.Length <= 1 Then
            ReDim Preserve S本文(1)
        End If


        ' The body frame sits to the right of the 420-wide heading column, takes the same height,
        ' and runs to the right edge.
        c1 = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.右, 1)

        With c1
            .NoFrame = False
            .width = printWidth - .left
            .BackColor = Color.White
        End With
        cWork = c1.CellCopy(c1, pdList, en.印刷セル_コピー方向.同位置, 1)

        With cWork
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            ' Body lines start at element 1, like the heading lines, and are stacked downward at
            ' the same row height.
            .Text1 = S本文(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 5
            .height = HonbunHaba

        End With

        For i As Integer = 2 To S本文.Length - 1
            cWork = cWork.CellCopy(cWork, pdList, en.印刷セル_コピー方向.下, 1)
            cWork.Text1 = S本文(i)
        Next
    End Sub
    ''' -------------------------------------------------------------------
    ''' <summary>
    '''   フッター印刷(lastページに書く)</summary>
    ''' <param name="kd">         </param>
    ''' <param name="pdList">データ印刷順に並びcell情報</param>
    ''' <param name="PageNo">  頁(最後のフッター用)</param>
    ''' <param name="MaxNo">  印刷するべき総ページ数</param>
    ''' <remarks></remarks>
    ''' -------------------------------------------------------------------

    Private Sub PrintFooter(ByVal kd As cデータ_居宅療養管理指導計画書_基本, ByVal printWidth As Integer, ByRef pdList As List(Of c印刷_Cell), ByVal PageNo As Integer, ByVal MaxNo As Integer)
        Dim c As New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            ' The footer is positioned from the printable area, 150 above its bottom, and ignores
            ' RefTop, so it lands at the same place on every page.
            Dim Cr As cCashRiyosya = Get利用者情報(kd.FK_利用者)
            ' Shows the masked patient name followed by " 様" and "page / total", for example "… 様
            ' 2 / 3".
            .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Cr.simei, 0) & String.Format(" 様  {0} / {1}", PageNo, MaxNo)
            .top = m印刷処理.PrintableSize.Top + m印刷処理.PrintableSize.Height - 150
            .width = printWidth
            .left = 0
            .height = 40
        End With

    End Sub
    ''' <summary>
    ''' Shared, so it reads only kd and the print settings and never this record's fields. RefTop is
    ''' advanced past the whole 350-high block.
    ''' </summary>
    Public Shared Sub Print作成薬局名(ByVal kd As cデータ_居宅療養管理指導計画書_基本,
                                      ByVal printWidth As Integer,
                                      ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        '作成薬局名・担当者
        Dim c As New c印刷_Cell
        pdList.Add(c)
        With c
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .Text1 = ""
            ' The outer framed label box starts 50 below the current position; its 350 height
            ' equals the rows to its right: 50 + 50 + 50 + 150 + 50.
            .top = RefTop + 50
            .width = 50
            .left = 0
            .height = 350
        End With
        RefTop = c.top + c.height

        Dim c2 As c印刷_Cell
        Dim sTmp As String
        Dim s() As String
        Const str作成薬局名担当者名 As String = "作成薬局名・担当者"

        c2 = c.CellCopy(c, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c2
            .left = .left - 5
            .top = .top + 10
            .NoFrame = True
            ' The label is written vertically, one character per 35-high cell. The nine characters
            ' take 9 × 35 = 315 plus the 10 offset, which stays inside the 350-high box.
            .Text1 = Mid(str作成薬局名担当者名, 1, 1)
            .height = 35
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
        End With
        For i As Integer = 2 To str作成薬局名担当者名.Length
            c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
            c2.Text1 = Mid(str作成薬局名担当者名, i, 1)
        Next

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c
            .width = 370
            .Text1 = "事業所番号"
            .height = 50
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
        End With

        c2 = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c2

            .width = printWidth - .left
        End With
        '事業所番号
        Dim c_jigyosyo_bangou As c印刷_Cell
        c_jigyosyo_bangou = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c_jigyosyo_bangou
            .Text1 = Mid(kd.自社_事業所番号, 1, 1)
            ' Each box is one fifteenth of the value area, but only ten boxes are created, so the
            ' office number fills the left two thirds.
            .width = .width / 15
        End With
        For j As Integer = 2 To 10
            c_jigyosyo_bangou = c_jigyosyo_bangou.CellCopy(c_jigyosyo_bangou, pdList, en.印刷セル_コピー方向.右, 1)
            With c_jigyosyo_bangou
                .Text1 = Mid(kd.自社_事業所番号, j, 1)
            End With

        Next
        Dim j自社事業所名 As String = ""
        ' The company office name is looked up with 31 and kd.自社_事業所番号 and printed in the 事業所名称
        ' row.
        Get_サービス事業所情報_JigyosyoNo(31, kd.自社_事業所番号, "", j自社事業所名, False, "", "")

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .Text1 = "事業所名称"
        End With

        c2 = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c2
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = printWidth - .left
            .Text1 = j自社事業所名

        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .Text1 = "担当者名"
        End With
        c2 = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c2
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = printWidth - .left
            .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.自社_担当者, 0)
        End With
        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .Text1 = "所在地"
            .height = 150
        End With
        ' The "〒" mark and the postal code share one string, so the first of the nine boxes holds
        ' the mark and the next eight hold the code characters.
        sTmp = "〒" & ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.自社住所_郵便番号, 0)
        c2 = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c2
            .height = 50
            .width = printWidth - .left
        End With
        Dim c3 As c印刷_Cell
        c3 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c3
            .Text1 = Mid(sTmp, 1, 1)
            .width = .width / 20
        End With
        For i As Integer = 2 To 9
            c3 = c3.CellCopy(c3, pdList, en.印刷セル_コピー方向.右, 1)
            With c3
                .Text1 = Mid(sTmp, i, 1)
            End With
        Next
        c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
        With c2

            .NoFrame = False
            .Text1 = ""
            .height = 100
        End With

        s = m印刷処理.MakeSentence(kd.自社住所_都道府県 & kd.自社住所_市区町村 & kd.自社住所_その他 & kd.自社住所_その他2, 40, vbCrLf, False)
        ReDim Preserve s(2)
        c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.同位置, 1)
        With c2

            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True
            .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, s(1), 0)
            .height = 50
        End With
        c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.下, 1)
        With c2

            .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, s(2), 0)
            .height = 50
        End With

        c = c.CellCopy(c, pdList, en.印刷セル_コピー方向.下, 1)
        With c
            .height = 50
            .Text1 = "連絡先"
        End With

        ' The contact row splits into fixed widths 200, 500, 200 and 500 after the label,
        ' independent of printWidth.
        c2 = c.CellCopy(c, pdList, en.印刷セル_コピー方向.右, 1)
        With c2
            .width = 200
            .Text1 = "電話番号"
        End With
        c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
        With c2
            .width = 500
            .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.自社_TEL, 0)
        End With
        c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
        With c2
            .width = 200
            .Text1 = "FAX番号"
        End With
        c2 = c2.CellCopy(c2, pdList, en.印刷セル_コピー方向.右, 1)
        With c2
            .width = 500
            .Text1 = ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, kd.自社_FAX, 0)
        End With

    End Sub
#End Region
End Class
