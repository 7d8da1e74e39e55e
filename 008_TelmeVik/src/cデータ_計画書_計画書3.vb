' Models one weekly service plan record (the "第３表" sheet) and its weekly time slots, and loads,
' saves and prints them. LoadData lets the base class fill the main row and inserts a fresh row
' when none exists. It then normalises the two free-text fields, builds the weekly query and
' refills two Shared lists: the sheet's own weekly slots, and the newest plan's weekly rows for
' the selected user. SaveData_Lock直後 reruns the stored query and reconciles the weekly table with
' the Shared slot list by 更新キー, deleting, overwriting and appending rows. Each Print週間計画書 overload
' runs the header, detail and footer builders in that order into one cell list and appends it as a
' page. The query strings and lists are set only by LoadData, so it has to run before saving or
' printing, and the Shared lists belong to whichever instance loaded last.
Option Strict Off
Option Explicit On 

Public Class cデータ_計画書_計画書3
    Inherits TelmeVik.cデータ_基本
    ''' <summary>
    ''' Public fields holding the main row. The constructor passes all of them except 週単位以外のサービス to
    ''' ModifyList by name, so those strings must match these field names.
    ''' </summary>
    Public FK_計画_基準 As Integer
    Public 計画書番号 As Integer
    Public FK_利用者 As String
    Public 姓名 As String
    Public 主な日常生活上の活動 As String
    Public 週単位以外のサービス As String

    ''' <summary>
    ''' Returns the runtime type, so a derived class reports its own type rather than this one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function
#Region "メンバー変数"




