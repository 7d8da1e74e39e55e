' Keeps one row of T_サービス計画_提供_基本情報, the basic information for a user's service plan: the user,
' emergency contact, attending physician, support office and insurance fields. On save,
' SaveData_Lock直後 stamps the selected user and, for a new row, allocates PK_計画基準 and 計画書番号.
' SaveData_Ado then writes the row and refreshes the user's management information, and
' SaveData_グループTBL更新 copies the new keys into the child copy objects and saves them.
' DeleteData_Ado removes the row and cascades through child tables by FK_計画基準 and サービス区分.
' PrintKeikakusyoHeader appends the header cells for many form types to a shared cell list and
' reports the next free vertical position through RefTop.
Option Strict Off
Option Explicit On

Public Class cデータ_提供サービス計画書_基本
    Inherits cデータ_基本

    ''' <summary>
    ''' Form codes 130 to 143 that PrintKeikakusyoHeader compares against printType to choose the
    ''' title, the vertical offsets and which header rows to draw; printType 11 is checked as a
    ''' plain number, and any unlisted value prints as a user status record.
    ''' </summary>
    Public Enum en訪問看護帳票
        計画書_通常 = 130
        計画書_精神 = 131

        報告書_介護 = 132
        報告書_医療 = 133
        報告書_精神 = 134

        指示書_通常 = 135
        指示書_特別 = 136
        指示書_精神 = 137
        指示書_点滴 = 138

        記録書Ⅰ_フェイスシート = 139
        記録書Ⅰ_初回訪問看護記録 = 140
        記録書Ⅱ = 141
        情報提供書_市町村 = 142
        情報提供書_保健所 = 143
    End Enum
    '印刷書式インデックス
    Enum en訪問看護PageNo
        基本情報
        利用者状況記録
        指示書
        計画書
        記録書Ⅰ
        記録書Ⅱ
        報告書
        情報提供書
    End Enum

    ''' <summary>
    ''' PK_計画基準 identifies this row and appears as FK_計画基準 in every child table, so both the child
    ''' saves and the cascading deletes match on it; 計画書番号 is numbered separately for each user and
    ''' サービス区分.
    ''' </summary>
    Public PK_計画基準 As Integer
    Public 計画書番号 As Integer
    ''' <summary>
    ''' Chooses which child tables are saved and deleted: 11 uses the visiting-care plan, 13 the
    ''' visiting-nursing form tables, and 15 the three day-care plan tables.
    ''' </summary>
    Public サービス区分 As Integer
    Public FK_利用者 As String
    Public 利用者_氏名 As String
    Public 計画基準日 As Date

    ''' <summary>
    ''' In the standard header, 住所1 and 住所2 go into a single overlay cell as two text lines; the
    ''' national-format header joins them into one line after the postcode.
    ''' </summary>
    Public 利用者_郵便番号 As String
    Public 利用者_住所1 As String
    Public 利用者_住所2 As String
    Public 利用者_TEL As String

    ''' <summary>
    ''' For printing, the three address parts are joined and wrapped by MakeSentence at 35, and only
    ''' the lines at indices 1 and 2 are shown.
    ''' </summary>
    Public 緊急連絡先_氏名 As String
    Public 緊急連絡先_続柄 As String
    Public 緊急連絡先_郵便番号 As String
    Public 緊急連絡先_住所1 As String
    Public 緊急連絡先_住所2 As String
    Public 緊急連絡先_住所3 As String
    Public 緊急連絡先_TEL As String

    ''' <summary>
    ''' For printing, the two hospital-name parts are joined with a space and wrapped at 16, the
    ''' doctor name is wrapped at 7, and the address parts are wrapped at 38; the address is used
    ''' only on the information-provision forms.
    ''' </summary>
    Public 主治医_医師名 As String
    Public 主治医_TEL As String
    Public 主治医_病院名1 As String
    Public 主治医_病院名2 As String
    Public 主治医住所_郵便番号 As String
    Public 主治医住所_都道府県 As String
    Public 主治医住所_市区町村 As String
    Public 主治医住所_その他 As String

    Public 主治医_FAX As String

    ''' <summary>
    ''' 支援事業所_番号 and 支援事業所_名称 are used to look up the office, first as a 居宅介護支援事業 and then, if that
    ''' finds nothing, as a 訪問看護ステーション.
    ''' </summary>
    Public 支援事業所_名称 As String '支援事業所（人所施設）
    Public 支援事業所_番号 As String
    Public 支援事業所_ケアマネ As String '当消ケアマネ

    Public 支援事業所_TEL As String

    Public 被保険者番号 As String '当消被保険者
    Public 要介護度 As String

    ''' <summary>
    ''' Only the first six characters are printed, through Left(保険者番号, 6).
    ''' </summary>
    Public 保険者番号 As String
    Public 認定有効期間開始 As Date
    Public 認定有効期間終了 As Date
    Public 保険者名 As String
    ''' <summary>
    ''' Passed unchanged to PrintCell家族図, which draws it in the family-structure box of the user
    ''' status record header.
    ''' </summary>
    Public 家族図 As String
    Public 職業 As String

    ''-----------計画書書きこみコピー情報
    Public Property pCopyRkData As New cデータ_提供サービス計画書_利用者状況記録1
    ''' <summary>
    ''' Each copy object is created with New when this object is constructed, so SaveData_グループTBL更新
    ''' can set fields on pCopyRkData, pCopyK11Data and pCopyK15DataRenew without a null check.
    ''' </summary>
    Public Property pCopyK11Data As New cデータ_提供サービス計画書_訪問介護計画書
    Public Property pCopyK13K_Data As New cデータ_提供サービス計画書_訪問看護計画書
    Public Property pCopyK13H_Data As New cデータ_提供サービス計画書_訪問看護報告書
    Public Property pCopyK13指示書_Data As New cデータ_提供サービス計画書_訪問看護指示書
    Public Property pCopyK13K_I_Data As New cデータ_提供サービス計画書_訪問看護記録書Ⅰ
    Public Property pCopyK13K_II_Data As New cデータ_提供サービス計画書_訪問看護記録書Ⅱ
    Public Property pCopyK13J_Data As New cデータ_提供サービス計画書_訪問看護情報提供書
    Public Property pCopyK15DataRenew As New cデータ_提供サービス計画書_通所介護計画書
    ''----------------------------
    Public Overrides Function GetDataClassType() As System.Type
        ' Returns the runtime type through Me.GetType, so a derived instance reports its own type
        ' and not this class.
        Return Me.GetType
    End Function

    ''' <summary>
    ''' With no item list, binds to T_サービス計画_提供_基本情報 through the two-argument constructor.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_サービス計画_提供_基本情報")
    End Sub

    ''' <summary>
    ''' The base constructor runs first, and then ModifyList is called once for each of seven
    ''' columns. Each string matches the spelling of a public field here, so renaming one of those
    ''' fields means changing its string as well.
    ''' </summary>
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        Me.ModifyList("PK_計画基準")
        Me.ModifyList("計画書番号")
        Me.ModifyList("サービス区分")
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者_氏名")
        Me.ModifyList("計画基準日")
        Me.ModifyList("保険者名")

    End Sub

    ''' <summary>
    ''' The key and user name are overwritten from the currently selected user on every save, both
    ''' new and existing. A new row also gets its numbers inside the lock, so サービス区分 must already be
    ''' set when this runs, because it filters the 計画書番号 search.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        Me.利用者_氏名 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei
        If isNew = True Then
            ' For 計画書番号 the search runs over the whole table with an empty condition, so the
            ' primary key is drawn from every user's rows.
            Me.PK_計画基準 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_提供_基本情報", "PK_計画基準", True, "")
            ' Unlike the primary key, the number is searched only among rows with the same user
            ' and サービス区分. For example, user X with サービス区分 13 is numbered only against X's other 13
            ' plans.
            Me.計画書番号 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_提供_基本情報", "計画書番号", False, String.Format("[FK_利用者] = '{0}' And [サービス区分] = '{1}'", mFirstCare_共通情報.Selected利用者Key, サービス区分))
        End If
        Return True
    End Function

    ''' <summary>
    ''' This must run after PK_計画基準 and 計画書番号 are set, for a new plan after SaveData_Lock直後, because
    ''' it copies those keys into each child before saving it. The status record is always saved;
    ''' サービス区分 11 and 15 also save their own plan, and any other value, 13 included, saves nothing
    ''' more.
    ''' </summary>
    Public Sub SaveData_グループTBL更新()
        ' The status record gets the full set of keys and the plan date as 作成日, so it can be found
        ' again by FK_計画基準 when DeleteData_Ado cascades.
        With Me.pCopyRkData
            .サービス区分 = サービス区分
            .FK_計画基準 = PK_計画基準
            .作成日 = 計画基準日
            .計画書番号 = 計画書番号
            .FK_利用者 = FK_利用者
            .利用者_氏名 = 利用者_氏名
            .SaveData(True, "T_サービス計画_提供_利用者状況記録1", "")
        End With

        Select Case サービス区分
            Case 11
                With Me.pCopyK11Data
                    .FK_計画基準 = PK_計画基準
                    .計画書番号 = 計画書番号
                    ' Takes the user key from the current selection and not from FK_利用者; after
                    ' SaveData_Lock直後 the two hold the same value.
                    .FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                    .利用者_氏名 = 利用者_氏名
                    .作成日 = 計画基準日
                    .SaveData(True, "T_サービス計画_提供_訪問介護計画書", "")
                End With
            Case 13
            Case 15
                With Me.pCopyK15DataRenew
                    .FK_計画基準 = PK_計画基準
                    .計画書番号 = 計画書番号
                    .FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                    .利用者_氏名 = 利用者_氏名
                    .作成日 = 計画基準日
                    .SaveData(True, "T_サービス計画_提供_通所介護計画書01_基本", "")
                End With
        End Select
    End Sub
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, ByVal isNew As Boolean) As Boolean
        If isNew Then
        End If
        ' If the base save fails, the method returns False before the user's management
        ' information is refreshed.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False
        ' The management information is refreshed only after the basic row has been written
        ' successfully.
        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)
        Return True
    End Function

    ''' <summary>
    ''' Only the base deletion runs here, and its result is passed back; the child-table cascade
    ''' happens in DeleteData_Ado.
    ''' </summary>
    Public Overrides Function DeleteData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean

        If MyBase.DeleteData(defaultTblName, defaultUniqueKey) = False Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Deletes the visiting-nursing forms that hang off this plan's instruction sheets, in a chain.
    ''' First the instruction sheets and their drug rows go, and then the plan, record I, record II,
    ''' report and information-sheet rows that refer to those sheets, each with its own detail rows.
    ''' If the plan has no instruction sheet, nothing past the first loop runs. Any exception shows
    ''' a message and returns False; rows already deleted inside this method are not restored by it.
    ''' </summary>
    Public Function f_Delete関連帳票_看護(ByVal adoObj As cAdo) As Boolean

        Dim sql As New cSqlString
        Try
            ' Instruction sheets are matched by both the user and this plan's PK_計画基準.
            Dim uniqueString As String = String.Format("[FK_利用者] = '{0}' and [FK_計画基準] = {1}", FK_利用者, PK_計画基準)
            For Each adoShijisyoKihon As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護指示書", uniqueString, adoObj)
                ' Each deleted sheet's PK_指示書基準 is collected into sql, so the later steps can
                ' match the rows that refer to those sheets.
                sql.Add(adoShijisyoKihon.GetString("PK_指示書基準"), "'", ",", "")
                adoShijisyoKihon.Delete()
                adoShijisyoKihon.Update()
            Next

            ' An empty key list means there are no instruction sheets, and the whole dependent
            ' cascade is skipped.
            If sql.IsEmpty = False Then
                ' sql.Text builds the match on FK_指示書基準 from the collected sheet keys, so only
                ' drug rows of the deleted sheets are removed.
                For Each adoTemp As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護指示書_薬剤", sql.Text("FK_指示書基準", False, False), adoObj)
                    Debug.Print(adoTemp.PreviousSqlText)
                    adoTemp.Delete()
                    adoTemp.Update()
                Next

                ' This condition, the collected sheet keys plus the user, is reused for five
                ' tables: the plan, record I, record II, report and information-sheet tables.
                uniqueString = sql.Text("FK_指示書基準", False, False) & String.Format("and [FK_利用者] = '{0}'", FK_利用者)
                ' sql is reset only after uniqueString has been built from it, so the sheet keys
                ' survive in uniqueString while sql now collects plan keys.
                sql = New cSqlString
                For Each adoKeikakusyo As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護計画書", uniqueString, adoObj)
                    Debug.Print(adoKeikakusyo.PreviousSqlText)
                    sql.Add(adoKeikakusyo.GetString("PK_計画書基準"), "'", ",", "")
                    adoKeikakusyo.Delete()
                    adoKeikakusyo.Update()
                Next

                ' The problem and solution rows are deleted only when at least one nursing plan
                ' was deleted, and they are matched by FK_計画書基準.
                If sql.IsEmpty = False Then

                    For Each adoTemp As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護計画書_問題点解決策", sql.Text("FK_計画書基準", False, False), adoObj)
                        Debug.Print(adoTemp.PreviousSqlText)
                        adoTemp.Delete()
                        adoTemp.Update()
                    Next
                End If

                sql = New cSqlString
                For Each adoKiroku As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護記録書Ⅰ", uniqueString, adoObj)
                    sql.Add(adoKiroku.GetString("PK_記録書Ⅰ基準"), "'", ",", "")
                    adoKiroku.Delete()
                    adoKiroku.Update()
                Next
                If sql.IsEmpty = False Then
                    For Each adoTemp As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護記録書Ⅰ_公費", sql.Text("FK_記録書Ⅰ基準", False, False), adoObj)
                        adoTemp.Delete()
                        adoTemp.Update()
                    Next
                End If

                ' The list is reset once more; this time it collects each record II row's FK_バイタル.
                sql = New cSqlString
                For Each adoKiroku As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護記録書Ⅱ", uniqueString, adoObj)
                    ' Record II links to a vital-signs row, and that link is collected so the
                    ' vital row can be removed too.
                    sql.Add(adoKiroku.GetString("FK_バイタル"), "'", ",", "")
                    adoKiroku.Delete()
                    adoKiroku.Update()
                Next
                If sql.IsEmpty = False Then
                    ' The vital-sign rows whose 訪問看護記録書Ⅱキー matches a deleted record II's FK_バイタル
                    ' are deleted.
                    For Each adoVital As cAdo In New SelectUpdate("T_日常業務_バイタル", sql.Text("訪問看護記録書Ⅱキー", False, False), adoObj)
                        adoVital.Delete()
                        adoVital.Update()
                    Next
                End If
                ' Reports and information sheets have no detail tables here, so they are deleted
                ' directly by the instruction-sheet condition.
                For Each adoHokoku As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護報告書", uniqueString, adoObj)
                    adoHokoku.Delete()
                    adoHokoku.Update()
                Next

                For Each adoJohoTeikyo As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護情報提供書", uniqueString, adoObj)
                    adoJohoTeikyo.Delete()
                    adoJohoTeikyo.Update()
                Next

            End If
        Catch ex As Exception
            ' The failure is reported and False is returned, so DeleteData_Ado stops before
            ' refreshing the management information.
            MsgBox("削除した訪問看護指示書に対して作成された帳票の削除に失敗しました")
            If fc._IsDebug() Then Stop
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Deletes the basic row first and returns False at once if that fails, before any child is
    ''' touched. It then removes the three status-record tables for every サービス区分, and after that the
    ''' tables for 13, 11 or 15. The management information is refreshed only if every step reached
    ''' it.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If MyBase.DeleteData_Ado(adoObj) = False Then Return False
        Dim uniqueString As String = String.Format("[FK_計画基準] = {0}", PK_計画基準)
        ' All three status-record tables are matched only by FK_計画基準, the same condition used for
        ' the 11 and 15 plan tables.
        For Each adoKiroku1 As cAdo In New SelectUpdate("T_サービス計画_提供_利用者状況記録1", uniqueString, adoObj)
            Debug.Print(adoKiroku1.PreviousSqlText)
            adoKiroku1.Delete()
            adoKiroku1.Update()
        Next
        For Each adoKiroku2 As cAdo In New SelectUpdate("T_サービス計画_提供_利用者状況記録2", uniqueString, adoObj)
            Debug.Print(adoKiroku2.PreviousSqlText)
            adoKiroku2.Delete()
            adoKiroku2.Update()
        Next
        For Each adoKiroku3 As cAdo In New SelectUpdate("T_サービス計画_提供_利用者状況記録3", uniqueString, adoObj)
            Debug.Print(adoKiroku3.PreviousSqlText)
            adoKiroku3.Delete()
            adoKiroku3.Update()
        Next

        ' For visiting nursing, the chained deletion is delegated, and its failure aborts this
        ' method.
        If 13 = Me.サービス区分 Then
            If f_Delete関連帳票_看護(adoObj) = False Then Return False
        ElseIf 11 = Me.サービス区分 Then
            For Each _adoK11 As cAdo In New SelectUpdate("T_サービス計画_提供_訪問介護計画書", uniqueString, adoObj)
                _adoK11.Delete()
                _adoK11.Update()
            Next
        ElseIf 15 = Me.サービス区分 Then
            ' For day care, the FK_計画基準 values of the deleted 01_基本 rows are collected. They all
            ' equal PK_計画基準 and are used to match the goal table 02 and the content table 03.
            Dim sql As New cSqlString
            For Each adoK15_10_1 As cAdo In New SelectUpdate("T_サービス計画_提供_通所介護計画書01_基本", uniqueString, adoObj)
                sql.Add(adoK15_10_1.GetString("FK_計画基準"), "'", ",", "")
                adoK15_10_1.Delete()
                adoK15_10_1.Update()
            Next
            For Each ado As cAdo In New SelectUpdate("T_サービス計画_提供_通所介護計画書02_援助目標", sql.Text("FK_計画基準", False, False), adoObj)
                ado.Delete()
                ado.Update()
            Next
            For Each ado1 As cAdo In New SelectUpdate("T_サービス計画_提供_通所介護計画書03_援助内容", sql.Text("FK_計画基準", False, False), adoObj)
                ado1.Delete()
                ado1.Update()
            Next
        End If
        ' Called only after every deletion above succeeded, with the same arguments as in
        ' SaveData_Ado.
        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者, False)
        Return True
    End Function

    ''' <summary>
    ''' Appends header cells to pdList and, on most paths, sets RefTop to where the caller's body
    ''' should begin. The form is chosen by printType, which is 11 or an en訪問看護帳票 value; anything
    ''' else is treated as a user status record. 印刷種別 1 to 3 on plans and reports reserves an
    ''' address block above the title. The two iIs flags switch to the national format or add a 事業所控
    ''' label.
    ''' </summary>
    Public Sub PrintKeikakusyoHeader(ByVal printWidth As Integer, ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell),
                                         ByRef RefTop As Integer, Optional ByVal 印刷種別 As Integer = 0, Optional ByVal iIs自作書式印刷なし As Boolean = False,
                                                                    Optional ByVal iIsヘッダー印刷なし As Boolean = False, Optional ByVal iIs事業所控印刷あり As Boolean = False)

        Dim pd As c印刷_Cell
        Dim pdCopy As c印刷_Cell
        Dim pdCopy2 As c印刷_Cell
        Dim pdCopy3 As c印刷_Cell
        Dim pdText(0) As String
        Dim printLeft As Integer
        Dim printTop As Integer
        Dim backColor As System.Drawing.Color = mBrivariaModule.mPrintBackColor_Gray
        Dim adoRiyosya As cCashRiyosya
        Dim is利用者状況記録 As Boolean = False
        Dim is主治医情報印刷なし As Boolean

        ' The user's cached record is read once, and its gender and birth date are used by the
        ' first row.
        adoRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
        ' The title cell is added first. Its text comes from printType, and an unlisted value also
        ' sets is利用者状況記録, which later adds the family and housing boxes.
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True

            If printType = 11 Then
                .Text1 = "訪問介護計画書"
            ElseIf printType = en訪問看護帳票.計画書_通常 Then
                .Text1 = "訪問看護計画書"
            ElseIf printType = en訪問看護帳票.計画書_精神 Then
                .Text1 = "精神訪問看護計画書"
            ElseIf printType = en訪問看護帳票.報告書_介護 Then
                .Text1 = "訪問看護報告書"
            ElseIf printType = en訪問看護帳票.報告書_医療 Then
                .Text1 = "訪問看護報告書"
            ElseIf printType = en訪問看護帳票.報告書_精神 Then
                .Text1 = "精神訪問看護報告書"
            ElseIf printType = en訪問看護帳票.指示書_通常 Then
                .Text1 = "訪問看護指示書" & vbCrLf & "在宅患者訪問点滴注射指示書"
            ElseIf printType = en訪問看護帳票.指示書_特別 Then
                .Text1 = "特別訪問看護指示書" & vbCrLf & "在宅患者訪問点滴注射指示書"
            ElseIf printType = en訪問看護帳票.指示書_精神 Then
                .Text1 = "精神訪問看護指示書"
            ElseIf printType = en訪問看護帳票.指示書_点滴 Then
                .Text1 = "在宅患者訪問点滴注射指示書"
            ElseIf printType = en訪問看護帳票.情報提供書_市町村 Then
                .Text1 = "訪問看護の情報提供書"
            ElseIf printType = en訪問看護帳票.情報提供書_保健所 Then
                .Text1 = "訪問看護の情報提供書"
            ElseIf printType = en訪問看護帳票.記録書Ⅰ_フェイスシート OrElse printType = en訪問看護帳票.記録書Ⅰ_初回訪問看護記録 Then
                .Text1 = "訪問看護記録書Ⅰ" & "　　　　　　　　　　"
            ElseIf printType = en訪問看護帳票.記録書Ⅱ Then
                .Text1 = "訪問看護記録書Ⅱ"
            Else
                .Text1 = "利用者状況記録"
                is利用者状況記録 = True
            End If

            ' For example, printType 130 with the 介護予防 setting on prints "介護予防訪問看護計画書".
            If printType <> 0 And PropRes.Is提供サービス計画書_介護予防印刷 Then
                .Text1 = "介護予防" & .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            If (printType = en訪問看護帳票.計画書_通常 OrElse printType = en訪問看護帳票.計画書_精神 OrElse printType = en訪問看護帳票.報告書_介護 OrElse
                   printType = en訪問看護帳票.報告書_医療 OrElse printType = en訪問看護帳票.報告書_精神) AndAlso
                   (印刷種別 = 1 OrElse 印刷種別 = 2 OrElse 印刷種別 = 3) Then
                .top = 450
            ElseIf (printType = en訪問看護帳票.記録書Ⅰ_フェイスシート OrElse printType = en訪問看護帳票.記録書Ⅰ_初回訪問看護記録) Then
                .top = 200
            ElseIf printType = en訪問看護帳票.記録書Ⅱ Then
                .top = 200
            Else
                .top = 100
            End If
            .height = 0
            .width = printWidth
        End With
        ' printTop is where the first table row starts: 500 when an address block is drawn above,
        ' and 150 otherwise.
        If printType = en訪問看護帳票.計画書_通常 OrElse printType = en訪問看護帳票.計画書_精神 OrElse printType = en訪問看護帳票.報告書_介護 OrElse
               printType = en訪問看護帳票.報告書_医療 OrElse printType = en訪問看護帳票.報告書_精神 Then
            If 印刷種別 = 1 OrElse 印刷種別 = 2 OrElse 印刷種別 = 3 Then
                printTop = 500
                Select Case 印刷種別
                    ' The user address block has the postcode at top 80. Each copy below moves 50
                    ' down, so 住所1 is at 130, 住所2 at 180 and the name with " 様" at 230.
                    Case 1
                        '第１号訪問事業者に交付（事業者への返送用）
                        pd = New c印刷_Cell
                        pdList.Add(pd)
                        With pd
                            .FontName = "ＭＳ ゴシック"
                            .Fontsize = 10
                            .FontBold = False
                            .NoFrame = True
                            .Text1 = "〒" & 利用者_郵便番号
                            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                            .width = printWidth
                            .left = 20
                            .top = 80
                            .height = 50
                        End With
                        ' 利用者住所
                        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                        With pd
                            .FontName = "ＭＳ ゴシック"
                            .Fontsize = 12
                            .FontBold = False
                            .top = .top + 50
                            .Text1 = 利用者_住所1
                        End With
                        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                        With pd
                            .top = .top + 50
                            .Text1 = 利用者_住所2
                        End With
                        ' 利用者名
                        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                        With pd
                            .FontName = "ＭＳ ゴシック"
                            .Fontsize = 12
                            .FontBold = False
                            .top = .top + 50
                            .Text1 = mCashManager.Get利用者情報(Me.FK_利用者).simei & " 様"
                        End With
                    ' 印刷種別 2 draws no address block but still starts the table at 500.
                    Case 2
                        '第１号訪問事業所控（まだ未収集）

                    Case 3
                        ' The office is looked up by its number and name, first as a 居宅介護支援事業; the
                        ' key stays empty if nothing is found.
                        Dim adoJyugosya As cCashJigyosyo
                        Dim strJigyosyoKey As String = ""
                        mCashManager.Get_サービス事業所情報_JigyosyoNo(en_サービス事業所_サービス種類.居宅介護支援事業, Me.支援事業所_番号, strJigyosyoKey, Me.支援事業所_名称, False, "", "")
                        ' If there is no match as a support office, the same number and name are
                        ' tried as a 訪問看護ステーション.
                        If strJigyosyoKey = "" Then  ' 訪問看護施設No
                            mCashManager.Get_サービス事業所情報_JigyosyoNo(en_サービス事業所_サービス種類.訪問看護ステーション, Me.支援事業所_番号, strJigyosyoKey, Me.支援事業所_名称, False, "", "")
                        End If
                        adoJyugosya = mCashManager.Get_サービス事業所情報_PK_Key(strJigyosyoKey)

                        pd = New c印刷_Cell
                        pdList.Add(pd)
                        With pd
                            .FontName = "ＭＳ ゴシック"
                            .Fontsize = 10
                            .FontBold = False
                            .NoFrame = True
                            .Text1 = "〒" & adoJyugosya.住所_郵便番号
                            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                            .width = printWidth
                            .left = 20
                            .top = 80
                            .height = 50
                        End With

                        ' The office address parts are joined and wrapped at 19 per line, for the
                        ' two address lines of the block.
                        pdText = MakeSentence(adoJyugosya.住所_都道府県 & adoJyugosya.住所_市区町村 & adoJyugosya.住所_その他 & adoJyugosya.住所_その他2, 19, vbCrLf, False)
                        ' ReDim Preserve sets the upper bound to 2, so indices 1 and 2 always
                        ' exist even for a short address, and any lines past index 2 are dropped.
                        ReDim Preserve pdText(2)
                        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                        With pd
                            .FontName = "ＭＳ ゴシック"
                            .Fontsize = 12
                            .FontBold = False
                            .top = .top + 50
                            .Text1 = pdText(1)
                        End With
                        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                        With pd
                            .top = .top + 50
                            .Text1 = pdText(2)
                        End With
                        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                        With pd
                            .FontName = "ＭＳ ゴシック"
                            .Fontsize = 12
                            .FontBold = False
                            .top = .top + 50
                            .Text1 = 支援事業所_名称
                        End With
                        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                        With pd
                            .top = .top + 50
                            .Text1 = "　　　" + 支援事業所_ケアマネ + " 様"
                        End With
                End Select
            Else
                printTop = 150
            End If
        Else
            printTop = 150
        End If

        ' All first-column cells of the table start at the left edge.
        printLeft = 0
        ' The 事業所控 label is added only for 印刷種別 0 when requested, at top 0, 170 wide and 50 tall.
        If 印刷種別 = 0 Then
            If iIs事業所控印刷あり = True Then
                pd = New c印刷_Cell
                pdList.Add(pd)
                With pd
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .Text1 = " 事業所控"
                    .top = 0
                    .height = 50
                    .width = 170
                End With
            End If
        End If
        If printType = en訪問看護帳票.計画書_通常 OrElse printType = en訪問看護帳票.計画書_精神 OrElse printType = en訪問看護帳票.報告書_介護 OrElse
               printType = en訪問看護帳票.報告書_医療 OrElse printType = en訪問看護帳票.報告書_精神 Then
            ' This path leaves the rest of this method to the national-format header, which also
            ' sets RefTop.
            If iIs自作書式印刷なし Then
                '遡及（訪問介護計画書未作成で遡及開始）
                s_Print計画書及び報告書_国指定書式用Header(adoRiyosya, printWidth, printType, pdList, RefTop, 印刷種別, printLeft, printTop)
                Exit Sub
            End If
        End If
        ' 被保険者
        If printType = en訪問看護帳票.指示書_通常 OrElse printType = en訪問看護帳票.指示書_特別 OrElse
               printType = en訪問看護帳票.指示書_精神 Then
            ' The three instruction forms listed here, 点滴 excluded, start their table 120 lower.
            printTop = printTop + 120
        End If
        If printType = en訪問看護帳票.記録書Ⅰ_初回訪問看護記録 OrElse printType = en訪問看護帳票.記録書Ⅱ Then
            printTop = printTop + 70
            Exit Sub
        ElseIf printType = en訪問看護帳票.記録書Ⅰ_フェイスシート Then
            printTop = printTop + 80
        End If
        ' The information-provision forms start their table 250 lower.
        If printType = en訪問看護帳票.情報提供書_保健所 OrElse printType = en訪問看護帳票.情報提供書_市町村 Then
            printTop = printTop + 250
        End If
        ' The first row is 70 tall. Its cell widths, 150, 390, 100, 100, 180, 310, 100 and 120,
        ' add to 1450, and every branch below appends a 370-wide pair, so the row always ends at
        ' 1820.
        pd = New c印刷_Cell
        pdList.Add(pd)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            ' The label reads 患者 on the visiting-nursing tab and 利用者 on every other tab.
            If Run.MinorNo = en.タブシート_番号.提供サービス計画書_訪問看護 Then
                .Text1 = "患  者"
            Else
                .Text1 = "利用者"
            End If
            .Text2 = "氏　名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .left = printLeft
            .top = printTop
            .height = 70
            .width = 150
            .BackColor = backColor
        End With
        ' 氏名ヨミ
        pdCopy = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        ' The cell below the name title is kept in pdCopy and becomes the start of the second row.
        With pdCopy

            .Fontsize = 10
        End With
        ' The row is then extended to the right from the title cell, not from pdCopy.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)

        ' 氏名
        With pd
            .FontName = "ＭＳ ゴシック"
            .Text1 = 利用者_氏名
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 390
            .BackColor = System.Drawing.Color.White
        End With
        ' 性別タイトル
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Text1 = "性別"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 100
            .BackColor = backColor
        End With

        ' 性別
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Text1 = adoRiyosya.seibetu
            .width = 100
            .BackColor = System.Drawing.Color.White
        End With
        ' 生年月日タイトル
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Text1 = "生年月日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 180
            .BackColor = backColor
        End With
        ' 生年月日
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Text1 = fc.d日付関係.和暦YMD(adoRiyosya.birth, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 310
            .BackColor = System.Drawing.Color.White
        End With
        ' 年齢タイトル

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Text1 = "年齢"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 100
            .BackColor = backColor
        End With
        ' 年齢
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック"
            ' The age is computed at 計画基準日, so a reprint shows the age on the plan date and not on
            ' the print date.
            .Text1 = CStr(fc.d日付関係.年齢(adoRiyosya.birth, 計画基準日)) & " 歳"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 120
            .BackColor = System.Drawing.Color.White
        End With

        ' 保険者番号タイトル
        If printType = en訪問看護帳票.指示書_通常 OrElse printType = en訪問看護帳票.指示書_精神 Then
            ' The 通常 and 精神 instruction forms get an 80 + 290 pair whose value is printed blank;
            ' 精神 relabels the title as a facility name.
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                ' The label is printed one point smaller than the size carried over from the
                ' copied cell.
                .Fontsize = .Fontsize - 1
                If printType = en訪問看護帳票.指示書_精神 Then
                    .Text1 = "施設"
                    .Text2 = "名"
                Else
                    .Text1 = "保険"
                    .Text2 = "区分"
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 80
                .BackColor = backColor
            End With
            ' 保険者番号
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Text1 = ""
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 290
                .BackColor = System.Drawing.Color.White
            End With
        ElseIf printType = en訪問看護帳票.情報提供書_市町村 OrElse printType = en訪問看護帳票.情報提供書_保健所 Then
            ' The information sheets use the same 80 + 290 widths for an occupation title and a
            ' blank value.
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Text1 = "職業"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 80
                .BackColor = backColor
            End With
            ' 職業
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Text1 = ""
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 290
                .BackColor = System.Drawing.Color.White
            End With
        ElseIf printType = en訪問看護帳票.記録書Ⅰ_フェイスシート Then
            ' The face sheet keeps the 160 + 210 care-level pair but prints its value blank.
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Text1 = "要介護度"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 160
                .BackColor = backColor
            End With
            ' 要介護度
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Text1 = ""
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 210
                .BackColor = System.Drawing.Color.White
            End With
        Else
            ' Every other form prints the stored 要介護度 in the 160 + 210 pair.
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Text1 = "要介護度"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 160
                .BackColor = backColor
            End With
            ' 要介護度
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Text1 = 要介護度
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 210
                .BackColor = System.Drawing.Color.White
            End With
        End If
        ' 被保険者番号
        If printType = en訪問看護帳票.指示書_通常 OrElse printType = en訪問看護帳票.指示書_特別 OrElse
           printType = en訪問看護帳票.指示書_精神 OrElse printType = en訪問看護帳票.指示書_点滴 OrElse
           printType = en訪問看護帳票.記録書Ⅰ_フェイスシート OrElse printType = en訪問看護帳票.情報提供書_市町村 OrElse
           printType = en訪問看護帳票.情報提供書_保健所 Then
            ' The instruction forms, face sheet and information sheets have no insurance row, so
            ' the address row is built from a copy of the cell under the name title.
            pd = pdCopy.CellCopy(pdCopy, pdList, en.印刷セル_コピー方向.同位置, 1)
        Else
            ' The insurance row's widths are 270, 220, 220, 130, 300 and 680, which add to 1820,
            ' the same as the first row.
            With pdCopy
                .FontName = "ＭＳ ゴシック"
                .Text1 = "被保険者番号"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 270
                .BackColor = backColor
            End With
            ' 被保険者番号
            pd = pdCopy.CellCopy(pdCopy, pdList, en.印刷セル_コピー方向.下, 1)
            ' pd drops one more row to start the address row, while pdCopy continues right along
            ' the insurance row.
            pdCopy = pdCopy.CellCopy(pdCopy, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCopy
                .FontName = "ＭＳ ゴシック"
                .Text1 = 被保険者番号
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 220
                .BackColor = System.Drawing.Color.White
            End With
            ' 保険者番号タイトル
            pdCopy = pdCopy.CellCopy(pdCopy, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCopy
                .FontName = "ＭＳ ゴシック"
                .Text1 = "保険者番号"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 220
                .BackColor = backColor
            End With
            ' 保険者番号
            pdCopy = pdCopy.CellCopy(pdCopy, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCopy
                .FontName = "ＭＳ ゴシック"
                ' Only the first six characters of the insurer number are printed.
                .Text1 = Left(保険者番号, 6)
                .width = 130
                .BackColor = System.Drawing.Color.White
            End With
            ' 認定の有効期間タイトル
            pdCopy = pdCopy.CellCopy(pdCopy, pdList, en.印刷セル_コピー方向.右, 1)
            With pdCopy
                .FontName = "ＭＳ ゴシック"
                .Text1 = "認定の有効期間"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 300
                .BackColor = backColor
            End With
            ' 認定の有効期間
            pdCopy = pdCopy.CellCopy(pdCopy, pdList, en.印刷セル_コピー方向.右, 1)
            Dim strTemp1 As String
            Dim strTemp2 As String
            With pdCopy
                .FontName = "ＭＳ ゴシック"
                If Not mAdo.isNullDate(認定有効期間開始) Then
                    strTemp1 = fc.d日付関係.和暦YMD(認定有効期間開始, False)
                Else
                    strTemp1 = "　　　年　月　日"
                End If

                If Not mAdo.isNullDate(認定有効期間終了) Then
                    strTemp2 = fc.d日付関係.和暦YMD(認定有効期間終了, False)
                Else
                    strTemp2 = "　　　年　月　日"
                End If

                .Text1 = strTemp1 & "～" & strTemp2
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 680
                .BackColor = System.Drawing.Color.White
            End With
        End If
        ' 住所タイトル
        With pd
            ' pd here is whichever cell the branch above left at the start of the address row.
            .FontName = "ＭＳ ゴシック"
            .Text1 = "住　所"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 150
            .BackColor = backColor
        End With
        ' 住所
        pdCopy = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        ' pdCopy is the cell below the address title; its use depends on the form type below.
        Dim pdStrings As String = 利用者_住所1 & 利用者_住所2

        ' The address row is 150 + 1240 + 160 + 270 = 1820 wide.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Text1 = "〒 " & 利用者_郵便番号
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 1240
            .BackColor = System.Drawing.Color.White
        End With
        ' A frameless overlay is placed 220 right and 2 down inside the postcode cell, so both
        ' address lines sit after the postcode text.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pd
            .top = .top + 2
            .FontName = "ＭＳ ゴシック"
            .NoFrame = True
            .left = pd.left + 220
            .Text1 = 利用者_住所1
            .Text2 = 利用者_住所2
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .width = 1240
            .BackColor = System.Drawing.Color.White
            .height = .height
            ' When there is a second address line, the overlay uses font size 8 so both lines fit
            ' the row height.
            If 利用者_住所2 <> "" Then
                .Fontsize = 8
            End If
        End With
        ' 電話番号タイトル
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            ' The next cell is copied to the right of the overlay, so the 220 and 2 offsets are
            ' undone here: left becomes the overlay's left plus 1240, minus 220, which is the
            ' postcode cell's right edge.
            .top = .top - 2
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .left = pd.left - 220
            .Text1 = "電話番号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 160
            .BackColor = backColor
            .height = .height
        End With
        ' 電話番号
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Text1 = 利用者_TEL
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 270
            .BackColor = System.Drawing.Color.White
        End With
        ' For all four instruction forms the header ends after the address row. RefTop is the top
        ' of the empty cell under the address title, shrunk to 40 tall.
        If printType = en訪問看護帳票.指示書_通常 OrElse printType = en訪問看護帳票.指示書_特別 OrElse printType = en訪問看護帳票.指示書_精神 OrElse
             printType = en訪問看護帳票.指示書_点滴 Then
            RefTop = pdCopy.top
            pdCopy.height = 40
        Else
            If printType = en訪問看護帳票.情報提供書_保健所 OrElse printType = en訪問看護帳票.情報提供書_市町村 Then
                ' On information sheets the physician row starts from a cell 20 below the
                ' telephone cell, moved back to the left edge, and the unused cell under the
                ' address title is hidden.
                pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
                pd.left = 0
                pd.top = pd.top + 20
                pd.NoFrame = True
                pd.BackColor = System.Drawing.Color.Empty


                pdCopy.NoFrame = True
                pdCopy.BackColor = System.Drawing.Color.Empty

            Else
                ' 緊急連絡先タイトル
                With pdCopy
                    ' The contact title is 140 tall and spans both contact rows: the address row,
                    ' 120 + 1550, and the relation, name and phone row, 120, 280, 140, 700, 160
                    ' and 270. Each adds to 1820 with the 150 title.
                    .FontName = "ＭＳ ゴシック"
                    .Text1 = "連絡先"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 150
                    .height = 140
                    .BackColor = backColor
                End With
                ' The cell below the 140-tall title becomes the start of the physician row.
                pd = pdCopy.CellCopy(pdCopy, pdList, en.印刷セル_コピー方向.下, 1)
                ' 緊急連絡先住所タイトル
                pdCopy = pdCopy.CellCopy(pdCopy, pdList, en.印刷セル_コピー方向.右, 1)
                With pdCopy
                    .FontName = "ＭＳ ゴシック"
                    .Text1 = "住所"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 120
                    .height = 70
                    .BackColor = backColor
                End With
                pdCopy2 = pdCopy.CellCopy(pdCopy, pdList, en.印刷セル_コピー方向.下, 1)
                ' 緊急連絡先住所
                pdStrings = 緊急連絡先_住所1 & 緊急連絡先_住所2 & 緊急連絡先_住所3
                pdText = MakeSentence(pdStrings, 35, vbCrLf, False)
                ReDim Preserve pdText(2)
                pdCopy = pdCopy.CellCopy(pdCopy, pdList, en.印刷セル_コピー方向.右, 1)
                With pdCopy
                    .FontName = "ＭＳ ゴシック"
                    .Text1 = "〒 " & 緊急連絡先_郵便番号
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .width = 1550
                    .BackColor = System.Drawing.Color.White
                End With
                pdCopy = pdCopy.CellCopy(pdCopy, pdList, en.印刷セル_コピー方向.同位置, 1)
                With pdCopy
                    .FontName = "ＭＳ ゴシック"
                    .NoFrame = True
                    ' The overlay sits 220 right of the postcode cell, as in the user address row,
                    ' so the address follows the postcode.
                    .left = .left + 220
                    .Text1 = pdText(1)
                    .Text2 = pdText(2)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .width = 1550
                    .BackColor = System.Drawing.Color.White
                End With
                ' 続柄タイトル
                With pdCopy2
                    .Text1 = "続柄"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 120
                    .height = 70
                    .BackColor = backColor
                End With
                ' 続柄
                pdCopy2 = pdCopy2.CellCopy(pdCopy2, pdList, en.印刷セル_コピー方向.右, 1)
                With pdCopy2
                    .FontName = "ＭＳ ゴシック"
                    .Text1 = 緊急連絡先_続柄
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .width = 280
                    .BackColor = System.Drawing.Color.White
                End With
                ' 氏名タイトル
                pdCopy2 = pdCopy2.CellCopy(pdCopy2, pdList, en.印刷セル_コピー方向.右, 1)
                With pdCopy2
                    .FontName = "ＭＳ ゴシック"
                    .Text1 = "氏　名"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 140
                    .height = 70
                    .BackColor = backColor
                End With
                ' 氏名
                pdCopy2 = pdCopy2.CellCopy(pdCopy2, pdList, en.印刷セル_コピー方向.右, 1)
                With pdCopy2
                    .FontName = "ＭＳ ゴシック"
                    .Text1 = 緊急連絡先_氏名
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .width = 700
                    .BackColor = System.Drawing.Color.White
                End With
                ' 電話番号タイトル
                pdCopy2 = pdCopy2.CellCopy(pdCopy2, pdList, en.印刷セル_コピー方向.右, 1)
                With pdCopy2
                    .FontName = "ＭＳ ゴシック"
                    .Text1 = "電話番号"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 160
                    .BackColor = backColor
                End With
                ' 電話番号
                pdCopy2 = pdCopy2.CellCopy(pdCopy2, pdList, en.印刷セル_コピー方向.右, 1)
                With pdCopy2
                    .FontName = "ＭＳ ゴシック"
                    .Text1 = 緊急連絡先_TEL
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .width = 270
                    .BackColor = System.Drawing.Color.White
                End With
            End If

            ' Plans, reports, information sheets and the face sheet print the physician labels but
            ' leave the hospital, doctor and phone values blank.
            is主治医情報印刷なし = False
            If printType = en訪問看護帳票.情報提供書_保健所 OrElse printType = en訪問看護帳票.情報提供書_市町村 OrElse
               printType = en訪問看護帳票.記録書Ⅰ_フェイスシート OrElse printType = en訪問看護帳票.計画書_精神 OrElse
               printType = en訪問看護帳票.計画書_通常 OrElse printType = en訪問看護帳票.報告書_医療 OrElse
               printType = en訪問看護帳票.報告書_介護 OrElse printType = en訪問看護帳票.報告書_精神 Then
                is主治医情報印刷なし = True
            End If

            ' 第２レベル
            With pd
                ' The physician row is 150, 210, 590, 160, 280, 160 and 270, which adds to 1820.
                ' On information sheets its title is 140 tall to span the physician-address line.
                .FontName = "ＭＳ ゴシック"
                .NoFrame = False
                .Text1 = "主治医"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 150
                If printType = en訪問看護帳票.情報提供書_保健所 OrElse printType = en訪問看護帳票.情報提供書_市町村 Then
                    .height = 140
                Else
                    .height = 70
                End If
                .BackColor = backColor
            End With

            ' The cell below the physician title is the start of the next section: the
            ' support-office title, or a hidden cell on information sheets.
            pdCopy3 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            ' 医療機関名タイトル
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Text1 = "医療機関名"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 210
                .height = 70
                .BackColor = backColor
            End With
            ' 医療機関名
            Dim strPrintText As String = 主治医_病院名1 & " " & 主治医_病院名2
            ' The hospital name is wrapped at 16, and ReDim Preserve guarantees the two printed
            ' indices exist.
            pdText = MakeSentence(strPrintText, 16, vbCrLf, False)
            ReDim Preserve pdText(2)
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                ' The wrapped text is computed even when the value is suppressed; only the
                ' assignment is skipped.
                If is主治医情報印刷なし Then
                Else
                    .Text1 = pdText(1)
                    .Text2 = pdText(2)
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 590
                .BackColor = System.Drawing.Color.White
            End With
            ' 主治医タイトル
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Text1 = "主治医名"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 160
                .BackColor = backColor
            End With
            ' 主治医
            pdText = MakeSentence(主治医_医師名, 7, vbCrLf, False)
            ReDim Preserve pdText(2)
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                If is主治医情報印刷なし Then
                Else
                    .Text1 = pdText(1)
                    .Text2 = pdText(2)
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 280
                .BackColor = System.Drawing.Color.White
            End With
            ' 電話番号タイトル
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                .Text1 = "電話番号"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .width = 160
                .BackColor = backColor
            End With
            ' 電話番号
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                If is主治医情報印刷なし Then
                Else
                    .Text1 = 主治医_TEL
                End If
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 270
                .BackColor = System.Drawing.Color.White
            End With
            ' Information sheets add a physician-address line instead of the support-office block.
            ' It starts at left 150, beside the tall physician title, and stretches to printWidth.
            If printType = en訪問看護帳票.情報提供書_保健所 OrElse printType = en訪問看護帳票.情報提供書_市町村 Then
                With pdCopy3
                    .NoFrame = True
                    .BackColor = System.Drawing.Color.Empty
                End With

                ' 主治医住所タイトル
                pdCopy3 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
                With pdCopy3
                    .FontName = "ＭＳ ゴシック"
                    .Text1 = "住所"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 210
                    .left = 150
                    .BackColor = backColor
                End With
                ' 主治医住所
                pdCopy3 = pdCopy3.CellCopy(pdCopy3, pdList, en.印刷セル_コピー方向.右, 1)
                Dim pdPrintText() As String
                ' This array is not resized, so the second line is printed only when the check
                ' below finds an index 2.
                pdPrintText = MakeSentence(主治医住所_都道府県 & 主治医住所_市区町村 & 主治医住所_その他, 38, vbCrLf, False)
                With pdCopy3
                    .BackColor = System.Drawing.Color.White
                    .width = printWidth - .left
                    .NoFrame = False
                End With
                ' RefTop is the bottom of the framed address cell, which is set before the
                ' frameless text overlays are added.
                RefTop = pdCopy3.top + pdCopy3.height
                If is主治医情報印刷なし Then
                Else
                    pdCopy3 = pdCopy3.CellCopy(pdCopy3, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With pdCopy3
                        .Text1 = pdPrintText(1)
                        .BackColor = System.Drawing.Color.White
                        .NoFrame = True
                        .height = 35
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    End With
                    If pdPrintText.Length > 2 Then
                        pdCopy3 = pdCopy3.CellCopy(pdCopy3, pdList, en.印刷セル_コピー方向.下, 1)
                        With pdCopy3
                            .Text1 = pdPrintText(2)
                            .width = printWidth - .left
                        End With
                    End If

                End If
            Else
                ' 居宅介護支援事業所名タイトル

                With pdCopy3
                    ' The support-office title is 450 wide and 150 tall, tall enough for the three
                    ' 50-tall lines of name, care manager and TEL beside it.
                    .FontName = "ＭＳ ゴシック"
                    .Text1 = "居宅介護支援事業所名"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 450
                    .height = 150
                    .BackColor = backColor
                End With
                ' 居宅介護支援事業所名

                If is利用者状況記録 Then
                    ' For the status record, the cell below the office title is kept for the
                    ' family-structure box.
                    pdCopy = pdCopy3.CellCopy(pdCopy3, pdList, en.印刷セル_コピー方向.下, 1)
                End If
                Dim Top As Integer = pdCopy3.top + pdCopy3.height
                RefTop = Top '居宅介護支援事業所名が無いときはここが採用される
                pdCopy3 = pdCopy3.CellCopy(pdCopy3, pdList, en.印刷セル_コピー方向.右, 1)
                With pdCopy3
                    .BackColor = System.Drawing.Color.White
                    ' The value cell fills the rest of the line: printWidth minus the copied width
                    ' of 450.
                    .width = printWidth - .width
                End With
                '枠無し
                pdCopy3 = pdCopy3.CellCopy(pdCopy3, pdList, en.印刷セル_コピー方向.同位置, 1)
                With pdCopy3
                    .height = 50
                    .NoFrame = True
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                    ' The office name is looked up as a support office first and, if that gives an
                    ' empty name, as a nursing station.
                    If mBrivariaModule.Get事業所名称_サービス種別(支援事業所_番号, en_サービス事業所_サービス種類.居宅介護支援事業) <> "" Then
                        .Text1 = mBrivariaModule.Get事業所名称_サービス種別(支援事業所_番号, en_サービス事業所_サービス種類.居宅介護支援事業)
                    Else
                        .Text1 = mBrivariaModule.Get事業所名称_サービス種別(支援事業所_番号, en_サービス事業所_サービス種類.訪問看護ステーション)
                    End If
                End With
                pdCopy3 = pdCopy3.CellCopy(pdCopy3, pdList, en.印刷セル_コピー方向.下, 1)
                With pdCopy3
                    .height = 50
                    .Text1 = "担当ケアマネ：" & 支援事業所_ケアマネ
                End With
                pdCopy3 = pdCopy3.CellCopy(pdCopy3, pdList, en.印刷セル_コピー方向.下, 1)
                With pdCopy3
                    .height = 50
                    .Text1 = "TEL：" & 支援事業所_TEL
                End With
                ' The status record adds two boxes side by side, each half of printWidth wide and
                ' 700 tall; RefTop moves to their bottom edge.
                If is利用者状況記録 Then
                    With pdCopy
                        .Text1 = ""

                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .width = printWidth / 2

                        .height = 700
                        .BackColor = System.Drawing.Color.White
                    End With
                    Top = pdCopy.top + pdCopy.height
                    RefTop = Top
                    ' Each label is a frameless overlay inset 5 from the box's top-left corner.
                    pd = pdCopy.CellCopy(pdCopy, pdList, en.印刷セル_コピー方向.同位置, 1)
                    '枠無し
                    With pd
                        .FontName = "ＭＳ ゴシック"
                        .Text1 = "【家族構成図（介護者の状況等）】"
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .NoFrame = True
                        .width = 500
                        .height = 50
                        .top = .top + 5
                        .left = .left + 5
                    End With
                    '枠
                    pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)

                    ' The family diagram is drawn starting at the top of the cell under the label.
                    PrintCell家族図(pdList, 家族図, pd.top, 50, 8, 36)
                    pdCopy = pdCopy.CellCopy(pdCopy, pdList, en.印刷セル_コピー方向.右, 1)
                    With pdCopy
                        .Text1 = ""
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .width = printWidth / 2
                        .BackColor = System.Drawing.Color.White
                    End With
                    pd = pdCopy.CellCopy(pdCopy, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With pd
                        .FontName = "ＭＳ ゴシック"
                        .Text1 = "【住居の状況（間取り等）】"
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .NoFrame = True
                        .width = 500
                        .height = 50
                        .top = .top + 5
                        .left = .left + 5
                    End With

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws the national-format header at (l, t) and sets RefTop to the bottom of each row as it
    ''' is finished, so the last value left is the bottom of the address row. The rows are: name,
    ''' birth date and age; care-level status with a circle on the stored level; and a one-line
    ''' address.
    ''' </summary>
    Private Sub s_Print計画書及び報告書_国指定書式用Header(ByVal rd As cCashRiyosya, ByVal printWidth As Integer, ByVal printType As Integer, ByRef pdList As List(Of c印刷_Cell),
                                                        ByRef RefTop As Integer, Optional ByVal 印刷種別 As Integer = 0,
                                                        Optional ByVal l As Integer = 0, Optional ByVal t As Integer = 0
                                                   )

        ' The first-row widths of 200, 500, 200, 550 and 200 add to 1650, and the age cell takes
        ' what is left up to printWidth.
        Dim pd As c印刷_Cell = New c印刷_Cell
        pdList.Add(pd)
        Dim pdCircle As c印刷_Cell
        '患者氏名タイトル 
        With pd
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "患者氏名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = False
            .left = l
            .top = t
            .height = 70
            .width = 200
            .BackColor = mBrivariaModule.mPrintBackColor_Gray
        End With
        ' 氏名ヨミ
        Dim pdCopy As c印刷_Cell = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        ' pdCopy, below the name title, is not used for row 2; that row is started from the age
        ' cell and moved back to l.
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Text1 = " " & 利用者_氏名
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 500
            .BackColor = System.Drawing.Color.White
        End With

        ' 生年月日タイトル
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Text1 = "生年月日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 200
            .BackColor = mBrivariaModule.mPrintBackColor_Gray
        End With
        ' 生年月日
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Text1 = " " & fc.d日付関係.和暦YMD(rd.birth, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 550
            .BackColor = System.Drawing.Color.White
        End With
        ' 年齢タイトル

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Text1 = "年齢"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 200
            .BackColor = mBrivariaModule.mPrintBackColor_Gray
        End With
        ' 年齢
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック"
            .Text1 = "  " & CStr(fc.d日付関係.年齢(rd.birth, 計画基準日)) & " 歳"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = printWidth - .left
            .BackColor = System.Drawing.Color.White
        End With
        RefTop = pd.top + pd.height
        ' 次のレベル(２段目)
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        ' 要介護認定の状況タイトル-----------------------------
        With pd
            .Text1 = "要介護認"
            .Text2 = "定の状況"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The row is moved back to the caller's left edge, because it was copied down from the
            ' age cell at the far right.
            .left = l
            .width = 200
            .BackColor = mBrivariaModule.mPrintBackColor_Gray
        End With
        ' The cell under the care-level title becomes the address-row title.
        pdCopy = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The options are printed as fixed text, and a separate circle cell marks the chosen
            ' one.
            .Text1 = "　 自立　　要支援　（１　 　２）　要介護　（１　 　２　 　３　 　４　 　５）"
            .width = printWidth - .left
            .BackColor = System.Drawing.Color.White
        End With
        ' 要介護度　冒頭に丸
        pdCircle = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' 要介護度
        With pdCircle
            ' The circle overlay's left is an absolute position for each level and does not depend
            ' on l. For example, 要介護３ puts it at 1145, and an unlisted value sets WithCircle to 0
            ' so no circle is drawn.
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
            .WithCircle = 20
            Select Case 要介護度
                Case "自立"
                    .left = 270
                Case "要支援１"
                    .left = 540
                Case "要支援２"
                    .left = 655
                Case "要介護１"
                    .left = 915
                Case "要介護２"
                    .left = 1030
                Case "要介護３"
                    .left = 1145
                Case "要介護４"
                    .left = 1260
                Case "要介護５"
                    .left = 1375
                Case Else
                    .WithCircle = 0
            End Select
            .width = 50
        End With
        RefTop = pd.top + pd.height
        ' 住所タイトル
        ' 1段(２段目)
        pd = pdCopy.CellCopy(pdCopy, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' The address row starts from the copy kept under the care-level title, with the same
        ' 200-wide title column.
        With pd
            .FontName = "ＭＳ ゴシック"
            .Text1 = "住　　所"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .width = 200
            .BackColor = mBrivariaModule.mPrintBackColor_Gray
        End With
        ' 住所（デフォルトの利用者情報より抜いてくる）
        pdCopy = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        ' 1段
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック"
            ' Postcode, 住所1 and 住所2 are printed on one line with no wrapping, so a long address
            ' relies on the cell's own handling.
            .Text1 = "〒" & 利用者_郵便番号 & " " & 利用者_住所1 & 利用者_住所2
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = printWidth - .left
            .BackColor = System.Drawing.Color.White
        End With

        ' RefTop ends at the bottom of the address row, which is where the caller's body starts.
        RefTop = pd.top + pd.height
    End Sub
End Class
