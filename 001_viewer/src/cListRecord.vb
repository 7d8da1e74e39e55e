' Groups claim records that share an exchange-information identifier and, depending on the print
' mode and ini flags, a year-month and office number. It also drives printing and selection-list
' building for each group. The constructor seeds a group from one cRecord and fixes its keys, and
' the shared ComparClass decides whether another record fits an existing group. MakeSelectList
' turns the group into one or two c様式リスト entries, and Print runs only when the chosen entry
' matches this group's keys. Both depend on the same shared flags (m共通情報.Is一覧印刷, PropRes,
' PropIni), so those must not change between grouping, listing and printing.
Option Explicit On
Imports _請求Viewer.様式第七.cPirntModule_様式第七
Imports _請求Viewer.cPirntModule_様式第一
Imports _請求Viewer.cPirntModule_様式2_3_4_一覧
Imports _請求Viewer.様式第七.cPirntModule_様式第七旧
Imports _請求Viewer.cPirntModule_一覧表

Partial Public Class cListRecord

#Region "Publicメンバー"
    ''' <summary>
    ''' Records of this group. The constructor adds the first record, and ComparClass is the test
    ''' for whether a further record matches this group's keys.
    ''' </summary>
    Public _MyListOfRecord As New List(Of cRecord)
    Public 交換情報識別番号 As String
    Public 年月 As String
    Public 事業所番号 As String
    Public 事業所名称 As String
    Public 提出年月 As String

    Public 様式7_保険者番号 As String
    Public 様式7_公費負担者番号 As String
    ''' <summary>
    ''' Shown as the office number when a form-two list spans several offices. Is印刷実行 treats a
    ''' selection carrying this value as matching the group whatever its real office number.
    ''' </summary>
    Public Const ZEN_JIGYOSYO As String = "全事業所"
    Public Const YOSHIKI_DAI2 As String = "様式二"
#End Region
    Private m給付明細_様式2_3_4_一覧List() As Type様式2_3_4_一覧
    Private List様式7_一覧 As New List(Of c様式7_一覧)
    Private m支援給付一覧() As Type様式7_旧_一覧
    Private m給付管理一覧() As Type様式11_一覧
    Public m給付管理_新規件数 As Integer = 0
    Public m給付管理_修正件数 As Integer = 0
    Public m給付管理_取消件数 As Integer = 0
    Private m給付明細_様式6_8_9_一覧List() As Type様式6_8_9_一覧

    Private m一覧医療系含む_Left保険者番号 As Integer
    Private m一覧医療系含む_Width保険者番号 As Integer
    Private m一覧医療系含む_Width被保険者番号 As Integer
    Private m一覧医療系含む_Width氏名 As Integer
    Private m一覧医療系含む_Left費用総額 As Integer
    Private m一覧医療系含む_Width費用総額 As Integer
    Private m一覧医療系含む_Width利用者負担額 As Integer
    Private m一覧医療系含む_Width保険分_請求額 As Integer
    Private m一覧医療系含む_Width保険分_利用者負担額 As Integer
    Private m一覧医療系含む_Width保険分_公費請求額 As Integer
    Private m一覧医療系含む_Width保険分_本人負担額 As Integer
    Private m一覧医療系含む_Width医療分_請求額 As Integer
    Private m一覧医療系含む_Width医療分_利用者負担額 As Integer
    Private m一覧医療系含む_Width医療分_公費請求額 As Integer
    Private m一覧医療系含む_Width医療分_本人負担額 As Integer
    Private m一覧医療系含む_Width特定入所者サービス費_請求額 As Integer
    Private m一覧医療系含む_Width特定入所者サービス費_利用者負担額 As Integer
    Private m一覧医療系含む_Width特定入所者サービス費_公費請求額 As Integer
    Private m一覧医療系含む_Width特定入所者サービス費_本人負担額 As Integer

    ''' <summary>
    ''' Service code and display-name pairs, kept as strings so they compare directly with code
    ''' fields read from records.
    ''' </summary>
    Public Const サービス番号_11_訪問介護 As String = "11"
    Public Const サービス名称_11_訪問介護 As String = "訪問介護"
    Public Const サービス番号_15_通所介護 As String = "15"
    Public Const サービス名称_15_通所介護 As String = "通所介護"
    Public Const サービス番号_76_定期巡回随時対応型訪問介護看護 As String = "76"
    Public Const サービス名称_76_定期巡回随時対応型訪問介護看護 As String = "定期巡回・随時対応型訪問介護看護"
    Public Const サービス番号_71_夜間対応型訪問介護 As String = "71"
    Public Const サービス名称_71_夜間対応型訪問介護 As String = "夜間対応型訪問介護"
    Public Const サービス番号_72_認知症対応型通所介護 As String = "72"
    Public Const サービス名称_72_認知症対応型通所介護 As String = "認知症対応型通所介護"
    Public Const サービス番号_73_小規模多機能型居宅介護 As String = "73"
    Public Const サービス名称_73_小規模多機能型居宅介護 As String = "小規模多機能型居宅介護"
    Public Const サービス番号_77_複合型サービス As String = "77"
    Public Const サービス名称_77_複合型サービス As String = "複合型サービス"

    Public Const サービス番号_61_介護予防訪問介護 As String = "61"
    Public Const サービス名称_61_介護予防訪問介護 As String = "介護予防訪問介護"
    Public Const サービス番号_65_介護予防通所介護 As String = "65"
    Public Const サービス名称_65_介護予防通所介護 As String = "介護予防通所介護"
    Public Const サービス番号_74_介護予防認知症対応型通所介護 As String = "74"
    Public Const サービス名称_74_介護予防認知症対応型通所介護 As String = "介護予防認知症対応型通所介護"
    Public Const サービス番号_75_介護予防小規模多機能型居宅介護 As String = "75"
    Public Const サービス名称_75_介護予防小規模多機能型居宅介護 As String = "介護予防小規模多機能型居宅介護"

    Public Const サービス番号_21_短期入所生活介護 As String = "21"
    Public Const サービス名称_21_短期入所生活介護 As String = "短期入所生活介護"
    Public Const サービス番号_24_介護予防短期入所生活介護 As String = "24"
    Public Const サービス名称_24_介護予防短期入所生活介護 As String = "介護予防短期入所生活介護"

    Public Const サービス番号_51_介護福祉施設サービス As String = "51"
    Public Const サービス名称_51_介護福祉施設サービス As String = "介護福祉施設サービス"

    Public Const サービス番号_54_地域密着型介護老人福祉施設入所者生活介護 As String = "54"
    Public Const サービス名称_54_地域密着型介護老人福祉施設入所者生活介護 As String = "地域密着型介護老人福祉施設入所者生活介護"

    ''' <summary>
    ''' Gives the identifier and the office number separated by one space.
    ''' </summary>
    Public Overloads Function ToString() As String

        Return 交換情報識別番号 & " " & 事業所番号

    End Function

    Public Sub New(rd As cRecord)

        交換情報識別番号 = rd._交換情報識別番号
        ' Val yields 0 for non-numeric text, so any identifier other than 8222 takes its
        ' year-month from the service-provision month instead of the target month.
        If Val(交換情報識別番号) = 8222 Then
            年月 = rd._対象年月
        Else
            '介護給付情報の場合サービス提供年月を見る
            年月 = rd._サービス提供年月
        End If

        提出年月 = rd.提出年月

        ' In list mode with 包括請求, form-seven and form-eleven groups get the fixed office label
        ' "全包括分". This agrees with ComparClass, which ignores the office number in that same mode,
        ' so records from several offices share one group.
        If m共通情報.Is一覧印刷 And PropRes.Is包括請求 And (Val(交換情報識別番号) = 8222 Or Val(交換情報識別番号) = 8124 Or _
        Val(交換情報識別番号) = 8125 Or Val(交換情報識別番号) = 8122 Or Val(交換情報識別番号) = 8123) Then
            事業所番号 = "全包括分"
        Else
            事業所番号 = rd._事業所番号
        End If
        _MyListOfRecord.Add(rd)

    End Sub
    ''' <summary>
    ''' Decides whether record rd belongs in group ld. The outer branch uses the record's
    ''' identifier, but the Case Else branch switches on the group's identifier. For 8222 the month
    ''' key is 対象年月; elsewhere it is サービス提供年月.
    ''' </summary>
    Public Shared Function ComparClass(ld As cListRecord, rd As cRecord) As Boolean
        Select Case Val(rd._交換情報識別番号)
            'レコードは識別番号毎
            Case 8222
                If m共通情報.Is一覧印刷 = True Then
                    If PropRes.Is包括請求 Then
                        If ld.交換情報識別番号 = rd._交換情報識別番号 And ld.年月 = rd._対象年月 Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        If ld.交換情報識別番号 = rd._交換情報識別番号 And ld.事業所番号 = rd._事業所番号 And ld.年月 = rd._対象年月 Then
                            Return True
                        Else
                            Return False
                        End If
                    End If
                Else
                    ' Outside list mode, 8222 groups ignore the month and split only by identifier
                    ' and office.
                    If ld.交換情報識別番号 = rd._交換情報識別番号 And ld.事業所番号 = rd._事業所番号 Then
                        Return True
                    Else
                        Return False
                    End If
                End If
            Case 8124, 8125, 8122, 8123
                If m共通情報.Is一覧印刷 = True Then
                    If PropRes.Is包括請求 Then
                        If ld.交換情報識別番号 = rd._交換情報識別番号 And ld.年月 = rd._サービス提供年月 Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        If ld.交換情報識別番号 = rd._交換情報識別番号 And ld.事業所番号 = rd._事業所番号 And ld.年月 = rd._サービス提供年月 Then
                            Return True
                        Else
                            Return False
                        End If
                    End If
                Else
                    If ld.交換情報識別番号 = rd._交換情報識別番号 And ld.年月 = rd._サービス提供年月 And ld.事業所番号 = rd._事業所番号 Then
                        Return True
                    Else
                        Return False
                    End If
                End If
            Case Else
                ' For a form-two group, a form-two record may join even when its own identifier
                ' differs. With both ini split flags off, only the month is compared. For example,
                ' a 7131 record and a 7132 record from two offices, both in the same month, end up
                ' in one group whose identifier is that of whichever record came first.
                Select Case Val(ld.交換情報識別番号)
                    Case 7131, 7132
                        If m共通情報.Is一覧印刷 = True Then
                            ' A non-form-two record compared with a form-two group falls through
                            ' to the full three-key match, so it never joins the group, because
                            ' the identifiers differ.
                            If CDbl(rd._交換情報識別番号) = 7131 OrElse CDbl(rd._交換情報識別番号) = 7132 Then
                                If PropIni.Print請求_様式二事業所分割 Then
                                    If PropIni.Print請求_様式二一覧分割 Then
                                        Return ComparClassIs様式_事業所_年月毎(ld, rd)
                                    Else
                                        Return ComparClassIs事業所_年月毎(ld, rd)
                                    End If
                                Else
                                    If PropIni.Print請求_様式二一覧分割 Then
                                        Return ComparClassIs識別番号_年月毎(ld, rd)
                                    Else
                                        If ld.年月 = rd._サービス提供年月 Then
                                            Return True
                                        Else
                                            Return False
                                        End If
                                    End If
                                End If
                            Else
                                Return ComparClassIs識別番号_年月_事業所毎(ld, rd)
                            End If
                        Else
                            Return ComparClassIs識別番号_年月_事業所毎(ld, rd)
                        End If
                    Case Else
                        Return ComparClassIs識別番号_年月_事業所毎(ld, rd)

                End Select

        End Select

    End Function
    ''' <summary>
    ''' Compares the same three keys as ComparClassIs識別番号_年月_事業所毎, separating each form, office and
    ''' month.
    ''' </summary>
    Private Shared Function ComparClassIs様式_事業所_年月毎(ld As cListRecord, rd As cRecord) As Boolean

        If ld.交換情報識別番号 = rd._交換情報識別番号 And ld.事業所番号 = rd._事業所番号 And ld.年月 = rd._サービス提供年月 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Leaves the identifier out, so 7131 and 7132 records of one office and month share a group.
    ''' </summary>
    Private Shared Function ComparClassIs事業所_年月毎(ld As cListRecord, rd As cRecord) As Boolean

        If ld.事業所番号 = rd._事業所番号 And ld.年月 = rd._サービス提供年月 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Leaves the office out, so each form and month forms one group spanning all offices.
    ''' </summary>
    Private Shared Function ComparClassIs識別番号_年月毎(ld As cListRecord, rd As cRecord) As Boolean

        If ld.交換情報識別番号 = rd._交換情報識別番号 And ld.年月 = rd._サービス提供年月 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Shared Function ComparClassIs識別番号_年月_事業所毎(ld As cListRecord, rd As cRecord) As Boolean

        If ld.交換情報識別番号 = rd._交換情報識別番号 And ld.年月 = rd._サービス提供年月 And ld.事業所番号 = rd._事業所番号 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' A Nothing selection means print everything. Otherwise all three keys must equal the selected
    ''' entry's. In list mode, the entry may instead carry ZEN_JIGYOSYO, which is the label
    ''' MakeSelectList gives multi-office form-two groups.
    ''' </summary>
    Private Function Is印刷実行(myData As cListRecord, Selected様式リスト As c様式リスト, iIs一覧印刷 As Boolean) As Boolean

        If Selected様式リスト Is Nothing Then
            Return True
        Else
            If myData.交換情報識別番号 = Selected様式リスト.交換情報識別番号 And myData.年月 = Selected様式リスト.年月 And myData.事業所番号 = Selected様式リスト.事業所番号 Then
                Return True
            Else
                If iIs一覧印刷 Then
                    If myData.交換情報識別番号 = Selected様式リスト.交換情報識別番号 And myData.年月 = Selected様式リスト.年月 And cListRecord.ZEN_JIGYOSYO = Selected様式リスト.事業所番号 Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            End If
        End If


    End Function

    ''' <summary>
    ''' List mode prints the landscape list for the group's identifier, and identifiers outside the
    ''' listed cases print nothing. Otherwise the single-record forms print, with any identifier not
    ''' named falling to the shared forms 2–9 routine.
    ''' </summary>
    Public Sub Print(SelecteedListData As c様式リスト)

        If Is印刷実行(Me, SelecteedListData, m共通情報.Is一覧印刷) = True Then
            Dim printModule As cPirntModule_様式第一
            If m共通情報.Is一覧印刷 Then
                ' Orientation and print width are written to the shared m共通情報 before any form
                ' routine runs.
                m共通情報.印刷方向_よこ = True
                m共通情報.printWidth = 2750
                Select Case Val(交換情報識別番号)
                    Case 7131, 7132, 7143, 7144, 7155, 7156
                        print様式2_3_4_一覧表_DoPrint()
                    Case 7171, 7172, 7173, 7174, 7175, 7176, 7177, 7183, 7194, 7195
                        print様式6_8_9_一覧表_DoPrint()
                    Case 8124
                        print様式7_一覧表_DoPrint()
                    Case 8125
                        print様式7_2_一覧表_DoPrint()
                    Case 8122, 8123
                        print様式7_旧_一覧表_DoPrint()
                    Case 8222
                        print様式11_一覧表_DoPrint()
                End Select
            Else
                m共通情報.印刷方向_よこ = False
                m共通情報.printWidth = 1820
                Select Case Val(交換情報識別番号)
                    Case 7111
                        printModule = New cPirntModule_様式第一(Me)
                        printModule.Print様式1_DoPrint(_MyListOfRecord)
                    Case 8124, 8125
                        print様式7_DoPrint()
                    Case 8122, 8123
                        print様式7_旧_DoPrint()
                    Case 8222
                        ' Without a selection, the summary sheet prints ahead of form eleven only
                        ' when launched from the 地域包括支援版 or for 国保連請求. A selection picks exactly
                        ' one of the two, using the "総括票" entry that MakeSelectList adds.
                        If SelecteedListData Is Nothing Then
                            If PropRes.Is地域包括支援版から起動 OrElse PropRes.Is国保連請求 Then
                                print給付管理総括票DoPrint()
                            End If
                            print様式11_DoPrint()
                        Else
                            If SelecteedListData.様式番号 = "総括票" Then

                                print給付管理総括票DoPrint()

                            Else
                                print様式11_DoPrint()
                            End If

                        End If

                    Case Else
                        Print様式2_3_4_5_6_8_9_DoPrint()

                End Select
            End If

        End If


    End Sub

    ''' <summary>
    ''' Returns True as soon as any record's office differs from the first record's. An empty or
    ''' single-record list returns False.
    ''' </summary>
    Private Function Is複数事業所() As Boolean

        '一覧の場合で複数のサービス事業所を含む


        Dim rtn As Boolean = False
        Dim befor事業所番号 As String = ""
        Dim i As Integer
        ' Each later record is compared with the first record's office, not with its neighbour,
        ' and the loop stops at the first mismatch.
        For i = 0 To _MyListOfRecord.Count - 1
            If i = 0 Then
                befor事業所番号 = _MyListOfRecord.Item(0)._事業所番号
            Else
                If befor事業所番号 = _MyListOfRecord.Item(i)._事業所番号 Then
                Else
                    rtn = True
                    Exit For
                End If
            End If
        Next
        Return rtn

    End Function

    ''' <summary>
    ''' Only in list mode for 7131/7132 with office splitting off can the result differ from i事業所番号.
    ''' It becomes ZEN_JIGYOSYO when the records span more than one office. The 予防分割 flag gives the
    ''' same answer either way.
    ''' </summary>
    Public Function Get表示用事業所番号(iIs一覧 As Boolean, iIs様式二事業所分割 As Boolean, iIs様式二予防分割 As Boolean, i識別番号 As String, i事業所番号 As String) As String

        If iIs一覧 Then

            Select Case Val(i識別番号)
                Case 7131, 7132
                    Select Case iIs様式二事業所分割

                        Case True
                            Select Case iIs様式二予防分割
                                Case True
                                    Return i事業所番号
                                Case False
                                    Return i事業所番号
                            End Select
                        Case False
                            Select Case iIs様式二予防分割
                                Case True
                                    If Is複数事業所() Then
                                        Return ZEN_JIGYOSYO
                                    Else
                                        Return i事業所番号
                                    End If
                                Case False
                                    If Is複数事業所() Then
                                        Return ZEN_JIGYOSYO
                                    Else
                                        Return i事業所番号
                                    End If
                            End Select

                    End Select

            End Select
            Return i事業所番号
        Else
            Return i事業所番号
        End If


    End Function
    ''' <summary>
    ''' In list mode without list splitting, 7131 and 7132 may be merged into one group (see
    ''' ComparClass), so both show the common name YOSHIKI_DAI2. With splitting on, each keeps its
    ''' own name.
    ''' </summary>
    Public Function Get表示用様式名称(iIs一覧 As Boolean, iIs様式二予防分割 As Boolean, i識別番号 As String) As String

        If iIs一覧 Then
            Select Case Val(i識別番号)
                Case 7131, 7132
                    Select Case iIs様式二予防分割
                        Case True
                            Return Get様式名称(i識別番号)
                        Case False
                            Return YOSHIKI_DAI2
                    End Select
                Case Else
                    Return Get様式名称(i識別番号)
            End Select
        Else
            Return Get様式名称(i識別番号)
        End If
    End Function

    ''' <summary>
    ''' Appends this group's selection entry to yl, preceded in some cases by a summary-sheet entry.
    ''' Its identifier, year-month and office values are what Is印刷実行 later compares against.
    ''' </summary>
    Public Sub MakeSelectList(ByRef yl As List(Of c様式リスト))
        Dim l As New c様式リスト
        l.交換情報識別番号 = 交換情報識別番号
        ' 事業所番号 may become ZEN_JIGYOSYO for matching, while 事業所番号_表示用 keeps the group's real
        ' office number.
        l.事業所番号 = Get表示用事業所番号(m共通情報.Is一覧印刷, PropIni.Print請求_様式二事業所分割, PropIni.Print請求_様式二一覧分割, 交換情報識別番号, 事業所番号)
        l.事業所番号_表示用 = 事業所番号

        l.様式番号 = Get表示用様式名称(m共通情報.Is一覧印刷, PropIni.Print請求_様式二一覧分割, 交換情報識別番号)

        Dim mx As Double
        Dim rd As cRecord
        Dim t As c様式リスト
        Select Case Val(l.交換情報識別番号)
            Case 8222
                mx = 0
                For Each rd In _MyListOfRecord
                    ' Finds the latest target month numerically. For example, records with
                    ' "202403" and "202404" give mx 202404, and 年月 becomes "202404".
                    If mx < Val(rd._対象年月) Then
                        mx = Val(rd._対象年月)
                    End If
                Next
                年月 = CStr(mx)
        End Select
        l.年月 = 年月
        '件数
        l.件数 = _MyList利用者毎.Count

        ' An empty Then branch means no summary-sheet entry is added for 包括請求 unless launched from
        ' the 地域包括支援版.
        If PropRes.Is包括請求 = True AndAlso PropRes.Is地域包括支援版から起動 = False Then
        Else
            If m共通情報.Is一覧印刷 = False And Val(交換情報識別番号) = 8222 Then
                t = New c様式リスト
                t.交換情報識別番号 = 交換情報識別番号
                t.事業所番号 = 事業所番号
                t.様式番号 = "総括票"
                t.年月 = 年月
                t.年月_表示用 = 提出年月
                ' The summary entry is added before the form entry, so it is listed first. Its
                ' display year-month is the submission month rather than the target month.
                yl.Add(t)
            End If
        End If

        yl.Add(l)

    End Sub

    ''' <summary>
    ''' Rebuilds the per-user split on every read, comparing each record with every group already
    ''' built. A record is appended to each group that accepts it, and a new group, seeded from the
    ''' record, is made only when none does. Groups keep the order in which their first record
    ''' appeared.
    ''' </summary>
    Public ReadOnly Property _MyList利用者毎 As List(Of cListRiyosyaRecords)
        Get

            '識別番号ごとに利用者に分離

            Dim l_temp As New List(Of cListRiyosyaRecords)

            For Each rd As cRecord In _MyListOfRecord

                Dim mf_add As Boolean = True
                For Each ld As cListRiyosyaRecords In l_temp
                    If cListRiyosyaRecords.ComparClass(ld, rd) = True Then
                        ld.ListOfRecord.Add(rd)
                        mf_add = False
                    End If
                Next

                If mf_add = True Then
                    Dim ur As New cListRiyosyaRecords(rd)
                    l_temp.Add(ur)
                End If

            Next
            Return l_temp
        End Get
    End Property
    ''' <summary>
    ''' Sorts the given list and each group's records in place, then returns the same list instance.
    ''' The order comes from cListRiyosyaRecords' own comparison.
    ''' </summary>
    Public Shared Function _MyList利用者毎_ソート(iリスト As List(Of cListRiyosyaRecords)) As List(Of cListRiyosyaRecords)
        '13年度対応  2012/02/13
        iリスト.Sort() '利用者毎
        Dim l As cListRiyosyaRecords
        For Each l In iリスト
            l.ListOfRecord.Sort() 'レコードのサービス提供年月開始順
        Next

        Return iリスト
    End Function

    ''' <summary>
    ''' Builds one user-list entry from a record and appends it to the shared m共通情報.mRiyosyaList.
    ''' The year-month comes from this group, not from the record.
    ''' </summary>
    Public Sub Make利用者リスト(rd As cRecord, PageNo As Integer)

        '利用者リスト
        Dim LD As New c利用者リスト

        LD.PK_Key = rd.PK_Key
        LD.利用者氏名 = rd._被保険者氏名
        LD.フリガナ = rd._フリガナ
        LD.証記載保険者番号 = rd._証記載保険者番号
        LD.被保険者番号 = rd._被保険者番号

        LD.年月 = 年月
        LD.交換情報識別番号 = rd._交換情報識別番号

        LD.ページ = PageNo

        LD.様式 = Get様式名称(LD.交換情報識別番号)

        ' Creation-category codes 1, 2 and 3 map to new, correction and cancellation. Any other
        ' code leaves 給付管理請求区分 unset.
        If "1" = rd.給付管理票情報作成区分コード Then
            LD.給付管理請求区分 = "新規"
        ElseIf "2" = rd.給付管理票情報作成区分コード Then
            LD.給付管理請求区分 = "修正"
        ElseIf "3" = rd.給付管理票情報作成区分コード Then
            LD.給付管理請求区分 = "取消"
        End If

        ' A record without a key is still listed, under a placeholder name, reading and key, so
        ' the entry is never dropped.
        If LD.PK_Key <> "" Then
            m共通情報.mRiyosyaList.Add(LD)
        Else
            LD.利用者氏名 = "不明(削除か無効)"
            LD.フリガナ = "ﾝ"
            LD.PK_Key = "0000000000"
            m共通情報.mRiyosyaList.Add(LD)
        End If


    End Sub

    ''' <summary>
    ''' Maps an identifier to its form name through Val, so non-numeric or unknown identifiers give
    ''' "不明". 7194 and 7195 share one name.
    ''' </summary>
    Public Function Get様式名称(p1 As String) As String


        Select Case Val(p1)
            Case 7111
                Return "様式一"
            Case 7131
                Return YOSHIKI_DAI2
            Case 7132
                Return "様式二の二"
            Case 7143
                Return "様式三"
            Case 7144
                Return "様式三の二"
            Case 7155
                Return "様式四"
            Case 7156
                Return "様式四の二"
            Case 7171
                Return "様式六"
            Case 7172
                Return "様式六の二"
            Case 7173
                Return "様式六の三"
            Case 7174
                Return "様式六の四"
            Case 7175
                Return "様式六の五"
            Case 7176
                Return "様式六の六"
            Case 7177
                Return "様式六の七"
            Case 8124
                Return "様式七"
            Case 8125
                Return "様式七の二"
            Case 7183
                Return "様式八"
            Case 7194, 7195
                Return "様式九"
            Case 8222
                Return "様式十一"
            Case Else

                Return "不明"
        End Select


    End Function

End Class
