' Computes a user's monthly 国保連 claim records and lays out the printed header of the user invoice
' or receipt. Calc請求計算 builds and totals the actual-results lists on a c請求_利用者情報 record, then
' appends 様式第二 records (and, when asked, 様式第十一 and 様式第七) to a newly created list. Its Boolean
' result says whether any billed service type has an entry in 利用者請求書_サービス事業所リスト. Small shared
' predicates classify service-type codes and home-visit service names. print_請求書または領収書_Header
' appends positioned c印刷_Cell objects to the caller's page list in either a standard or a
' window-envelope layout, and reports the header's bottom edge through endOfTop.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class c印刷_利用者請求書

    ''' <summary>
    ''' Returns True only when some 別表 entry's service type maps to a non-empty entry in
    ''' 利用者請求書_サービス事業所リスト. The 国保連 records in o国保連データ_リスト are built whatever the result, so the
    ''' caller should read the list even when False comes back.
    ''' </summary>
    Public Shared Function Calc請求計算(ByVal rd As c請求_利用者情報, ByRef o国保連データ_リスト As List(Of cデータ_請求_国保連), ByVal is様式第七も請求計算する As Boolean) As Boolean
        ' The caller's list is always replaced, so records from an earlier call are never carried
        ' into this one.
        o国保連データ_リスト = New List(Of cデータ_請求_国保連)

        Dim DB単位数管理_様式第十二 As Boolean = False
        Dim DB短期入所利用者負担額_日数 As New List(Of c月間DB_データ)

        Dim DB単位数管理実績_短期入所系_限度基準額の管理除外_List As New List(Of c単位数管理DB_データ)

        With rd

            ' Runs before anything else so that the per-service-type lists read below start from
            ' this month's actual records.
            .Makeサービス種類別単位数リスト初期化(.DB月間実績_リスト, .DB月単位情報_実績, .DB単位数管理実績_リスト)

            ' A negative limit means no self-pay cap applies. Otherwise the cap goes onto the
            ' first type-11 record whose office is the company's own type-11 office, and Exit For
            ' stops at that one record.
            If 0 <= 利用者請求書_計算中_訪問介護の自費制限単位数 Then
                For Each sDB In .DB単位数管理実績_リスト
                    If 11 = sDB.サービス種類コード.ToInt(False) Then
                        If sDB.FK_サービス提供事業所番号 = 認証適用後のサービス種類別自社FK_事業所List(11) Then
                            sDB.制限給付値 = 利用者請求書_計算中_訪問介護の自費制限単位数
                            Exit For
                        End If
                    End If
                Next
            End If

            .Make提供票リスト(en.ソート_請求_基本.印刷用_事業所別_時間順_短期系_用具_特地加算, en.プランまたは実績.実績, False)

            Dim temp実績_別表リスト As List(Of c請求_基本) = Nothing

            ' The result is stored on rd at the assignment below, so the 様式 builders read it
            ' through .実績_別表リスト rather than from this local.
            temp実績_別表リスト = .Make別表リスト(en.プランまたは実績.実績, DB単位数管理_様式第十二, False)

            Dim d01 As Integer = 0
            Dim d02 As Integer = 0
            Dim d03 As Integer = 0
            Dim d05 As Integer = 0
            Dim d07 As Integer = 0
            Dim d08 As Integer = 0
            Dim d09 As Integer = 0
            Dim d10 As Integer = 0
            Dim d11 As Integer = 0
            Dim d12 As Integer = 0
            Dim d13 As Integer = 0

            ' Upper bound 99 gives 100 slots, indexes 0 to 99.
            Dim ub As Integer() = New Integer(99) {}

            ' Of the totals passed here, only d13 is read again, by the early-return test further
            ' down.
            .Sum単位数_金額(temp実績_別表リスト, ub, Nothing, d01, d02, d03, d05, d07, d08, d09, d10, d11, d12, d13, True, Integer.MinValue)

            rd.実績_別表リスト = temp実績_別表リスト

            Dim is居宅_DB単位数管理_様式第十二 As Boolean = False
            Dim is施設_DB単位数管理_様式第十二 As Boolean = False

            ' Called twice, first with False and then with True. Each call appends its own 様式第二
            ' records to the same list, and the flag it returns forces the full path below.
            is居宅_DB単位数管理_様式第十二 = cデータ_様式第二.Add様式第二_利用者(False, rd, .実績_別表リスト, o国保連データ_リスト)

            is施設_DB単位数管理_様式第十二 = cデータ_様式第二.Add様式第二_利用者(True, rd, .実績_別表リスト, o国保連データ_リスト)

            Dim is様式第十一_総数あり As Boolean = False
            Dim is分類不要_入所者等が1件以上あった As Boolean = False
            Dim is入所者あり As Boolean = False

            If is様式第七も請求計算する Then
                ' The "1.新規" string is passed through unchanged. is分類不要_入所者等が1件以上あった is set by
                ' this call and decides whether 様式第七 is built.
                is様式第十一_総数あり = cデータ_様式第十一.Add(is分類不要_入所者等が1件以上あった, rd, "1.新規", .実績_別表リスト, o国保連データ_リスト)

                If is分類不要_入所者等が1件以上あった Then
                    ' Passes the monthly care-management amounts and additions, together with the
                    ' month-end plan classifications from the insurance card, so that 様式第七 records
                    ' are appended to the same list.
                    Call cデータ_様式第七.Add(rd, rd.DB月単位情報_実績.居宅介護支援費, rd.DB月単位情報_実績.居宅介護支援_初回加算, rd.DB月単位情報_実績.H15_43_運営基準減算, rd.DB月単位情報_実績.退院_退所加算, rd.DB月単位情報_実績.認知症加算, rd.DB月単位情報_実績.独居高齢者加算, rd.DB月単位情報_実績.中山間地域_サービス提供加算, rd.DB月単位情報_実績.入院時連携加算, rd.DB月単位情報_実績.緊急時カンファレンス連携加算, rd.DB月単位情報_実績.複合型サービス連携加算, rd.DB月単位情報_実績.小規模多機能連携加算, rd.保険証情報.月末の居宅サービス計画_特定事業所加算区分, rd.保険証情報.月末の居宅サービス計画_中山間事業所加算区分, rd.保険証情報.月末の居宅サービス計画_集中減算区分, o国保連データ_リスト)
                End If
            End If

            '////////////////////////////////////////////////「その他のサービスは」または「訪問介護サービス_生活援助のみは」///////////////////////////////////////////////////////
            Dim b請求対象コードあり As Boolean = False

            ' The empty branch is intended: when either 様式第二 call reported 様式第十二, processing
            ' always continues. Otherwise a d13 of 0 or less returns False at once, but the 様式第二
            ' records already appended stay in the list.
            If is居宅_DB単位数管理_様式第十二 OrElse is施設_DB単位数管理_様式第十二 Then
                '//--- 合算の場合 第２様式は、国保連請求データとするので常に処理 

            ElseIf 0 >= d13 Then
                Return b請求対象コードあり
            End If
            '////////////////////////////////////////////////「その他のサービス」は///////////////////////////////////////////////////////

            For Each cs_基本 As c請求_基本 In .実績_別表リスト
                With cs_基本
                    ' Stops at the first match. For example, a type-11 entry whose slot in
                    ' 利用者請求書_サービス事業所リスト holds any non-empty text makes the result True.
                    If "" <> 利用者請求書_サービス事業所リスト(.サービス種類.ToInt(False)) Then
                        b請求対象コードあり = True
                        Exit For
                    End If
                End With
            Next
            '////////////////////////////////////////////////

            Return b請求対象コードあり

        End With

    End Function
    ''' <summary>
    ''' True only for type-11 services that are not pure 生活援助. A service of any other type gives
    ''' False, not True.
    ''' </summary>
    Private Shared Function is訪問介護サービス_生活援助のみ以外(ByVal md As c月間DB_データ) As Boolean
        If Not 11 = md.対象_サービス種類.ToInt(False) Then Return False
        Return Not is訪問介護サービス_生活援助(md)
    End Function

    ''' <summary>
    ''' A type-11 name counts as 生活援助 when it holds no "身" and does hold "生活". InStr is 1-based and
    ''' returns 0 when the text is absent, so a name containing both "身" and "生活" gives False.
    ''' </summary>
    Private Shared Function is訪問介護サービス_生活援助(ByVal md As c月間DB_データ) As Boolean
        If 11 = md.対象_サービス種類.ToInt(False) Then
            If 0 = VB.InStr(md.対象_サービスコード名称, "身") Then
                If 0 < InStr(md.対象_サービスコード名称, "生活") Then
                    Return True
                End If
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' False only for types 17, 32, 33, 35, 36, 37, 67 and 99. Every other code, including unknown
    ''' ones, gives True.
    ''' </summary>
    Private Shared Function is医療費控除対象_サービス種類(ByVal syurui As Integer) As Boolean
        Return Not (syurui = 17) And Not (syurui = 67 Or syurui = 32 Or syurui = 37 Or syurui = 33 Or syurui = 36 Or syurui = 35) And Not (syurui = 99)
    End Function

    ''' <summary>
    ''' True only for types 13, 14, 16, 31, 34, 63, 64, 66 and 77.
    ''' </summary>
    Private Shared Function is医療系サービス種類(ByVal syurui As Integer) As Boolean
        Return syurui = 13 Or syurui = 63 Or syurui = 14 Or syurui = 64 Or syurui = 16 Or _
                            syurui = 66 Or syurui = 31 Or syurui = 34 Or 77 = syurui
    End Function

    ''' <summary>
    ''' Appends header cells to pdList in print order and writes the bottom of the last cell into
    ''' endOfTop. caption is appended to the title, whose prefix depends on Is居住者.
    ''' </summary>
    Private Sub print_請求書または領収書_Header(ByVal pdList As List(Of c印刷_Cell), _
                                ByVal seikyusyoData As cデータ_請求_利用者請求書, ByVal printWidth As Integer, _
                                ByRef endOfTop As Integer, ByVal caption As String)

        Dim temp線の色 As Color = Color.FromArgb(212, 212, 212)
        Dim lng_N As Integer
        Dim TBox As c印刷_Cell
        Dim MemPcell As c印刷_Cell

        Dim TmpStr_Sei() As String = New String(0) {}

        With seikyusyoData
            ' lng_N is the left margin that the label boxes share.
            lng_N = 50

            Dim top, left, width, height As Integer

            ' Despite its name, left holds 100 and is used as the vertical base for the top
            ' positions below.
            left = 100

            Dim HJ事業所名 As String = ""
            Dim HJ支所名 As String = ""
            Dim Sティ As String = ""
            Dim Sノケ As String = ""
            Dim Sジュウ2 As String = ""
            Dim Sジュウ3 As String = ""
            Dim Sビル As String = ""
            Dim Sテ事業所 As String = ""
            ' Fills the eight strings with the company's billing name, branch name, address parts
            ' and phone. An empty branch name later switches to the service-provider name, phone
            ' and address.
            Call mCashManager.Get自社情報().Get請求書用_名称や住所など(HJ事業所名, HJ支所名, Sティ, Sノケ, Sジュウ2, Sジュウ3, Sビル, Sテ事業所)

            ' Standard layout: title, month, user name, then an office block. The window-envelope
            ' layout in the Else branch prints a mailing address instead of the office block.
            If Not Is封筒の窓付き印刷 Then
                TBox = New c印刷_Cell
                pdList.Add(TBox)
                With TBox
                    .Copies = 1
                    If seikyusyoData.Is居住者 Then
                        .Text1 = "居住者サービス利用等　" & caption
                    Else
                        .Text1 = "介護保険サービス利用料等　" & caption
                    End If
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 12
                    .FontBold = True
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                    .NoFrame = True
                    .left = lng_N + 0
                    ' Places the title at 150, from the base of 100 plus 50.
                    .top = left + 50
                    .width = printWidth
                End With

                ' CellCopy with 同位置 clones the cell at the same spot, so each following cell
                ' inherits the previous one's settings and only the changed properties are set.
                TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                With TBox
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .FontBold = False
                    .Text1 = "（ " & fc.d日付関係.__和暦YM_MyDate内部用(seikyusyoData.請求対象年月) & "分 ）   "
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .left = printWidth
                    .width = 0
                    .top = .top + 50
                End With

                TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                With TBox
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .NoFrame = False
                    .FrameBold = 4
                    .Text1 = "利用者氏名 "
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                    .left = lng_N
                    ' The framed name label sits at 220 and is 70 high, with the value cell to its
                    ' right filling the width up to printWidth.
                    .top = left + 120
                    .width = 435
                    .height = 70
                End With
                ' MemPcell keeps the label cell as the anchor for the rows placed below it.
                MemPcell = TBox

                TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.右, 1)
                With TBox
                    .Text1 = " " & seikyusyoData.氏名 & "  様"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .width = printWidth - .left
                End With

                ' A 180-high framed box below the label encloses the three office rows.
                TBox = TBox.CellCopy(MemPcell, pdList, en.印刷セル_コピー方向.下, 1)
                With TBox
                    .height = 180

                End With
                MemPcell = TBox

                TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                With TBox
                    .Text1 = "事業所名 "
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .NoFrame = True
                    ' Each row is one third of the 180-high box, Fix(180 / 3) = 60, so the three
                    ' rows fill it exactly.
                    .height = Microsoft.VisualBasic.Fix(MemPcell.height / 3)
                End With

                TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.下, 1)
                TBox.Text1 = "電話番号 "

                TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.下, 1)
                TBox.Text1 = "住所 "

                TBox = TBox.CellCopy(MemPcell, pdList, en.印刷セル_コピー方向.右, 1)
                With TBox
                    .width = printWidth - .left
                End With

                TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                With TBox

                    Dim tmp事業所名称 As String = HJ支所名
                    ' With no branch name, the provider's own name is printed instead.
                    If "" = tmp事業所名称 Then tmp事業所名称 = cデータ_請求_利用者請求書.サービス提供_事業所名称

                    TmpStr_Sei = m印刷処理.MakeSentence(tmp事業所名称, 32, vbCrLf, False)
                    ' ReDim Preserve keeps indexes 1 and 2, which are the only ones read, and
                    ' drops any further lines. Slots it adds are Nothing, which VB compares equal
                    ' to "", so the second-line test sees no wrap.
                    ReDim Preserve TmpStr_Sei(2)
                    .Text1 = TmpStr_Sei(1)
                    .Text2 = TmpStr_Sei(2)
                    ' If the name needed a second line at 32 characters, it is reprinted at 8pt
                    ' and rewrapped at 38 characters to fit more on each line.
                    If "" <> TmpStr_Sei(2) Then
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 8

                        TmpStr_Sei = m印刷処理.MakeSentence(tmp事業所名称, 38, vbCrLf, False)
                        ReDim Preserve TmpStr_Sei(2)
                        .Text1 = TmpStr_Sei(1)
                        .Text2 = TmpStr_Sei(2)
                    End If
                    ' Nudged down 4 for the office name; the next row subtracts 4 again to return
                    ' to the 60-step grid.
                    .top = .top + 4
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .NoFrame = True
                    .height = Microsoft.VisualBasic.Fix(MemPcell.height / 3)
                End With

                TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.下, 1)
                With TBox
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .top = .top - 4
                    .Text1 = " ℡：" & Sテ事業所
                End With

                ' With no branch name, the provider's phone replaces the company phone.
                If "" = HJ支所名 Then
                    TBox.Text1 = " ℡：" & .サービス提供_連絡先_電話番号
                End If

                TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.下, 1)
                TmpStr_Sei = m印刷処理.MakeSentence(Sノケ & Sジュウ2 & Sジュウ3 & Sビル, 32, vbCrLf, False)
                ' The same fallback as the phone: without a branch name, the provider's address is
                ' used.
                If "" = HJ支所名 Then TmpStr_Sei = m印刷処理.MakeSentence(.サービス提供_所在地, 32, vbCrLf, False)
                ReDim Preserve TmpStr_Sei(2)
                TBox.Text1 = " " & TmpStr_Sei(1)

                If TmpStr_Sei(2) <> "" Then
                    TBox.Text2 = " " & TmpStr_Sei(2)
                    ' A two-line address shrinks the cell by 20.
                    TBox.height = TBox.height - 20
                End If

                ' Facility mode prints a blank, unframed spacer row instead of the care-plan
                ' office row.
                If PropRes.IsSisetu_32_33_51 Then
                    TBox = TBox.CellCopy(MemPcell, pdList, en.印刷セル_コピー方向.下, 1)
                    With TBox
                        .NoFrame = True
                        .height = 110
                    End With
                Else
                    TBox = TBox.CellCopy(MemPcell, pdList, en.印刷セル_コピー方向.下, 1)
                    With TBox
                        .height = 110
                        .Text1 = "居宅サービス計画を作成 "
                        .Text2 = "した居宅介護支援事業所 "
                    End With

                    MemPcell = TBox

                    TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.右, 1)

                    With TBox
                        .Text1 = " " & seikyusyoData.支援事業者_事業所番号
                        Dim tm As String
                        tm = " " & seikyusyoData.支援事業者_事業所名称
                        TmpStr_Sei = m印刷処理.MakeSentence(tm, 32, vbCrLf, False)
                        ReDim Preserve TmpStr_Sei(2)
                        .Text2 = TmpStr_Sei(1)
                        .Text3 = TmpStr_Sei(2)
                        If "" <> TmpStr_Sei(2) Then
                            .FontName = "ＭＳ ゴシック"
                            .Fontsize = 9

                            TmpStr_Sei = m印刷処理.MakeSentence(tm, 36, vbCrLf, False)
                            ReDim Preserve TmpStr_Sei(2)
                            .Text2 = TmpStr_Sei(1)
                            .Text3 = TmpStr_Sei(2)
                        End If
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .width = printWidth - .left
                    End With
                End If

            Else

                ' Window-envelope layout: the mailing address sits above the title, at the
                ' top-left, so that it shows through the envelope window.
                TBox = New c印刷_Cell
                pdList.Add(TBox)
                With TBox
                    .Copies = 1
                    If seikyusyoData.Is居住者 Then
                        .Text1 = "居住者サービス利用等　" & caption
                    Else
                        .Text1 = "介護保険サービス利用料等　" & caption
                    End If
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 12
                    .FontBold = True
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                    .NoFrame = True
                    .left = lng_N + 0
                    ' The title drops to 340, from the base of 100 plus 240, which leaves room for
                    ' the address block printed at 80 to 230.
                    .top = left + 50 + 190
                    .width = printWidth
                End With

                TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                With TBox
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .FontBold = False
                    .Text1 = "（ " & fc.d日付関係.__和暦YM_MyDate内部用(seikyusyoData.請求対象年月) & "分 ）   "
                    .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
                    .left = printWidth
                    .width = 0
                    .top = .top + 50
                End With

                TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                With TBox
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 8
                    .FontBold = False
                    .Text1 = "〒 " & seikyusyoData.請求書送付先_郵便番号
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    ' Postal code at left 20, top 80, in 8pt.
                    .left = lng_N - 30
                    .top = left - 20
                    .width = 0
                End With

                ' The mailing address lines are joined with a full-width space and wrapped at 19
                ' characters into two lines, at tops 130 and 180.
                TmpStr_Sei = m印刷処理.MakeSentence(.請求書送付先_住所1 & "　" & .請求書送付先_住所2, 19, vbCrLf, False)
                ReDim Preserve TmpStr_Sei(2)
                TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                With TBox
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .FontBold = False
                    .top = .top + 50
                    .Text1 = TmpStr_Sei(1)
                End With

                TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                With TBox
                    .top = .top + 50
                    .Text1 = TmpStr_Sei(2)
                End With

                TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                With TBox
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 12
                    .FontBold = False
                    .top = .top + 50
                    ' The addressee name is at 230, in 12pt, indented with full-width spaces.
                    .Text1 = "　　　" & seikyusyoData.請求書送付先_宛名 & " 様"
                End With

                TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.同位置, 1)
                With TBox
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 10
                    .NoFrame = False
                    .FrameBold = 4
                    .Text1 = "利用者氏名 "
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                    .left = lng_N
                    ' The name label starts at 400, below the month line.
                    .top = left + 300
                    .width = 435
                    .height = 70
                End With
                MemPcell = TBox

                TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.右, 1)
                With TBox
                    .Text1 = " " & seikyusyoData.氏名 & "  様"
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .width = printWidth - .left
                End With

                If PropRes.IsSisetu_32_33_51 Then
                    TBox = TBox.CellCopy(MemPcell, pdList, en.印刷セル_コピー方向.下, 1)
                    With TBox
                        .NoFrame = True
                        ' The facility spacer is 100 high here, against 110 in the standard
                        ' layout.
                        .height = 100
                    End With
                Else
                    TBox = TBox.CellCopy(MemPcell, pdList, en.印刷セル_コピー方向.下, 1)
                    With TBox
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = 10
                        .FontBold = False
                        .FrameBold = 4
                        .height = 110
                        .Text1 = "居宅サービス計画を作成 "
                        .Text2 = "した居宅介護支援事業所 "
                        .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                    End With
                    MemPcell = TBox

                    TBox = TBox.CellCopy(TBox, pdList, en.印刷セル_コピー方向.右, 1)

                    With TBox
                        .Text1 = " " & seikyusyoData.支援事業者_事業所番号
                        Dim tm As String
                        tm = " " & seikyusyoData.支援事業者_事業所名称
                        TmpStr_Sei = m印刷処理.MakeSentence(tm, 32, vbCrLf, False)
                        ReDim Preserve TmpStr_Sei(2)
                        .Text2 = TmpStr_Sei(1)
                        .Text3 = TmpStr_Sei(2)
                        If "" <> TmpStr_Sei(2) Then
                            .FontName = "ＭＳ ゴシック"
                            .Fontsize = 9

                            TmpStr_Sei = m印刷処理.MakeSentence(tm, 36, vbCrLf, False)
                            ReDim Preserve TmpStr_Sei(2)
                            .Text2 = TmpStr_Sei(1)
                            .Text3 = TmpStr_Sei(2)
                        End If
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        .width = printWidth - .left
                    End With
                End If
            End If

            ' endOfTop is the bottom edge of the last cell appended, which is either the spacer or
            ' the care-plan office value cell. The caller starts the body from this value.
            endOfTop = TBox.top + TBox.height
        End With
    End Sub

End Class
