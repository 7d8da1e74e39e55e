''' <summary>
''' Holds the basic-information record of a visiting-nursing service plan, bound to T_サービス計画_提供_基本情報
''' by default, and adds delete and print behavior for the form codes in en訪問看護帳票. DeleteData_Ado
''' runs the base delete first, then f_Delete関連帳票_看護 removes this user's instruction sheets for the
''' same plan base, and through the keys gathered from them the plans, records, vital signs, reports
''' and information sheets linked to them, and finally refreshes the user cache.
''' PrintKeikakusyoHeader appends header cells to a shared pdList for one form type, deriving most
''' cells from the previous one by CellCopy. It returns, in RefTop, the top where the caller's body
''' should continue. Plans and reports printed without the custom layout are handed to
''' s_Print計画書及び報告書_国指定書式用Header instead. Both paths read the user, plan and contact fields already
''' loaded into the object, so it has to be populated before either is called.
''' </summary>
Public Class cデータ_提供サービス計画書_基本情報_訪問看護
    Inherits Abstractデータ_提供サービス計画書_基本情報v5


#Region " 訪問看護(印刷が共有)計の帳票を表すEnum"
    '------------------------------------------------------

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

    ''' <summary>
    ''' Page indexes 0–7, separate from the form codes above; the two enums cannot be swapped, since
    ''' for example 計画書 is 3 here but 130 or 131 as a form code.
    ''' </summary>
    Public Enum en訪問看護PageNo
        基本情報 = 0
        利用者状況記録 = 1
        指示書 = 2
        計画書 = 3
        記録書Ⅰ = 4
        記録書Ⅱ = 5
        報告書 = 6
        情報提供書 = 7
    End Enum
#End Region

    ''' <summary>
    ''' Passes no item list and binds the instance to the basic-information table; this constructor
    ''' skips the ModifyList step done by the other one.
    ''' </summary>
    Sub New()
        MyBase.New(Nothing, "T_サービス計画_提供_基本情報")
    End Sub

    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ' Runs after the base class has been built from itemList and tblName; only the 保険者名 item
        ' goes through ModifyList.
        Me.ModifyList("保険者名")

    End Sub

#Region "削除"
    ''' <summary>
    ''' Deletes the forms derived from the instruction sheets of this user and plan base, working
    ''' level by level: keys are gathered from each parent table while its rows are deleted, then
    ''' used to find that table's children. Returns False after showing a message if any step
    ''' throws, True otherwise.
    ''' </summary>
    Public Function f_Delete関連帳票_看護(ByVal adoObj As cAdo) As Boolean
        Dim sbSQL_N As New cSqlString
        Try
            ' The user key is quoted as text with embedded single quotes doubled, so ab'c becomes
            ' 'ab''c'; PK_計画基準 is inserted without quotes and is therefore compared as a number.
            Dim whereStr As String = String.Format("[FK_利用者] = '{0}' and [FK_計画基準] = {1}", Replace(FK_利用者, "'", "''"), PK_計画基準)

            ' Each instruction sheet's PK is read before its row is deleted, because that
            ' collected list is the only link used afterwards to reach the dependent tables.
            For Each ado As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護指示書", whereStr, adoObj)
                ' Adds the key with ' as quote and , as separator; Text later renders the whole
                ' list as a condition on whichever column name it is given.
                sbSQL_N.Add(ado.GetString("PK_指示書基準"), "'", ",", "")

                ado.Delete()
                ado.Update()
            Next

            ' Every dependent deletion sits inside this check, so when the user and plan base have
            ' no instruction sheets nothing else is removed and the method still returns True.
            If sbSQL_N.IsEmpty = False Then 'テーブル１階層目に属するテーブル(直接PK_xxを保持情報として持っているテーブル)の処理
                '帳票[訪問看護指示書_薬剤:]情報の削除
                For Each ado As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護指示書_薬剤" _
                                                               , sbSQL_N.Text("FK_指示書基準", False, False), adoObj)
                    ' Writes the SQL that selected the rows to the debug output only; it does not
                    ' affect what is deleted.
                    System.Diagnostics.Debug.Print(ado.PreviousSqlText)
                    ado.Delete()
                    ado.Update()
                Next

                ' sWhere2 restricts the second-level tables to rows that point at one of the
                ' collected instruction sheets and also belong to this user; it is built once and
                ' reused for plans, record I, record II, reports and information sheets.
                Dim sWhere2 As String = sbSQL_N.Text("FK_指示書基準", False, False) & String.Format("and [FK_利用者] = '{0}'", Replace(FK_利用者, "'", "''"))

                '----------------------------
                '訪問看護計画書_上記の外部キーを参照
                sbSQL_N = New cSqlString
                ' sbSQL_N was replaced just above, so the plan keys gathered here do not mix with
                ' the instruction-sheet keys, which are no longer needed once sWhere2 exists.
                For Each ado As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護計画書", sWhere2, adoObj)
                    System.Diagnostics.Debug.Print(ado.PreviousSqlText)
                    sbSQL_N.Add(ado.GetString("PK_計画書基準"), "'", ",", "")

                    ado.Delete()
                    ado.Update()
                Next
                ' Problem/solution rows are removed only when at least one plan was found, matched
                ' on FK_計画書基準 against the plan keys gathered in the loop above.
                If sbSQL_N.IsEmpty = False Then
                    '訪問看護計画書_問題点解決策
                    For Each ado As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護計画書_問題点解決策" _
                                                                   , sbSQL_N.Text("FK_計画書基準", False, False), adoObj)
                        System.Diagnostics.Debug.Print(ado.PreviousSqlText)
                        ado.Delete()
                        ado.Update()
                    Next
                End If


                '----------------------------
                '訪問看護記録書Ⅰ_上記指示書の外部キーを参照
                sbSQL_N = New cSqlString
                For Each ado As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護記録書Ⅰ", sWhere2, adoObj)
                    sbSQL_N.Add(ado.GetString("PK_記録書Ⅰ基準"), "'", ",", "")

                    ado.Delete()
                    ado.Update()
                Next

                If sbSQL_N.IsEmpty = False Then
                    '訪問看護記録書Ⅰ_公費
                    For Each ado As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護記録書Ⅰ_公費" _
                                                                   , sbSQL_N.Text("FK_記録書Ⅰ基準", False, False), adoObj)
                        ado.Delete()
                        ado.Update()
                    Next
                End If

                '----------------------------
                '訪問看護記録書Ⅱ_上記指示書の外部キーを参照
                sbSQL_N = New cSqlString
                ' Unlike the other levels, the value gathered here is the row's FK_バイタル rather
                ' than its own key, so the next step removes the linked vital-sign rows.
                For Each ado As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護記録書Ⅱ", sWhere2, adoObj)
                    '訪問看護記録書Ⅱは1枚帳票内で、2つのバイタルレコードを持つ
                    sbSQL_N.Add(ado.GetString("FK_バイタル"), "'", ",", "")

                    ado.Delete()
                    ado.Update()
                Next

                ' Vital rows are matched on their 訪問看護記録書Ⅱキー column against the FK_バイタル values
                ' gathered from the deleted record II rows.
                If sbSQL_N.IsEmpty = False Then
                    'バイタルの削除
                    For Each ado As cAdo In New SelectUpdate("T_日常業務_バイタル" _
                                                                   , sbSQL_N.Text("訪問看護記録書Ⅱキー", False, False), adoObj)
                        ado.Delete()
                        ado.Update()
                    Next
                End If


                '----------------------------
                For Each ado As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護報告書", sWhere2, adoObj)
                    ado.Delete()
                    ado.Update()
                Next

                For Each ado As cAdo In New SelectUpdate("T_サービス計画_提供_訪問看護情報提供書", sWhere2, adoObj)
                    ado.Delete()
                    ado.Update()
                Next
            End If


        Catch ex As Exception
            ' Any exception from any level lands here; when fc._IsDebug() is true the debugger
            ' stops before False is returned, so the failing step can be inspected.
            MsgBox("削除した訪問看護指示書に対して作成された帳票の削除に失敗しました")
            If fc._IsDebug() Then
                Debugger.Break()
            End If

            Return False
        End Try


        Return True

    End Function


    ''' <summary>
    ''' 帳票_介護保険計画書及び報告書を削除する場合
    ''' </summary>
    ''' <remarks>事前に責務オブジェクトに読込みがされた状態にあることを前提とする。</remarks>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        ' The base record is deleted first; if that fails, the related forms are left untouched
        ' and False is returned at once.
        If MyBase.DeleteData_Ado(adoObj) = False Then
            Return False
        End If

        ' Related forms are removed only after the base delete succeeded; if their removal fails,
        ' the cache refresh below is skipped and False goes back to the caller.
        If f_Delete関連帳票_看護(adoObj) = False Then Return False

        '再設定
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者, False)

        Return True
    End Function

