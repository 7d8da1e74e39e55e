''' <summary>
''' Holds one service staff meeting record: its plan and user keys, date, count, place, times,
''' attendees and discussion texts. It saves and deletes through the base class's pipeline. On a new
''' save, SaveData_Lock直後 first assigns 回数, then SaveData_Ado copies the keys from 新規_データ_計画書_計画書1,
''' so that record must be set before a new record is saved. After a successful save the attendee
''' strings go into a history combo, and the user's cached management info is refreshed after both
''' save and delete. PrintKeikakusyo builds one list of print cells per page: a header on each page,
''' the attendee grid and footer only on page 1, and paginated blocks for the four discussion texts.
''' </summary>
Public Class cデータ_サービス担当者会議
    Inherits Abstractデータ_サービス計画_居宅サービス計画_4_5_6

    ''' <summary>
    ''' Plan base key. FK計画Keyフィールド returns it, and on a new save it is copied from the linked
    ''' plan-1 record.
    ''' </summary>
    Public FK_計画_基準 As Integer
    Public 計画書番号 As Integer
    Public 開催日 As Date
    ''' <summary>
    ''' Meeting count within one user and plan base. It is assigned only on new saves, in
    ''' SaveData_Lock直後, and is shown as "n 回目" and in the combo label.
    ''' </summary>
    Public 回数 As Integer
    ''' <summary>
    ''' User key. It is taken from the selected user on a new save and is used by the count filter
    ''' and the cache refresh.
    ''' </summary>
    Public FK_利用者 As String
    Public 姓名 As String
    Public 場所 As String
    Public 開始時間 As Date
    Public 終了時間 As Date
    Public 所属 As String
    Public 氏名 As String
    Public 検討した項目 As String
    Public 検討内容 As String
    Public 残された課題 As String
    Public 結論 As String
    ''' <summary>
    ''' Attendee text with one entry per vbCr-separated line. PrintKeikakusyo4Detail reads up to
    ''' nine entries into the grid.
    ''' </summary>
    Public 出席者 As String

    ''' <summary>
    ''' Factory that lets the base class create a blank instance of this same type.
    ''' </summary>
    Public Overrides Function Creareインスタンス() As Abstractデータ_サービス計画_居宅サービス計画_4_5_6
        Return New cデータ_サービス担当者会議
    End Function

    ''' <summary>
    ''' Returns the runtime type, so a subclass reports its own type rather than this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType()
    End Function

    Private m新規_データ_計画書_計画書1 As cデータ_計画書_計画書1
    ''' <summary>
    ''' Plan-1 record that a new save draws its user key filter, plan key, plan number and name
    ''' from. It must be non-Nothing whenever isNew is True, because both SaveData_Lock直後 and
    ''' SaveData_Ado dereference it without a check.
    ''' </summary>
    Public Property 新規_データ_計画書_計画書1() As cデータ_計画書_計画書1
        Get
            If m新規_データ_計画書_計画書1 Is Nothing Then
                Return Nothing
            End If
            Return m新規_データ_計画書_計画書1
        End Get
        Set(ByVal Value As cデータ_計画書_計画書1)
            m新規_データ_計画書_計画書1 = Value
        End Set
    End Property

    Private _出席者Str As List(Of String)
    ''' <summary>
    ''' Attendee strings written to the history combo after a successful save. SaveData enumerates
    ''' this list, so it has to be assigned before SaveData is called.
    ''' </summary>
    Public Property 出席者Str() As List(Of String)
        Get
            Return _出席者Str
        End Get
        Set(ByVal value As List(Of String))
            _出席者Str = value
        End Set
    End Property


    Public Sub New()
        ' The default constructor binds the record to the meeting table with no item list.
        Me.New(Nothing, "T_サービス計画_居宅_担当者会議")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ' These four columns are the same ones SaveData_Ado fills from the selected user and the
        ' plan-1 record on a new save.
        Me.ModifyList("FK_利用者")
        Me.ModifyList("FK_計画_基準")
        Me.ModifyList("計画書番号")
        Me.ModifyList("姓名")

    End Sub
    ''' <summary>
    ''' Gives the base class the plan base key this record belongs to.
    ''' </summary>
    Public Overrides ReadOnly Property FK計画Keyフィールド() As Integer
        Get
            Return FK_計画_基準
        End Get
    End Property
    ''' <summary>
    ''' Builds the selector label "prefix + plan no + - + count + date + start～end", keyed by 更新キー.
    ''' For example, plan 3, count 2, 10:00 to 11:30 gives "03-02 &lt;era date&gt; 10:00～11:30",
    ''' because the "0#" format pads single digits to two digits. The times are formatted even when
    ''' empty.
    ''' </summary>
    Public Overrides Function InvokeComboDataBy計画書毎() As cComboData

        Dim s開催日 As String = ""
        ' An empty meeting date shows a blank era-date placeholder instead of a converted date.
        If isNullDate(開催日) Then
            s開催日 = ("平成  年  月  日")
        Else
            s開催日 = (fc.d日付関係.和暦YMD(開催日))
        End If

        Return New cComboData(Get小規模多機能で作成() & _
                    Format(Null2Int(関連計画書1_計画書番号), "0#") & "-" & _
                    Format(Null2Int(回数), "0#") & " " & s開催日 & " " & Format(開始時間, "HH:mm") & "～" & Format(終了時間, "HH:mm"), Me.更新キー)

    End Function

    ''' <summary>
    ''' The related plan-1 number is this record's own 計画書番号.
    ''' </summary>
    Public Overrides ReadOnly Property 関連計画書1_計画書番号() As Integer
        Get
            Return 計画書番号
        End Get
    End Property

    Public Overrides Sub ClearData()
        MyBase.ClearData()
    End Sub
    ''' <summary>
    ''' Runs before SaveData_Ado. Only a new record gets a count here, and an existing record keeps
    ''' the count it already has.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
            ' The filter takes the plan key from the plan-1 record, because this record's own
            ' FK_計画_基準 is not copied until SaveData_Ado. Single quotes in the user key are doubled
            ' so that the key stays one SQL string literal.
            Me.回数 = Get最大_計画基準番号_改(adoObj, "T_サービス計画_居宅_担当者会議", "回数", False _
                , String.Format("[FK_利用者] = '{0}' And [FK_計画_基準] ='{1}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"), Me.m新規_データ_計画書_計画書1.FK_計画_基準))
        End If
        Return True
    End Function

    ''' <summary>
    ''' For a new record, the keys and name are copied in before the base save writes the row. If
    ''' the base save fails, the method returns False and the cache is not touched.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean

        If isNew Then
            Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            Me.FK_計画_基準 = Me.m新規_データ_計画書_計画書1.FK_計画_基準
            Me.計画書番号 = Me.m新規_データ_計画書_計画書1.計画書番号
            Me.姓名 = Me.m新規_データ_計画書_計画書1.利用者_氏名
        End If

        If Not MyBase.SaveData_Ado(adoObj, isNew) Then
            Return False
        End If

        ' Refreshes the cached management info of this user through the same adoObj once the row
        ' has been written.
        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)

        Return True
    End Function

    ''' <summary>
    ''' After a successful base save, each attendee string is stored under the history item
    ''' "担当者会議（出席者）". A failed save adds no history entries.
    ''' </summary>
    Public Overrides Function SaveData(isNew As Boolean, Optional defaultTblName As String = "", Optional defaultUniqueKey As String = "") As Boolean

        Dim rtn As Boolean = MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)
        If rtn Then

            Dim myHisto As New MyHistoryCombo
            myHisto._Myヒストリ項目名 = "担当者会議（出席者）"
            For Each str As String In Me.出席者Str
                myHisto._Myデータ保存(str)
            Next
        End If
        Return rtn

    End Function
    ''' <summary>
    ''' Mirrors SaveData_Ado: the user's cached info is refreshed only after the base delete
    ''' succeeds.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If Not MyBase.DeleteData_Ado(adoObj) Then
            Return False
        End If

        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)

        Return True
    End Function

    ''' <summary>
    ''' Appends one cell list per printed page to PrintDataListOfList. K1Data supplies the planner
    ''' code and the support office number for the header and footer.
    ''' </summary>
    Public Sub PrintKeikakusyo(ByVal printType As Integer, ByRef PrintDataListOfList As List(Of List(Of c印刷_Cell)), ByVal K1Data As cデータ_計画書_計画書1)
        Debug.Print("<<<<印刷テスト>>>>>")

        Dim cD As c複数行
        Dim PrintSentenseList As New List(Of c複数行)
        Dim PrintSentenseListOfList As New List(Of List(Of c複数行))

        '検討した項目
        cD = New c複数行
        ' The heading is wrapped at width 10 and the text at width 60. PrintKeikakusyo4Body prints
        ' lines from index 1 onward, so index 0 of these arrays is not printed.
        cD.見出し = m印刷処理.MakeSentence("検討した項目", 10)
        cD.本文 = m印刷処理.MakeSentence(Me.検討した項目, 60)

        If cD.見出し.Length <= cD.本文.Length Then
            cD.行数 = cD.本文.Length
        Else
            cD.行数 = cD.見出し.Length - 1
        End If
        If cD.行数 > 4 Then
            ReDim Preserve cD.見出し(cD.行数)
            ReDim Preserve cD.本文(cD.行数)
        Else
            ReDim Preserve cD.見出し(5)
            ReDim Preserve cD.本文(5)
        End If

        PrintSentenseList.Add(cD)
        PrintSentenseListOfList.Add(PrintSentenseList)


        ' Each section gets its own single-element list, so ChangePageList handles it as one
        ' block, and the body printer reads only element 0.
        PrintSentenseList = New List(Of c複数行)
        cD = New c複数行
        cD.見出し = m印刷処理.MakeSentence("検討内容", 10)
        cD.本文 = m印刷処理.MakeSentence(Me.検討内容, 60)

        If cD.見出し.Length <= cD.本文.Length Then
            cD.行数 = cD.本文.Length
        Else
            cD.行数 = cD.見出し.Length - 1
        End If
        If cD.行数 > 4 Then
            ReDim Preserve cD.見出し(cD.行数)
            ReDim Preserve cD.本文(cD.行数)
        Else
            ReDim Preserve cD.見出し(5)
            ReDim Preserve cD.本文(5)
        End If

        PrintSentenseList.Add(cD)
        PrintSentenseListOfList.Add(PrintSentenseList)

        '結論
        PrintSentenseList = New List(Of c複数行)
        cD = New c複数行
        cD.見出し = m印刷処理.MakeSentence("結論", 10)
        cD.本文 = m印刷処理.MakeSentence(Me.結論, 60)

        If cD.見出し.Length <= cD.本文.Length Then
            cD.行数 = cD.本文.Length
        Else
            cD.行数 = cD.見出し.Length - 1
        End If
        If cD.行数 > 4 Then
            ReDim Preserve cD.見出し(cD.行数)
            ReDim Preserve cD.本文(cD.行数)
        Else
            ReDim Preserve cD.見出し(5)
            ReDim Preserve cD.本文(5)
        End If

        PrintSentenseList.Add(cD)
        PrintSentenseListOfList.Add(PrintSentenseList)

        '残された課題
        PrintSentenseList = New List(Of c複数行)
        cD = New c複数行
        cD.見出し = m印刷処理.MakeSentence("残された課題", 10)
        cD.本文 = m印刷処理.MakeSentence(Me.残された課題, 60)

        If cD.見出し.Length <= cD.本文.Length Then
            cD.行数 = cD.本文.Length
        Else
            cD.行数 = cD.見出し.Length - 1
        End If
        If cD.行数 > 4 Then
            ReDim Preserve cD.見出し(cD.行数)
            ReDim Preserve cD.本文(cD.行数)
        Else
            ReDim Preserve cD.見出し(5)
            ReDim Preserve cD.本文(5)
        End If

        PrintSentenseList.Add(cD)
        PrintSentenseListOfList.Add(PrintSentenseList)


        Dim PrintSentenseListOfList2 As List(Of List(Of List(Of c複数行)))
        ' Splits the four section blocks into pages. Each page is a list of block lists, and the
        ' numeric arguments are passed through unchanged.
        PrintSentenseListOfList2 = m印刷処理.ChangePageList(PrintSentenseListOfList, 22, 32, True)

        Dim PrintCellList As List(Of c印刷_Cell)
        Dim printWidth As Int16 = m印刷処理.PrintableSize.Width
        PrintCellList = New List(Of c印刷_Cell)
        Dim cnt As Integer = 0

        ' All of the layout below uses this fixed width of 2770 rather than the printable width
        ' read above.
        printWidth = 2770

        ' RefTop is passed by reference through each part. The header leaves it at 226, the
        ' attendee grid moves it to 580, and each body block advances it by the height of that
        ' block.
        Dim RefTop As Integer
        For Each pageSentenseList As List(Of List(Of c複数行)) In PrintSentenseListOfList2
            cnt = cnt + 1

            PrintCellList = New List(Of c印刷_Cell)
            Call PrintKeikakusyo4Header(printType, K1Data, PrintCellList, RefTop, printWidth)

            ' Only the first page carries the attendee grid. Later pages instead start the body 70
            ' below the header, at 296.
            If cnt = 1 Then
                Call PrintKeikakusyo4Detail(printType, K1Data, PrintCellList, RefTop, printWidth)
            Else
                RefTop += 70
            End If

            For Each blockSentenseList As List(Of c複数行) In pageSentenseList '1ページ分 >項目１：ブロック　本文
                Call PrintKeikakusyo4Body(printType, PrintCellList, RefTop, blockSentenseList(0), printWidth)
            Next

            ' The footer with the office name and the consent box is drawn on the first page only.
            If cnt = 1 Then
                Call PrintKeikakusyo4Footer(printType, K1Data, PrintCellList, RefTop, printWidth)
            End If

            PrintDataListOfList.Add(PrintCellList)

        Next

    End Sub

    ''' <summary>
    ''' Lays out the page title and two rows of label/value pairs, at tops 150 and 220. Each pair is
    ''' a label cell, a value cell copied to the same position and shifted right, and a zero-height
    ''' bold line copied from the label at row top + 6 to act as an underline.
    ''' </summary>
    Private Sub PrintKeikakusyo4Header(ByVal printType As Integer, ByVal kd1 As cデータ_計画書_計画書1, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        Dim p基本表題Title As String = "サービス担当者会議の要点"
        Dim pTopMarginOffset As Integer = 10
        Dim i As Integer
        Dim pCell As c印刷_Cell
        Dim wCell As c印刷_Cell
        Dim Str() As String
        Dim tmpstr As String
        Dim ySize As Integer = 30
        ReDim Str(0)
        Dim Backcolor As Long = RGB(212, 212, 212)

        '改訂番号
        pCell = New c印刷_Cell
        PdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "第４表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 0
            .top = 30
            .height = 60
            .width = 190
        End With


        'タイトル
        pCell = New c印刷_Cell
        PdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            .Text1 = p基本表題Title
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .top = 50
            .height = 0
            .width = printWidth
        End With

        'データ（作成年月日）
        Call サービス計画_共通_印刷Cell.Create印刷Cell_枠外作成年月日(pdList, pCell, 0, printWidth - 570, 570, 50)


        '利用者
        pCell = New c印刷_Cell
        PdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "利用者名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 40
            .top = 150
            .width = 630
            ' From here pTopMarginOffset is 40, the left edge that the later labels are positioned
            ' from, and ySize is the first row's top of 150.
            pTopMarginOffset = .left
            Dim pTopMarginOffset2 As Integer = .width
            ySize = .top 'ySize
        End With
        ' wCell keeps the label cell, so the underline added later copies the label's geometry
        ' rather than the value's.
        wCell = pCell
        ' The user's name comes from the cache by FK_利用者 and is masked according to the
        ' personal-information print option.
        tmpstr = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(FK_利用者).simei, 0)

        pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            If Len(tmpstr) > 8 Then
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
            Else
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 11
            End If
            .Text1 = tmpstr
            If Len(tmpstr) > 8 Then
                If InStr(tmpstr, " ") > 0 Then
                    i = InStr(tmpstr, " ")
                Else
                    i = 8
                End If
                .Text1 = Mid(tmpstr, 1, i)
                .Text2 = Mid(tmpstr, i + 1)
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The value sits 240 right of the label's left edge. Width 0 appears to leave the size
            ' to the text.
            .left = .left + 240
            .width = 0
        End With
        pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .Fontsize = 11
            .FontBold = False
            .Text1 = "様"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The honorific is placed 330 further right than the name cell it was copied from.
            .left = .left + 330
        End With

        'ボーダの追加
        pCell = pCell.CellCopy(wCell, PdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .AttrLine = True
            .FrameBold = 4
            .top = ySize + 6
            .height = 0
        End With

        '居宅サービス計画作成者（担当者）氏名
        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 10
            .Text1 = "居宅サービス計画作成者（担当者）氏名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            ' The planner block starts at 40 + 740 = 780 on the same row.
            .left = pTopMarginOffset + 740
            .width = 1200
            .top = ySize
        End With
        wCell = pCell
        pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .Fontsize = 11
            Dim usrData As cデータ_ログイン
            ' Uses the first valid staff entry whose code matches the plan's planner code. If no
            ' entry matches, Text1 stays as the copy left it.
            For Each usrData In mCashManager.mSyokuinJoho
                If usrData IsNot Nothing AndAlso usrData.IsYuko Then
                    If kd1.計画作成者コード = usrData.SyokuinCode Then
                        .Text1 = usrData.Sei & "  " & usrData.Mei
                        Exit For
                    End If
                End If
            Next
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = .left + 700
            .width = 0
        End With
        'ボーダの追加
        pCell = pCell.CellCopy(wCell, PdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .AttrLine = True
            .FrameBold = 4
            .top = ySize + 6
            .height = 0
        End With

        '開催日
        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "開催日"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = pTopMarginOffset
            ' The second row sits 70 lower, at 220, and ySize follows it so that the underlines
            ' and later labels use this row.
            .top = ySize + 70
            .width = 630
            ySize = .top    'ySize
        End With
        wCell = pCell
        pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .Fontsize = 10
            ' An empty meeting date leaves the value text as the copy left it.
            If isNullDate(Me.開催日) = False Then
                .Text1 = (fc.d日付関係.和暦YMD(Me.開催日))
            End If
            .left = .left + 240
            .width = 0
        End With
        'ボーダの追加
        pCell = pCell.CellCopy(wCell, PdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .AttrLine = True
            .FrameBold = 4
            .top = ySize + 6
            .height = 0
        End With

        '開催場所
        pCell = New c印刷_Cell
        PdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "開催場所"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            ' The place label is at 40 + 730 = 770 on the second row.
            .left = pTopMarginOffset + 730
            .width = 1070
            .top = ySize
        End With
        wCell = pCell
        pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .Fontsize = 10
            .Text1 = Me.場所
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = .left + 200
            .width = 0
        End With
        'ボーダの追加
        pCell = pCell.CellCopy(wCell, PdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .AttrLine = True
            .FrameBold = 4
            .top = ySize + 6
            .height = 0
        End With


        '開催時間
        pCell = New c印刷_Cell
        PdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "開催時間"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            ' The time label is at 40 + 1830 = 1870.
            .left = pTopMarginOffset + 1530 + 300
            .width = 500
            .top = ySize
        End With
        wCell = pCell
        pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .Fontsize = 10
            Dim ss1 As String = ""
            If Not isNullDate(Me.開始時間) Then
                ss1 = (fc.d日付関係.時間HM(Me.開始時間))
            End If
            Dim ss2 As String = ""
            If Not isNullDate(Me.終了時間) Then
                ss2 = (fc.d日付関係.時間HM(Me.終了時間))
            End If
            ' The end time appears only when a start time exists. A start-only value prints as
            ' "HH:mm ～ ", and an end-only value prints nothing.
            If ss1 <> "" Then
                .Text1 = (ss1 & " ～ ")
                If ss2 <> "" Then
                    .Text1 = (.Text1 & ss2)
                End If
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = .left + 200
            .width = 0
        End With
        'ボーダの追加
        pCell = pCell.CellCopy(wCell, PdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .AttrLine = True
            .FrameBold = 4
            .top = ySize + 6
            .height = 0
        End With

        '開催回数
        pCell = New c印刷_Cell
        PdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = "開催回数"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            ' The count label is at 40 + 2360 = 2400.
            .left = pTopMarginOffset + 2110 + 250
            .width = 350
            .top = ySize
        End With
        wCell = pCell
        pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.同位置, 1)
        'ボックスサイズ
        With pCell
            .Fontsize = 10
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = 回数 & " 回目"
            .left = .left + 200
            .width = 0
        End With
        'ボーダの追加
        pCell = pCell.CellCopy(wCell, PdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .AttrLine = True
            .FrameBold = 4
            .top = ySize + 6
            .height = 0
        End With
        ' The last underline is at 220 + 6 with height 0, so RefTop leaves this method at 226.
        RefTop = pCell.top + pCell.height

    End Sub
    ''' <summary>
    ''' Draws the attendee grid at top 300: a left title cell spanning four rows of 70, then a
    ''' header row and three rows of three attendee cells, with optional stamp cells. An outer bold
    ''' frame spans the full width.
    ''' </summary>
    Private Sub PrintKeikakusyo4Detail(ByVal printType As Integer, ByVal kd1 As cデータ_計画書_計画書1, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        Dim pTopMarginOffset As Integer = 10
        Dim pCell As c印刷_Cell
        Dim j, k As Integer
        Dim Str() As String
        Dim Str2() As String
        Dim ySize As Integer = 30
        ReDim Str(0)
        Dim Backcolor As Long = RGB(212, 212, 212)

        ' Attendees are split on vbCr and padded so that indices 0 to 8 can be read below. Lines
        ' beyond the ninth are not printed.
        Str2 = fc.s文字関係.RedimPreserve(Split(Me.出席者, vbCr), 8)

        '会議出席者
        pCell = New c印刷_Cell
        pdList.Add(pCell)

        Dim jihi As Integer
        Dim h1 As Integer
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .Text1 = " "
            .Text2 = "  会議出席者"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoTextalignV = True
            .FrameBold = 1

            .left = 0
            jihi = 410
            h1 = 350
            ' The title column width is 2770 − 0 − (410 + 350) × 3 = 490. This matches the
            ' 490-wide heading column in PrintKeikakusyo4Body, so the grid and the body blocks
            ' line up.
            .width = printWidth - .left - (jihi + h1) * 3
            .top = 300
            k = 70
            .height = k * 4
            ySize = .top    'ySize
            pTopMarginOffset = .left
        End With
        Dim wCell As c印刷_Cell = pCell
        '2行目
        Dim cc As c印刷_Cell
        cc = pCell
        cc = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1)
        ' Each grid cell is 280 / 4 = 70 high and (2770 − 490) / 3 = 760 wide.
        cc.height = pCell.height / 4
        cc.width = ((printWidth - pCell.width) / 3)
        cc.Text1 = "所属（職種） 氏名"
        cc.TextAlignH = en.印刷セル_テキスト印刷位置.センター
        cc.TextAlignV = en.印刷セル_テキスト印刷位置.センター
        pCell = cc
        '3行目
        For j = 0 To 1
            cc = pCell.CellCopy(cc, PdList, en.印刷セル_コピー方向.右, 1)
            cc.Text1 = "所属（職種） 氏名"
        Next
        '３段目
        pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.下, 1)
        pCell.Text1 = Str2(0)
        pCell.TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        Call SyusekiSyaCell(pCell, Str2(0))
        '捺印欄
        If PropIni.計画書_居宅_担当者会議出席者捺印 Then
            Call StampCell(pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1))
        End If

        ' cc keeps the first cell of the row, so the next row starts directly below column 1.
        cc = pCell
        For j = 0 To 1
            pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1)
            Call SyusekiSyaCell(pCell, Str2(j + 1))
            '捺印欄
            If PropIni.計画書_居宅_担当者会議出席者捺印 Then
                Call StampCell(pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1))
            End If
        Next
        '４段目
        cc = cc.CellCopy(cc, PdList, en.印刷セル_コピー方向.下, 1)
        Call SyusekiSyaCell(cc, Str2(3))
        '捺印欄
        If PropIni.計画書_居宅_担当者会議出席者捺印 Then
            Call StampCell(cc.CellCopy(cc, PdList, en.印刷セル_コピー方向.右, 1))
        End If

        pCell = cc
        For j = 0 To 1
            cc = cc.CellCopy(cc, PdList, en.印刷セル_コピー方向.右, 1)
            Call SyusekiSyaCell(cc, Str2(j + 4))
            '捺印欄
            If PropIni.計画書_居宅_担当者会議出席者捺印 Then
                Call StampCell(cc.CellCopy(cc, PdList, en.印刷セル_コピー方向.右, 1))
            End If
        Next
        '５段目
        pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.下, 1)
        Call SyusekiSyaCell(pCell, Str2(6))
        '捺印欄
        If PropIni.計画書_居宅_担当者会議出席者捺印 Then
            Call StampCell(pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1))
        End If

        cc = pCell
        For j = 0 To 1
            pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1)
            Call SyusekiSyaCell(pCell, Str2(j + 7))
            '捺印欄
            If PropIni.計画書_居宅_担当者会議出席者捺印 Then
                Call StampCell(pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1))
            End If
        Next

        'ボーダの追加
        pCell = pCell.CellCopy(wCell, PdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .width = printWidth - .left
            .FrameBold = 4
        End With
        RefTop = pCell.top + pCell.height

    End Sub
    ''' <summary>
    ''' Changes the cell it receives, which is a copy placed to the right of an attendee cell, into
    ''' an 80-wide framed box and moves it left by that width.
    ''' </summary>
    Private Function StampCell(ByVal pCell As c印刷_Cell) As c印刷_Cell
        Dim wCell As c印刷_Cell = pCell

        With wCell
            .NoFrame = False
            .width = 80
            .left = .left - .width
            .NoTextalignV = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .Text1 = "印"
        End With
        Return wCell
    End Function
    Private Sub PrintKeikakusyo4Body(ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal s As c複数行, ByVal printWidth As Integer)
        Dim ySize As Integer = 30
        Dim Backcolor As Long = RGB(212, 212, 212)

        Dim KK As Integer
        Dim mLen, left As Integer
        Dim tHeight As Integer
        Dim mHeight As Integer
        Dim mHeight_1Block As Integer = 240

        tHeight = mHeight_1Block / 4
        left = printWidth - 2280
        mLen = printWidth - left
        mHeight = 0

        ' Arrays shorter than two elements are padded so that index 1 can always be read.
        If s.見出し.Length <= 1 Then
            ReDim Preserve s.見出し(1)
        End If
        If s.本文.Length <= 1 Then
            ReDim Preserve s.本文(1)
        End If

        Dim pCell As New c印刷_Cell
        PdList.Add(pCell)
        Dim wCell As c印刷_Cell
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If printType = 1 Then
                .top = RefTop
            Else
                .top = RefTop
            End If

            .left = 0
            .height = (s.見出し.Length - 1) * 40 + 10
            .width = left
        End With
        wCell = pCell
        pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .Fontsize = 10
            .FontBold = False
            .NoFrame = True
            .Text1 = s.見出し(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 1
            .height = 40
        End With

        '枠
        pCell = pCell.CellCopy(wCell, PdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = mLen
        End With
        wCell = pCell
        pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .Fontsize = 10
            .FontBold = False
            .NoFrame = True
            .Text1 = s.本文(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = .top + 10
            .left = .left + 1
            .height = 40
        End With

        ' Each further text line is copied directly below the previous one, 40 lower.
        For KK = 2 To s.本文.Length - 1
            pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.下, 1)
            pCell.Text1 = s.本文(KK)
        Next
        ' RefTop becomes the bottom of the last text line. For example, a 5-line block starting at
        ' 580 leaves RefTop at 790.
        RefTop = pCell.top + pCell.height
    End Sub
    ''' <summary>
    ''' Builds a bottom area: an empty 7pt cell at 1620 and the office-name line at 1790. When
    ''' DlgKeikakusyoPrtSyomei is set, it also adds a consent box at 1635 with the consent text,
    ''' date and signature cells. pTopMarginOffset keeps its default of 0 here, so the cells start
    ''' at left 20 and 400.
    ''' </summary>
    Private Sub printKeikakusyoFooter(ByVal printType As Integer, ByVal pdList As List(Of c印刷_Cell), ByVal kd1 As cデータ_計画書_計画書1, ByRef RefTop As Integer, ByVal printWidth As Integer)

        Dim pTopMarginOffset As Integer
        Dim pCell As c印刷_Cell
        Dim wCell As c印刷_Cell
        Dim Str() As String
        ReDim Str(0)

        Dim Backcolor As Long = RGB(212, 212, 212)

        pCell = New c印刷_Cell
        pdList.Add(pCell)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = pTopMarginOffset + 20
            .width = 0
            .top = 1620
            .height = 0
        End With

        pCell = New c印刷_Cell
        pdList.Add(pCell)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .Text1 = "居宅介護支援事業者："
            Dim jigyo As cCashJigyosyo
            For Each jigyo In mCashManager.mJigyosyoJoho_V2
                If jigyo IsNot Nothing AndAlso jigyo.PK_サービス事業者 <> "" Then
                    If jigyo.GetTantoService(EnumサービスKind.居宅介護支援) Then
                        If kd1.支援事業所_番号 = jigyo.事業所番号 Then
                            ' The office name is appended from the first cached office that has a
                            ' key, handles home care support and matches the plan's office number.
                            .Text1 = (.Text1 & jigyo.GetKobetuMeisyo(EnumサービスKind.居宅介護支援))
                            Exit For
                        End If
                    End If
                End If
            Next

            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = pTopMarginOffset + 20
            .width = 0
            .top = 1790
            .height = 0
        End With

        If PropRes.DlgKeikakusyoPrtSyomei Then
            pCell = New c印刷_Cell
            pdList.Add(pCell)
            With pCell
                .left = pTopMarginOffset + 400
                .width = printWidth - .left
                .top = 1635
                .height = 110
            End With
            pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .left = .left + 10
                .width = .width - 20
                .top = .top + 10
                .height = .height - 20
            End With
            pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                ' A signature setting above 0 switches the consent wording and adds the delivery
                ' row below.
                If PropIni.計画書_居宅_署名欄 > 0 Then
                    .Text1 = ("上記の内容について交付及び説明を受け同意いたします。")
                Else
                    .Text1 = ("上記の内容について説明を受け同意いたします。")
                End If
                .width = 860
            End With

            pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = "説明・同意日"
                .width = 250
            End With

            wCell = pCell
            pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                '説明同意日
                .Text1 = ("　平成　　　年　　月　　日")
                .width = 440
            End With

            pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                '利用者署名・捺印　　
                .Text1 = "利用者署名・捺印"
                .width = 320
            End With

            pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = ("印 ")
                .width = printWidth - 10 - .left
            End With
            If PropIni.計画書_居宅_署名欄 > 0 Then

                ' The delivery row is a copy of the "説明・同意日" cell moved 90 up with height 65, so
                ' its date and signer cells line up under the same columns.
                pCell = pCell.CellCopy(wCell, PdList, en.印刷セル_コピー方向.同位置, 1)
                With pCell
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .Text1 = "交付日"
                    .top = .top - 90
                    .height = 65
                End With

                wCell = pCell
                pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1)
                With pCell
                    .Text1 = ("　平成　　　年　　月　　日")
                    .width = 440
                End With

                pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1)
                With pCell
                    .Text1 = "交付者署名・捺印"
                    .width = 320
                End With

                pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1)
                With pCell
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .Text1 = ("印 ")
                    .width = printWidth - 10 - .left
                End With

            End If

        End If
    End Sub
    ''' <summary>
    ''' Draws the page-1 footer: the office name at 1790 and, when the signature setting is 0 or 2,
    ''' a framed consent box at 1635 to 1745. The box shows two lines of consent text, the
    ''' explanation/consent date, and the user signature and stamp cells.
    ''' </summary>
    Private Sub PrintKeikakusyo4Footer(ByVal printType As Integer, ByVal kd1 As cデータ_計画書_計画書1, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal printWidth As Integer)
        Dim pTopMarginOffset As Integer = 10
        Dim pCell As c印刷_Cell
        Dim Str() As String
        Dim ySize As Integer = 30
        ReDim Str(0)
        Dim Backcolor As Long = RGB(212, 212, 212)

        Str = m印刷処理.MakeSentence(PropRes.Dlg計画書_利用者同意欄の文章, 18)
        ReDim Preserve Str(2)

        'ページ下部
        pCell = New c印刷_Cell
        PdList.Add(pCell)

        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            Dim jigyo As cCashJigyosyo
            For Each jigyo In mCashManager.mJigyosyoJoho_V2
                If jigyo IsNot Nothing AndAlso jigyo.PK_サービス事業者 <> "" Then
                    If jigyo.GetTantoService(EnumサービスKind.居宅介護支援) Then
                        If kd1.支援事業所_番号 = jigyo.事業所番号 Then
                            .Text1 = (.Text1 & jigyo.GetKobetuMeisyo(EnumサービスKind.居宅介護支援))
                            Exit For
                        End If
                    End If
                End If
            Next
            ' The prefix is added after the search, so the label is printed even when no office
            ' matches.
            .Text1 = ("居宅介護支援事業者：" & .Text1)
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = pTopMarginOffset + 20
            .width = 0
            .top = 1790
            .height = 0
        End With

        If (PropIni.計画書_居宅_署名欄 = 2 Or PropIni.計画書_居宅_署名欄 = 0) Then
            pCell = New c印刷_Cell
            PdList.Add(pCell)
            With pCell
                ' The outer box runs from left 410 to the print width, and the inner frame is
                ' inset by 10 on each side.
                .left = pTopMarginOffset + 400
                .width = printWidth - .left
                .top = 1635
                .height = 110
            End With
            pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .left = .left + 10
                .width = .width - 20
                .top = .top + 10
                .height = .height - 20
            End With
            pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .Text1 = Str(1)
                .Text2 = Str(2)
                .width = 860
            End With

            pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = "説明・同意日"
                .width = 250
            End With

            pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .Text1 = ("　平成　　　年　　月　　日")
                .width = 440
            End With

            pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .Text1 = "利用者署名・捺印"
                .width = 320
            End With

            pCell = pCell.CellCopy(pCell, PdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = ("印 ")
                ' The stamp cell stretches to 10 short of the print width, whatever width the
                ' earlier cells left.
                .width = printWidth - 10 - .left
            End With
        End If
    End Sub
    Private Sub SyusekiSyaCell(ByRef pCell As c印刷_Cell, ByVal Str As String)
        Str = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Str, 0)

        If Len(Str) > 18 Then
            pCell.Fontsize = 9
            Dim tmpstr() As String = m印刷処理.MakeSentence(Str, 20)
            ReDim Preserve tmpstr(2)

            pCell.Text1 = tmpstr(1)
            pCell.Text2 = tmpstr(2)
        Else
            pCell.Fontsize = 10
            pCell.Text1 = Str
            pCell.Text2 = ""
        End If
    End Sub


End Class