#End Region
#Region "コンストラクタ"
    ''' <summary>
    ''' Leaves both table names empty, so Is予防 is False for an instance built this way.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "", "")
    End Sub
    Public Sub New(ByVal tblName As String, ByVal tblNameWeek As String)
        Me.New(Nothing, tblName, tblNameWeek)
    End Sub

    ''' <summary>
    ''' The main table name goes both to the base class and to mTBL_計画書3, which Is予防 compares and
    ''' LoadData inserts into. The weekly table name is kept only here, for the weekly query and the
    ''' save.
    ''' </summary>
    Public Sub New(ByVal itemList As System.Collections.Generic.List(Of cItemData), ByVal tblName As String, ByVal tblNameWeek As String)
        MyBase.New(itemList, tblName)

        mTBL_計画書3 = tblName
        mTBL_計画書_週間 = tblNameWeek

        ModifyList("FK_計画_基準")
        ModifyList("計画書番号")
        ModifyList("FK_利用者")
        ModifyList("姓名")

        ModifyList("主な日常生活上の活動")

    End Sub
#End Region
    ''' <summary>
    ''' Shared rather than per instance: every instance reads and writes the same two lists, and
    ''' each LoadData call replaces them, so saving and printing work on whatever the last load
    ''' produced.
    ''' </summary>
    Public Shared 計画書_週間リスト As System.Collections.Generic.List(Of c週間DB_計画書)
    Public Shared プラン_週間リスト As System.Collections.Generic.List(Of c週間DB_データ)
    ''' <summary>
    ''' Main-table name; besides being the insert target, it alone decides Is予防.
    ''' </summary>
    Dim mTBL_計画書3 As String = ""
    ''' <summary>
    ''' Weekly-detail table name, used only by the weekly query and by the delete and update
    ''' recordsets in SaveData_Lock直後.
    ''' </summary>
    Dim mTBL_計画書_週間 As String = ""
    ''' <summary>
    ''' Both are built by makeWeekSql. The bare condition opens the update recordset in
    ''' SaveData_Lock直後; the full statement reads rows in LoadData_週間 and at the start of the save.
    ''' </summary>
    Dim mWeekFindStr As String = "", mWeekSqlStr As String = ""


    ''' <summary>
    ''' True only when the main table name equals this exact literal. The header title, the header's
    ''' right-hand items and the footer all branch on it.
    ''' </summary>
    Public ReadOnly Property Is予防() As Boolean
        Get
            Return mTBL_計画書3 = "T_サービス計画_予防_週間計画表01_基本"
        End Get
    End Property


    'ロードした直後（データセットした直後）に処理を行う
    Public Overrides Function LoadData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultFindStr As String = "", Optional ByVal defaultOrderStr As String = "") As Boolean
        ' Read before MyBase.LoadData. The restored value is also the number written into a newly
        ' inserted main row below.
        Dim wkKeikakusyoNo As Integer = 計画書番号
        PropLog.Debugログ出力("Enter cデータ_計画書_計画書3.LoadData()")
        Dim rtn As Boolean = MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr)
        ' On failure nothing below runs, so the Shared weekly lists keep the contents of the
        ' previous load.
        If rtn = False Then Return rtn
        計画書番号 = wkKeikakusyoNo '基底クラスのロードで空白になるので一応モリモリ戻しておく・・・

        PropLog.Debugログ出力("Exit cデータ_計画書_計画書3.MyBase.LoadData() 更新キー：" & Me.更新キー & " FK_計画基準：" & Me.FK_計画_基準 & " FK_利用者：" & Me.FK_利用者 & " 週単位：" & Me.週単位以外のサービス)
        '--------------------------------
        '　新規なら
        If "" = Me.更新キー Then
            PropLog.Debugログ出力("【追加】 cデータ_計画書_計画書3.LoadData() （条件） "" = 更新キー")
            With Me
                Me.更新キー = System.Guid.NewGuid.ToString
                Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                ' The plan-base key is read from the caller's condition. Mid takes everything
                ' after the first apostrophe, e.g. "[FK_計画_基準] = '12'" gives "12'", which is
                ' handed to fc.ToInt. With no apostrophe, InStr returns 0 and the whole string is
                ' passed.
                Me.FK_計画_基準 = fc.ToInt(Mid(defaultFindStr, InStr(defaultFindStr, "'") + 1), False)

                ' The user's display name is copied from the cached user information into 姓名 for
                ' the new row.
                Dim WkRidyu As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)
                .姓名 = WkRidyu.simei
            End With

            Dim AdoObj As cAdo = fc.AdoObj_Upd
            With AdoObj
                ' The Is Null condition opens an updatable recordset on the main table that serves
                ' only as the target for Append below.
                .GetRs_Update(mTBL_計画書3, "[更新キー] Is Null") '更新なし
                .Append()
                ' Only these five columns are written here; the two text fields are not part of
                ' the insert.
                .SetString("更新キー", 更新キー)
                .SetInt("FK_計画_基準", Me.FK_計画_基準)
                .SetInt("計画書番号", Me.計画書番号)
                .SetString("FK_利用者", Me.FK_利用者)
                .SetString("姓名", Me.姓名)
                .Update()
            End With
        End If



        '---------------------------------------------
        'データのデコード
        PropLog.Debugログ出力("Enter cデータ_計画書_計画書3.LoadData() Decode週単位：" & Me.週単位以外のサービス)
        ' Runs on every load, new or existing, after any insert; the decoded text is what the
        ' detail printing later splits into lines.
        Me.週単位以外のサービス = fc.s文字関係.DecodeChar(Me.週単位以外のサービス, True)

        PropLog.Debugログ出力("Exit cデータ_計画書_計画書3.LoadData() Decode週単位：" & Me.週単位以外のサービス)

        ' Normalises the activity text to 48 CR-separated entries, two for each of the 24 hour
        ' rows of the printed grid. The split array is resized to upper bound 47 so the loop can
        ' read indices 0 to 47. An entry that is Nothing concatenates as empty, e.g. "a" can
        ' become "a" followed by 47 CR characters, and nothing past index 47 is carried over.
        Dim wkArry() As String = Split(Me.主な日常生活上の活動, vbCr)
        wkArry = fc.s文字関係.RedimPreserve(wkArry, (48 - 1))
        Me.主な日常生活上の活動 = ""
        Dim i As Integer
        For i = 0 To 48 - 1
            If i > 0 Then Me.主な日常生活上の活動 &= vbCr
            Me.主な日常生活上の活動 &= wkArry(i)
        Next

        ' The weekly rows share the caller's condition, narrowed to rows whose PK_計画_居宅週間 is set;
        ' makeWeekSql then adds the start-date bound.
        makeWeekSql(defaultFindStr & " And [PK_計画_居宅週間] Is Not Null")

        ' LoadData's result is that of LoadData_週間, which returns whatever LoadData_プラン週間 returns.
        ' Every branch of that method returns True, so failures there surface only as exceptions.
        LoadData = LoadData_週間()

        PropLog.Debugログ出力("Return 直前 cデータ_計画書_計画書3.LoadData() 週単位：" & Me.週単位以外のサービス)

        Return LoadData
    End Function
    ''' <summary>
    ''' Adds a lower bound on サービス開始日時. The bare condition and the full SELECT are kept separately
    ''' because the save opens its update recordset from the condition alone.
    ''' </summary>
    Private Sub makeWeekSql(ByVal findStr As String)
        mWeekFindStr = findStr & " And [サービス開始日時] >= '2099-01-01'"
        ' The condition is appended directly after whatever AdoMakeSqlWhere("", False) returns, so
        ' the caller's find string has to read correctly in that position.
        mWeekSqlStr = String.Format("Select * From [{0}] {1} {2}", mTBL_計画書_週間, mAdo.AdoMakeSqlWhere("", False), mWeekFindStr)
    End Sub
    ''' <summary>
    ''' Rebuilds the Shared slot list from nothing, in query order. Each record of the weekly query
    ''' becomes one c週間DB_計画書 filled from the current record.
    ''' </summary>
    Private Function LoadData_週間() As Boolean
        計画書_週間リスト = New System.Collections.Generic.List(Of c週間DB_計画書)

        Dim adoSeq As cAdo = fc.AdoObj_Seq
        With adoSeq
            '===================================================================================
            .GetRs(mWeekSqlStr)

            While Not .EOF
                Dim wkData As New c週間DB_計画書
                wkData.LoadData_Ado(adoSeq)
                計画書_週間リスト.Add(wkData)
                .MoveNext()
            End While
        End With

        ' The same sequential cAdo object is handed on, so the plan query replaces this recordset;
        ' the slot list is already complete at that point.
        Return LoadData_プラン週間(adoSeq)
    End Function
    ''' <summary>
    ''' Keeps only the rows of one plan. All of the user's rows are read sorted by FK_プラン_メイン
    ''' descending, and the loop stops at the first row whose key differs from the previous one,
    ''' e.g. keys "B","B","A" keep the two "B" rows. With no selected user the list stays empty and
    ''' True is returned.
    ''' </summary>
    Private Function LoadData_プラン週間(ByVal adoObj As cAdo) As Boolean
        プラン_週間リスト = New System.Collections.Generic.List(Of c週間DB_データ)
        If "" = mFirstCare_共通情報.Selected利用者Key Then Return True

        Dim wkfkバックアップキー週間_明細 As String = ""
        With adoObj
            ' Apostrophes in the user key are doubled so it stays a valid SQL string literal.
            .GetRs_SelectAll("T_予定管理_居宅週間", String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "[FK_プラン_メイン] Desc")
            While Not .EOF
                ' The remembered key is empty only before the first row, so the first row is
                ' always kept.
                If ("" <> wkfkバックアップキー週間_明細) AndAlso (.GetString("FK_プラン_メイン") <> wkfkバックアップキー週間_明細) Then Exit While
                Dim wk週間_明細 As New c週間DB_データ
                wk週間_明細.LoadData_Ado(adoObj)

                プラン_週間リスト.Add(wk週間_明細)
                wkfkバックアップキー週間_明細 = .GetString("FK_プラン_メイン")
                .MoveNext()

            End While
        End With

        Return True
    End Function

    'ロック直後にデータを保存する
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' Current rows are read with the same statement as LoadData_週間, so only rows that the load
        ' query returns can be chosen for deletion.
        Dim wkList週間DB As New System.Collections.Generic.List(Of c週間DB_計画書)
        With adoObj
            '===================================================================================
            .GetRs(mWeekSqlStr)

            While Not .EOF
                Dim wkData As New c週間DB_計画書
                wkData.LoadData_Ado(adoObj)
                wkList週間DB.Add(wkData)
                .MoveNext()
            End While
        End With

        Dim wk削除キー As New cSqlString
        ' Nested scan over rows × list entries; a row survives when any entry carries the same
        ' key.
        For Each wkData週間 As c週間DB_計画書 In wkList週間DB
            Dim InWorks As Boolean = False
            For Each w As c週間DB_計画書 In 計画書_週間リスト
                If wkData週間.更新キー = w.更新キー Then
                    InWorks = True
                    Exit For
                End If
            Next

            If Not InWorks Then
                ' Each missing key is added with apostrophe quoting and a comma separator, and
                ' Text("更新キー", …) turns the collection into the condition for the delete
                ' recordset.
                wk削除キー.Add(wkData週間.更新キー, "'", ",", "")
            End If
        Next

        With adoObj
            ' Skipped when no key was collected, so the delete recordset is opened only with at
            ' least one key.
            If Not wk削除キー.IsEmpty Then
                .GetRs_Update(mTBL_計画書_週間, wk削除キー.Text("更新キー", False, False))
                While Not .EOF
                    ' Each selected record is deleted and committed before moving to the next.
                    .Delete()
                    .Update()
                    .MoveNext()
                End While
            End If
        End With


        ' Insert candidates are the list entries whose FK_利用者 is already set. Entries with an
        ' empty FK_利用者 are still written below if their key matches an existing row, because that
        ' loop walks the full list.
        Dim wkList新規DB As New System.Collections.Generic.List(Of c週間DB_計画書)
        For Each wkData週間 As c週間DB_計画書 In 計画書_週間リスト
            If "" = wkData週間.FK_利用者 Then
                '開始時間となるため追加できない　スルーする
            Else
                wkList新規DB.Add(wkData週間)
            End If
        Next


        With adoObj
            ' Opens the rows for update through the bare condition on the weekly table.
            .GetRs_Update(mTBL_計画書_週間, mWeekFindStr)
            While Not .EOF
                For Each w週間 As c週間DB_計画書 In 計画書_週間リスト
                    ' Every list entry carrying this record's key is written into it, with FK_利用者
                    ' set to the selected user. A matched entry is taken off the insert list;
                    ' List.Remove does nothing for entries that were never on it.
                    If w週間.更新キー = .GetString("更新キー") Then
                        w週間.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                        w週間.SaveData_Ado(adoObj)
                        .Update()
                        wkList新規DB.Remove(w週間)
                    End If
                Next
                .MoveNext()
            End While

            ' What remains on the insert list matched no existing record, so each entry becomes a
            ' new row, again stamped with the selected user's key.
            For Each wkData週間 As c週間DB_計画書 In wkList新規DB
                .Append()
                wkData週間.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                wkData週間.SaveData_Ado(adoObj)
                .Update()
            Next

        End With

        ' Returns True whenever no exception occurs.
        Return True
    End Function


    ''' <summary>
    ''' Builds one page of print cells. The name and sex passed in are always replaced from the
    ''' cached data for FK_利用者; being ByVal, the caller's values are untouched. The center name is
    ''' printed as given, and the header, detail and footer builders add their cells in that order.
    ''' On an exception fc._Exception is called, False is returned and the page is not appended.
    ''' </summary>
    Public Function Print週間計画書(ByVal i利用者_氏名 As String, ByVal i利用者_性別 As String, ByVal i予防_計画書作成年月日 As Date, ByVal i予防_計画書No As Integer, _
                                        ByVal i予防_包括支援センター_名称 As String, _
                                        ByVal pAllDataList As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell))) As Boolean
        Dim F_RET As Boolean = False
        Try
            Dim rid As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
            i利用者_氏名 = rid.simei
            i利用者_性別 = rid.seibetu

            Dim dList As New System.Collections.Generic.List(Of TelmeVik.c印刷_Cell)
            ' Page width in print units, shared by all three builders; every left and width below
            ' is an absolute position in these units.
            Dim print幅 As Integer = 2770
            print週間_ヘッダ(dList, i利用者_氏名, i利用者_性別, i予防_計画書作成年月日, i予防_計画書No, i予防_包括支援センター_名称, print幅)

            print週間_明細(dList, print幅)

            print週間_フッタ(dList, print幅)

            Dim i As Integer
            ' Debug dump: one log line per non-Nothing cell with its position, size, texts, font,
            ' colours and noShow flag; the cells themselves are not changed.
            For i = 0 To dList.Count - 1
                If dList(i) Is Nothing Then

                Else
                    Dim p印刷情報 As c印刷_Cell = dList(i)
                    With p印刷情報
                        Dim pmDebug As New cSqlString
                        pmDebug.Add("L=" & .left, "", ",", "")
                        pmDebug.Add("T=" & .top, "", ",", "")
                        pmDebug.Add("W=" & .width, "", ",", "")
                        pmDebug.Add("H=" & .height, "", ",", "")
                        pmDebug.Add("T1=" & .Text1, "", ",", "")
                        pmDebug.Add("T2=" & .Text2, "", ",", "")
                        pmDebug.Add("T3=" & .Text3, "", ",", "")
                        pmDebug.Add("FN=" & .FontName, "", ",", "")
                        pmDebug.Add("FS=" & .Fontsize, "", ",", "")
                        pmDebug.Add("FB=" & .FontBold, "", ",", "")
                        pmDebug.Add("FC=" & .FontColor.ToString, "", ",", "")
                        pmDebug.Add("BC=" & .BackColor.ToString, "", ",", "")
                        pmDebug.Add("Ns=" & .noShow, "", ",", "")
                        PropLog.Debugログ出力(i & " ----- " & pmDebug.Text("", False, True))
                    End With
                End If
            Next

            ' Only a fully built page reaches this line; pAllDataList collects one cell list per
            ' page.
            pAllDataList.Add(dList)


        Catch ex As System.Exception
            fc._Exception("計画書（週間）の印刷でエラーが発生")
            Return F_RET
        End Try
        F_RET = True
        Return F_RET
    End Function

    ''' <summary>
    ''' Same as the other overload, except that name and sex are looked up only when the name passed
    ''' in is empty, and the header overload used here finds the center name itself.
    ''' </summary>
    Public Function Print週間計画書(ByVal i利用者_氏名 As String, ByVal i利用者_性別 As String, ByVal i予防_計画書作成年月日 As Date, ByVal i予防_計画書No As Integer, _
                            ByVal pAllDataList As System.Collections.Generic.List(Of System.Collections.Generic.List(Of c印刷_Cell))) As Boolean
        Dim F_RET As Boolean = False
        Try
            If "" = i利用者_氏名 Then
                Dim rid As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
                i利用者_氏名 = rid.simei
                i利用者_性別 = rid.seibetu
            End If

            Dim dList As New System.Collections.Generic.List(Of TelmeVik.c印刷_Cell)
            Dim print幅 As Integer = 2770
            print週間_ヘッダ(dList, i利用者_氏名, i利用者_性別, i予防_計画書作成年月日, i予防_計画書No, print幅)

            print週間_明細(dList, print幅)

            print週間_フッタ(dList, print幅)

            Dim i As Integer
            For i = 0 To dList.Count - 1
                If dList(i) Is Nothing Then

                Else
                    Dim p印刷情報 As c印刷_Cell = dList(i)
                    With p印刷情報
                        Dim pmDebug As New cSqlString
                        pmDebug.Add("L=" & .left, "", ",", "")
                        pmDebug.Add("T=" & .top, "", ",", "")
                        pmDebug.Add("W=" & .width, "", ",", "")
                        pmDebug.Add("H=" & .height, "", ",", "")
                        pmDebug.Add("T1=" & .Text1, "", ",", "")
                        pmDebug.Add("T2=" & .Text2, "", ",", "")
                        pmDebug.Add("T3=" & .Text3, "", ",", "")
                        pmDebug.Add("FN=" & .FontName, "", ",", "")
                        pmDebug.Add("FS=" & .Fontsize, "", ",", "")
                        pmDebug.Add("FB=" & .FontBold, "", ",", "")
                        pmDebug.Add("FC=" & .FontColor.ToString, "", ",", "")
                        pmDebug.Add("BC=" & .BackColor.ToString, "", ",", "")
                        pmDebug.Add("Ns=" & .noShow, "", ",", "")
                        PropLog.Debugログ出力(i & " ----- " & pmDebug.Text("", False, True))
                    End With
                End If
            Next

            pAllDataList.Add(dList)


        Catch ex As System.Exception
            fc._Exception("計画書（週間）の印刷でエラーが発生")
            Return F_RET
        End Try
        F_RET = True
        Return F_RET
    End Function

    'ヘッダ
    Private Sub print週間_ヘッダ(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal i利用者_氏名 As String, ByVal i利用者_性別 As String, ByVal i予防_計画書作成年月日 As Date, ByVal i予防_計画書No As Integer, ByVal i予防_包括支援センター_名称 As String, _
                        ByVal printWidth As Integer)
        ' Lays out the header in absolute units. The "第３表" box sits at top left and the title is
        ' centred over the full width. The non-prevention creation date goes at top right. A row
        ' at top 140 holds the name and sex, plus, for prevention sheets, the date, number, center
        ' and entrusted provider, and a bold rule underlines that row.
        Dim GrayColor As System.Drawing.Color = System.Drawing.Color.FromArgb(CType(212, Byte), CType(212, Byte), CType(212, Byte))
        Dim printCell_Left As Integer, printCell_width As Integer, printCell_Top As Integer
        Dim strs(1 - 1) As String
        Dim pCell As c印刷_Cell

        ' Fixed box 190 wide from x=0 at top 30.
        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "第３表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 0 : .top = 30 : .height = 60 : .width = 190
        End With

        ' Height 0 with bottom alignment, so top 50 alone fixes where the title sits; prevention
        ' sheets get the "介護予防" prefix.
        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            .Text1 = "週間サービス計画表"
            If Me.Is予防 Then
                .Text1 = "介護予防 " & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0 : .top = 50 : .height = 0
            .width = printWidth
        End With

        ' Prevention sheets print their date and number on the name row further down instead. The
        ' other branch places the date in a 570-wide area against the right edge, at x =
        ' printWidth − 570.
        If Me.Is予防 Then
            '１回目
            '  作成月
            '  計画書番号
            '２回目
            '  担当地域包括支援センター
            '  居宅介護支援事業所
        Else
            '作成日
            Call サービス計画_共通_印刷Cell.Create印刷Cell_枠外作成年月日(pdList, pCell, 0, printWidth - 570, 570, 50)
        End If


        ' Its top is kept in printCell_Top so the sex label and the rule line up with this row.
        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "利用者名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 60 : .top = 140
            printCell_Left = .left
            printCell_width = .width
            printCell_Top = .top
        End With

        ' CellCopy with 同位置 starts from the label's settings at the same place, so only the
        ' properties set below differ. Names longer than 8 characters drop to 8 pt, e.g. 9
        ' characters print at 8 pt and 8 characters at 10 pt. The printed text is whatever
        ' ConvertSecretString returns for the ini suppression option and the name.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            If Len(i利用者_氏名) > 8 Then
                .Fontsize = 8
                .FontBold = False
            Else
                .Fontsize = 10
                .FontBold = False
            End If
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, i利用者_氏名, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 280
            .width = 0
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .Fontsize = 9
            .FontBold = False
            .Text1 = "様"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 650
        End With

        ' A new cell rather than a copy, so the name cell's font size does not carry over.
        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "性別："
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 730 : .top = printCell_Top
        End With
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .Fontsize = 10
            .FontBold = False
            .Text1 = i利用者_性別
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 830
            .width = 0
        End With
        ' Prevention items continue along the same row: the date at x=950, the number at 1600 and
        ' the center at 1800. The entrusted provider is copied from the center cell and moved 40
        ' up, so it sits above the center at the same x.
        If Me.Is予防 Then
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                ' With this ini flag the date parameter is replaced by the current time; since the
                ' parameter is ByVal, the change stays local.
                If PropIni.計画書_予防_週間計画表の作成日は当日 Then i予防_計画書作成年月日 = Now
                .Text1 = "作成年月日　" & fc.d日付関係.__和暦YMD_MyDate内部用(i予防_計画書作成年月日, "")
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                .width = 0
                .left = 950
            End With

            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .Fontsize = 10
                .FontBold = False
                .Text1 = "No. " & i予防_計画書No
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = 1600
                .width = 0
            End With

            Dim okCash As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
            Dim W地域包括 As cCashHokensyo = okCash.GetHokensyoInf(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, True, "")
            Dim j地域包括 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(W地域包括.HokatuJigyosyoNo)


            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' The center name passed in is cut to its first 14 characters.
                .Text1 = "担当地域包括支援センター：" & Mid(i予防_包括支援センター_名称, 1, 14)
                .left = 1800
                .width = 0
            End With
            Dim 事業所_PK As String = ""
            Dim 事業所_名称 As String = ""
            Dim 事業所_カナ As String = ""
            Dim 事業所_予備1 As String = ""
            Dim 事業所_予備2 As String = ""
            ' 事業所_PK as left by this call keys the provider lookup on the next line; the same code
            ' 46 is passed to GetKobetuMeisyo for the printed name.
            Call mCashManager.Get自社情報_JigyosyoNo(46, 事業所_PK, 事業所_名称, 事業所_カナ, False, False, 事業所_予備1, 事業所_予備2)

            Dim 委託先 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(事業所_PK)

            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .Fontsize = 10
                .FontBold = False
                .Text1 = "委託先居宅介護支援事業者：" & Mid(委託先.GetKobetuMeisyo(46), 1, 14)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' The top is relative to the copied center cell, so with the row at 140 this lands
                ' at 100.
                .top -= 40
                .width = 0
            End With
        End If

        ' Bold horizontal rule from x=60 to the right edge at printCell_Top + 6, e.g. y=146 with
        ' width 2770 − 60 = 2710.
        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .AttrLine = True
            .FrameBold = 4
            .left = 60 : .top = printCell_Top + 6 : .height = 0 : .width = printWidth - .left

        End With

    End Sub
    'ヘッダ
    Private Sub print週間_ヘッダ(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal i利用者_氏名 As String, ByVal i利用者_性別 As String, ByVal i予防_計画書作成年月日 As Date, ByVal i予防_計画書No As Integer, _
                        ByVal printWidth As Integer)
        ' Same layout as the overload that takes a center name, except that the non-prevention
        ' date is built inline from PropRes.印刷設定_居宅サービス計画_枠外作成年月日 and the center name comes from
        ' the user's insurer record.
        Dim GrayColor As System.Drawing.Color = System.Drawing.Color.FromArgb(CType(212, Byte), CType(212, Byte), CType(212, Byte))
        Dim printCell_Left As Integer, printCell_width As Integer, printCell_Top As Integer
        Dim strs(1 - 1) As String
        Dim pCell As c印刷_Cell

        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = False
            .Text1 = "第３表"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = 0 : .top = 30 : .height = 60 : .width = 190
        End With

        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            .Text1 = "週間サービス計画表"
            If Me.Is予防 Then
                .Text1 = "介護予防 " & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0 : .top = 50 : .height = 0
            .width = printWidth
        End With

        If Me.Is予防 Then
            '１回目
            '  作成月
            '  計画書番号
            '２回目
            '  担当地域包括支援センター
            '  居宅介護支援事業所
        Else
            '作成日
            pCell = New c印刷_Cell
            pdList.Add(pCell)
            With pCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                .Text1 = "作成年月日　" & fc.d日付関係.__和暦YMD_MyDate内部用(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, "")
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                ' Centred in a 570-wide box flush with the right edge at top 0, e.g. left 2200 on
                ' a 2770-wide page.
                .width = 570
                .left = printWidth - .width
                .top = 0
                .height = 50
            End With
        End If


        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "利用者名"
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 60 : .top = 140
            printCell_Left = .left
            printCell_width = .width
            printCell_Top = .top
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            If Len(i利用者_氏名) > 8 Then
                .Fontsize = 8
                .FontBold = False
            Else
                .Fontsize = 10
                .FontBold = False
            End If
            .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, i利用者_氏名, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 280
            .width = 0
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .Fontsize = 9
            .FontBold = False
            .Text1 = "様"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 650
        End With

        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ Ｐゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = "性別："
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 730 : .top = printCell_Top
        End With
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .Fontsize = 10
            .FontBold = False
            .Text1 = i利用者_性別
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .left = 830
            .width = 0
        End With
        If Me.Is予防 Then
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 10
                .FontBold = False
                If PropIni.計画書_予防_週間計画表の作成日は当日 Then i予防_計画書作成年月日 = Now
                .Text1 = "作成年月日　" & fc.d日付関係.__和暦YMD_MyDate内部用(i予防_計画書作成年月日, "")
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                .width = 0
                .left = 950
            End With

            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .Fontsize = 10
                .FontBold = False
                .Text1 = "No. " & i予防_計画書No
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .left = 1600
                .width = 0
            End With

            ' The center is found through the user's insurer data for the print-setting date. Its
            ' HokatuJigyosyoNo keys the provider cache, and that provider's name for code 46 is
            ' printed, cut to 14 characters.
            Dim okCash As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
            Dim W地域包括 As cCashHokensyo = okCash.GetHokensyoInf(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, True, "")
            Dim j地域包括 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(W地域包括.HokatuJigyosyoNo)


            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .Fontsize = 10
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "担当地域包括支援センター：" & Mid(j地域包括.GetKobetuMeisyo(46), 1, 14)
                .left = 1800
                .width = 0
            End With
            Dim 事業所_PK As String = ""
            Dim 事業所_名称 As String = ""
            Dim 事業所_カナ As String = ""
            Dim 事業所_予備1 As String = ""
            Dim 事業所_予備2 As String = ""
            Call mCashManager.Get自社情報_JigyosyoNo(46, 事業所_PK, 事業所_名称, 事業所_カナ, False, False, 事業所_予備1, 事業所_予備2)

            Dim 委託先 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(事業所_PK)

            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .Fontsize = 10
                .FontBold = False
                .Text1 = "委託先居宅介護支援事業者：" & Mid(委託先.GetKobetuMeisyo(46), 1, 14)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top -= 40
                .width = 0
            End With
        End If

        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .AttrLine = True
            .FrameBold = 4
            .left = 60 : .top = printCell_Top + 6 : .height = 0 : .width = printWidth - .left

        End With

    End Sub
    '明細
    Private Sub print週間_明細(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal printWidth As Integer)

        ' Draws the weekly grid: a period column 75 wide and a time column 110 wide from x=60, and
        ' a 40-high header row at y=160. Seven weekday columns 280 wide and an activity column to
        ' the right edge follow, with 24 hour rows of 57 units starting at 4:00 from y=200.
        ' Service cells are then placed by weekday and time, and the activity text fills the last
        ' column two lines per hour.
        Dim GrayColor As System.Drawing.Color = System.Drawing.Color.FromArgb(CType(212, Byte), CType(212, Byte), CType(212, Byte))
        Dim strs(1 - 1) As String
        Dim pCell As c印刷_Cell
        Dim field_width0 As Integer, field_width1 As Integer, field_height As Integer
        Dim printCell_Left As Integer
        Dim printCell_top As Integer
        Dim worksL_height As Integer '下表の時刻間隔

        Dim topX As Integer

        ' All detail coordinates derive from these: grid top = 160 + 40 = 200 and grid height = 24
        ' × 57 = 1368, so the grid ends at 1568.
        field_width0 = 75 : field_width1 = 110
        field_height = 40
        worksL_height = 57
        topX = 160

        'TimeFieldの横幅
        Dim worksWidth As Integer = 40 * 7


        '時刻のドレ
        printCell_Left = 60


        ' Empty corner cell above the period column; printCell_top becomes the grid top, 200.
        pCell = New c印刷_Cell
        pdList.Add(pCell)
        With pCell
            .FrameBold = 4
            .left = printCell_Left
            .width = field_width0
            .top = topX
            .height = field_height
            printCell_top = .top + .height

        End With

        ' Kept so the time column can later be copied to the right of this corner cell.
        Dim pCell_Bak As c印刷_Cell = pCell

        ' Period blocks are stacked downward with heights of 2, 2, 4, 6, 4 and 6 hours, totalling
        ' 24, i.e. 114, 114, 228, 342, 228 and 342 units.
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .Text1 = "深"
            .Text2 = "夜"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .height = worksL_height * 2
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .Text1 = "早"
            .Text2 = "朝"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .height = worksL_height * 2
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .Text1 = "午"
            .Text2 = "前"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .height = worksL_height * 4
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .Text1 = "午"
            .Text2 = "後"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .height = worksL_height * 6
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .Text1 = "夜"
            .Text2 = "間"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .height = worksL_height * 4
        End With

        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pCell
            .Text1 = "深"
            .Text2 = "夜"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .height = worksL_height * 6
        End With


        '１つ目の表のタイトルをLeft

        pCell = New c印刷_Cell
        ' Label box below the grid: top = 200 + 1368 + 20 = 1588, height 57 + 13 = 70, width 400.
        pdList.Add(pCell)
        With pCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "　　週単位以外の"
            .Text2 = "　　　サービス"
            .left = printCell_Left : .FrameBold = 4
            .top = printCell_top + worksL_height * 24 + 10 + 10
            .height = worksL_height + 13
            .width = 100 * 4
        End With
        PropLog.Debugログ出力("印刷直前 cデータ_計画書_計画書3.Print週間_明細() MakeSentence前：" & Me.週単位以外のサービス)
        ' The decoded text goes through MakeSentence with 69. The result is resized to indices 0–2
        ' and only entries 1 and 2 are printed, so at most two lines appear.
        strs = m印刷処理.MakeSentence(Me.週単位以外のサービス, 69, vbCrLf, False)
        ReDim Preserve strs(3 - 1)
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .Text1 = strs(1)
            .Text2 = strs(2)
            ' The text box runs from the end of the label box to the right edge.
            .width = printWidth - .left
            Dim w黒文字 As String = "黒文字"
            If .FontColor <> System.Drawing.Color.Black Then w黒文字 = "黒文字以外"
            Dim sz As Integer = .Fontsize
            Dim fn As String = .FontName
            PropLog.Debugログ出力("印刷直前 cデータ_計画書_計画書3.Print週間_明細() MakeSentence後：" & strs(1) & "/" & strs(2) & " left,top=" & .left & "," & .top & "<" & w黒文字 & "> Font=" & fn & "," & sz)
        End With

        ' Copy of the corner cell moved right: the time-column frame, 110 wide and 40 + 1368 =
        ' 1408 high.
        pCell = pCell.CellCopy(pCell_Bak, pdList, en.印刷セル_コピー方向.右, 1)
        With pCell
            .width = field_width1
            .height = field_height + worksL_height * 24
        End With

        pCell_Bak = pCell
        ' The first label " 4:00 " goes at the grid top; the loop adds one label every two hours,
        ' 114 units apart.
        Dim wkTime As Date = "4:00"
        pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pCell
            .Text1 = " 4:00 "
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .top = .top + field_height
            .height = 0
        End With

        Dim ii As Integer
        ' Eleven two-hour steps from 4:00 give 6:00 through 22:00, then TimeSerial(24,0,0), whose
        ' hour is 0, then 2:00. That makes twelve labels covering the day from 4:00 round to 2:00.
        For ii = 1 To (24 \ 2) - 1
            wkTime = TimeSerial(Hour(wkTime) + 2, 0, 0)
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                ' If mAdo.isNullDate judges the value null, " 0:00 " is written directly.
                If mAdo.isNullDate(wkTime) Then
                    .Text1 = " 0:00 "
                Else
                    .Text1 = fc.d日付関係.時間HM(wkTime, False) & " "
                End If

                'Eachro等で日付が不正な場合の対応（HH表示だと「０時」の最後の０をしたの１と思い込むエラーが発生する。
                If "0" = Mid(.Text1, 1, 1) Then
                    ' A leading zero becomes a space, e.g. "08:00" prints as " 8:00".
                    .Text1 = " " & Mid(.Text1, 2)
                End If

                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .top = .top + worksL_height * 2
                .height = 0
            End With
        Next


        ' Set to the activity column header inside the loop, then used as the anchor for the
        ' activity rows.
        Dim printCell_表 As c印刷_Cell = Nothing

        '曜日と週替わりのＨ
        Dim DAYBakCell As c印刷_Cell
        DAYBakCell = pCell_Bak
        ' Eight header cells run left to right from the time column. Monday to Sunday ("月火水木金土日")
        ' are each 280 wide starting at x=245, then the activity column runs from 2205 to the
        ' right edge. Saturday is blue, Sunday red and the rest black.
        For ii = 1 To 8

            pCell = pCell.CellCopy(DAYBakCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                '曜日の下書き
                .FontColor = Color.Black
                If ii = 8 Then
                    .Text1 = "主な日常生活上の活動"
                    .width = printWidth - .left

                    printCell_表 = pCell
                Else
                    .Text1 = Mid("月火水木金土日", ii, 1)
                    .width = worksWidth

                    If ii = 6 Then
                        '土
                        .FontColor = Color.Blue
                    ElseIf ii = 7 Then
                        '日
                        .FontColor = Color.Red
                    End If
                End If
                .height = field_height
            End With
            ' The next header is placed to the right of this header cell, not of the tall frame
            ' copied after it.
            DAYBakCell = pCell

            '【要望：週間計画表の微調整（2015.09.11）】 
            '日が変わる所に線を引く.
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                ' A frame 1408 high over the column, giving each column its own border down the
                ' whole grid.
                .height = field_height + worksL_height * 24
            End With

        Next

        '縦線
        pCell = pCell.CellCopy(pCell_Bak, pdList, en.印刷セル_コピー方向.右, 1)

        ' Hour lines start from the time-column frame moved right (x=245) and the grid top.
        pCell.top = pCell.top + field_height

        For ii = 1 To 23
            With pCell
                .FontColor = GrayColor
                If ii = 2 OrElse ii = 4 OrElse ii = 8 OrElse ii = 14 OrElse ii = 18 Then
                    .FontColor = Color.Black
                End If
                .AttrLine = True
                .FrameBold = 1
                .height = 0
                .top += worksL_height
                .width = printWidth - .left
            End With
            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        Next

        Dim wkSmW As c週間DB_計画書

        Dim wkX As Integer
        Dim wkY As Integer
        ' Left edge of the Monday column: 60 + 75 + 110 = 245.
        wkX = printCell_Left + field_width0 + field_width1
        wkY = printCell_top

        ' Reordered copy of the slots: entries whose 小規模多機能 service kind is 3 come first, then all
        ' others in their original order, and their cells are added to the page in that order.
        Dim 計画書_週間リスト_小規模多機能管理 As New System.Collections.Generic.List(Of c週間DB_計画書)

        For Each wkSmW In 計画書_週間リスト
            If fc.ToInt(wkSmW.対象_7X_小規模多機能_サービス種別, False) = 3 Then
                計画書_週間リスト_小規模多機能管理.Add(wkSmW)
            End If
        Next
        For Each wkSmW In 計画書_週間リスト
            If fc.ToInt(wkSmW.対象_7X_小規模多機能_サービス種別, False) = 3 Then
                'ここでは追加しない
            Else
                計画書_週間リスト_小規模多機能管理.Add(wkSmW)
            End If
        Next

        For Each wkSmW In 計画書_週間リスト_小規模多機能管理
            ' InStr over "日月火水木金土" gives 日=1 through 土=7; a first character of 対象_曜日 that is not
            ' in that string gives 0.
            Dim 曜日 As Integer = InStr("日月火水木金土", Mid(wkSmW.対象_曜日, 1, 1))
            Dim wkStartTime As Date = wkSmW.サービス開始日時
            Dim wkemdTime As Date = wkSmW.サービス終了日時

            ' For kind-3 entries in the authenticated 小規模多機能 version, the span is forced to run
            ' from 4:00 on the fixed base date to 4:00 the next day. That is 1440 minutes, filling
            ' the whole 1368-unit column.
            If fc.Is小規模多機能版_認証済み Then
                If fc.ToInt(wkSmW.対象_7X_小規模多機能_サービス種別, False) = 3 Then
                    'サービス開始日時が2099-01-01 4:00 のデータは、翌日4:00以降のデータを保持するので、
                    '印刷時には、転記するデータの最終である翌日4:00を終了時刻にする
                    wkStartTime = CDate("2099-01-01 4:00")
                    wkemdTime = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.翌日または前日(wkStartTime, 1)) & " 4:00")
                End If
            End If

            pCell = New c印刷_Cell
            pdList.Add(pCell)

            With pCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .width = worksWidth

                ' Monday (2) maps to column 0 at 245 and Saturday (7) to 245 + 5×280 = 1645.
                ' Sunday (1) and an unrecognised day (0) both go to the last column at 245 + 6×280
                ' = 1925.
                If 曜日 > 1 Then
                    .left = wkX + worksWidth * (曜日 - 2)
                Else
                    .left = wkX + worksWidth * (7 - 1)
                End If

                ' Only the time of day counts. From 4:00 on, the offset is measured from 4:00,
                ' e.g. 9:30 gives 330 min → 5.5 × 57 = 313.5, which CInt rounds to 314, so top =
                ' 514. Earlier times go after the first 20 hours, e.g. 1:00 gives 200 + 1140 + 57
                ' = 1397.
                If CDate("4:00") <= CDate(fc.d日付関係.時間HM(wkStartTime, False)) Then
                    .top = printCell_top + CInt(DateDiff("n", CDate("4:00"), CDate(fc.d日付関係.時間HM(wkStartTime, False))) / 60 * worksL_height)
                Else

                    .top = printCell_top + worksL_height * 20 + CInt(DateDiff("n", CDate("0:00"), CDate(fc.d日付関係.時間HM(wkStartTime, False))) / 60 * worksL_height)
                End If

                ' Height follows the duration at 57 per hour, with a floor of CInt(28.5) = 28 so
                ' very short services still show; e.g. 9:30–10:30 gives 57. A negative duration
                ' also falls back to the floor.
                .height = Math.Max(CInt(worksL_height / 2), CInt(DateDiff("n", wkStartTime, wkemdTime) / 60 * worksL_height))

                ' Cells are clipped to end at y=1580; a cell starting below that gets height 0.
                If .top + .height > 1580 Then .height = Math.Max(0, 1580 - .top)
                .BackColor = Color.FromArgb(CType(232, Byte), CType(232, Byte), CType(232, Byte))
                .FrameBold = 10
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター

                Dim w時間 As String = ""
                Dim w事業所名 As String = ""
                ' The second line normally holds the provider name with a leading full-width
                ' space, unless the ini hides names; the time range is built only when the ini
                ' enables it.
                If Not PropIni.Is印刷_週間計画書_サービス事業所名なし AndAlso "" <> wkSmW.対象_サービス事業所名 Then
                    w事業所名 = "　" & wkSmW.対象_サービス事業所名
                End If

                If PropIni.Is印刷_週間計画書_サービス提供時間あり Then

                    w時間 = "　" & fc.d日付関係.時間HM(wkSmW.サービス開始日時, False) & "～" & fc.d日付関係.時間HM(wkSmW.サービス終了日時, False)

                End If

                If PropIni.Is印刷_週間計画書_サービス事業所名なし AndAlso PropIni.Is印刷_週間計画書_サービス提供時間あり Then
                    '名称なし and 時間　ときは　時間だけをサービス事業所名にいれる。
                    w事業所名 = w時間
                    w時間 = ""
                ElseIf PropIni.Is印刷_週間計画書_サービス事業所名なし = False AndAlso PropIni.Is印刷_週間計画書_サービス提供時間あり Then
                    '両方あるときは、入れ替える=>時間＞事業所
                    Dim w事業所名_退避 As String = w事業所名
                    w事業所名 = w時間
                    w時間 = w事業所名_退避
                End If

                If .height <= worksL_height Then
                    'サービス種類１行版
                    Dim pCell_1行 As c印刷_Cell = New c印刷_Cell(pdList)
                    With pCell_1行
                        .left = pCell.left
                        .top = pCell.top
                        .width = pCell.width
                        .height = 30
                        .NoFrame = True
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .Fontsize = 7

                        ' First line: "通院乗降" when that flag is set; otherwise the service kind
                        ' name cut to 8 characters, or, for kind 99, the stored text from its 4th
                        ' character on.
                        If wkSmW.Is通院乗降 Then
                            .Text1 = "　通院乗降"
                        ElseIf 99 <> fc.ToInt(wkSmW.対象_サービス種類, False) Then
                            .Text1 = "　" & Mid(c請求_基本.Getサービス種類名称(fc.ToInt(wkSmW.対象_サービス種類, False), en.Getサービス種類名称_オプション.番号なし), 1, 8)
                        Else


                            .Text1 = "　" & Mid(wkSmW.対象_サービス種類, 4)
                        End If

                        Dim wkサービス種類 As Integer = fc.ToInt(wkSmW.対象_サービス種類, False)
                        Select Case wkサービス種類
                            ' For kinds 73 and 75 in the authenticated version with a defined
                            ' 小規模多機能 sub-kind, the abbreviated name replaces that text.
                            Case 73, 75
                                If fc.Is小規模多機能版_認証済み Then

                                    If c共通_各サービス.小規模多機能.Cast小規模多機能サービス種別(wkSmW.対象_7X_小規模多機能_サービス種別) <> en.小規模多機能サービス種別.未定義 Then
                                        .Text1 = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(wkサービス種類, wkSmW.対象_7X_小規模多機能_サービス種別)
                                    End If
                                End If
                        End Select

                    End With

                    ' This CellCopy overload places each further line directly below the previous
                    ' one.
                    pCell_1行 = pCell_1行.CellCopy(pdList, en.印刷セル_コピー方向.下)
                    With pCell_1行
                        .Text1 = w事業所名
                    End With

                    pCell_1行 = pCell_1行.CellCopy(pdList, en.印刷セル_コピー方向.下)
                    With pCell_1行
                        .Text1 = w時間
                    End With

                Else
                    ' The same label rules as the one-line case, except that kinds 73 and 75 fall
                    ' back to "小規模多機能" when the sub-kind is undefined or the version is not
                    ' authenticated.
                    Dim w小規模多機能サービス名 As String = "　" & Mid(c請求_基本.Getサービス種類名称(fc.ToInt(wkSmW.対象_サービス種類, False), en.Getサービス種類名称_オプション.番号なし), 1, 8)
                    Dim wkサービス種類 As Integer = fc.ToInt(wkSmW.対象_サービス種類, False)
                    Select Case wkサービス種類
                        Case 73, 75
                            w小規模多機能サービス名 = "小規模多機能"
                            If fc.Is小規模多機能版_認証済み AndAlso c共通_各サービス.小規模多機能.Cast小規模多機能サービス種別(wkSmW.対象_7X_小規模多機能_サービス種別) <> en.小規模多機能サービス種別.未定義 Then
                                w小規模多機能サービス名 = c共通_各サービス.小規模多機能.Get小規模多機能サービス名_略称(wkサービス種類, wkSmW.対象_7X_小規模多機能_サービス種別)
                            End If
                    End Select


                    ' The length includes the leading space, so any kind name of 7 or more
                    ' characters reaches 8 and sets 8 pt on the service cell.
                    If 99 <> fc.ToInt(wkSmW.対象_サービス種類, False) Then
                        '修正(20140927)
                        If Len(w小規模多機能サービス名) >= 8 Then
                            .Fontsize = 8
                        End If
                    Else
                        w小規模多機能サービス名 = "　" & Mid(wkSmW.対象_サービス種類, 4)
                    End If

                    Dim pCell2 As New c印刷_Cell(pdList)
                    With pCell2
                        .NoFrame = True
                        .left = pCell.left
                        .top = pCell.top
                        .width = pCell.width
                        .height = 40
                        '【要望：居宅（訪問通所）予定管理表】 
                        If CInt(DateDiff("n", wkSmW.サービス開始日時, wkSmW.サービス終了日時)) > (60 + 30) Then
                            If "" = w事業所名 OrElse "" = w時間 Then
                                .top += 20
                                .height += 10
                            End If
                        End If
                        .Text1 = w小規模多機能サービス名
                    End With

                    pCell2 = pCell2.CellCopy(pdList, en.印刷セル_コピー方向.下)

                    With pCell2
                        .Text1 = w事業所名
                    End With

                    pCell2 = pCell2.CellCopy(pdList, en.印刷セル_コピー方向.下)

                    With pCell2
                        .Text1 = w時間
                    End With


                End If

            End With
        Next


        ' Split again into the 48-entry layout that LoadData produced; entries 2k and 2k+1 go to
        ' hour row k.
        Dim WkStrs() As String
        WkStrs = Split(Me.主な日常生活上の活動, vbCr)
        WkStrs = fc.s文字関係.RedimPreserve(WkStrs, 48)

        pCell = pCell.CellCopy(printCell_表, pdList, en.印刷セル_コピー方向.下, 1)
        pdList.Add(pCell)
        ' ii = 0, 2, …, 46 gives 24 rows of height 57, each holding two lines. Row 0 is the 4:00
        ' hour, so entries 10 and 11 appear in the 9:00 row.
        For ii = 0 To (24 * 2) - 2 Step 2
            With pCell

                .BackColor = Color.White
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8

                .Text1 = WkStrs(ii) & " "
                .Text2 = WkStrs(ii + 1) & " "

                .height = worksL_height
            End With

            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.下, 1)
        Next

    End Sub

    ''' <summary>
    ''' Footer: for non-prevention sheets, a provider or facility name line at y=1815; when enabled,
    ''' a consent box spanning y=1670–1770 with statement, date, signature and seal cells from left
    ''' to right.
    ''' </summary>
    Private Sub print週間_フッタ(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal printWidth As Integer)

        Dim GrayColor As System.Drawing.Color = System.Drawing.Color.FromArgb(CType(212, Byte), CType(212, Byte), CType(212, Byte))
        Dim strs() As String
        Dim pCell As c印刷_Cell
        Dim printCell_Left As Integer

        Dim print説明同意 As Boolean
        'フッタ


        printCell_Left = 0

        If Me.Is予防 Then
            '１回目
            '  作成月
            '  計画書番号
            '２回目
            '  担当地域包括支援センター
            '  居宅介護支援事業所
        Else
            Dim 事業所_PK As String = ""
            Dim 事業所_名称 As String = ""
            Dim 事業所_カナ As String = ""
            Dim 事業所_予備1 As String = ""
            Dim 事業所_予備2 As String = ""
            ' 事業所_PK from this call with code 43 keys the provider whose code-43 name is printed;
            ' the prevention header uses 46 instead.
            Call mCashManager.Get自社情報_JigyosyoNo(43, 事業所_PK, 事業所_名称, 事業所_カナ, False, False, 事業所_予備1, 事業所_予備2)

            Dim 委託先 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(事業所_PK)

            pCell = New c印刷_Cell
            pdList.Add(pCell)

            With pCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = True

                ' Facility installations print the facility name from the own-company information
                ' instead of the provider's name.
                If fc.Is施設系 Then
                    .Text1 = "介護保険施設名："
                    .Text1 &= mCashManager.Get自社情報().Get施設系_事業所名称(0)
                Else
                    .Text1 = "居宅介護支援事業者："
                    .Text1 &= 委託先.GetKobetuMeisyo(43)
                End If

                .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                .left = printCell_Left + 20 : .width = 0
                .top = 1815 : .height = 0
            End With
        End If




        ' Prevention sheets follow their own ini flag; other sheets print the block when 署名欄 is 0
        ' or 2.
        print説明同意 = False
        If Me.Is予防 Then
            If PropIni.計画書_予防_利用者同意欄印刷 Then print説明同意 = True
        Else
            If PropIni.計画書_居宅_署名欄 = 0 Or PropIni.計画書_居宅_署名欄 = 2 Then print説明同意 = True
        End If
        If print説明同意 = True Then
            pCell = New c印刷_Cell
            pdList.Add(pCell)

            With pCell
                ' Outer frame from x=400 to the right edge, 100 high, with an inner frame inset by
                ' 10 on each side.
                .left = printCell_Left + 400
                .width = printWidth - .left
                .top = 1670 : .height = 100
            End With

            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .left = .left + 10
                .width = .width - 20
                .top = .top + 10
                .height = .height - 20
            End With

            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With pCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9

                .FontBold = False
                If Me.Is予防 Then
                    .Text1 = "上記の内容について説明を受け同意いたします。"
                Else

                    ' The non-prevention text is the resource sentence passed through MakeSentence
                    ' with 18; only entries 1 and 2 are printed.
                    strs = m印刷処理.MakeSentence(PropRes.Dlg計画書_利用者同意欄の文章, 18, vbCrLf, False)
                    ReDim Preserve strs(3 - 1)
                    .Text1 = strs(1)
                    .Text2 = strs(2)
                End If
                ' Cells run right from x=410: the statement 860 wide, "説明・同意日" 250, the date blank
                ' 440 and the signature label 320. The seal cell takes the rest up to 10 short of
                ' the edge, i.e. 2770 − 10 − 2280 = 480.
                .width = 860
            End With

            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = "説明・同意日"
                .width = 100 * 2.5
            End With

            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .Text1 = "　平成　　　年　　月　　日"
                .width = 100 * 4.4
            End With

            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .Text1 = "利用者署名・捺印"
                .width = 100 * 3.2
            End With

            pCell = pCell.CellCopy(pCell, pdList, en.印刷セル_コピー方向.右, 1)
            With pCell
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                .Text1 = "印 "
                .width = printWidth - 10 - .left
            End With
        End If

    End Sub

    '印刷するさい、印刷を行う
    Public Overrides Function PrintData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean



    End Function



#Region "フォームデータ競合処理関連"

#End Region
End Class