#End Region

    ''' <summary>
    ''' Appends the header cells for one form to pdList and sets RefTop to the body start. printType
    ''' chooses the title and the rows; 印刷種別 adds an envelope address block for plans and reports;
    ''' iIs自作書式印刷なし switches plans and reports to the national-format header.
    ''' </summary>
    Sub PrintKeikakusyoHeader(ByVal printWidth As Integer _
                                      , ByVal printType As Integer _
                                      , ByRef pdList As List(Of c印刷_Cell) _
                                      , ByRef RefTop As Integer _
                                      , Optional ByVal 印刷種別 As Integer = 0 _
                                      , Optional ByVal iIs自作書式印刷なし As Boolean = False _
                                      , Optional ByVal iIsヘッダー印刷なし As Boolean = False _
                                      , Optional ByVal iIs事業所控印刷あり As Boolean = False _
                                      , Optional ByVal i計画書_計画対象年月YYYYMM_Int As Integer = 0)

        ' Set only when printType matches none of the listed form codes (title 利用者状況記録); later it
        ' adds the family-diagram and housing boxes under the care-support office row.
        Dim setBackSPaceWidth As Boolean
        Dim gray As System.Drawing.Color = mBrivariaModule.mPrintBackColor_Gray
        ' Cached user record supplying sex and birth date; the other patient fields come from this
        ' object's own properties.
        Dim riyoushaData As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
        ' Each use below overwrites this array with split text and pads or trims it with ReDim
        ' Preserve, so indices 1 and 2 can be read even when the splitter returned fewer pieces.
        Dim jusyoSplited(0) As String
        ' Top of the first patient row: 500 when an envelope block is printed above it, 150
        ' otherwise, then shifted per form type further down.
        Dim clIndex As Integer

        '1.左上:タイトル部の作成
        Dim pd As New c印刷_Cell
        pdList.Add(pd)


#Region "タイトルセル"
        With pd
            .FontName = "ＭＳ ゴシック" : .Fontsize = 15 : .FontBold = True
            Dim 帳票計Title As String

            ' Six full-width spaces appended to plan titles when the month label is printed;
            ' because the title is centered, the padding pushes the visible title left and leaves
            ' room for the label copied onto the same position.
            Const jisepy1 As String = "　　　　　　"
            Select Case printType
                Case CInt(en訪問看護帳票.計画書_通常)
                    帳票計Title = "訪問看護計画書"
                    If PropIni.訪問看護計画報告_計画書に何月分かを印刷する AndAlso 0 < i計画書_計画対象年月YYYYMM_Int Then
                        帳票計Title = 帳票計Title & jisepy1
                    End If
                Case CInt(en訪問看護帳票.計画書_精神)
                    帳票計Title = "精神訪問看護計画書"
                    If PropIni.訪問看護計画報告_計画書に何月分かを印刷する AndAlso 0 < i計画書_計画対象年月YYYYMM_Int Then
                        ' The psychiatric title is longer, so it drops to 14pt non-bold when the
                        ' month label is added beside it.
                        .FontSet(14, "ＭＳ ゴシック", False)
                        帳票計Title = 帳票計Title & jisepy1
                    End If
                Case CInt(en訪問看護帳票.報告書_介護)
                    帳票計Title = "訪問看護報告書"
                Case CInt(en訪問看護帳票.報告書_医療)
                    帳票計Title = "訪問看護報告書"

                Case CInt(en訪問看護帳票.報告書_精神)
                    帳票計Title = "精神訪問看護報告書"

                Case CInt(en訪問看護帳票.指示書_通常)
                    帳票計Title = "訪問看護指示書" & vbCrLf & "在宅患者訪問点滴注射指示書"
                Case CInt(en訪問看護帳票.指示書_特別)
                    帳票計Title = "特別訪問看護指示書" & vbCrLf & "在宅患者訪問点滴注射指示書"
                Case CInt(en訪問看護帳票.指示書_精神)
                    帳票計Title = "精神訪問看護指示書"
                Case CInt(en訪問看護帳票.指示書_点滴)
                    帳票計Title = "在宅患者訪問点滴注射指示書"

                Case CInt(en訪問看護帳票.情報提供書_市町村)
                    帳票計Title = "訪問看護の情報提供書"
                Case CInt(en訪問看護帳票.情報提供書_保健所)
                    帳票計Title = "訪問看護の情報提供書"

                Case CInt(en訪問看護帳票.記録書Ⅰ_フェイスシート), _
                     CInt(en訪問看護帳票.記録書Ⅰ_初回訪問看護記録)
                    帳票計Title = "訪問看護記録書Ⅰ　　　　　　　　　　"
                Case CInt(en訪問看護帳票.記録書Ⅱ)
                    帳票計Title = "訪問看護記録書Ⅱ"
                ' Any printType outside the listed codes, including 0, lands here;
                ' setBackSPaceWidth then turns on the family-diagram section near the end of the
                ' method.
                Case Else
                    帳票計Title = "利用者状況記録"
                    setBackSPaceWidth = True
            End Select

            ' Uses And, so both sides are always evaluated; printType 0 never gets the 介護予防
            ' prefix, while any other value gets it whenever the preventive-care print setting is
            ' on.
            If printType <> 0 And (PropRes.Is提供サービス計画書_介護予防印刷 = True) Then
                帳票計Title = "介護予防" & 帳票計Title
            End If


            '帳票名称の場所
            .Text1 = 帳票計Title
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            ' Plans and reports that get the envelope block move their title down to 450 so it
            ' clears the address lines printed from top 80; record forms use 200 and all other
            ' forms 100.
            If (printType = en訪問看護帳票.計画書_通常 OrElse printType = en訪問看護帳票.計画書_精神 _
            OrElse printType = en訪問看護帳票.報告書_介護 OrElse printType = en訪問看護帳票.報告書_医療 OrElse printType = en訪問看護帳票.報告書_精神) _
            AndAlso (印刷種別 = en介護計画書印刷部分.訪問看護 OrElse 印刷種別 = en介護計画書印刷部分.訪問看護_報告書者 _
            OrElse 印刷種別 = en介護計画書印刷部分.訪問看護_報告書事業所) Then
                'HACK_2010/12/19_報告書の記録書欄に対応
                .top = 450
            ElseIf printType = en訪問看護帳票.記録書Ⅰ_フェイスシート OrElse printType = en訪問看護帳票.記録書Ⅰ_初回訪問看護記録 _
            OrElse printType = en訪問看護帳票.記録書Ⅱ Then
                .top = 200
            Else
                .top = 100
            End If
            .height = 0
            .width = printWidth
        End With

#End Region


        '計画期間月表記
        If printType = en訪問看護帳票.計画書_通常 OrElse printType = en訪問看護帳票.計画書_精神 Then
            If PropIni.訪問看護計画報告_計画書に何月分かを印刷する AndAlso 0 < i計画書_計画対象年月YYYYMM_Int Then

                '-------------------
                Dim _pCell As c印刷_Cell = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)

                ' The month label is a same-position copy of the title moved right, 220 for the
                ' psychiatric title and 200 otherwise, in a smaller font that matches each title's
                ' size.
                With _pCell
                    If printType = en訪問看護帳票.計画書_精神 Then
                        .left += 220
                        .FontSet(10, "ＭＳ ゴシック", False)
                    Else
                        .left += 200
                        .FontSet(12, "ＭＳ ゴシック", False)
                    End If

                    ' The YYYYMM integer, for example 202404, is first turned into the first day
                    ' of that month and then formatted as a Japanese-era year and month inside
                    ' "(…分)".
                    .Text1 = "(" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i計画書_計画対象年月YYYYMM_Int), False) & "分)"
                End With

            End If
        End If


        ' The envelope block is produced only for plan and report forms whose 印刷種別 is one of the
        ' three visiting-nursing variants, the same test that lowered the title to 450.
        If (printType = en訪問看護帳票.計画書_通常 OrElse printType = en訪問看護帳票.計画書_精神 OrElse printType = en訪問看護帳票.報告書_介護 _
        OrElse printType = en訪問看護帳票.報告書_医療 OrElse printType = en訪問看護帳票.報告書_精神) _
        AndAlso (印刷種別 = en介護計画書印刷部分.訪問看護 OrElse 印刷種別 = en介護計画書印刷部分.訪問看護_報告書者 _
        OrElse 印刷種別 = en介護計画書印刷部分.訪問看護_報告書事業所) Then

            '汎用変数の、共通項目印刷時に使用する。印刷場所列indexの初期値
            clIndex = 500


            Select Case 印刷種別
                Case en介護計画書印刷部分.訪問看護

                    pd = New c印刷_Cell
                    pdList.Add(pd)
                    With pd
                        .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = False
                        .NoFrame = True
                        If 利用者_郵便番号.Length > 0 Then
                            .Text1 = "〒" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 利用者_郵便番号, 0)
                        End If
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .width = printWidth : .left = 20 : .top = 80 : .height = 50
                    End With

                    '実送付先
                    Dim sk As String = String.Concat(Me.本人連絡先_都道府県, Me.本人連絡先_市区町村, Me.利用者_住所1)

                    Dim locateFontSize As Integer = 12
                    ' The address is masked by ConvertSecretString before splitting; ReDim
                    ' Preserve to three slots lets indices 1 and 2 be printed even if the helper
                    ' returned fewer lines, and drops anything past index 2.
                    jusyoSplited = _
                        Abstract提供サービス計画書_印刷_訪問看護.f_Make窓付き封筒用_住所(m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, sk, 0), "", "", locateFontSize)
                    ReDim Preserve jusyoSplited(2)


                    ' A copy in the 同位置 direction keeps the previous cell's left and top, so each
                    ' following line only needs its top advanced.
                    pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With pd
                        .FontSet(locateFontSize, "ＭＳ ゴシック", False)
                        .top += 50
                        .Text1 = jusyoSplited(1)
                    End With

                    pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With pd
                        .top += 50
                        .Text1 = jusyoSplited(2)
                    End With

                    '氏名
                    '--------------
                    pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With pd
                        .FontName = "ＭＳ ゴシック" : .Fontsize = 12 : .FontBold = False
                        .top += 50
                        .Text1 = m印刷処理.append敬称_様など(m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, mCashManager.Get利用者情報(FK_利用者).simei, 0), "様", True)
                    End With

                 '------------------------------
                Case en介護計画書印刷部分.訪問看護_報告書者
                    '------------------------------

                Case en介護計画書印刷部分.訪問看護_報告書事業所
                    ' The 報告書者 case above adds nothing, so that variant gets only the lowered
                    ' title and clIndex 500. Here サービス種別 is filled by the lookup; when the 訪問看護
                    ' lookup leaves it empty, the 訪問看護ステーション type is tried with the same office
                    ' number.
                    Dim サービス種別 As String = ""
                    mCashManager.Get_サービス事業所情報_JigyosyoNo(en事業所サービス種別.訪問看護, 支援事業所_番号, サービス種別, 支援事業所_名称, False, "", "")
                    If サービス種別 = "" Then
                        mCashManager.Get_サービス事業所情報_JigyosyoNo(en事業所サービス種別.訪問看護ステーション, 支援事業所_番号, サービス種別, 支援事業所_名称, False, "", "")
                    End If
                    ' The value the lookup wrote into サービス種別 is passed as the key for the office
                    ' record whose postal code and address are printed below.
                    Dim tmp_desJigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(サービス種別)


                    pd = New c印刷_Cell
                    pdList.Add(pd)
                    With pd
                        .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = False
                        .NoFrame = True
                        ' Tests for Nothing before Length, so an office record without a postal
                        ' code leaves the 〒 cell empty instead of throwing.
                        If Not tmp_desJigyosyo.住所_郵便番号 Is Nothing AndAlso tmp_desJigyosyo.住所_郵便番号.Length > 0 Then
                            .Text1 = "〒" & tmp_desJigyosyo.住所_郵便番号
                        End If
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .width = printWidth : .left = 20 : .top = 80 : .height = 50
                    End With


                    '実送付先
                    Dim locateFontSize As Integer = 12
                    jusyoSplited = _
                        Abstract提供サービス計画書_印刷_訪問看護.f_Make窓付き封筒用_住所(tmp_desJigyosyo.住所_都道府県, tmp_desJigyosyo.住所_市区町村, tmp_desJigyosyo.住所_その他 & tmp_desJigyosyo.住所_その他2, locateFontSize)

                    ' With four or more pieces the address fills three lines at steps of 50, 25
                    ' and 25; otherwise the array is padded or cut to three slots and two lines
                    ' are printed 50 apart, so both layouts end 100 below the postal line.
                    If 4 <= jusyoSplited.Length Then
                        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                        With pd
                            .FontSet(locateFontSize, "ＭＳ ゴシック", False)
                            .top += 50
                            .Text1 = jusyoSplited(1)
                        End With

                        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                        With pd
                            .top += 25
                            .Text1 = jusyoSplited(2)
                        End With

                        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                        With pd
                            .top += 25
                            .Text1 = jusyoSplited(3)
                        End With
                    Else
                        ReDim Preserve jusyoSplited(2)
                        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                        With pd
                            .FontSet(locateFontSize, "ＭＳ ゴシック", False)
                            .top += 50
                            .Text1 = jusyoSplited(1)
                        End With

                        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                        With pd
                            .top += 50
                            .Text1 = jusyoSplited(2)
                        End With
                    End If

                    ' _svw is how far the care-manager line sits below the office name: 50 when
                    ' the name fits the 17-width split, 60 when it is reprinted in the smaller
                    ' proportional font.
                    Dim _svw As Integer = 0, _fs As Integer = 0
                    pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With pd
                        'サービス事業所名称
                        .FontName = "ＭＳ ゴシック" : .Fontsize = 12 : .FontBold = False
                        .top += 50
                        .Text1 = 支援事業所_名称
                        _fs = .Fontsize : _svw = 50   'その他列サイズの補正:ＭＳゴシック
                        Dim a() As String = (m印刷処理.MakeSentence(.Text1, 17, vbCrLf, False))
                        ReDim Preserve a(2)
                        ' Text at index 2 means the 17-width split did not fit; the name is
                        ' re-split at 25, the original cell's text is cleared, and a same-position
                        ' copy prints the two pieces as Text1 and Text2 two points smaller in ＭＳ
                        ' Ｐゴシック.
                        If "" <> a(2) Then
                            a = m印刷処理.MakeSentence(.Text1, 25, vbCrLf, False)
                            ReDim Preserve a(2)
                            .Text1 = "" : Dim _cpCell As c印刷_Cell = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置) 'テキストセルのコピー
                            With _cpCell
                                .FontSet(_fs - 2, "ＭＳ Ｐゴシック", False) : .Text1 = a(1) : .Text2 = a(2)
                                _svw = 60  'その他列サイズの補正:ＭＳＰゴシック
                            End With
                        End If
                    End With

                    pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With pd
                        .top += _svw
                        ' An empty care-manager name leaves the cell blank; a long one, with text
                        ' at index 2 of the 17-width split, only lowers the font by two points and
                        ' the name itself is not split.
                        If Me.支援事業所_ケアマネ.Length > 0 Then
                            Dim a() As String = (m印刷処理.MakeSentence(Me.支援事業所_ケアマネ, 17, vbCrLf, False))
                            ReDim Preserve a(2)
                            If "" <> a(2) Then .FontSet(_fs - 2, "ＭＳ Ｐゴシック", False)
                            .Text1 = "　　　" & m印刷処理.append敬称_様など(Me.支援事業所_ケアマネ, "", True)
                        End If
                    End With

            End Select
        Else
            clIndex = 150
        End If

        ' x1 stays 0; it is the left edge of the patient rows and the left origin handed to the
        ' national-format header.
        Dim x1 As Integer = 0
        ' The 事業所控 label appears only when 印刷種別 is 0, that is with no envelope variant, at top 0
        ' of the page.
        If 0 = 印刷種別 Then
            If iIs事業所控印刷あり Then
                pd = New c印刷_Cell
                pdList.Add(pd)
                With pd
                    .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .Text1 = " 事業所控" : .top = 0 : .height = 50 : .width = 170
                End With
            End If
        End If

        If (printType = en訪問看護帳票.計画書_通常 OrElse printType = en訪問看護帳票.計画書_精神) OrElse (printType = en訪問看護帳票.報告書_介護 _
        OrElse printType = en訪問看護帳票.報告書_医療 OrElse printType = en訪問看護帳票.報告書_精神) Then

            ' Plans and reports with the custom layout turned off hand over here with the current
            ' clIndex as their top (500 with an envelope block, 150 without) and return at once,
            ' so the rows below are not built for them.
            If iIs自作書式印刷なし = True Then
                s_Print計画書及び報告書_国指定書式用Header(riyoushaData, printWidth, printType, pdList, RefTop, 印刷種別, x1, clIndex)
                Exit Sub
            End If


        End If


        ' Offsets on top of the 150 or 500 base: +120 for instruction sheets except 点滴, +80 for
        ' the face sheet, +250 for information sheets; for example 情報提供書_保健所 without an envelope
        ' block starts at 150 + 250 = 400.
        If printType = en訪問看護帳票.指示書_通常 OrElse printType = en訪問看護帳票.指示書_特別 OrElse printType = en訪問看護帳票.指示書_精神 Then
            clIndex += 120
        End If

        If printType = en訪問看護帳票.記録書Ⅰ_初回訪問看護記録 OrElse printType = en訪問看護帳票.記録書Ⅱ Then
            clIndex += 70
        Else
            If printType = en訪問看護帳票.記録書Ⅰ_フェイスシート Then
                clIndex += 80
            End If
            If printType = en訪問看護帳票.情報提供書_保健所 OrElse printType = en訪問看護帳票.情報提供書_市町村 Then
                clIndex += 250
            End If

            ' First row: gray label cells alternate with white value cells, each copied to the
            ' right of the previous, 70 high, starting at left x1 and top clIndex.
            pd = New c印刷_Cell
            pdList.Add(pd)
            With pd
                .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .Text1 = "患  者" : .Text2 = "氏　名"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .TextAlignV = en.印刷セル_テキスト印刷位置.センター : .NoFrame = False
                .left = x1 : .top = clIndex : .height = 70 : .width = 150 : .BackColor = gray
            End With

            '氏名

            '-----------------
            Dim ctRt As c印刷_Cell = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            ' ctRt is the cell under the patient label; it either becomes the insured-number label
            ' or serves only as the anchor for the address row.
            ctRt.Fontsize = 10
            '----------------------------------------
            '----------------------------------------
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 390 : .BackColor = System.Drawing.Color.White
                Dim sd As String = m印刷処理.append敬称_様など(m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 利用者_氏名, 0), "様", True)
                ' The masked name with 様 is handed to the helper with sizes 10 and 7, which lays
                ' it out inside this 390-wide cell.
                Dim tmpc As c印刷_Cell = c印刷_Cell.f_create枠内印刷_氏名など_1行優先後2行分割(pdList, pd, sd, 10, 7, " ", 4, 0, 0)

            End With


            '性別
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック" : .Text1 = "性別"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 100
                .BackColor = gray
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック" : .Text1 = riyoushaData.seibetu
                .width = 100 : .BackColor = System.Drawing.Color.White
            End With

            '生年月日
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック" : .Text1 = "生年月日"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 180
                .BackColor = gray
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック" : .Text1 = fc.d日付関係.和暦YMD(riyoushaData.birth, False)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 310
                .BackColor = System.Drawing.Color.White
            End With

            '年齢
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック" : .Text1 = "年齢"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 100
                .BackColor = gray
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                ' Age is computed at the plan base date 計画基準日 rather than today, so reprinting an
                ' older plan shows the age at that date.
                .FontName = "ＭＳ ゴシック" : .Text1 = fc.d日付関係.年齢(riyoushaData.birth, Me.計画基準日) & " 歳"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 120
                .BackColor = System.Drawing.Color.White
            End With

            ' The last pair on the first row depends on the form: 施設名 for psychiatric
            ' instructions, 保険区分 for ordinary ones, 職業 for information sheets, otherwise 要介護度;
            ' only that last case with a form other than the face sheet fills a value.
            If printType = en訪問看護帳票.指示書_通常 OrElse printType = en訪問看護帳票.指示書_精神 Then
                pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
                With pd
                    .FontName = "ＭＳ ゴシック" : .Fontsize -= 1

                    If printType = en訪問看護帳票.指示書_精神 Then
                        .Text1 = "施設" : .Text2 = "名"
                    Else
                        .Text1 = "保険" : .Text2 = "区分"
                    End If
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 80
                    .BackColor = gray
                End With

                pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
                With pd
                    .FontName = "ＭＳ ゴシック" : .Text1 = ""
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 290
                    .BackColor = System.Drawing.Color.White
                End With


            ElseIf printType = en訪問看護帳票.情報提供書_保健所 OrElse printType = en訪問看護帳票.情報提供書_市町村 Then
                pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
                With pd
                    .FontName = "ＭＳ ゴシック" : .Text1 = "職業"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 80
                    .BackColor = gray
                End With

                pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
                With pd
                    .FontName = "ＭＳ ゴシック" : .Text1 = ""
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 290
                    .BackColor = System.Drawing.Color.White
                End With
            Else

                If printType = en訪問看護帳票.記録書Ⅰ_フェイスシート Then
                    pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
                    With pd
                        .FontName = "ＭＳ ゴシック" : .Text1 = "要介護度"
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 160
                        .BackColor = gray
                    End With

                    pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
                    With pd
                        .FontName = "ＭＳ ゴシック" : .Text1 = ""
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 210
                        .BackColor = System.Drawing.Color.White
                    End With
                Else
                    pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
                    With pd
                        .FontName = "ＭＳ ゴシック" : .Text1 = "要介護度"
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 160
                        .BackColor = gray
                    End With

                    pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
                    With pd
                        .FontName = "ＭＳ ゴシック" : .Text1 = 要介護度
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 210
                        .BackColor = System.Drawing.Color.White
                    End With
                End If

            End If


            ' Instruction sheets, the face sheet and information sheets skip the insurance row,
            ' and the address row takes ctRt's place directly under the first row; other forms
            ' fill ctRt with insured number, insurer number and certification period and put the
            ' address row one row lower.
            If printType = en訪問看護帳票.指示書_通常 OrElse printType = en訪問看護帳票.指示書_特別 OrElse printType = en訪問看護帳票.指示書_精神 OrElse _
            printType = en訪問看護帳票.指示書_点滴 OrElse _
            printType = en訪問看護帳票.記録書Ⅰ_フェイスシート OrElse _
            printType = en訪問看護帳票.情報提供書_保健所 OrElse printType = en訪問看護帳票.情報提供書_市町村 Then

                pd = ctRt.CellCopy(ctRt, pdList, en.印刷セル_コピー方向.同位置, 1)

            Else
                '被保険者番号
                With ctRt
                    .FontName = "ＭＳ ゴシック" : .Text1 = "被保険者番号"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 270
                    .BackColor = gray
                End With

                pd = ctRt.CellCopy(ctRt, pdList, en.印刷セル_コピー方向.下, 1)

                ctRt = ctRt.CellCopy(ctRt, pdList, en.印刷セル_コピー方向.右, 1)
                With ctRt
                    .FontName = "ＭＳ ゴシック" : .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 被保険者番号, 0)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 220
                    .BackColor = System.Drawing.Color.White
                End With


                ctRt = ctRt.CellCopy(ctRt, pdList, en.印刷セル_コピー方向.右, 1)
                With ctRt
                    .FontName = "ＭＳ ゴシック" : .Text1 = "保険者番号"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 220
                    .BackColor = gray
                End With

                ctRt = ctRt.CellCopy(ctRt, pdList, en.印刷セル_コピー方向.右, 1)
                With ctRt
                    ' Only the first six characters of 保険者番号 are printed.
                    .FontName = "ＭＳ ゴシック" : .Text1 = Left(保険者番号, 6)
                    .width = 130 : .BackColor = System.Drawing.Color.White
                End With

                '認定の有効期間
                ctRt = ctRt.CellCopy(ctRt, pdList, en.印刷セル_コピー方向.右, 1)
                With ctRt
                    .FontName = "ＭＳ ゴシック" : .Text1 = "認定の有効期間"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 300
                    .BackColor = gray
                End With

                ctRt = ctRt.CellCopy(ctRt, pdList, en.印刷セル_コピー方向.右, 1)
                With ctRt
                    .FontName = "ＭＳ ゴシック"
                    Dim sD_kaisi As String
                    ' A null date prints a blank era template instead, so a missing start or end
                    ' still shows empty 年/月/日 slots around ～.
                    If Not mAdo.isNullDate(認定有効期間開始) Then
                        sD_kaisi = fc.d日付関係.和暦YMD(認定有効期間開始, False)
                    Else
                        sD_kaisi = "　　　年　月　日"
                    End If

                    Dim sD_owari As String
                    If Not mAdo.isNullDate(認定有効期間終了) Then
                        sD_owari = fc.d日付関係.和暦YMD(認定有効期間終了, False)
                    Else
                        sD_owari = "　　　年　月　日"
                    End If
                    .Text1 = sD_kaisi & "～" & sD_owari
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 680
                    .BackColor = System.Drawing.Color.White
                End With
            End If

            With pd
                .FontName = "ＭＳ ゴシック" : .Text1 = "住　所"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 150
                .BackColor = gray
            End With

            ' hk_RBtm_Pd is the slot under the address label; depending on the form it becomes the
            ' 40-high end marker, is hidden, or starts the emergency-contact block.
            Dim hk_RBtm_Pd As c印刷_Cell = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック" : .Text1 = "〒 " & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 利用者_郵便番号, 0)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 1240 : .BackColor = System.Drawing.Color.White
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
            Dim pds As c印刷_Cell
            ' A frameless, transparent overlay 220 right of the framed cell's left edge and 2
            ' lower carries the masked address, leaving the 〒 postal code visible at the start of
            ' the framed cell.
            With pd
                .top += 2 : .FontName = "ＭＳ ゴシック" : .NoFrame = True
                .left = pd.left + 220
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                .BackColor = Color.Transparent
                .width = 1240
                Dim tmp住所 As String = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Me.本人連絡先_都道府県 & Me.本人連絡先_市区町村 & Me.利用者_住所1, 0)
                pds = c印刷_Cell.f_create枠内印刷_住所など_1行優先後2行可変(pdList, pd, tmp住所, (8), 7, 0, .left - 10, 1020)
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)

            ' The phone label was copied right of the 1240-wide overlay; subtracting 220 and
            ' undoing the +2 puts it flush against the framed address cell. Example: framed cell
            ' at 150, overlay at 370, copy at 1610, label at 1390 = 150 + 1240.
            With pd
                .top -= 2 : .FontName = "ＭＳ ゴシック" : .Fontsize = 10
                .NoFrame = False
                .left = pd.left - 220
                .Text1 = "電話番号" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 160
                .BackColor = gray : .height = .height  '2010/10/13主治医欄にかぶらないよう調整
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック" : .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Me.利用者_TEL, 0)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 270 : .BackColor = System.Drawing.Color.White
            End With


            ' Instruction sheets end here: the slot under the address label is shrunk to 40 and
            ' its top returned in RefTop, so the caller's body starts right under the address row.
            If printType = en訪問看護帳票.指示書_通常 OrElse printType = en訪問看護帳票.指示書_特別 OrElse printType = en訪問看護帳票.指示書_精神 OrElse _
            printType = en訪問看護帳票.指示書_点滴 Then

                RefTop = hk_RBtm_Pd.top
                hk_RBtm_Pd.height = 40
                Exit Sub

            ElseIf printType = en訪問看護帳票.情報提供書_保健所 OrElse printType = en訪問看護帳票.情報提供書_市町村 Then
                ' Information sheets have no contact block: the doctor row starts at left 0, 20
                ' below the address row, and the unused slot under the address label is made
                ' invisible.
                pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
                pd.left = 0
                pd.top += 20
                pd.NoFrame = True : pd.BackColor = Color.Empty

                hk_RBtm_Pd.NoFrame = True : hk_RBtm_Pd.BackColor = Color.Empty
            Else
                '氏名&連絡先
                With hk_RBtm_Pd
                    ' The 140-high 連絡先 label spans two 70-high sub-rows (住所, then 続柄, 氏名 and
                    ' 電話番号); pd is copied below it to become the doctor row.
                    .FontName = "ＭＳ ゴシック" : .Text1 = "連絡先"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 150 : .height = 140
                    .BackColor = gray
                End With
                pd = hk_RBtm_Pd.CellCopy(hk_RBtm_Pd, pdList, en.印刷セル_コピー方向.下, 1)

                hk_RBtm_Pd = hk_RBtm_Pd.CellCopy(hk_RBtm_Pd, pdList, en.印刷セル_コピー方向.右, 1)
                With hk_RBtm_Pd
                    .FontName = "ＭＳ ゴシック"
                    .Text1 = "住所"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .width = 120

                    .height = 70
                    .BackColor = gray
                End With

                Dim hkCell As c印刷_Cell = hk_RBtm_Pd.CellCopy(hk_RBtm_Pd, pdList, en.印刷セル_コピー方向.下, 1)

                '住所
                '判り容易のため変数化
                Dim riyoutaJusyo As String

                ' The three emergency-contact address parts are joined before masking; the overlay
                ' further down prints this joined text rather than the split array.
                riyoutaJusyo = String.Concat(緊急連絡先_住所1 _
                                                    , 緊急連絡先_住所2 _
                                                    , 緊急連絡先_住所3)

                jusyoSplited = m印刷処理.MakeSentence(riyoutaJusyo, 35, vbCrLf, False)
                ReDim Preserve jusyoSplited(2)


                hk_RBtm_Pd = hk_RBtm_Pd.CellCopy(hk_RBtm_Pd, pdList, en.印刷セル_コピー方向.右, 1)
                With hk_RBtm_Pd
                    .FontName = "ＭＳ ゴシック" : .Text1 = "〒 " & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 緊急連絡先_郵便番号, 0)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 1550 : .BackColor = System.Drawing.Color.White
                End With

                hk_RBtm_Pd = hk_RBtm_Pd.CellCopy(hk_RBtm_Pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                With hk_RBtm_Pd
                    .FontName = "ＭＳ ゴシック" : .NoFrame = True
                    ' As with the patient address, the overlay is shifted 220 right so the 〒
                    ' postal code in the framed cell stays readable.
                    .left += 220
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .width = 1550 : .BackColor = System.Drawing.Color.White
                    riyoutaJusyo = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, riyoutaJusyo, 0)
                    ' Both font sizes are the cell font minus 2, and the width available to the
                    ' address is 1550 − 220 = 1330.
                    Dim tmp緊急住所 As c印刷_Cell = c印刷_Cell.f_create枠内印刷_住所など_1行優先後2行可変(pdList, hk_RBtm_Pd, riyoutaJusyo, (.Fontsize - 2), (.Fontsize - 2), 0, 0, .width - 220)

                End With
                ''-----------------------------------------

                '続柄
                With hkCell
                    .Text1 = "続柄" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 120 : .height = 70
                    .BackColor = gray
                End With

                hkCell = hkCell.CellCopy(hkCell, pdList, en.印刷セル_コピー方向.右, 1)
                With hkCell
                    .FontName = "ＭＳ ゴシック" : .Text1 = ""
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 280
                    .BackColor = System.Drawing.Color.White
                End With


                ' The relation is printed through a frameless same-position copy and the one-line
                ' helper, with width minus 2, while the framed hkCell keeps empty text.
                Dim 続柄_Pd As c印刷_Cell = hkCell.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With 続柄_Pd
                    .NoFrame = True
                    Dim p As c印刷_Cell = c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, 続柄_Pd, " " & 緊急連絡先_続柄, 0, 0, 0, 0, .width - 2)
                End With


                '氏　名
                hkCell = hkCell.CellCopy(hkCell, pdList, en.印刷セル_コピー方向.右, 1)
                With hkCell
                    .FontName = "ＭＳ ゴシック" : .Text1 = "氏　名"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 140 : .height = 70
                    .BackColor = gray
                End With

                hkCell = hkCell.CellCopy(hkCell, pdList, en.印刷セル_コピー方向.右, 1)
                With hkCell
                    .FontName = "ＭＳ ゴシック"
                    .Text1 = m印刷処理.append敬称_様など(m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 緊急連絡先_氏名, 0), "様", True)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 700 : .BackColor = System.Drawing.Color.White
                End With

                '電話番号
                hkCell = hkCell.CellCopy(hkCell, pdList, en.印刷セル_コピー方向.右, 1)
                With hkCell
                    .FontName = "ＭＳ ゴシック" : .Text1 = "電話番号"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 160
                    .BackColor = gray
                End With

                hkCell = hkCell.CellCopy(hkCell, pdList, en.印刷セル_コピー方向.右, 1)
                With hkCell
                    .FontName = "ＭＳ ゴシック" : .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 緊急連絡先_TEL, 0)
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 270 : .BackColor = System.Drawing.Color.White
                End With

            End If

            ' True for information sheets, the face sheet and all plan and report forms; while
            ' True, the hospital name, doctor name, phone and doctor address values stay empty. It
            ' stays False, and those values are filled from the 主治医 fields, only for printTypes
            ' outside the listed codes.
            Dim p精神のbool As Boolean = False
            If printType = en訪問看護帳票.情報提供書_保健所 OrElse printType = en訪問看護帳票.情報提供書_市町村 _
            OrElse printType = en訪問看護帳票.記録書Ⅰ_フェイスシート OrElse printType = en訪問看護帳票.計画書_精神 _
            OrElse printType = en訪問看護帳票.計画書_通常 OrElse printType = en訪問看護帳票.報告書_医療 OrElse printType = en訪問看護帳票.報告書_介護 _
            OrElse printType = en訪問看護帳票.報告書_精神 Then


                p精神のbool = True
            End If
            With pd
                .FontName = "ＭＳ ゴシック" : .NoFrame = False
                .Text1 = "主治医"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 150
                '2010/12/13↓ 主治医欄の幅を引き戻し 
                If printType = en訪問看護帳票.情報提供書_保健所 OrElse printType = en訪問看護帳票.情報提供書_市町村 Then
                    ' Information sheets make the 主治医 label 140 high so it spans the hospital row
                    ' and the doctor-address row added below; other forms keep a single 70 row.
                    .height = 140
                Else : .height = 70 : End If
                .BackColor = gray
            End With

            ' rightB_P starts under the 主治医 label; it becomes the care-support office row, or for
            ' information sheets it is hidden and replaced by the doctor-address row.
            Dim rightB_P As c印刷_Cell = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)

            With pd
                .FontName = "ＭＳ ゴシック" : .Text1 = "医療機関名"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 210 : .height = 70
                .BackColor = gray
            End With

            Dim tmp病院名1 As String = Me.主治医_病院名1
            jusyoSplited = m印刷処理.MakeSentence(tmp病院名1, 16, vbCrLf, False)
            ReDim Preserve jusyoSplited(2)

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                .width = 590 : .BackColor = Color.White
                Dim tmp病院名_1 As c印刷_Cell
                If p精神のbool Then
                Else
                    ' The hospital name is fitted onto one line within the cell width minus 4 by
                    ' the fixed-line helper, while this framed cell keeps no text of its own.
                    tmp病院名_1 = c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, pd, 主治医_病院名1, 0, 0, 0, 0, .width - 4)
                End If

                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With

            '主治医名
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック" : .Text1 = "主治医名"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 160
                .BackColor = gray
            End With

            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                If p精神のbool Then
                Else
                End If

                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = 280 : .BackColor = System.Drawing.Color.White
            End With

            If p精神のbool Then
            Else
                '2010.12.13↓ 主治医フレーム起点修正
                Dim tmp医者名1c As c印刷_Cell = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With tmp医者名1c
                    .top += 14
                End With
                ' The doctor name is drawn into a same-position copy lowered by 14, so it sits
                ' below the small second hospital line added next.
                Abstract提供サービス計画書_印刷_訪問看護.s_Setヘッダー_主治医Cell(pdList, tmp医者名1c, 主治医_医師名)

                Dim tmp医者名2c As c印刷_Cell = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
                With tmp医者名2c
                    .FontSet(6, "ＭＳ ゴシック", False)
                    ' Upper half of the doctor cell, in 6pt, showing the first 24 half-width
                    ' characters of 主治医_病院名2.
                    .height = CInt(.height / 2)
                    .Text1 = (fc.s文字関係.Mid_半角文字数指定(Me.主治医_病院名2, 24, False))
                End With


            End If


            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック" : .Text1 = "電話番号"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 160
                .BackColor = gray
            End With
            pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
            With pd
                .FontName = "ＭＳ ゴシック"
                If p精神のbool Then
                Else
                    .Text1 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Me.主治医_TEL, 0)
                End If

                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 270
                .BackColor = System.Drawing.Color.White
            End With

            If printType = en訪問看護帳票.情報提供書_保健所 OrElse printType = en訪問看護帳票.情報提供書_市町村 Then
                With rightB_P
                    .NoFrame = True : .BackColor = Color.Empty
                End With

                '住所
                rightB_P = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
                ' Doctor-address row for information sheets: the 住所 label sits at left 150, under
                ' 医療機関名, and its value cell stretches to the right edge.
                With rightB_P
                    .FontName = "ＭＳ ゴシック" : .Text1 = "住所"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 210
                    .left = 150
                    .BackColor = gray
                End With

                rightB_P = rightB_P.CellCopy(rightB_P, pdList, en.印刷セル_コピー方向.右, 1)

                Dim jusyoSplited_2() As String = _
                m印刷処理.MakeSentence(Me.主治医住所_都道府県 & Me.主治医住所_市区町村 & Me.主治医住所_その他, 38, vbCrLf, False)
                With rightB_P
                    .BackColor = Color.White
                    ' printWidth − left makes the cell end exactly at the print edge whatever its
                    ' left; for example left 360 with printWidth 2000 gives width 1640.
                    .width = printWidth - .left
                    .NoFrame = False
                End With
                ' RefTop is the bottom of the framed address cell, so the caller's body starts
                ' below the doctor-address row.
                RefTop = rightB_P.top + rightB_P.height

                If p精神のbool Then
                Else
                    rightB_P = rightB_P.CellCopy(rightB_P, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With rightB_P
                        .Text1 = jusyoSplited_2(1)
                        .BackColor = Color.White
                        .NoFrame = True
                        .height = 35
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    End With

                    ' Index 2 is read only when the split produced more than two elements.
                    If 2 < jusyoSplited_2.Length Then
                        rightB_P = rightB_P.CellCopy(rightB_P, pdList, en.印刷セル_コピー方向.下, 1)
                        With rightB_P
                            .Text1 = jusyoSplited_2(2)
                            .width = printWidth - .left
                        End With

                    End If
                End If

            Else
                With rightB_P
                    .FontName = "ＭＳ ゴシック"
                    .Text1 = "居宅介護支援事業所名"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    ' The label is 150 high so the three 50-high lines (office name, care manager,
                    ' TEL) fit beside it.
                    .width = 450 : .height = 150
                    .BackColor = gray
                End With

                ' For the 利用者状況記録 layout, the slot under this label is reserved before RefTop is
                ' set, so it can become the family-diagram box.
                If setBackSPaceWidth Then hk_RBtm_Pd = rightB_P.CellCopy(rightB_P, pdList, en.印刷セル_コピー方向.下, 1)
                RefTop = rightB_P.top + rightB_P.height
                rightB_P = rightB_P.CellCopy(rightB_P, pdList, en.印刷セル_コピー方向.右, 1)
                With rightB_P
                    ' .width still holds the copied label's 450, so the value cell becomes
                    ' printWidth − 450 wide and, starting at 450, reaches the right edge.
                    .BackColor = Color.White : .width = printWidth - .width
                End With
                rightB_P = rightB_P.CellCopy(rightB_P, pdList, en.印刷セル_コピー方向.同位置, 1)
                With rightB_P
                    .height = 50
                    .NoFrame = True : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    ' The office name is looked up for 訪問看護 first and for 訪問看護ステーション when that
                    ' returns an empty string; the text is then moved out of Text1 and handed to
                    ' the one-line helper.
                    If mBrivariaModule.Get事業所名称_サービス種別(支援事業所_番号, en事業所サービス種別.訪問看護) <> "" Then
                        .Text1 = mBrivariaModule.Get事業所名称_サービス種別(支援事業所_番号, en事業所サービス種別.訪問看護)
                    Else
                        .Text1 = mBrivariaModule.Get事業所名称_サービス種別(支援事業所_番号, en事業所サービス種別.訪問看護ステーション)
                    End If
                    Dim txt As String = .Text1 : .Text1 = ""
                    Dim t As c印刷_Cell = c印刷_Cell.f_create枠内印刷_氏名など_1行固定(pdList, rightB_P, txt, 0, 0, 0, 0, 0)
                End With

                rightB_P = rightB_P.CellCopy(rightB_P, pdList, en.印刷セル_コピー方向.下, 1)
                With rightB_P
                    .height = 50
                    .Text1 = "担当ケアマネジャー：" & m印刷処理.append敬称_様など(m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Me.支援事業所_ケアマネ, 0), "様", True)
                End With

                rightB_P = rightB_P.CellCopy(rightB_P, pdList, en.印刷セル_コピー方向.下, 1)
                With rightB_P
                    .height = 50
                    .Text1 = "TEL：" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Me.支援事業所_TEL, 0)
                End With

                If setBackSPaceWidth Then 'ｐ家族図欄印刷をする場合
                    With hk_RBtm_Pd
                        ' Two boxes, each half the print width and 700 high, side by side; RefTop
                        ' moves to their bottom so the body starts below them.
                        .Text1 = "" : .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = CInt(printWidth / 2) : .height = 700
                        .BackColor = System.Drawing.Color.White
                    End With
                    RefTop = hk_RBtm_Pd.top + hk_RBtm_Pd.height

                    'テーブル軸
                    pd = hk_RBtm_Pd.CellCopy(hk_RBtm_Pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With pd
                        .FontName = "ＭＳ ゴシック" : .Text1 = "【家族構成図（介護者の状況等）】" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .NoFrame = True : .width = 500 : .height = 50 : .top += 5 : .left += 5
                    End With

                    '家族図
                    pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
                    ' The family diagram from 家族図 is drawn starting at the top of the cell under
                    ' the heading, with the remaining arguments passed as they stand.
                    mBrivariaModule.PrintCell家族図(pdList, 家族図, pd.top, 50, 8, 36)

                    hk_RBtm_Pd = hk_RBtm_Pd.CellCopy(hk_RBtm_Pd, pdList, en.印刷セル_コピー方向.右, 1)

                    With hk_RBtm_Pd
                        .Text1 = "" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = CInt(printWidth / 2)
                        .BackColor = System.Drawing.Color.White
                    End With

                    pd = hk_RBtm_Pd.CellCopy(hk_RBtm_Pd, pdList, en.印刷セル_コピー方向.同位置, 1)
                    With pd
                        .FontName = "ＭＳ ゴシック" : .Text1 = "【住居の状況（間取り等）】" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .NoFrame = True : .width = 500 : .height = 50 : .top += 5 : .left += 5
                    End With
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Builds the three-row national-format header at (l, t): name, birth date and age; the
    ''' care-level line with a circle; then the address. RefTop is updated after each row and ends
    ''' at the address row's bottom.
    ''' </summary>
    Private Sub s_Print計画書及び報告書_国指定書式用Header(ByVal rd As cCashRiyosya _
                                  , ByVal printWidth As Integer _
                                  , ByVal printType As Integer _
                                  , ByRef pdList As List(Of c印刷_Cell) _
                                  , ByRef RefTop As Integer _
                                  , Optional ByVal 印刷種別 As Integer = 0 _
                                  , Optional ByVal l As Integer = 0 _
                                  , Optional ByVal t As Integer = 0)

        '汎用変数　Start-------------------------------------
        Dim s住所 As String = ""
        '汎用変数　End
        '-------------------------------------

        Dim pd As New c印刷_Cell
        pdList.Add(pd)
        Dim hkRightBottomPd As c印刷_Cell
        Dim pd2 As c印刷_Cell
        With pd
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .Text1 = "患者氏名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .TextAlignV = en.印刷セル_テキスト印刷位置.センター : .NoFrame = False
            .left = l : .top = t : .height = 70 : .width = 200 : .BackColor = mPrintBackColor_Gray
        End With

        pd2 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)

        '氏名
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック" : .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .width = 500 : .BackColor = Color.Transparent
            Dim s氏名Text As String = m印刷処理.append敬称_様など(m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 利用者_氏名, 0), "様", True)
            Dim tmp氏名 As c印刷_Cell = c印刷_Cell.f_create枠内印刷_氏名など_1行優先後2行分割(pdList, pd, s氏名Text, 10, 7, " ", 4, 0, 0)
        End With

        '生年月日
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック" : .Text1 = "生年月日"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 200
            .BackColor = mPrintBackColor_Gray
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック" : .Text1 = " " & fc.d日付関係.和暦YMD(rd.birth, False)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = 550 : .BackColor = System.Drawing.Color.White
        End With

        '年齢
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック" : .Text1 = "年齢"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 200 : .BackColor = mPrintBackColor_Gray
        End With

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .FontName = "ＭＳ ゴシック" : .Text1 = "  " & fc.d日付関係.年齢(rd.birth, Me.計画基準日) & " 歳"
            ' The last cell stretches to printWidth, so the row spans the full print width
            ' whatever the earlier widths add up to.
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .width = printWidth - .left
            .BackColor = System.Drawing.Color.White
        End With
        RefTop = pd.top + pd.height

        '要介護認定の状況
        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)
        ' Copying down from the age cell gives the next row's top; left is reset to l so the row
        ' starts at the header's origin again.
        With pd
            .Text1 = "要介護認"
            .Text2 = "定の状況"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .left = l : .width = 200 : .BackColor = mPrintBackColor_Gray
        End With

        pd2 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)

        pd = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.右, 1)
        With pd
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' Fixed option line; the left positions chosen below are tuned to this exact spacing,
            ' so changing the spaces moves the circles off their options.
            .Text1 = "　 自立　　要支援　（１　 　２）　要介護　（１　 　２　 　３　 　４　 　５）"
            .width = printWidth - .left : .BackColor = System.Drawing.Color.White
        End With

        Dim hkPd As c印刷_Cell = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.同位置, 1)
        With hkPd
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .NoFrame = True
            .WithCircle = 20
            ' Picks the x position of a 50-wide circled cell (WithCircle 20) over the matching
            ' option, for example 要介護３ gives 1145; any other 要介護度 string, including an empty one,
            ' sets WithCircle to 0.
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


        '住所
        pd = pd2.CellCopy(pd2, pdList, en.印刷セル_コピー方向.同位置, 1)
        ' The address row is anchored on pd2, the cell copied under the care-level label, so it
        ' starts at l one row lower.
        With pd
            .FontName = "ＭＳ ゴシック" : .Text1 = "住　　所"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター : .width = 200
            .BackColor = mPrintBackColor_Gray
        End With

        pd2 = pd.CellCopy(pd, pdList, en.印刷セル_コピー方向.下, 1)

        ' This CellCopy overload takes no source cell; the value cell spans to the right edge and
        ' stays transparent, and its text comes from the overlay below.
        pd = pd.CellCopy(pdList, en.印刷セル_コピー方向.右)

        With pd
            .BackColor = System.Drawing.Color.Transparent
            .width = printWidth - .left
        End With

        s住所 = ""
        hkRightBottomPd = pd.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With hkRightBottomPd
            .NoFrame = True : .BackColor = System.Drawing.Color.Transparent
            .width = printWidth - .left
            .Text1 = "〒" & m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, 利用者_郵便番号, 0)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        ' Here the address also includes 利用者_住所2 and is masked with 50 instead of 0; the helper
        ' starts it 170 right of the 〒 postal code, within the remaining width minus 170.
        s住所 = m印刷処理.ConvertSecretString(PropIni.PrintOption個人情報印刷抑止_計画書_アセスメント等, Me.本人連絡先_都道府県 & Me.本人連絡先_市区町村 & 利用者_住所1 & 利用者_住所2, 50)
        Dim pdTemp2 As c印刷_Cell = c印刷_Cell.f_create枠内印刷_住所など_1行優先後2行可変(pdList, _
                                                                                                  hkRightBottomPd, _
                                                             s住所, (0), hkRightBottomPd.Fontsize - 2, (0) _
                                                                   , hkRightBottomPd.left + 170, hkRightBottomPd.width - 170)


        RefTop = pd.top + pd.height
    End Sub

End Class
