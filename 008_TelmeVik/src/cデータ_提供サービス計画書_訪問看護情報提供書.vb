' Holds one visiting-nurse information-provision record, ties it to an instruction record and a
' service user, saves and loads it through the cデータ_基本 hooks, and lays it out as print cells. For
' a new record, SaveData_Lock直後 assigns the numbers while _pBase指示書情報 is still attached.
' SaveData_Ado then copies the instruction keys, clears that reference and writes 区分 from
' m情報提供書区分; LoadData_Ado maps the text back. PrintJohoteikyosho drives printing: it stacks
' sections into printDataList, counts the lines used on the current page in Int1ページ目書き込み行 and
' pages in a local counter, and opens new pages through the f_ChangePage helpers. Last, it stamps
' a header on each page it produced. Free-text sections go through m_PrintBody1 (title column
' beside the body) or m_PrintBody2 (title row above the body), while ADL, care level and visit
' counts use fixed-layout blocks.
Imports System.Collections.Generic

Public Class cデータ_提供サービス計画書_訪問看護情報提供書
    Inherits cデータ_基本
    Implements Iデータ_提供サービス計画_訪問看護指示書以降

    ''' <summary>
    ''' Primary key. SaveData_Lock直後 assigns it for new records, and Pk_key exposes it.
    ''' </summary>
    Public PK_情報提供書基準 As Integer
    Public Property _pBase基本情報 As cデータ_提供サービス計画書_基本
    ''' <summary>
    ''' Running number printed as the third part of the "No" label. SaveData_Lock直後 counts it within
    ''' the same user and instruction when an instruction is attached.
    ''' </summary>
    Public 情報提供書番号 As Integer

    Public 管理者 As String
    ''' <summary>
    ''' Matched against PK_指示書基準 in GetCombodata. SaveData_Ado fills it from _pBase指示書情報 on the
    ''' first save.
    ''' </summary>
    Public FK_指示書基準 As Integer

    ''' <summary>
    ''' Needed only until a new record is first saved. SaveData_Lock直後 reads it to scope the
    ''' numbering, then SaveData_Ado copies its keys and sets it to Nothing.
    ''' </summary>
    Public Property _pBase指示書情報 As cデータ_提供サービス計画書_訪問看護指示書
    Public 指示書番号 As Integer
    Public FK_利用者 As String
    Public 利用者_氏名 As String

    Public 作成日 As Date
    Public 作成者 As String
    ''' <summary>
    ''' Year-month held as an integer. Integer.MinValue means "not set" and prints as a blank
    ''' placeholder; any other value is turned into a date with 西暦YM_Int2Date月初.
    ''' </summary>
    Public 報告対象年月_情報提供 As Integer

    Public 主たる傷病名１ As String
    Public 主たる傷病名２ As String
    Public 主たる傷病名３ As String
    Public 主たる傷病名他 As String
    Public 病状 As String
    Public ADL_移動 As String
    Public ADL_排泄 As String
    Public ADL_着替 As String
    Public ADL_食事 As String
    Public ADL_入浴 As String
    Public ADL_整容 As String
    ''' <summary>
    ''' Together with 回数_一月の訪問日数, printed by m_Print訪問日数, where zero prints as an empty slot.
    ''' </summary>
    Public 日数_一月の訪問日数 As Integer
    Public 回数_一月の訪問日数 As Integer

    Public 看護の内容 As String
    Public 必要な保健福祉サービス As String
    Public その他特記事項 As String

    Public 食生活_日常生活 As String
    Public 服薬_日常生活 As String
    Public 作業_日常生活 As String

    Public 宛先 As String

    ''' <summary>
    ''' Chooses the print layout in PrintJohoteikyosho. Its default value 0 is 市町村宛, so a 区分 text
    ''' that LoadData_Ado does not recognise leaves whatever value was already here.
    ''' </summary>
    Public m情報提供書区分 As en訪問看護情報提供書区分
    Public Enum en訪問看護情報提供書区分 As Integer
        市町村宛 = 0
        保健所宛 = 1
    End Enum
    ''' <summary>
    ''' Text form of m情報提供書区分 as stored. Only "市町村宛" and "保健所宛" are mapped in either direction, and
    ''' the header prints it in parentheses on page 1.
    ''' </summary>
    Public 区分 As String

    ''' <summary>
    ''' Lines already used on the current print page, shared by every print helper. It is set to 8
    ''' at the start of PrintJohoteikyosho and reset to 0 whenever a page break happens.
    ''' </summary>
    Private Int1ページ目書き込み行 As Integer = 0
    ''' <summary>
    ''' Line capacity of every page after the first (the first page has 60, see Int書き込み可能行数). It is
    ''' also the fallback when no lines remain.
    ''' </summary>
    Private Int2ページ目以降行数 As Integer = 65

    ''' <summary>
    ''' Finds the instruction whose PK_指示書基準 equals FK_指示書基準 and builds the label "No" + plan number
    ''' + "-" + instruction number + "-" + this record's number + " (era year-month) ", paired with
    ''' 更新キー. Each number is padded to at least two digits, so plan 3, instruction 12 and record 5
    ''' give "No03-12-05 (…) ".
    ''' </summary>
    Public Function GetCombodata(ByVal arrayデータ_基本情報() As cデータ_提供サービス計画書_基本情報_訪問看護, ByVal arrayデータ_指示書() As cデータ_提供サービス計画書_訪問看護指示書) As cComboData Implements Iデータ_提供サービス計画_訪問看護指示書以降.GetCombodata

        Dim iKeikakusho計画書番号 As Integer = 0
        Dim iShiziShoNO指示書番号 As Integer = 0
        ' Stops at the first match. If nothing matches, both numbers stay 0.
        For Each iShiji As cデータ_提供サービス計画書_訪問看護指示書 In arrayデータ_指示書
            If Me.FK_指示書基準 = iShiji.PK_指示書基準 Then
                iShiziShoNO指示書番号 = iShiji.指示書番号
                iKeikakusho計画書番号 = iShiji.計画書番号
                Exit For
            End If
        Next

        Dim titleStr As String
        titleStr = "No"

        ' Returns an empty label and key when no instruction matched or the matching instruction's
        ' number is 0, so the record produces no selectable entry.
        If iShiziShoNO指示書番号 = 0 Then
            Return New cComboData("", "")
        End If

        Return New cComboData(titleStr & Format(mAdo.Null2Int(iKeikakusho計画書番号), "0#") +
                    "-" & Format(mAdo.Null2Int(iShiziShoNO指示書番号), "0#") +
                    "-" & Format(mAdo.Null2Int(Me.情報提供書番号), "0#") +
                    " (" & IIf(Integer.MinValue = 報告対象年月_情報提供, "   年　月", fc.d日付関係.和暦年号のみ簡略YM(fc.d日付関係.西暦YM_Int2Date月初(報告対象年月_情報提供))) & ") ", Me.更新キー)

    End Function

    Public ReadOnly Property Pk_key As Integer Implements Iデータ_提供サービス計画_訪問看護指示書以降.Pk_key
        Get
            Return PK_情報提供書基準
        End Get
    End Property

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    ''' <summary>
    ''' Binds the instance to the table T_サービス計画_提供_訪問看護情報提供書 with no item list.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_サービス計画_提供_訪問看護情報提供書")
    End Sub

    ''' <summary>
    ''' After base construction, passes twelve column names to ModifyList. 指示書番号, 作成日 and the
    ''' narrative fields are not among them.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("PK_情報提供書基準")
        ModifyList("情報提供書番号")
        ModifyList("FK_指示書基準")
        ModifyList("FK_利用者")
        ModifyList("利用者_氏名")
        ModifyList("区分")
        ModifyList("宛先")
        ModifyList("報告対象年月_情報提供")
        ModifyList("主たる傷病名１")
        ModifyList("主たる傷病名２")
        ModifyList("主たる傷病名３")
        ModifyList("主たる傷病名他")
    End Sub

    ''' <summary>
    ''' Loads the common columns through the base class first; if that fails, the 区分 mapping is
    ''' skipped and False is returned.
    ''' </summary>
    Public Overloads Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        If Not MyBase.LoadData_Ado(adoObj) Then  ' 共通項目読み込み
            Return False
        End If

        ' Turns the stored text back into the enum used by printing. Unrecognised text leaves
        ' m情報提供書区分 unchanged.
        Select Case 区分
            Case "市町村宛"
                m情報提供書区分 = en訪問看護情報提供書区分.市町村宛
            Case "保健所宛"
                m情報提供書区分 = en訪問看護情報提供書区分.保健所宛
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Fills in derived columns before delegating to the base save, then refreshes the user's
    ''' management record only if the base save succeeded.
    ''' </summary>
    Public Overloads Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        ' Only a new record takes its instruction keys from the attached instruction object. Later
        ' saves keep whatever FK_指示書基準 and 指示書番号 already hold.
        If isNew Then
            If Me._pBase指示書情報 IsNot Nothing Then
                FK_指示書基準 = Me._pBase指示書情報.PK_指示書基準
                指示書番号 = Me._pBase指示書情報.指示書番号
            End If
            ' Cleared for new records after copying. SaveData_Lock直後 reads this reference to
            ' number per instruction, so for a new record it must run before this method.
            Me._pBase指示書情報 = Nothing
        End If
        ' Overwritten on every save from Selected利用者Key, which rebinds the record to the currently
        ' selected user. The stored name is refreshed from the cache at the same time.
        FK_利用者 = Selected利用者Key
        利用者_氏名 = mCashManager.Get利用者情報(FK_利用者).simei

        ' Reverse of the mapping in LoadData_Ado, so 区分 is written in its text form.
        Select Case m情報提供書区分
            Case en訪問看護情報提供書区分.市町村宛
                区分 = "市町村宛"
            Case en訪問看護情報提供書区分.保健所宛
                区分 = "保健所宛"
        End Select

        ' Runs after every derived field above is set, so the base save writes the updated values.
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then
            Return False
        End If

        ' Runs only after a successful base save.
        Call mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)    '利用者情報の最終更新日時を更新するため、利用者基本テーブルをアップデートする <- 情報提供書は元々は利用者情報テーブルを持っているため、利用者情報の更新ではない

        Return True
    End Function
    ''' <summary>
    ''' Hands out keys and numbers for a new record; an existing record is left untouched. Both
    ''' numbers come from Get最大_計画基準番号_改 over this class's table.
    ''' </summary>
    Public Overloads Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        Dim WhereString As String = ""

        ' The per-user filter built here is replaced by an empty string on the next line, so
        ' PK_情報提供書基準 is numbered across the whole table rather than per user.
        WhereString = String.Format("[FK_利用者] = '{0}'", Selected利用者Key) '同一利用者内で番号を設定する
        WhereString = ""    '優先順位を考えると計画書番号は通し番号
        If isNew Then
            Me.PK_情報提供書基準 = Get最大_計画基準番号_改(adoObj, "T_サービス計画_提供_訪問看護情報提供書", "PK_情報提供書基準", True, WhereString)
            ' The empty Then branch keeps WhereString empty when no instruction is attached, so
            ' 情報提供書番号 is then numbered across the whole table. With an instruction attached, the
            ' count is limited to that user and instruction.
            If Me._pBase指示書情報 Is Nothing Then
            Else
                ' Single quotes in the user key are doubled so the key can sit inside the quoted
                ' literal. This filter scopes the 情報提供書番号 lookup that follows.
                WhereString = String.Format("[FK_利用者] = '{0}' And [FK_指示書基準] ='{1}'", Replace(Selected利用者Key, "'", "''"), Me._pBase指示書情報.PK_指示書基準)
            End If

            '※ WhereStringに情報対象年月を加えた場合、基本のnewLockData_Ado内InPutObj.getNew_Housyu_Itemは意味を持たなくなるので注意
            Me.情報提供書番号 = Get最大_計画基準番号_改(adoObj, "T_サービス計画_提供_訪問看護情報提供書", "情報提供書番号", False, WhereString)
        End If
        ' Also returns True when isNew is False, where nothing is assigned.
        Return True
    End Function


    ''' <summary>
    ''' Deletes through the base class first; the user's management record is touched only if that
    ''' delete succeeded.
    ''' </summary>
    Public Overloads Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If Not MyBase.DeleteData_Ado(adoObj) Then
            Return False
        End If

        ' Same management-record refresh as in SaveData_Ado, this time after a delete.
        Call mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)    '利用者情報の最終更新日時を更新するため、利用者基本テーブルをアップデートする <- 情報提供書は元々は利用者情報テーブルを持っているため、利用者情報の更新ではない

        Return True
    End Function

    ''' <summary>
    ''' Prints the document body section by section into printDataList, breaking pages as the line
    ''' budget runs out, then prints the footer and a header on every page collected in
    ''' ThisBlockPdList. The numbers passed to PrintHeader start at 1 for this document, not for the
    ''' whole print job. RefTop and printDataList come back pointing at the last page's position and
    ''' cell list.
    ''' </summary>
    Public Sub PrintJohoteikyosho(ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護, ByVal printWidth As Integer,
             ByRef printDataList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal 印刷種別 As Integer, ByVal i指示書番号 As Integer, ByVal iIsヘッダー印刷なし As Boolean,
                              Optional ByVal iShiziData As cデータ_提供サービス計画書_訪問看護指示書 = Nothing
                         )
        '改ページが入っていた場合目的ページの印刷時ローカルのprintDataListは更新されないので、
        '印刷行列から取得で処理対応をする

        Dim ThisBlockPdList As New List(Of List(Of c印刷_Cell))
        ' Page number handed to PrintHeader in the final loop.
        Dim InRenban As Integer
        Dim i1ページ目書込み行 As Integer
        Dim CRs As Integer = 0

        ' Each section is one group list inside iGyoList. The body printers read only element 0 of
        ' each group: its 見出し and 本文 arrays, used from index 1.
        Dim iGyoList As New List(Of List(Of m印刷処理.c複数行))
        Dim ThisList As New List(Of m印刷処理.c複数行)
        Dim cL As New m印刷処理.c複数行

        Dim i2ページ目以降行数 As Integer
        Dim i書き込み可能行数 As Integer
        Dim mPerLineByte(0) As Integer
        Dim GyoSuu As Integer
        Dim Int現在の行数 As Integer
        Dim f_ChangePageResult As Boolean
        Dim iChangePageResult As Boolean
        Dim currentReftop As Integer    '改ページ判定時に最初に位置を保存

        '1****************************************************
        CRs = 0
        InRenban = 0

        ThisList = New List(Of m印刷処理.c複数行)()
        cL = New m印刷処理.c複数行
        ' Title column text wrapped at 7 characters per line.
        cL.見出し = m印刷処理.MakeSentence(" 主たる傷病名", 7, vbNewLine, False)

        Dim strtemp As String = ""
        ' Each diagnosis slot is padded with full-width spaces to 11 characters, so the three
        ' slots line up. For example, "肺炎" (2 characters) becomes "（１）肺炎" plus 9 full-width
        ' spaces. A name of 11 or more characters is left unpadded.
        Dim i1行目 = 11
        If "" = 主たる傷病名１ Then
            strtemp = "（１）" & fc.s文字関係.RepeatString(i1行目, "　")
        ElseIf i1行目 > Len(主たる傷病名１) Then
            strtemp = "（１）" & 主たる傷病名１ & fc.s文字関係.RepeatString(i1行目 - Len(主たる傷病名１), "　")
        Else
            strtemp = "（１）" & 主たる傷病名１
        End If
        If "" = 主たる傷病名２ Then
            strtemp += "（２）" & fc.s文字関係.RepeatString(i1行目, "　")
        ElseIf i1行目 > Len(主たる傷病名２) Then
            strtemp += "（２）" & 主たる傷病名２ & fc.s文字関係.RepeatString(i1行目 - Len(主たる傷病名２), "　")
        Else
            strtemp += "（２）" & 主たる傷病名２
        End If

        If "" = 主たる傷病名３ Then
            strtemp += "（３）" & fc.s文字関係.RepeatString(i1行目, "　")
        ElseIf i1行目 > Len(主たる傷病名３) Then
            strtemp += "（３）" & 主たる傷病名３ & fc.s文字関係.RepeatString(i1行目 - Len(主たる傷病名３), "　")
        Else
            strtemp += "（３）" & 主たる傷病名３
        End If

        ' The three slots form one run, wrapped at 47 characters, and 主たる傷病名他 starts on a new line
        ' after them.
        cL.本文 = fc.s文字関係.MakeSentence(strtemp & vbNewLine & 主たる傷病名他, 47, vbNewLine, False, False)

        ' Both arrays are resized to the same upper bound, cL.行数. m_PrintBody1 sizes the body cell
        ' by copying the title cell, so the title and body must have the same number of lines.
        ReDim Preserve cL.見出し(cL.行数)
        ReDim Preserve cL.本文(cL.行数)
        ThisList.Add(cL)
        iGyoList.Add(ThisList)

        Int現在の行数 = 0
        i1ページ目書込み行 = 0

        currentReftop = RefTop '現在の位置を確保
        ' Starts the line count at 8 on the first page, leaving 60 - 8 = 52 lines for the sections
        ' before a break.
        Me.Int1ページ目書き込み行 = 8
        ' Breaks the page first if no lines remain. This helper zeroes Int1ページ目書き込み行 (passed by
        ' reference) and advances Int現在の行数, which serves as the page counter.
        f_ChangePageResult = Me.f_ChangePage_複数行対応でない項目(Me.Int1ページ目書き込み行, printDataList, ThisBlockPdList, RefTop, Int現在の行数)
        ' When no break happened, RefTop goes back to the position saved just before the check.
        If f_ChangePageResult = False Then RefTop = currentReftop

        m_PrintBody1(iGyoList, printWidth, printDataList, ThisBlockPdList, RefTop, Int現在の行数)

        '2****************************************************
        '市町村宛の場合
        If en訪問看護情報提供書区分.市町村宛 = m情報提供書区分 Then
            currentReftop = RefTop '現在の位置を確保
            ' Counts the 5 lines of the ADL grid before checking for a break. A break resets the
            ' counter to 0, so the 5 lines are added again to charge the grid to the new page.
            Me.Int1ページ目書き込み行 += 5
            f_ChangePageResult = Me.f_ChangePage_複数行対応でない項目(Me.Int1ページ目書き込み行, printDataList, ThisBlockPdList, RefTop, Int現在の行数)
            If f_ChangePageResult Then Me.Int1ページ目書き込み行 += 5
            Me.m_Print固定行_市町村宛(printDataList, RefTop, printWidth, kd)

            currentReftop = RefTop '現在の位置を確保
            ' The care-level block is counted as 2 lines, with the same re-count after a break.
            Me.Int1ページ目書き込み行 += 2
            f_ChangePageResult = Me.f_ChangePage_複数行対応でない項目(Me.Int1ページ目書き込み行, printDataList, ThisBlockPdList, RefTop, Int現在の行数)
            If f_ChangePageResult Then Me.Int1ページ目書き込み行 += 2
            Me.m_Print要介護度(printDataList, RefTop, printWidth, kd)

            iGyoList = New List(Of List(Of m印刷処理.c複数行))()
            ThisList = New List(Of m印刷処理.c複数行)()
            cL = New m印刷処理.c複数行
            cL.見出し = m印刷処理.MakeSentence(" 病状・障害　等の状態", 6, vbNewLine, False)
            ' 病状 is laid into a fixed 5 lines at 36 characters each, whatever the text length.
            cL.本文 = mBrivariaModule.行指定MakeSentence(Me.病状, 36, 5)

            ReDim Preserve cL.見出し(cL.行数)
            ReDim Preserve cL.本文(cL.行数)
            ThisList.Add(cL)
            iGyoList.Add(ThisList)

            m_PrintBody1(iGyoList, printWidth, printDataList, ThisBlockPdList, RefTop, Int現在の行数)
        Else
            '3****************************************************
            '市町村宛以外
            iGyoList = New List(Of List(Of m印刷処理.c複数行))()
            ThisList = New List(Of m印刷処理.c複数行)()
            cL = New m印刷処理.c複数行
            ' A two-line title: index 1 holds the section name and index 2 the first sub-item. On
            ' continuation pages, m_PrintBody2 drops index 1 and keeps the sub-item.
            ReDim Preserve cL.見出し(2)
            cL.見出し(1) = " 日常生活等の状況"
            cL.見出し(2) = " １　食生活、清潔、排泄、睡眠、生活リズム等について"
            ' One line of up to 47 characters for each daily-life item.
            cL.本文 = mBrivariaModule.行指定MakeSentence(Me.食生活_日常生活, 47, 1)
            ReDim Preserve cL.見出し(2)
            ThisList.Add(cL)
            iGyoList.Add(ThisList)

            ' True requires 3 free lines (title, sub-title, body) before starting. Otherwise
            ' m_PrintBody2 breaks the page first.
            m_PrintBody2(iGyoList, printWidth, printDataList, ThisBlockPdList, RefTop, Int現在の行数, True)

            '4****************************************************
            iGyoList = New List(Of List(Of m印刷処理.c複数行))()
            ThisList = New List(Of m印刷処理.c複数行)()
            cL = New m印刷処理.c複数行
            ' Sub-item title wrapped at 26 characters, then cut back to a single line at index 1
            ' below.
            cL.見出し = m印刷処理.MakeSentence(" ２　服薬等の状況について", 26, vbNewLine, False)
            cL.本文 = mBrivariaModule.行指定MakeSentence(Me.服薬_日常生活, 47, 1)

            ReDim Preserve cL.見出し(1)
            ReDim Preserve cL.本文(cL.行数)
            ThisList.Add(cL)
            iGyoList.Add(ThisList)

            m_PrintBody2(iGyoList, printWidth, printDataList, ThisBlockPdList, RefTop, Int現在の行数)

            '4****************************************************
            iGyoList = New List(Of List(Of m印刷処理.c複数行))()
            ThisList = New List(Of m印刷処理.c複数行)()
            cL = New m印刷処理.c複数行
            cL.見出し = m印刷処理.MakeSentence(" ３　作業（仕事）、対人関係等について", 26, vbNewLine, False)
            cL.本文 = mBrivariaModule.行指定MakeSentence(Me.作業_日常生活, 47, 1)

            ReDim Preserve cL.見出し(1)
            ReDim Preserve cL.本文(cL.行数)
            ThisList.Add(cL)
            iGyoList.Add(ThisList)

            m_PrintBody2(iGyoList, printWidth, printDataList, ThisBlockPdList, RefTop, Int現在の行数)

            ' In this layout the care-level block follows the daily-life sections, counted as 2
            ' lines with the same re-count after a break.
            currentReftop = RefTop '現在の位置を確保
            Me.Int1ページ目書き込み行 += 2
            f_ChangePageResult = Me.f_ChangePage_複数行対応でない項目(Me.Int1ページ目書き込み行, printDataList, ThisBlockPdList, RefTop, Int現在の行数)
            If f_ChangePageResult Then Me.Int1ページ目書き込み行 += 2
            Me.m_Print要介護度(printDataList, RefTop, printWidth, kd)
        End If
        '5****************************************************
        currentReftop = RefTop '現在の位置を確保
        ' Visit-count block, counted as 2 lines for both layouts, with the same re-count after a
        ' break.
        Me.Int1ページ目書き込み行 += 2
        f_ChangePageResult = Me.f_ChangePage_複数行対応でない項目(Me.Int1ページ目書き込み行, printDataList, ThisBlockPdList, RefTop, Int現在の行数)
        If f_ChangePageResult Then Me.Int1ページ目書き込み行 += 2
        Me.m_Print訪問日数(printDataList, RefTop, printWidth, kd)

        '*****************************************************
        '　看護の内容
        '強制改ページは取り止め, 行指定にて対応
        '*****************************************************
        Dim i1行数 As Integer = 0
        Dim iLineCount As Integer = 0
        ' Lines left on the current page decide how many lines each free-text section gets.
        i1行数 = Me.Int書き込み可能行数(Int現在の行数)
        ' When the page is already full the section will start a new page, so the full capacity of
        ' a later page (65) is used instead.
        If 0 >= i1行数 Then i1行数 = Me.Int2ページ目以降行数 '改ページされてしまう場合
        ' Clamped to 1..5 lines. For example, 3 remaining lines give 3, 12 give 5, and 0 falls
        ' back to 65 and is then clamped to 5.
        iLineCount = Math.Min(5, Math.Max(1, i1行数))

        iGyoList = New List(Of List(Of m印刷処理.c複数行))()
        ThisList = New List(Of m印刷処理.c複数行)()
        cL = New m印刷処理.c複数行
        cL.見出し = m印刷処理.MakeSentence(" 看護の内容", 6, vbNewLine, False)
        ' Body wrapped at 36 characters into exactly iLineCount lines.
        cL.本文 = mBrivariaModule.行指定MakeSentence(Me.看護の内容, 36, iLineCount)
        ReDim Preserve cL.見出し(cL.行数)
        ReDim Preserve cL.本文(cL.行数)
        ThisList.Add(cL)
        iGyoList.Add(ThisList)

        m_PrintBody1(iGyoList, printWidth, printDataList, ThisBlockPdList, RefTop, Int現在の行数)

        '*****************************************************
        '　必要な保健福祉サービス
        '強制改ページは取り止め, 行指定にて対応
        '*****************************************************
        i1行数 = Me.Int書き込み可能行数(Int現在の行数)
        If 0 >= i1行数 Then i1行数 = Me.Int2ページ目以降行数 '改ページされてしまう場合
        iLineCount = Math.Min(5, Math.Max(1, i1行数))

        iGyoList = New List(Of List(Of m印刷処理.c複数行))()
        ThisList = New List(Of m印刷処理.c複数行)()
        cL = New m印刷処理.c複数行
        cL.見出し = m印刷処理.MakeSentence(" 必要と考えられる保健福祉サービス", 18, vbNewLine, False)
        ' Same line budgeting as 看護の内容, recomputed from the count left after that section.
        cL.本文 = mBrivariaModule.行指定MakeSentence(Me.必要な保健福祉サービス, 36, iLineCount)
        ReDim Preserve cL.見出し(cL.行数)
        ReDim Preserve cL.本文(cL.行数)
        ThisList.Add(cL)
        iGyoList.Add(ThisList)

        m_PrintBody1(iGyoList, printWidth, printDataList, ThisBlockPdList, RefTop, Int現在の行数)

        '*****************************************************
        '　その他特記すべき項目
        '強制改ページは取り止め, 行指定にて対応
        '*****************************************************
        i1行数 = Me.Int書き込み可能行数(Int現在の行数)
        If 0 >= i1行数 Then i1行数 = Me.Int2ページ目以降行数 '改ページされてしまう場合
        iLineCount = Math.Min(5, Math.Max(1, i1行数))

        iGyoList = New List(Of List(Of m印刷処理.c複数行))()
        ThisList = New List(Of m印刷処理.c複数行)()
        cL = New m印刷処理.c複数行
        cL.見出し = m印刷処理.MakeSentence(" その他特記すべき事項", 18, vbNewLine, False)
        ' Same line budgeting again, based on whatever remains after the previous section.
        cL.本文 = mBrivariaModule.行指定MakeSentence(Me.その他特記事項, 36, iLineCount)
        ReDim Preserve cL.見出し(cL.行数)
        ReDim Preserve cL.本文(cL.行数)
        ThisList.Add(cL)
        iGyoList.Add(ThisList)

        m_PrintBody1(iGyoList, printWidth, printDataList, ThisBlockPdList, RefTop, Int現在の行数)

        Dim iChangePageされた As Boolean = False
        ' If the last section ended at or below 2100, the footer starts a fresh page at 210 so it
        ' is not cut off at the bottom.
        If RefTop >= 2100 Then
            RefTop = 210
            PrintDataListOfList.Add(printDataList)
            ThisBlockPdList.Add(printDataList)
            printDataList = New List(Of c印刷_Cell)()
            ' The new page holding only the footer must also be added to ThisBlockPdList, or it
            ' would get no header.
            iChangePageされた = True '最後改ページしておかないと、２ページ目がスルーされてしまう
        Else
            ' The footer cells are added to this same list object after it is queued, so they
            ' still end up on this page.
            ThisBlockPdList.Add(printDataList)
        End If
        ' Writes the four note lines starting at RefTop, on whichever page is current.
        Call m_PrintFooter(printDataList, RefTop)

        If iChangePageされた Then ThisBlockPdList.Add(printDataList)

        ' Numbers the pages this call produced from 1 and draws the header on each. PrintHeader
        ' adds the address blocks only to page 1.
        InRenban = 1
        For Each blockPdList As List(Of c印刷_Cell) In ThisBlockPdList
            Call PrintHeader(kd, printWidth, blockPdList, InRenban, 印刷種別, i指示書番号, iIsヘッダー印刷なし, iShiziData)
            InRenban += 1
        Next

    End Sub


    ''' <summary>
    ''' Adds four borderless rows, each 45 high, stacked downward from RefTop: the notes heading and
    ''' three instructions. RefTop is not moved.
    ''' </summary>
    Private Sub m_PrintFooter(ByVal printdataList As List(Of c印刷_Cell), ByRef RefTop As Integer)
        Dim nowもともとのセル As New c印刷_Cell
        printdataList.Add(nowもともとのセル)

        With nowもともとのセル
            .NoFrame = True
            .top = RefTop
            .left = 0
            .height = 45

            .Text1 = "【記入上の注意】"
        End With

        nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, printdataList, en.印刷セル_コピー方向.下, 1)
        With nowもともとのセル
            .Text1 = "１　必要が有る場合には、続紙に記載して添付すること。"
        End With

        nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, printdataList, en.印刷セル_コピー方向.下, 1)
        With nowもともとのセル
            .Text1 = "２　わかりやすく記入すること。"
        End With

        nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, printdataList, en.印刷セル_コピー方向.下, 1)
        With nowもともとのセル
            .Text1 = "３　必要な場合は、家庭環境等についても記載すること。"
        End With
    End Sub

    ''' <summary>
    ''' Prints title-column sections whose body may span pages. ChangePageList_訪問看護計画書専用 splits the
    ''' groups into page blocks, using the lines left on the current page for the first block and 65
    ''' for later ones. Page数 is the caller's page counter.
    ''' </summary>
    Private Sub m_PrintBody1(ByVal iGyoList As List(Of List(Of m印刷処理.c複数行)), ByVal printWidth As Integer, ByRef printDataList As List(Of c印刷_Cell), ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef RefTop As Integer, ByRef Page数 As Integer)
        Dim InRenban As Integer
        Dim i書き込み可能行数 As Integer = Me.Int書き込み可能行数(Page数)
        ' Remembers whether the current page had no lines left when this section started.
        Dim isPage数ゼロ = (0 >= i書き込み可能行数)
        Dim iBlockPageGyoList As New List(Of List(Of List(Of m印刷処理.c複数行)))()
        Dim blockInRenban As Integer

        '複数行項目でも印刷指定開始位置からページ分を超えぬ様に【改ページ】機能利用して印刷
        '考慮項目: 開始行指定(前項目完了後) / 項目間空き行制御(空き最大値指定) / 高さ共通【要確認】
        iBlockPageGyoList = ChangePageList_訪問看護計画書専用(iGyoList, Int書き込み可能行数(Page数), Int2ページ目以降行数, True)
        '↓ChangePageList_訪問看護計画書専用最後の引数パラメータはFalse指定からTrue指定に変えた。
        '  根拠・訪問看護計画書では現在Trueにしてもり、後戻しでなく全員設定True運用で行くとしている


        InRenban = 0
        ' Each iBlockList is one page's worth of groups.
        For Each iBlockList As List(Of List(Of m印刷処理.c複数行)) In iBlockPageGyoList

            InRenban += 1

            ' When the section started with no room, the first block is not printed; the next
            ' block then opens a new page through the branch below.
            If isPage数ゼロ Then
                isPage数ゼロ = False
            Else
                ' Every block after the first starts a new page: top at 210, line count 0, page
                ' count +1. The finished cell list is queued in both page lists.
                If 1 <> InRenban Then
                    RefTop = 210
                    Me.Int1ページ目書き込み行 = 0
                    Page数 += 1
                    PrintDataListOfList.Add(printDataList)
                    ThisBlockPdList.Add(printDataList)
                    printDataList = New List(Of c印刷_Cell)()
                End If

                blockInRenban = 0 '行
                For Each Glist As List(Of m印刷処理.c複数行) In iBlockList
                    blockInRenban += 1
                    ' Charges the group's line count to the page before printing it.
                    Me.Int1ページ目書き込み行 += Glist(0).行数
                    Call PrintJohoTeikyosyoBody1(InRenban, printDataList, RefTop, Glist, blockInRenban, printWidth)
                Next
            End If
        Next


    End Sub

    ''' <summary>
    ''' Prints sections whose title row sits above a full-width body. It first makes sure at least 2
    ''' lines (3 when is最低3行印刷する) fit on the page, otherwise it breaks the page. Then it splits the
    ''' groups with ChangePageList_Vertical_訪問看護計画書専用 and starts a new page for each later block.
    ''' </summary>
    Private Sub m_PrintBody2(ByVal iGyoList As List(Of List(Of m印刷処理.c複数行)), ByVal printWidth As Integer, ByRef printDataList As List(Of c印刷_Cell), ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef RefTop As Integer, ByRef Page数 As Integer, Optional ByVal is最低3行印刷する As Boolean = False)
        Dim InRenban As Integer
        Dim BlockGyoKaisu As Integer = 2
        If is最低3行印刷する Then BlockGyoKaisu = 3
        ' Line-count based break. For example, with 2 lines left and 3 requested, the page breaks
        ' before anything is printed.
        Dim iChangePage結果 As Boolean = Me.f_ChangePage_行数指定で改ページ(BlockGyoKaisu, Me.Int1ページ目書き込み行, printDataList, ThisBlockPdList, RefTop, Page数)

        Dim iBlockPageGyoList As New List(Of List(Of List(Of m印刷処理.c複数行)))
        Dim i書き込み可能行数 As Integer = Me.Int書き込み可能行数(Page数)
        ' Capacity is re-read after the possible break, so a new page gives 65 lines here.
        iBlockPageGyoList = ChangePageList_Vertical_訪問看護計画書専用(iGyoList, i書き込み可能行数, Int2ページ目以降行数, True)
        '複数行項目でも印刷指定開始位置からページ分を超えぬ様に【改ページ】機能利用して印刷
        '考慮項目: 開始行指定(前項目完了後) / 項目間空き行制御(空き最大値指定) / 高さ共通【要確認】
        ' -> マス枠線印刷便利庫（仮称）は当ラインでとめておき、データ後送り／行印刷指定品目は、
        '    常時複数文字表示し、データは作成するラインでの実行とする
        '************************************************************************************************************

        InRenban = 0
        Dim blockInRenban As Integer
        For Each iBlockList As List(Of List(Of m印刷処理.c複数行)) In iBlockPageGyoList

            InRenban += 1

            ' Same new-page steps as in m_PrintBody1 for every block after the first.
            If 1 <> InRenban Then
                RefTop = 210
                Me.Int1ページ目書き込み行 = 0
                Page数 += 1
                PrintDataListOfList.Add(printDataList)
                ThisBlockPdList.Add(printDataList)
                printDataList = New List(Of c印刷_Cell)()
            End If

            blockInRenban = 0 '行
            For Each Glist As List(Of m印刷処理.c複数行) In iBlockList
                blockInRenban += 1
                Dim iIsケース追加 As Boolean = False


                ' Titles with more than one line are used from index 1, and their line count adds
                ' to the page total.
                If Glist(0).見出し IsNot Nothing Then
                    If 1 < Glist(0).見出し.Length Then

                        ' On continuation pages, the "日常生活等の状況" section name is not repeated. The
                        ' sub-item title moves into index 1, and the array shrinks so only that
                        ' line prints.
                        If 2 <= InRenban Then
                            If 0 < InStr(Glist(0).見出し(1), "日常生活等の状況", CompareMethod.Binary) Then
                                If 2 < Glist(0).見出し.Length Then
                                    Glist(0).見出し(1) = Glist(0).見出し(2)
                                    ReDim Preserve Glist(0).見出し(1)
                                End If
                            End If
                        End If

                        ' Length - 1 because index 0 is unused, so a title with entries at 1 and 2
                        ' counts as 2 lines.
                        Me.Int1ページ目書き込み行 += Glist(0).見出し.Length - 1
                        iIsケース追加 = True
                    End If
                End If

                If Glist(0).本文 IsNot Nothing Then
                    If 1 < Glist(0).本文.Length Then
                        Me.Int1ページ目書き込み行 += Glist(0).本文.Length - 1
                        iIsケース追加 = True
                    End If
                End If
                ' A group is printed only if its title or body has at least one line beyond index
                ' 0.
                If iIsケース追加 Then
                    Call PrintJohoTeikyoshoBody2(InRenban, printDataList, RefTop, Glist, blockInRenban, printWidth)
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Draws the ADL grid: a gray full-width title row 50 high, then three rows of two half-width
    ''' cells 35 high. Each cell has an overlaid circle whose left position marks the selected
    ''' choice. Two framed boxes 105 high (3 × 35) are drawn around the columns, and Reftop ends at
    ''' the bottom of the last row.
    ''' </summary>
    Private Sub m_Print固定行_市町村宛(ByRef pdList As List(Of c印刷_Cell), ByRef Reftop As Integer,
                                  ByVal printWidth As Integer, ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護)

        Dim instantCell As New c印刷_Cell
        pdList.Add(instantCell)
        '***********用紙周りの罫線ガイドを作成**************************************
        Dim originCell As c印刷_Cell
        Dim basisCell As c印刷_Cell
        Dim instantLeft As Integer
        Dim instantTop As Integer

        With instantCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = " 日常生活活動（ＡＤＬ）の状況（該当する事項に○）"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = False
            .left = 0
            .top = Reftop
            .height = 50
            .width = printWidth
            .BackColor = mPrintBackColor_Gray
        End With

        ' Remembers the left column's x position so later rows can return to it after printing in
        ' the right column.
        instantLeft = 0
        instantCell = instantCell.CellCopy(instantCell, pdList, en.印刷セル_コピー方向.下, 1)
        With instantCell
            .Text1 = " 移動　自立　・ 一部介助　・ 全面介助"
            .NoFrame = True
            instantLeft = .left
            .height = 35
            ' Each ADL item takes half the print width; the right-column items are copied to the
            ' right of the left ones.
            .width = printWidth / 2
            .BackColor = Color.White
        End With

        ' Overlay copied onto the item cell. Its left is moved to the x of the matching choice,
        ' and an unmatched or empty value sets WithCircle to 0 so no circle is drawn.
        basisCell = instantCell.CellCopy(instantCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With basisCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .WithCircle = 20
            ' Left-column choices sit at x 120, 300 and 500. The right column uses 1050, 1250 and
            ' 1450.
            Select Case ADL_移動
                Case "自立"
                    .left = 120
                Case "一部介助"
                    .left = 300
                Case "全面介助"
                    .left = 500
                Case Else
                    .WithCircle = 0
            End Select
            .width = 50
        End With

        Dim instantTopForClone As Integer = 0
        instantCell = instantCell.CellCopy(instantCell, pdList, en.印刷セル_コピー方向.右, 1)
        With instantCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 食事　自立　・ 一部介助　・ 全面介助"
            ' Top of the first ADL row, used to anchor the two column frames.
            instantTopForClone = .top
        End With

        basisCell = instantCell.CellCopy(instantCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With basisCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .WithCircle = 20
            Select Case ADL_食事
                Case "自立"
                    .left = 1050
                Case "一部介助"
                    .left = 1250
                Case "全面介助"
                    .left = 1450
                Case Else
                    .WithCircle = 0
            End Select
            .width = 50
        End With

        ' Next row goes below and back to the left column.
        instantCell = instantCell.CellCopy(instantCell, pdList, en.印刷セル_コピー方向.下, 1)
        With instantCell
            .left = instantLeft
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 排泄　自立　・ 一部介助　・ 全面介助"
        End With

        basisCell = instantCell.CellCopy(instantCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With basisCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .WithCircle = 20
            Select Case ADL_排泄
                Case "自立"
                    .left = 120
                Case "一部介助"
                    .left = 300
                Case "全面介助"
                    .left = 500
                Case Else
                    .WithCircle = 0
            End Select
            .width = 50
        End With

        instantCell = instantCell.CellCopy(instantCell, pdList, en.印刷セル_コピー方向.右, 1)
        With instantCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 入浴　自立　・ 一部介助　・ 全面介助"
        End With

        basisCell = instantCell.CellCopy(instantCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With basisCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .WithCircle = 20
            Select Case ADL_入浴
                Case "自立"
                    .left = 1050
                Case "一部介助"
                    .left = 1250
                Case "全面介助"
                    .left = 1450
                Case Else
                    .WithCircle = 0
            End Select
            .width = 50
        End With

        instantCell = instantCell.CellCopy(instantCell, pdList, en.印刷セル_コピー方向.下, 1)
        With instantCell
            .left = instantLeft
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 着替　自立　・ 一部介助　・ 全面介助"
        End With

        basisCell = instantCell.CellCopy(instantCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With basisCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .WithCircle = 20
            Select Case ADL_着替
                Case "自立"
                    .left = 120
                Case "一部介助"
                    .left = 300
                Case "全面介助"
                    .left = 500
                Case Else
                    .WithCircle = 0
            End Select
            .width = 50
        End With

        instantCell = instantCell.CellCopy(instantCell, pdList, en.印刷セル_コピー方向.右, 1)
        With instantCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = " 整容　自立　・ 一部介助　・ 全面介助"
        End With

        basisCell = instantCell.CellCopy(instantCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With basisCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .WithCircle = 20
            Select Case ADL_整容
                Case "自立"
                    .left = 1050
                Case "一部介助"
                    .left = 1250
                Case "全面介助"
                    .left = 1450
                Case Else
                    .WithCircle = 0
            End Select
            .width = 50
        End With

        ' The left frame starts at the first row's top and covers the three 35-high rows. Copying
        ' it to the right then gives the right column's frame.
        originCell = instantCell.CellCopy(instantCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With originCell
            .top = instantTopForClone
            .left = instantLeft
            .NoFrame = False
            .height = 105
        End With
        originCell = originCell.CellCopy(originCell, pdList, en.印刷セル_コピー方向.右, 1)
        With originCell
            .top = instantTopForClone
            .NoFrame = False
            .height = 105
        End With

        ' Bottom of the last (整容) row becomes the next section's start.
        Reftop = instantCell.top + instantCell.height
    End Sub

    ''' <summary>
    ''' Draws the care-level block: a gray title row, then one option row with a circle placed by
    ''' kd.要介護度. "自立" and "非該当" share x 70, while unknown levels draw no circle.
    ''' </summary>
    Private Sub m_Print要介護度(ByRef pdList As List(Of c印刷_Cell), ByRef Reftop As Integer,
                                  ByVal printWidth As Integer, ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護)
        Dim instantCell As New c印刷_Cell
        pdList.Add(instantCell)
        '***********用紙周りの罫線ガイドを作成**************************************
        Dim originCell As c印刷_Cell
        Dim basisCell As c印刷_Cell

        With instantCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = " 要介護認定の状況（該当する事項に○）"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = False
            .top = Reftop
            .left = 0
            .height = 50
            .width = printWidth
            .BackColor = mPrintBackColor_Gray
        End With

        instantCell = instantCell.CellCopy(instantCell, pdList, en.印刷セル_コピー方向.下, 1)
        With instantCell
            .Text1 = "　 自立　　要支援　（１　 　２）　要介護　（１　 　２　 　３　 　４　 　５）"
            .height = 50
            .width = printWidth
            .BackColor = Color.White
        End With

        basisCell = instantCell.CellCopy(instantCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With basisCell
            .NoFrame = True
            .width = 50
            .WithCircle = 24
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            Select Case kd.要介護度
                Case "自立", "非該当"
                    .left = 70
                Case "要支援１"
                    .left = 340
                Case "要支援２"
                    .left = 455
                Case "要介護１"
                    .left = 715
                Case "要介護２"
                    .left = 830
                Case "要介護３"
                    .left = 945
                Case "要介護４"
                    .left = 1050
                Case "要介護５"
                    .left = 1175
                Case Else
                    .WithCircle = 0
            End Select
        End With

        ' The circle cell is a same-position copy of the option row, so its bottom is the row's
        ' bottom.
        Reftop = basisCell.top + basisCell.height
    End Sub

    ''' <summary>
    ''' Draws the monthly visit block: a gray title row, then a right-aligned row of days and visit
    ''' counts.
    ''' </summary>
    Private Sub m_Print訪問日数(ByRef pdList As List(Of c印刷_Cell), ByRef Reftop As Integer,
                              ByVal printWidth As Integer, ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護)

        Dim instantCell As New c印刷_Cell
        Dim originCell As c印刷_Cell
        Dim basisCell As c印刷_Cell

        pdList.Add(instantCell)
        '***********用紙周りの罫線ガイドを作成**************************************

        With instantCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = " １月当たりの訪問日数（訪問看護療養費明細書の実日数を記入すること）"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = False
            .left = 0
            .top = Reftop
            .height = 50
            .width = printWidth
            .BackColor = mPrintBackColor_Gray
        End With

        instantCell = instantCell.CellCopy(instantCell, pdList, en.印刷セル_コピー方向.下, 1)
        With instantCell
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            ' A zero count prints as an empty slot. For example, 8 days and 12 visits print "8 日
            ' （12 回）", and both zero print " 日 （ 回）".
            .Text1 = IIf(0 = mAdo.Null2Int(Me.日数_一月の訪問日数), "", Me.日数_一月の訪問日数) & " 日 （" & IIf(0 = mAdo.Null2Int(Me.回数_一月の訪問日数), "", Me.回数_一月の訪問日数) & " 回）"
            .BackColor = Color.White
        End With

        Reftop = instantCell.top + instantCell.height
    End Sub

    ''' <summary>
    ''' Draws one page's header into pdList. When iIsヘッダー印刷なし is False, it adds the top-right user,
    ''' number, dates and author lines. Page 1 also gets the category, recipient, station address
    ''' block, intro line, occupation and the attending-doctor block, and every page gets its number
    ''' at the bottom.
    ''' </summary>
    Private Sub PrintHeader(ByVal kd As cデータ_提供サービス計画書_基本情報_訪問看護, ByVal printWidth As Integer,
                            ByRef pdList As List(Of c印刷_Cell), ByVal PageNo As Integer,
                             ByVal 印刷種別 As Integer, ByVal i指示書番号 As Integer, ByVal iIsヘッダー印刷なし As Boolean,
                            Optional ByVal iShiziData As cデータ_提供サービス計画書_訪問看護指示書 = Nothing)
        'コピー先
        Dim nowもともとのセル As c印刷_Cell
        Dim iSecondBlockTop As Integer
        Dim iNumRight As Integer

        '***********用紙周りの罫線ガイドを作成**************************************
        Dim originCell As c印刷_Cell
        Dim basisCell As c印刷_Cell

        ' Header layout depends on whether this is page 1 of this document.
        Dim iIsPageOne As Boolean = (PageNo = 1)
        Dim iKobetu_kikansEnableFlg As Integer = 0
        ' Print types 1, 2 and 3 switch on the tall first-page layout; any other type leaves the
        ' flag at 0.
        Select Case 印刷種別
            Case 1, 2
                iKobetu_kikansEnableFlg = 1
            Case 3
                iKobetu_kikansEnableFlg = 1
        End Select

        ' And works bitwise here: True (-1) And 1 gives 1, which counts as true. Page 1 of an
        ' enabled type therefore starts the second block at 350 and draws the fold guide;
        ' otherwise page 1 uses 200 and later pages 140.
        If iIsPageOne And iKobetu_kikansEnableFlg Then
            iSecondBlockTop = 350
            mBrivariaModule.Print三つ折り線ガイド(printWidth, pdList)
        Else
            If PageNo = 1 Then
                iSecondBlockTop = 200
            Else
                iSecondBlockTop = 140
            End If
        End If

        Dim iStoreX As Integer    '元々位置を記録
        If iIsヘッダー印刷なし Then
        Else

            ' The creation date above the frame is printed only when a date is configured in
            ' PropRes.
            If mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) = False Then
                nowもともとのセル = New c印刷_Cell
                pdList.Add(nowもともとのセル)
                With nowもともとのセル
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .FontBold = False

                    '枠外にて表示
                    If mAdo.isNullDate(PropRes.印刷設定_居宅サービス計画_枠外作成年月日) Then
                        .Text1 = " 作成年月日　　　　年　　月　　日"
                    Else
                        .Text1 = " 作成年月日　" & fc.d日付関係.和暦YMD(PropRes.印刷設定_居宅サービス計画_枠外作成年月日, False)
                    End If

                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .width = 500
                    .left = 0
                    .top = 0
                    .height = 50

                End With
            End If

            nowもともとのセル = New c印刷_Cell
            pdList.Add(nowもともとのセル)

            With nowもともとのセル
                .NoFrame = True
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                ' User, number, dates and author stack downward from x 1300. They start below the
                ' fold area on an enabled first page, otherwise at the top edge.
                .left = 1300
                iStoreX = .left
                If iIsPageOne And iKobetu_kikansEnableFlg Then    ' 1ページめなら
                    .top = iSecondBlockTop + 20
                Else
                    .top = 0
                End If

                .height = 30
                .width = 50
                .Text1 = "利用者:"
            End With

            Dim t_instantTop As c印刷_Cell 'その時点のトップ (=測定縦位置)
            Dim kyoutyo As String
            ' The name goes through the print-suppression option for personal data before the 様
            ' honorific is added.
            kyoutyo = m印刷処理.append敬称_様など(m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(FK_利用者).simei, 0), "様", True)
            t_instantTop = c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, nowもともとのセル, kyoutyo,
                                         0, 0, 0,
                                         nowもともとのセル.left + 120, printWidth - nowもともとのセル.left - 120)


            ' Same numbering as GetCombodata but with spaces: for example, "No.  03 - 12 - 05".
            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.下, 1)
            With nowもともとのセル
                .Text1 = "No." _
                & Space(2) & Format(kd.計画書番号, "0#") _
                & Space(1) & "-" _
                & Space(1) & Format(i指示書番号, "0#") _
                & Space(1) & "-" _
                & Space(1) & Format(Me.情報提供書番号, "0#")
            End With

            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.下, 1)
            With nowもともとのセル
                ' A null creation date prints just the label.
                If False = mAdo.isNullDate(Me.作成日) Then
                    .Text1 = "作成日:" & fc.d日付関係.和暦YMD(Me.作成日, False)
                Else
                    .Text1 = "作成日:"
                End If
            End With

            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.下, 1)
            With nowもともとのセル
                .Text1 = "作成者:"
            End With
            Call Abstract提供サービス計画書_印刷_訪問看護.s_Print右上のヘッダー情報_作成者(nowもともとのセル, pdList, Me.作成者)

            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.下, 1)
            With nowもともとのセル
                ' Integer.MinValue marks an unset target month, which prints the label alone.
                If Integer.MinValue = Me.報告対象年月_情報提供 Then
                    .Text1 = "対象年月:"
                Else
                    .Text1 = "対象年月:" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(Me.報告対象年月_情報提供), False)
                End If
            End With
        End If

        ' Page-1-only part: category and recipient at top left, then the station's address, name,
        ' phone and manager at x 965.
        If PageNo = 1 Then

            nowもともとのセル = New c印刷_Cell
            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.同位置, 1)

            With nowもともとのセル
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9

                .top = 100
                .height = 30

                .left = 800
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター

                ' Shows the 区分 text in parentheses, for example "(市町村宛)".
                .Text1 = "(" & Me.区分 & ")"
            End With

            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.下, 1)
            With nowもともとのセル
                .FontName = "ＭＳ ゴシック"
                .FontSet(11, "ＭＳ ゴシック", False)
                .left = 0
                .width = 800
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "  " & Me.宛先 & " 殿"
            End With

            ' The first copy only steps one row down, leaving a blank gap before the station
            ' heading, which is then nudged up by 10.
            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.下, 1)
            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.下, 1)
            With nowもともとのセル
                .top -= 10
                .FontSet(9, "ＭＳ ゴシック", False)
                .left = 965
                .width = printWidth - .left
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "指定訪問看護ステーションの住所地及び名称"
            End With

            Dim iX As Integer    '改行後開始位置
            iX = nowもともとのセル.left

            '2行目　名称
            Dim iPoint As Integer '行基準位置
            Dim iFontSize As Integer   'フォントサイズ
            Dim gyoArray() As String
            Dim iJigyosho As cCashJigyosyo
            Dim i1 As c印刷_Cell

            ' Station details come from the cached office record for this organisation's own
            ' office key.
            iJigyosho = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報().自己_PK_事業所_13)


            ' Address wrapped at 25 characters. Only its element count is used later, to decide
            ' whether to add a spacer row.
            gyoArray = m印刷処理.MakeSentence(iJigyosho.住所_都道府県 & iJigyosho.住所_市区町村 & iJigyosho.住所_その他 & iJigyosho.住所_その他2, 25, vbNewLine, False)

            iFontSize = 9
            iPoint = 30

            If 3 < gyoArray.Length Then
                iFontSize = 7
                iPoint = 20
            End If

            Dim d1 As String = iJigyosho.住所_都道府県 & iJigyosho.住所_市区町村 & iJigyosho.住所_その他 & iJigyosho.住所_その他2
            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.下, 1)
            With nowもともとのセル
                ' The address gets a double-height cell so long addresses can wrap within it.
                .height = .height * 2
                i1 = c印刷_Cell.f_create枠内印刷_住所など_1行優先後2行可変(pdList, nowもともとのセル, d1, 8, 4, 0, 0, .width - 4)

            End With

            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.下, 1)
            With nowもともとのセル
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                Dim d2 As String
                d2 = iJigyosho.GetKobetuMeisyo(13)
                i1 = c印刷_Cell.f_create枠内印刷_住所など_1行優先後2行可変(pdList, nowもともとのセル, d2, 8, 5, 0, 0, 0)

            End With

            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.下, 1)
            With nowもともとのセル
                .top += 6
                .left = iX
                .FontSet(8, "ＭＳ ゴシック", False)
                .height = 30
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "電話番号    " & iJigyosho.TEL
            End With

            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.下, 1)
            With nowもともとのセル
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "管理者氏名  "
            End With

            Dim instantCell As c印刷_Cell

            ' Same-position copy shifted 176 to the right, so the manager's name prints after its
            ' label.
            instantCell = nowもともとのセル.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With instantCell
                .left = .left + 176


                Dim d3 As String
                d3 = Me.管理者
                Dim iTop As c印刷_Cell
                iTop = c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, instantCell, d3, 0, 0, 0, 0, printWidth - .left)
            End With
            ' A short address (fewer than three elements) adds one more empty row, keeping the
            ' lines below at the same spacing.
            If gyoArray IsNot Nothing AndAlso gyoArray.Length < 3 Then
                nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.下, 1)
            End If
            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.下, 1)
            With nowもともとのセル
                .left = 0
                ' The intro sentence sits at a fixed top of 370, independent of the cells above
                ' it.
                .top = 370
                .width = 1200
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = "以下の利用者に関する訪問看護の情報を提供します。"
            End With

            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.下, 1)
            With nowもともとのセル
                .top = 420
                .left = 1540
                .width = printWidth - .left
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                ' Occupations longer than 8 characters are split across Text1 and Text2. For
                ' example, a 10-character value prints 8 characters, then 2 characters.
                If Len(kd.職業) > 8 Then
                    .Text1 = Mid(kd.職業, 1, 8)
                    .Text2 = Mid(kd.職業, 9)
                Else
                    .Text1 = kd.職業
                End If
            End With
        End If

        ' Attending-doctor block, page 1 only. Its top is iSecondBlockTop + 150 + 212: 712 on an
        ' enabled first page (350 + 150 + 212), otherwise 562.
        If PageNo = 1 Then
            iSecondBlockTop = iSecondBlockTop + 150

            ' With no instruction passed, an empty instruction instance supplies the doctor
            ' fields, so the reads below have an object to read from.
            If iShiziData Is Nothing Then iShiziData = New cデータ_提供サービス計画書_訪問看護指示書
            Dim strtemp As String

            strtemp = iShiziData.主治医_病院名1
            Dim iGyoData() As String
            iGyoData = m印刷処理.MakeSentence(strtemp, 16, vbNewLine, False)
            ReDim Preserve iGyoData(2) '主治医表示情報は最大三行までです
            nowもともとのセル = New c印刷_Cell
            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.下, 1)
            With nowもともとのセル
                .BackColor = Color.White
                .left = 360
                .width = 590
                .top = iSecondBlockTop + 212
                .height = 70
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                Dim instantTop As c印刷_Cell
                instantTop = c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, nowもともとのセル, strtemp,
                                                       0, 0, 0,
                                                       0, .width - 4)
            End With

            ' Copied to the right and moved 160 further, leaving room between the hospital name
            ' and the doctor name.
            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.右, 1)
            With nowもともとのセル
                .left += 160
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 280
                .BackColor = Color.White
            End With


            basisCell = nowもともとのセル.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With basisCell
                .top += 14
            End With
            Call Abstract提供サービス計画書_印刷_訪問看護.s_Setヘッダー_主治医Cell(pdList, basisCell, iShiziData.主治医_医師名)

            ' Second hospital-name line in 6-point type at half height, cut to 28 half-width
            ' characters.
            originCell = nowもともとのセル.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
            With originCell
                .FontSet(6, "ＭＳ ゴシック", False)
                .height /= 2
                .Text1 = fc.s文字関係.Mid_半角文字数指定(iShiziData.主治医_病院名2, 28, False)
            End With

            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.右, 1)
            With nowもともとのセル
                .left += 160
                .FontSet(10, "ＭＳ ゴシック", False)
                ' The doctor's phone passes through the same personal-data print suppression as
                ' the user's name.
                .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, iShiziData.主治医_TEL, 0)
                .width = 270
            End With

            nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.下, 1)
            With nowもともとのセル
                .left = 360
                .NoFrame = True
                .height = 70
                .width = printWidth - nowもともとのセル.left
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                Dim d1 As String
                ' The doctor's address is joined from its three parts and passes through the same
                ' suppression before printing.
                d1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, iShiziData.主治医住所_都道府県 _
                                                       & iShiziData.主治医住所_市区町村 & iShiziData.主治医住所_その他, 0)
                Dim i1 As c印刷_Cell

                i1 = c印刷_Cell.f_create枠内印刷_住所など_1行優先後2行可変(pdList, nowもともとのセル, d1, 8, 6, 0, 0, .width - 4)
            End With
        End If
        nowもともとのセル = New c印刷_Cell
        nowもともとのセル = nowもともとのセル.CellCopy(nowもともとのセル, pdList, en.印刷セル_コピー方向.下, 1)

        With nowもともとのセル
            ' Page number centred at a fixed top of 2750 on every page.
            .top = 2750
            .left = 0
            .width = printWidth
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = PageNo
            .NoFrame = True
        End With
    End Sub

    ''' <summary>
    ''' Prints one title-column section at RefTop. The gray title cell is 630 wide, or 250 for the
    ''' diagnosis section; the body fills the rest of the width with the same height. Lines are read
    ''' from index 1 upward, 35 per line, and RefTop moves to the cell's bottom.
    ''' </summary>
    Private Sub PrintJohoTeikyosyoBody1(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        Dim iHeight As Integer = 35
        Dim iHaba As Integer = 0
        Dim factCell As c印刷_Cell
        Dim basisCell As c印刷_Cell
        Dim i2 As Integer
        Dim templreftop As Integer = RefTop

        '見出し
        Dim iTitleWidth As Integer = 630 '横幅改ページの時は170
        ' A title mentioning 傷病名 gets a narrow 250-wide column, leaving more width for the
        ' diagnosis text.
        If 1 < StrList.Item(0).見出し.Length Then
            If 0 < InStr(StrList.Item(0).見出し(1), "傷病名", CompareMethod.Binary) Then
                iTitleWidth = 250
            End If
        End If
        Dim readArray() As String = StrList.Item(0).見出し
        ' A title with only index 0 is padded to index 1, so readArray(1) exists and prints empty.
        If readArray.Length <= 1 Then ReDim Preserve readArray(1)

        ' A carriage return inside the first title line shrinks the per-line height from 35 to 10.
        If InStr(readArray(1), vbCr) > 0 Then iHeight = 10

        factCell = New c印刷_Cell
        pdList.Add(factCell)
        With factCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = False
            .Text1 = ""
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = RefTop
            .left = 0

            ' Height is lines × per-line height + 10. For example, a title with entries at 1 and 2
            ' gives 2 × 35 + 10 = 80.
            .height = (readArray.Length - 1) * iHeight + 10

            .width = iTitleWidth
            .BackColor = mPrintBackColor_Gray
        End With
        ' RefTop advances by the title cell's height. The body cell is copied beside it, so it
        ' must not need more lines than the title, which the callers' matching ReDim ensures.
        RefTop = factCell.top + factCell.height

        basisCell = factCell.CellCopy(factCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With basisCell
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = readArray(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top += 10
            .left += 1
            .height = iHeight
            .BackColor = Color.Transparent
        End With

        For i2 = 2 To readArray.Length - 1
            basisCell = basisCell.CellCopy(basisCell, pdList, en.印刷セル_コピー方向.下, 1)
            basisCell.Text1 = readArray(i2)
        Next

        '本文
        readArray = StrList.Item(0).本文
        If readArray.Length <= 1 Then ReDim Preserve readArray(1)
        ' Copied to the right of the title, so it keeps the title's top and height; only the width
        ' is stretched to the page edge.
        factCell = factCell.CellCopy(factCell, pdList, en.印刷セル_コピー方向.右, 1)
        With factCell
            .NoFrame = False
            .width = printWidth - .left
            .BackColor = Color.White
        End With

        basisCell = factCell.CellCopy(factCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With basisCell
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = readArray(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top += 5
            .height = iHeight
            .BackColor = Color.White
        End With

        For i2 = 2 To readArray.Length - 1
            basisCell = basisCell.CellCopy(basisCell, pdList, en.印刷セル_コピー方向.下, 1)
            basisCell.Text1 = readArray(i2)
        Next
    End Sub

    ''' <summary>
    ''' Prints one stacked section: an optional full-width gray title row, then a full-width body
    ''' box sized by its own line count. RefTop ends at the body's bottom.
    ''' </summary>
    Private Sub PrintJohoTeikyoshoBody2(ByVal PageNo As Integer, ByRef pdList As List(Of c印刷_Cell), ByRef RefTop As Integer, ByVal StrList As List(Of m印刷処理.c複数行), ByVal GyoKaisu As Integer, ByVal printWidth As Integer)
        Dim iHeight As Integer = 35
        Dim iHaba As Integer = 0
        Dim basisCell As c印刷_Cell
        Dim i2 As Integer
        Dim factCell As c印刷_Cell
        Dim templreftop As Integer = RefTop

        '見出し
        Dim readArray() As String = StrList.Item(0).見出し
        ' With no title, a blank placeholder cell at RefTop serves as the anchor for placing the
        ' body below.
        If readArray IsNot Nothing Then '見出しの無い場合があります
            If readArray.Length <= 1 Then ReDim Preserve readArray(1)

            If InStr(readArray(1), vbCr) > 0 Then iHeight = 10

            factCell = New c印刷_Cell
            pdList.Add(factCell)
            With factCell
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .Text1 = ""
                .NoFrame = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top = RefTop
                .left = 0
                .height = (readArray.Length - 1) * iHeight + 10
                .width = printWidth
                .BackColor = mPrintBackColor_Gray
            End With
            RefTop = factCell.top + factCell.height

            basisCell = factCell.CellCopy(factCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With basisCell
                .Fontsize = 9
                .FontBold = False
                .NoFrame = True
                .Text1 = readArray(1)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top += 10
                .left += 1
                .height = iHeight
                .BackColor = Color.Transparent
            End With

            For i2 = 2 To readArray.Length - 1
                basisCell = basisCell.CellCopy(basisCell, pdList, en.印刷セル_コピー方向.下, 1)
                basisCell.Text1 = readArray(i2)
            Next
        Else
            factCell = New c印刷_Cell
            pdList.Add(factCell)
            factCell.top = RefTop
        End If

        '本文
        readArray = StrList.Item(0).本文
        If readArray.Length <= 1 Then ReDim Preserve readArray(1)
        factCell = factCell.CellCopy(factCell, pdList, en.印刷セル_コピー方向.下, 1)
        With factCell
            .NoFrame = False
            ' The body height comes from its own line count, for example one line gives 1 × 35 +
            ' 10 = 45.
            .height = (readArray.Length - 1) * iHeight + 10
            .width = printWidth
            .BackColor = Color.White
        End With
        basisCell = factCell.CellCopy(factCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        With basisCell
            .Fontsize = 9
            .FontBold = False
            .NoFrame = True
            .Text1 = readArray(1)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top += 5
            .height = iHeight
            .BackColor = Color.White
        End With

        For i2 = 2 To readArray.Length - 1
            basisCell = basisCell.CellCopy(basisCell, pdList, en.印刷セル_コピー方向.下, 1)
            basisCell.Text1 = readArray(i2)
        Next
        RefTop = factCell.top + factCell.height
    End Sub


    ''' <summary>
    ''' Lines still free on the current page: page 0 holds 60 and later pages hold Int2ページ目以降行数. For
    ''' example, page 0 with 8 used leaves 52. Zero or a negative value means the page is full.
    ''' </summary>
    Private Function Int書き込み可能行数(ByVal Page数 As Integer) As Integer

        If Page数 = 0 Then
            Return 60 - Me.Int1ページ目書き込み行
        Else
            Return Me.Int2ページ目以降行数 - Me.Int1ページ目書き込み行
        End If
    End Function
    ''' <summary>
    ''' Breaks the page when no lines remain. It queues the finished list in both page lists, starts
    ''' a new list holding one blank borderless cell, sets RefTop to 210, zeroes the line count
    ''' through the ByRef argument and adds 1 to Page数. It returns whether a break happened.
    ''' </summary>
    Public Function f_ChangePage_複数行対応でない項目(ByRef Int1ページ目書き込み行 As Integer, ByRef printDataList As List(Of c印刷_Cell), ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef RefTop As Integer, ByRef Page数 As Integer) As Boolean
        Dim Int現在の行数 As Integer = Me.Int書き込み可能行数(Page数)
        If (Int現在の行数) <= 0 Then
            RefTop = 210
            Int1ページ目書き込み行 = 0
            Page数 += 1
            PrintDataListOfList.Add(printDataList)
            ThisBlockPdList.Add(printDataList)

            printDataList = New List(Of c印刷_Cell)()
            Dim newCell As New c印刷_Cell
            newCell.NoFrame = True
            printDataList.Add(newCell)

            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Breaks the page when the requested number of lines does not fit. The lines are added to the
    ''' count first, so the remaining-lines check sees them; if no break follows, the count and
    ''' RefTop are put back. For example, 2 free lines and a request of 3 leave -1, which breaks the
    ''' page.
    ''' </summary>
    Private Function f_ChangePage_行数指定で改ページ(ByVal i印刷しようとしている行数 As Integer, ByRef Int1ページ目書き込み行 As Integer, ByRef printDataList As List(Of c印刷_Cell), ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef RefTop As Integer, ByRef Page数 As Integer) As Boolean
        Dim iChangePage結果 As Boolean
        Dim iPreReftop As Integer
        Dim iPre1ページ目書き込み行 As Integer
        Dim i1ページ書込み予想行数 As Integer

        i1ページ書込み予想行数 = Me.Int書き込み可能行数(Page数)

        If i印刷しようとしている行数 <= i1ページ書込み予想行数 Then '1ページ書込み行数　Page(==0)問わず
            Return False
        End If

        iPre1ページ目書き込み行 = Int1ページ目書き込み行
        iPreReftop = RefTop

        Int1ページ目書き込み行 += i印刷しようとしている行数

        iChangePage結果 = f_ChangePage_残り行数無しなら改ページ(Int1ページ目書き込み行, printDataList, ThisBlockPdList, RefTop, Page数)
        If iChangePage結果 Then
        Else
            Int1ページ目書き込み行 = iPre1ページ目書き込み行
            RefTop = iPreReftop
        End If

        Return iChangePage結果
    End Function

    ''' <summary>
    ''' Same break steps as f_ChangePage_複数行対応でない項目, except that the new page's RefTop starts at 200
    ''' instead of 210.
    ''' </summary>
    Private Function f_ChangePage_残り行数無しなら改ページ(ByRef Int1ページ目書き込み行 As Integer, ByRef printDataList As List(Of c印刷_Cell), ByRef ThisBlockPdList As List(Of List(Of c印刷_Cell)), ByRef RefTop As Integer, ByRef Page数 As Integer) As Boolean
        Dim Int現在の行数 As Integer = Me.Int書き込み可能行数(Page数)
        If (Int現在の行数) <= 0 Then
            RefTop = 200
            Int1ページ目書き込み行 = 0
            Page数 += 1
            PrintDataListOfList.Add(printDataList)
            ThisBlockPdList.Add(printDataList)

            printDataList = New List(Of c印刷_Cell)()
            Dim newCell As New c印刷_Cell
            newCell.NoFrame = True
            printDataList.Add(newCell)

            Return True
        Else
            Return False
        End If
    End Function

End Class
