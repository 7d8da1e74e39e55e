' Turns each user's claim records into printable form pages, choosing slot counts per form from
' the exchange identifier and the claim month. For every user, Print様式2_3_4_5_6_8_9_DoPrint counts
' the records of each type and sizes the page count so that the busiest type fits. It builds that
' many template pages of typed placeholder records and overwrites the placeholders with real
' records in input order. It then prints the whole set once, and again for each second or third
' public-expense payer found in the basic record. Each page goes to m印刷処理.PrintDataListOfList, and
' the helpers write into the shared cell and mMeisai buffers.
Option Explicit On

Partial Public Class cListRecord

    ''' <summary>
    ''' Per-user work has three phases, and they must run in this order: count records per type, lay
    ''' them into fixed-size page templates, then print each page with the form-specific routines.
    ''' Each record type owns a fixed range of slot indices on a page, and the later placement
    ''' arithmetic depends on the maxima set below.
    ''' </summary>
    Public Sub Print様式2_3_4_5_6_8_9_DoPrint()
        Dim m4_Max支援を越えた回数 As Integer
        Dim m療養_Max As Integer
        Dim m特別療養_Max As Integer
        Dim mサービス_Max As Integer
        Dim m特定_Max As Integer
        Dim m食_Max As Integer
        Dim cell As New List(Of c印刷_Cell)
        Dim Cell_特定入所 As New List(Of c印刷_Cell)

        ' Shared working buffer handed to several printing helpers for each page; it is never
        ' cleared here.
        Dim mMeisai(10) As Short

        Dim rec05 As cRecord
        Dim rec03_基本 As New cRecord
        Dim rec01_基本_空 As New cRecord
        Dim rec02_請求 As cRecord
        Dim rec03_緊急時療養費 As New cRecord
        Dim rec04_特別療養費 As New cRecord
        Dim rec10_サービス As cRecord

        ' Sets how many slots of each record type one form page holds. An identifier not listed
        ' here leaves every maximum at zero.
        Select Case Val(交換情報識別番号)
            Case 7131, 7132
                ' Form 7131 gets the later layout only from a claim month of 201204 onward, with
                ' fewer 02 slots and more 12 slots. For example, month 201203 keeps 12/4/5.
                If Val(交換情報識別番号) = 7131 And Is平成24年以降(年月) = True Then
                    m療養_Max = 10
                    m食_Max = 4
                    mサービス_Max = 7
                    m特定_Max = 0
                Else
                    m療養_Max = 12
                    m食_Max = 4
                    mサービス_Max = 5
                    m特定_Max = 0
                End If
            Case 7143, 7144
                m療養_Max = 10
                m食_Max = 1
                mサービス_Max = 1
                m特定_Max = 4
            Case 7155, 7156
                m療養_Max = 4
                m特別療養_Max = 1
                m食_Max = 1
                m特定_Max = 2
                m4_Max支援を越えた回数 = 2
            Case 7171, 7172
                m療養_Max = 11
                m食_Max = 1
                mサービス_Max = 0
                m特定_Max = 1
            Case 7173, 7174
                m療養_Max = 11
                m食_Max = 1
                mサービス_Max = 0
                m特定_Max = 1
            Case 7175, 7176
                m療養_Max = 10
                m食_Max = 1
                mサービス_Max = 0 '社会福祉法人
                m特定_Max = 1
            Case 7177
                m療養_Max = 10
                m食_Max = 1
            Case 7183
                m療養_Max = 10
                m食_Max = 1
                mサービス_Max = 2 '社会福祉法人
                m特定_Max = 4
            Case 7194, 7195
                m療養_Max = 4
                m食_Max = 1
                m特別療養_Max = 1
                mサービス_Max = 0 '社会福祉法人
                m特定_Max = 2
                m4_Max支援を越えた回数 = 2
        End Select

        ' These arrays are later resized with ReDim Preserve to exactly the records found on the
        ' page being printed, so their initial bounds matter only before the first page.
        Dim rec02_PageList() As cRecord
        ReDim rec02_PageList(m療養_Max)
        Dim rec03_PageList() As cRecord
        ReDim rec03_PageList(m特別療養_Max)
        Dim rec10_PageList() As cRecord
        ReDim rec10_PageList(m食_Max)
        Dim rec12_PageList() As cRecord
        ReDim rec12_PageList(mサービス_Max)
        Dim rec11_PageList() As cRecord
        ReDim rec11_PageList(m特定_Max)
        Dim rec04_4_Max支援を越えた回数_PageList() As cRecord
        ReDim rec04_4_Max支援を越えた回数_PageList(m4_Max支援を越えた回数)

        Dim rec01_基本 As New cRecord
        Dim pagePtr As New cListRiyosyaRecords(Nothing)

        Dim recPageListIN利用者 As cListRiyosyaRecords
        Dim mPage数 As Integer

        Dim loopNo As Integer
        Dim icpageNo As Integer

        Dim aList請求列 As List(Of cListRiyosyaRecords)
        Dim bList介護給付列 As List(Of cListRiyosyaRecords)
        Dim listMax As Integer
        Dim CNT As Integer
        Dim listtemp As cListRiyosyaRecords
        Dim cntPage支援を越えた回数 As Double

        ' Users are processed one at a time in the order returned by _MyList利用者毎_ソート. All counters
        ' declared inside the loop restart for each user.
        For Each recPageListIN利用者 In _MyList利用者毎_ソート(_MyList利用者毎)
            ReDim rec03_PageList(m特別療養_Max)
            '被保険者毎請求明細書単位で作成
            Dim m被保険者List As New List(Of cListRiyosyaRecords)

            Dim lowCNT_rec02 As Integer = 0

            Dim lowCNT_rec10 As Integer = 0
            Dim lowCNT_rec11 As Integer = 0
            Dim lowCNT_rec04 As Integer = 0
            Dim lowCNT_rec03 As Integer = 0
            Dim lowCNT_rec12 As Integer = 0

            Dim comp介護 As Double = 0
            Dim comp訪問 As Double = 0
            Dim comp特別 As Double = 0
            Dim Max添付数 As Double = 0
            Dim Max添付ファイル数 As Double = 0
            ' First pass: counts real records per type to find how many pages this user needs.
            For Each bwith_rec As cRecord In recPageListIN利用者.ListOfRecord
                Select Case bwith_rec._レコード種別コード


                    Case "02"
                        lowCNT_rec02 += 1
                    Case "10"
                        lowCNT_rec10 += 1
                    Case サービス番号_11_訪問介護
                        lowCNT_rec11 += 1
                    Case "04"
                        lowCNT_rec04 += 1
                    Case "03", "13"
                        lowCNT_rec03 += 1
                    Case "12"
                        lowCNT_rec12 += 1


                End Select

            Next


            Dim cnt03 As Integer = 0
            '2005.11.14
            comp介護 = lowCNT_rec02 / (m療養_Max + cnt03)
            comp訪問 = lowCNT_rec10 / m食_Max
            comp特別 = lowCNT_rec11 / m特定_Max
            Max添付数 = lowCNT_rec04 / m4_Max支援を越えた回数
            Dim comp緊急 As Double = 0
            Dim compサービス As Double = 0
            ' Types with no slots on this form are skipped, leaving their ratio at 0.
            If m特別療養_Max > 0 Then comp緊急 = lowCNT_rec03 / m特別療養_Max
            If mサービス_Max > 0 Then compサービス = lowCNT_rec12 / mサービス_Max
            Dim listComp() As Double = {comp介護, comp訪問, comp特別, Max添付数, comp緊急, compサービス}
            ' Keeps the largest ratio, so the type that needs the most pages decides the page
            ' count. A NaN ratio never passes the > test.
            For Each cntPage支援を越えた回数 In listComp
                If cntPage支援を越えた回数 > Max添付ファイル数 Then Max添付ファイル数 = cntPage支援を越えた回数
            Next
            ' A user with no counted records still gets one page so that the basic information is
            ' printed.
            If 0 = Max添付ファイル数 Then Max添付ファイル数 = 1

            m被保険者List = New List(Of cListRiyosyaRecords)
            ' Example: ratios 2.3, 1.25 and 0.43 give Ceiling 3, so three template pages are
            ' built.
            For loopNo = 1 To CInt(Math.Ceiling(Max添付ファイル数))
                pagePtr = New cListRiyosyaRecords(Nothing)
                ' Slot 0 of every page holds the shared empty basic record. Only page 0 has it
                ' replaced by the real "01" record below.
                pagePtr.ListOfRecord.Add(rec01_基本_空)
                m被保険者List.Add(pagePtr)
                ' Placeholder order fixes the index layout: 0 basic, then 02, 03/13, 04, 10,
                ' service-11 and 12 blocks. The placement code below computes offsets from exactly
                ' this order.
                For icpageNo = 1 To m療養_Max
                    rec02_請求 = New cRecord
                    rec02_請求._レコード種別コード = "02"
                    pagePtr.ListOfRecord.Add(rec02_請求)
                Next

                For icpageNo = 1 To m特別療養_Max
                    rec03_緊急時療養費 = New cRecord

                    ' Placeholders take code "13" from 201204 and "03" before, matching the
                    ' period's record type.
                    If Is平成24年以降(年月) Then
                        rec03_緊急時療養費._レコード種別コード = "13"
                    Else
                        rec03_緊急時療養費._レコード種別コード = "03"
                    End If

                    pagePtr.ListOfRecord.Add(rec03_緊急時療養費)

                Next
                ' Example for 7155: slots 1-4 hold 02, slot 5 holds 03/13, slots 6-7 hold 04, slot
                ' 8 holds 10 and slots 9-10 hold service-11.
                For icpageNo = 1 To m4_Max支援を越えた回数
                    rec04_特別療養費 = New cRecord
                    rec04_特別療養費._レコード種別コード = "04"
                    pagePtr.ListOfRecord.Add(rec04_特別療養費)

                Next


                For icpageNo = 1 To m食_Max
                    rec10_サービス = New cRecord
                    rec10_サービス._レコード種別コード = "10"
                    pagePtr.ListOfRecord.Add(rec10_サービス)
                Next


                For icpageNo = 1 To m特定_Max
                    Dim rec11_特定 As New cRecord
                    rec11_特定._レコード種別コード = サービス番号_11_訪問介護
                    pagePtr.ListOfRecord.Add(rec11_特定)
                Next


                For icpageNo = 1 To mサービス_Max
                    rec05 = New cRecord
                    rec05._レコード種別コード = "12"
                    pagePtr.ListOfRecord.Add(rec05)
                Next
            Next
            ' Dumps the template pages to the debug output only.
            For Each bwith_list As cListRiyosyaRecords In m被保険者List
                For Each bwith_rec As cRecord In bwith_list.ListOfRecord
                    Debug.Print(bwith_rec.ToString)
                Next
            Next
            ' The slot counters restart at 1 because they now mean the next free slot on the
            ' current page, not a total. The page counters restart at 0.
            loopNo = 0
            icpageNo = 0
            lowCNT_rec02 = 1
            lowCNT_rec10 = 1
            CNT = 1
            lowCNT_rec11 = 1
            Dim lowCNT_rec04seq As Integer = 1
            Dim cnt12Page As Integer = 0
            lowCNT_rec04 = 1
            Dim listNo As Integer = 0
            Dim cnt食Max支援を越えた回数 As Integer = 0
            Dim cnt請求Max支援を越えた回数 As Integer = 0
            Dim cnt4_Max支援を越えた回数 As Integer = 0
            Dim bptr_請求max支給限度額 As New cRecord
            Dim rec特別 As New cRecord
            Debug.Print("---------------")
            ' Second pass: each real record overwrites the next placeholder of its type. Every
            ' type keeps its own page counter, so types fill pages independently.
            For Each bwith_rec As cRecord In recPageListIN利用者.ListOfRecord
                Select Case bwith_rec._レコード種別コード

                    Case "01"
                        ' The real basic record is placed only on page 0. Later pages keep the
                        ' empty placeholder.
                        m被保険者List(0).ListOfRecord.Item(0) = bwith_rec
                        rec01_基本 = bwith_rec

                    Case "02"
                        ' When all m療養_Max slots of a page are used, the next 02 record starts at
                        ' slot 1 of the following page.
                        If m療養_Max + 1 + cnt03 = lowCNT_rec02 Then
                            listNo = listNo + 1
                            lowCNT_rec02 = 1
                        End If
                        m被保険者List(listNo).ListOfRecord.Item(0 + lowCNT_rec02) = bwith_rec
                        lowCNT_rec02 += 1


                    Case "03", "13"

                        ' Once a page's slots for "03" and "13" are full, icpageNo moves to the
                        ' next page.
                        If m特別療養_Max + 1 = lowCNT_rec04seq Then
                            If m特別療養_Max > 0 Then icpageNo = icpageNo + 1
                            lowCNT_rec04seq = 1
                        End If
                        ' 03/13 slots begin right after the 02 block, at index m療養_Max + 1.
                        m被保険者List(icpageNo).ListOfRecord.Item(m療養_Max + lowCNT_rec04seq) = bwith_rec
                        lowCNT_rec04seq += 1

                    Case "04"
                        ' Of the 04 records, the one with sequence number "99" is also kept
                        ' separately and passed to the special-cost printing.
                        If bwith_rec.特別療養費レコード順次番号 = "99" Then
                            rec特別 = bwith_rec
                        End If

                        If m4_Max支援を越えた回数 + 1 = lowCNT_rec04 Then
                            cnt4_Max支援を越えた回数 = cnt4_Max支援を越えた回数 + 1
                            lowCNT_rec04 = 1
                        End If
                        ' 04 slots follow the 02 block and the single 03/13 slot. Example for
                        ' 7155: 4 + 1 + 1 = 6 for the first 04 record.
                        Dim faField As Integer = (m療養_Max + lowCNT_rec04 + 1)
                        m被保険者List(cnt4_Max支援を越えた回数).ListOfRecord.Item(faField) = bwith_rec
                        lowCNT_rec04 += 1
                    Case "10"
                        If m食_Max + 1 = lowCNT_rec10 Then
                            cnt食Max支援を越えた回数 = cnt食Max支援を越えた回数 + 1
                            lowCNT_rec10 = 1
                        End If
                        ' 10 slots start after the 02, 03/13 and 04 blocks.
                        m被保険者List(cnt食Max支援を越えた回数).ListOfRecord.Item(m療養_Max + m特別療養_Max + m4_Max支援を越えた回数 + lowCNT_rec10) = bwith_rec
                        lowCNT_rec10 += 1

                    Case サービス番号_11_訪問介護
                        ' The service-11 record with sequence "99" is kept separately and passed
                        ' to the facility-resident service printing.
                        If bwith_rec.特定入所レコード順次番号 = "99" Then
                            bptr_請求max支給限度額 = bwith_rec
                        End If
                        If m特定_Max + 1 = lowCNT_rec11 Then
                            cnt請求Max支援を越えた回数 = cnt請求Max支援を越えた回数 + 1
                            lowCNT_rec11 = 1
                        End If
                        ' Service-11 slots follow the 10 block.
                        m被保険者List(cnt請求Max支援を越えた回数).ListOfRecord.Item(m療養_Max + m特別療養_Max + m4_Max支援を越えた回数 + m食_Max + lowCNT_rec11) = bwith_rec
                        lowCNT_rec11 += 1
                    Case "12"
                        ' A form with no slots of this type has nowhere to print the record.
                        If mサービス_Max = 0 Then Continue For
                        If mサービス_Max + 1 = CNT Then
                            cnt12Page = cnt12Page + 1
                            CNT = 1
                        End If
                        ' 12 slots come last, after every other block.
                        m被保険者List(cnt12Page).ListOfRecord.Item(m療養_Max + m特別療養_Max + m4_Max支援を越えた回数 + m食_Max + m特定_Max + 0 + CNT) = bwith_rec
                        CNT += 1

                End Select
            Next

            ' Start empty, so that a payer that is absent adds no pages.
            aList請求列 = New List(Of cListRiyosyaRecords)
            bList介護給付列 = New List(Of cListRiyosyaRecords)

            For Each listtemp In m被保険者List
                For Each bwith_rec As cRecord In listtemp.ListOfRecord

                    If bwith_rec._レコード種別コード = "01" Then
                        ' When the basic record carries both numbers for a second or third public
                        ' payer, the same page list is reused so that the full set prints again
                        ' for that payer.
                        If bwith_rec.公費2_受給者番号 <> "" And bwith_rec.公費2_負担者番号 <> "" Then
                            aList請求列 = m被保険者List
                        End If
                        If bwith_rec.公費3_受給者番号 <> "" And bwith_rec.公費3_負担者番号 <> "" Then
                            bList介護給付列 = m被保険者List
                        End If
                    End If
                Next
            Next

            '2007.10.21

            Dim med() As List(Of cListRiyosyaRecords) = {m被保険者List, aList請求列, bList介護給付列}

            '2007.10.21
            Dim m印刷fileName As Integer = 1
            ' Total page count across all three sets, passed to the page-count printing.
            listMax = 0
            For Each listRecow As List(Of cListRiyosyaRecords) In med
                listMax += listRecow.Count
            Next
            Dim m印刷Page数 As Integer = 0

            For Each bwith_rec As cListRiyosyaRecords In m被保険者List
                For Each bwith_cell As cRecord In bwith_rec.ListOfRecord
                    Debug.Print(bwith_cell.ToString)
                Next
            Next
            ' Sets are printed in a fixed order: main, second payer, third payer. m印刷fileName
            ' tracks that position.
            For Each listRecow As List(Of cListRiyosyaRecords) In med

                ' An empty set still advances m印刷fileName, so the public-expense flag stays tied
                ' to the set's position.
                If listRecow.Count = 0 Then
                    m印刷fileName += 1
                    Continue For
                End If
                Dim m印刷行数 As Integer = 0
                For Each bwith_rec As cListRiyosyaRecords In listRecow
                    m印刷行数 += 1 '最初は0
                    m印刷Page数 += 1 '最初は0
                    Dim lowCNT_page02 As Integer = 0
                    Dim lowCNT_page10 As Integer = 0
                    Dim lowCNT_page12 As Integer = 0
                    Dim lowCNT_page11 As Integer = 0
                    Dim lowCNT_page04 As Integer = 0
                    Dim lowCNT_page03 As Integer = 0

                    Dim rec被保険者 As cRecord

                    ' Splits one template page back into per-type arrays for the print helpers.
                    ' rec03_基本 changes only on a page holding a record whose code is "01",
                    ' otherwise the previous value carries over.
                    For Each rec被保険者 In bwith_rec.ListOfRecord
                        Select Case rec被保険者._レコード種別コード

                            Case "01" : rec03_基本 = rec被保険者
                            Case "02"
                                ' The counters restart per page, so ReDim Preserve trims each
                                ' array to this page's records and drops leftovers from the
                                ' previous page.
                                ReDim Preserve rec02_PageList(lowCNT_page02)
                                rec02_PageList(lowCNT_page02) = rec被保険者
                                lowCNT_page02 += 1

                            Case "03", "13"
                                ReDim Preserve rec03_PageList(lowCNT_page03)
                                rec03_PageList(lowCNT_page03) = rec被保険者
                                lowCNT_page03 += 1

                            Case "04"
                                ReDim Preserve rec04_4_Max支援を越えた回数_PageList(lowCNT_page04)
                                rec04_4_Max支援を越えた回数_PageList(lowCNT_page04) = rec被保険者
                                lowCNT_page04 += 1

                            Case "10"
                                ReDim Preserve rec10_PageList(lowCNT_page10)
                                rec10_PageList(lowCNT_page10) = rec被保険者
                                lowCNT_page10 += 1

                            Case サービス番号_11_訪問介護
                                ReDim Preserve rec11_PageList(lowCNT_page11)
                                rec11_PageList(lowCNT_page11) = rec被保険者
                                lowCNT_page11 += 1

                            Case "12"
                                ReDim Preserve rec12_PageList(lowCNT_page12)
                                rec12_PageList(lowCNT_page12) = rec被保険者
                                lowCNT_page12 += 1
                        End Select
                    Next

                    ' Flag 1 or 0 on the main set depends on whether the first public payer is
                    ' filled in. The second and third sets get 2 and 3.
                    Select Case m印刷fileName

                        Case 1
                            ' Both the recipient and payer numbers must be present for flag 1.
                            If rec03_基本.公費1_受給者番号 <> "" And rec03_基本.公費1_負担者番号 <> "" Then
                                rec03_基本.公費識別フラグ = 1
                            Else
                                rec03_基本.公費識別フラグ = 0
                            End If

                        Case 2
                            rec03_基本.公費識別フラグ = 2

                        Case 3
                            rec03_基本.公費識別フラグ = 3

                    End Select

                    ' Every page after the first in a set is marked as a continuation page.
                    If m印刷行数 > 1 Then
                        rec03_基本.Is2ページ目以降 = True
                    Else
                        rec03_基本.Is2ページ目以降 = False
                    End If

                    ' A fresh cell list collects everything printed for this page.
                    cell = New List(Of c印刷_Cell)
                    print様式2_3_4_5_6_8_9_基本情報(cell, rec03_基本, mPage数)
                    ' Move-in dates are printed only for the forms listed here.
                    Select Case Val(交換情報識別番号)
                        Case 7171, 7172, 7173, 7174, _
                             7183, 7194, 7195
                            print様式6_8_9_基本情報_入居年月日(cell, rec03_基本, mPage数)
                    End Select

                    Select Case Val(交換情報識別番号)
                        Case 7131, 7132
                            print様式2_サービス計画_サービス開始年月日(cell, rec03_基本, mPage数)
                        Case 7143, 7144, 7155, 7156, _
                             7175, 7176, 7177
                            ' Forms 3 and 4 read admission data from the first 10 slot of the
                            ' page.
                            print様式3_4_支援事業者_入退所情報(cell, rec03_基本, rec10_PageList(0), mPage数)
                    End Select

                    print様式2_3_4_5_6_8_9_給付費明細欄(cell, mMeisai, rec03_基本, rec02_PageList, mPage数)


                    ' Only these forms have the 03/13 and 04 sections. 7195 prints the
                    ' designated-illness section instead of the emergency one.
                    If Val(交換情報識別番号) = 7194 Or _
                       Val(交換情報識別番号) = 7195 Or _
                       Val(交換情報識別番号) = 7155 Or _
                       Val(交換情報識別番号) = 7156 Then
                        If Val(交換情報識別番号) = 7195 Then
                            Print様式9_所定疾患施設療養費(cell, rec03_PageList, mPage数, m印刷Page数)
                        Else
                            Print様式4_緊急時施設療養費(cell, rec03_PageList, mPage数, m印刷Page数)
                        End If

                        Print様式4_9_特別療養費(cell, mMeisai, rec03_基本, rec04_4_Max支援を越えた回数_PageList, _
                                            mPage数, rec特別, m印刷Page数)


                    End If

                    ' Form 7131/7132 sums over all 10 records of the page. Every other form uses
                    ' only the first one together with the service-11 records.
                    Select Case Val(交換情報識別番号)
                        Case 7131, 7132
                            Print様式2_請求額集計欄(cell, mMeisai, rec10_PageList, rec03_基本, mPage数)
                        Case Else
                            Print様式3_4_5_6_8_9_請求額集計欄(cell, mMeisai, rec03_基本, rec10_PageList(0), rec11_PageList, mPage数)
                    End Select

                    ' The facility-resident service section appears only on these forms.
                    Select Case Val(交換情報識別番号)
                        Case 7143, 7144, 7155, 7156, _
                             7183, 7194, 7195
                            Print様式3_4_8_9_特定入所者介護サービス費(cell, mMeisai, rec03_基本, rec10_PageList(0), rec11_PageList, mPage数, bptr_請求max支給限度額, m印刷Page数)
                    End Select
                    ' The social-welfare reduction section appears only on these forms and reads
                    ' the 12 records.
                    Select Case Val(交換情報識別番号)

                        Case 7131, 7132, 7143, 7144, 7183

                            Print様式2_3_8_社会福祉法人軽減額(cell, mMeisai, rec12_PageList, rec03_基本, mPage数)
                    End Select
                    ' Prints this page's position out of listMax for the user.
                    print様式2_3_4_5_6_8_9_枚数(cell, mPage数, m印刷Page数, listMax)
                    m印刷処理.PrintDataListOfList.Add(cell)
                    ' The first page of each set is registered with the index of the page just
                    ' added.
                    If rec03_基本.Is2ページ目以降 = False Then Make利用者リスト(rec03_基本, m印刷処理.PrintDataListOfList.Count)


                Next bwith_rec
                ' Moves to the next set's public-expense flag.
                m印刷fileName += 1
            Next

            ' The template pages are discarded before the next user.
            m被保険者List.Clear()
        Next recPageListIN利用者

    End Sub
    ''' <summary>
    ''' Treats the claim month as a yyyymm number. For example, "201204" and later give True and
    ''' "201203" gives False. A value CDbl cannot convert raises an exception.
    ''' </summary>
    Private Function Is平成24年以降(ByVal arg対象年月 As String) As Boolean

        Return CDbl(arg対象年月) >= 201204

    End Function

End Class
