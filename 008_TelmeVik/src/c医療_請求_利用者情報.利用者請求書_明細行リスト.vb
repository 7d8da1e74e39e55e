' Builds the medical home-nursing rows of one user's invoice, and holds small lookup helpers used
' in medical billing. The main function walks the user's claims, grouped by start date. For each
' claim it queues heading rows, adds detail rows found by reflecting over the claim's Int32
' fields, and closes with a total row, all in one output list. A read-only property finds the day
' in the month when the insurance card changes, and a private comparer orders monthly records by
' start time and service type. Two nested classes keep shared lookup tables that must be filled
' before their lookups run.
Imports System.Runtime.InteropServices.Marshal
Imports System.Reflection

Partial Public Class c医療_請求_利用者情報

    ''' <summary>
    ''' Returns invoice rows for every kept claim of this user, in print order. Claims are visited
    ''' in list order within each start-date group. Rows are shared objects, so later steps zero or
    ''' replace rows already in the result list, including rows from earlier claims.
    ''' </summary>
    Public Function Make医療_利用者請求書_明細行リスト() As List(Of cデータ_請求_利用者請求書.c請求_1行分_データ)

        Dim l_1利用者_医療_利用者請求書用_明細リスト As List(Of cデータ_請求_利用者請求書.c請求_1行分_データ) = New List(Of cデータ_請求_利用者請求書.c請求_1行分_データ)
        ' Set when any claim in any group has a positive billed amount. Once set, claims billed at
        ' zero are skipped in the second pass. A user whose claims are all zero still gets rows
        ' for every claim.
        Dim Bool公費あり As Boolean = False
        For Each lList保険のリスト In m一利用者の中の開始日別_医療データ_リスト
            For Each 保険 As cデータ_医療_保険請求 In lList保険のリスト
                If 0 < 保険.請求金額 Then
                    Bool公費あり = True
                    Exit For
                End If
            Next
            If Bool公費あり Then Exit For
        Next

        For Each lList保険のリスト In m一利用者の中の開始日別_医療データ_リスト
            Dim lInt以降の件数 As Integer = 0

            For Each l保険 As cデータ_医療_保険請求 In lList保険のリスト

                If Bool公費あり AndAlso 0 = l保険.請求金額 Then Continue For
                If 1 < lList保険のリスト.Count Then lInt以降の件数 += 1

                ' With l保険 spans the whole claim body. Inside the nested With on a row object, a
                ' leading dot refers to the row, which is why claim fields there are written out
                ' in full.
                With l保険
                    Dim L_保険種類 As String = l保険.保険種類

                    ' A type of exactly "公費" is shown as "公費単独" in the header text below.
                    If "公費" = L_保険種類 Then L_保険種類 = "公費単独"
                    Dim l_保険者番号 As String = .保険者番号

                    Dim l_証番号 As String = .記号_番号
                    Dim lStr記号_番号もどき As String = ""

                    ' The patient share in tenths is what insurance does not pay: 給付割合 7 gives 3,
                    ' printed with the unit 割.
                    Dim l_給付率_定率 As Integer = 10 - .給付割合
                    Dim L_給付率_単位 As String = "割"
                    Dim Str保険負担_負担額減額 As String = ")"

                    Dim lList1利用 = New List(Of cデータ_請求_利用者請求書.c請求_1行分_データ)

                    '■１行目　ヘッダー　　保険種類とその負担額
                    Dim l_1行分_データ = New cデータ_請求_利用者請求書.c請求_1行分_データ
                    ' Queued rows wait in lList1利用. They reach the result only when a detail row
                    ' with a non-zero fee is emitted, so a claim with no fees adds no headings.
                    l_1行分_データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_ヘッダ
                    lList1利用.Add(l_1行分_データ)

                    l_1行分_データ = New cデータ_請求_利用者請求書.c請求_1行分_データ
                    With l_1行分_データ
                        .見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_ヘッダ
                        Dim L_記号番号 As String = ""

                        Dim L_ヘッダー As String = l_保険者番号 & " " & l_証番号 & " " & L_保険種類

                        If 0 = l_給付率_定率 Then
                            If 0 < l保険.請求金額_公費１ OrElse 0 < l保険.請求金額_公費２ Then
                                L_ヘッダー = "公費"
                                GoTo 公費あり
                            End If
                        End If

                        If l保険.請求金額 = l保険.請求金額_公費１ + l保険.請求金額_公費２ _
            OrElse l保険.請求金額 = l保険.請求金額_重複時期有の公費 Then
                            L_ヘッダー = "公費"
                            l_給付率_定率 = l保険.給付率_公費１ / 10
                            If "0" <> Mid(Format(l保険.給付率_公費１, "000"), 3, 1) Then
                                l_給付率_定率 = l保険.給付率_公費１
                                L_給付率_単位 = "％"
                            End If
                        Else
                            If 0 < l保険.請求金額_公費１ + l保険.請求金額_公費２ Then
                                Str保険負担_負担額減額 = "・公費あり)"
                            End If
                        End If
公費あり:

                        Dim Str負担額減額 As String = ""
                        If 0 < l保険._利用者請求書用_負担額減額_計算後 Then
                            Str負担額減額 = ""
                            If "円" = l保険._利用者請求書用_負担額減額単位 Then
                                Str負担額減額 = String.Format(" ※負担金額{0}{1}{2}", _
                  Format(l保険._利用者請求書用_負担額減額_計算後, "#,##0"), _
                  l保険._利用者請求書用_負担額減額単位, _
                  l保険._利用者請求書用_負担額減額方法)

                            Else
                                Str負担額減額 = String.Format(" ※負担金額{0}{1}{2}", _
                  Format(l保険._利用者請求書用_負担額減額割合, "#0"), _
                  l保険._利用者請求書用_負担額減額単位, _
                  l保険._利用者請求書用_負担額減額方法)

                            End If
                            Str保険負担_負担額減額 &= Str負担額減額

                        End If

                        l_1行分_データ.サービス名称 = "■医療訪問看護サービス  " _
             & "(" & L_ヘッダー _
             & " " & l_給付率_定率 _
             & L_給付率_単位 & " 負担" _
             & Str保険負担_負担額減額

                        Dim Str公費あり As String = "(公費あり)"
                        Dim Int10負担率 As Integer = 10 - l保険.給付割合

                        ' The label keeps its opening parenthesis. For types without 公費 the
                        ' patient share closes it: type 国保 with 給付割合 7 becomes "(国保・3割負担)".
                        L_記号番号 = "(" & L_保険種類
                        If 0 < InStr(L_記号番号, "公費") Then
                        Else
                            L_記号番号 &= "・" & Int10負担率 & "割負担)"
                        End If
                        ' When either public-funding amount is positive, "(公費あり)" is added. For
                        ' insurance types it follows a space, giving "(国保・3割負担) (公費あり)". When the
                        ' type already names 公費, it replaces the label.
                        If 0 < l保険.請求金額_公費１ OrElse 0 < l保険.請求金額_公費２ Then

                            If 0 < InStr(L_記号番号, "公費") Then
                                L_記号番号 = ""
                            Else
                                L_記号番号 &= " "
                            End If
                            L_記号番号 &= Str公費あり
                        End If

                        Dim Str負担額減額2 As String = ""
                        ' The reduction note is built only when a reduction method is set. A 円
                        ' unit prints the computed amount with thousands separators; any other
                        ' unit prints the ratio. Amount 1500, unit 円 and method M give "
                        ' ※負担金額1,500円M".
                        If "" <> l保険._利用者請求書用_負担額減額方法 Then
                            If "円" = l保険._利用者請求書用_負担額減額単位 Then
                                Str負担額減額2 = String.Format(" ※負担金額{0}{1}{2}", _
                  Format(l保険._利用者請求書用_負担額減額_計算後, "#,##0"), _
                  l保険._利用者請求書用_負担額減額単位, _
                  l保険._利用者請求書用_負担額減額方法)

                            Else
                                Str負担額減額2 = String.Format(" ※負担金額{0}{1}{2}", _
                  Format(l保険._利用者請求書用_負担額減額割合, "#0"), _
                  l保険._利用者請求書用_負担額減額単位, _
                  l保険._利用者請求書用_負担額減額方法)

                            End If
                        End If
                        ' This is the header text the row keeps: the service title, the type label
                        ' and any reduction note.
                        l_1行分_データ.サービス名称 = "■医療訪問看護サービス  " & L_記号番号 & " " & Str負担額減額2
                    End With
                    lList1利用.Add(l_1行分_データ)

                    l_1行分_データ = New cデータ_請求_利用者請求書.c請求_1行分_データ
                    ' This section heading row is the third queued row, placed just before this
                    ' claim's detail rows.
                    l_1行分_データ.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.見出し_医療訪問看護サービス
                    lList1利用.Add(l_1行分_データ)

                    ' These values carry state across consecutive reflected fields. A _単価 field
                    ' opens a priced item, and the following fields fill it: count, _合計 and
                    ' _公費金額１. A _公費金額２ field closes the item and triggers output. _金額 fields and
                    ' the first-day management fee are one-field items.
                    Dim lBool_単価あり As Boolean = False
                    Dim bool_単価なし料金あり As Boolean = False

                    Dim lStr区分末_単価 As String = "_単価"
                    Dim lStr区分末_時間 As String = "_時間"

                    Dim lStr単価名初日 As String = "管理療養費初日_単価"
                    Dim lStr単価名初日以降 As String = "管理療養費２日以降_単価"

                    Dim lInt課金単位数 As Integer = 0
                    Dim lStr課金単位 As String = "情報提供療養費_金額"
                    Dim lStr課金単位ターミナルケア As String = "訪問看護ターミナルケア療養費_金額"

                    Dim L_項目名 As String = ""

                    Dim lInt単価 As Integer = 0
                    Dim lInt料金 As Integer = 0
                    Dim lInt単位数_時間単位 As Integer = 0
                    Dim lInt公費金額１ As Integer = 0
                    Dim lInt公費金額２ As Integer = 0

                    Dim L_課金単位 As en.保険外サービス_課金単位 = en.保険外サービス_課金単位.一日単位
                    Dim lInt単位数合計_情提_件数 As Integer = 0

                    Dim lInt保険請求額合計 As Integer = 0
                    Dim l利用者負担額合計 As Integer = 0

                    Dim lInt単価No As Integer

                    ' Grouping depends on the order in which MyPublicFields yields the fields,
                    ' since each item is recognised from its neighbours. Only Int32 fields with
                    ' names longer than "_公費金額１" are read. GetValue returns Object, and the
                    ' Integer assignments convert it implicitly.
                    For Each lInfo項 As System.Reflection.FieldInfo In cデータ_医療_保険請求.MyPublicFields
                        If "管理療養費_合計" = lInfo項.Name Then
                            lInfo項 = lInfo項
                        End If
                        If Len("_公費金額１") < Len(lInfo項.Name) AndAlso _
            lInfo項.FieldType.Name = "Int32" Then

                            ' The first-day management fee has no separate count. Its value is
                            ' both price and fee, the count is 1, and it is emitted in this same
                            ' pass.
                            If lStr単価名初日 = lInfo項.Name Then
                                L_項目名 = Mid(lStr単価名初日, 1, Len(lStr単価名初日) - Len(lStr区分末_単価))
                                bool_単価なし料金あり = True
                                lInt料金 = lInfo項.GetValue(l保険)
                                lInt単価 = lInt料金
                                lInt単位数_時間単位 = 1

                            Else
                                ' A trailing "_単価" opens a priced item, and the name without the
                                ' suffix becomes the row label: "X_単価" gives "X".
                                If lStr区分末_単価 = Mid(lInfo項.Name, _
              1 + Len(lInfo項.Name) _
              - Len(lStr区分末_単価)) Then
                                    lBool_単価あり = True
                                    lInt単価 = lInfo項.GetValue(l保険)
                                    L_項目名 = Mid(lInfo項.Name, 1, Len(lInfo項.Name) - Len(lStr区分末_単価))


                                Else
                                    If "_合計" = Mid(lInfo項.Name, 1 + Len(lInfo項.Name) - Len("_合計")) Then
                                        lInt料金 = lInfo項.GetValue(l保険)

                                    ElseIf "_公費金額１" = Mid(lInfo項.Name, 1 + Len(lInfo項.Name) - Len("_公費金額１")) Then
                                        lInt公費金額１ = lInfo項.GetValue(l保険)

                                    ElseIf "_公費金額２" = Mid(lInfo項.Name, 1 + Len(lInfo項.Name) - Len("_公費金額２")) Then
                                        ' _公費金額２ is the last field of a priced item and switches
                                        ' to output mode. For names containing 初日, the fee is
                                        ' taken from the price read earlier.
                                        lBool_単価あり = False
                                        bool_単価なし料金あり = True
                                        lInt公費金額２ = lInfo項.GetValue(l保険)
                                        If 0 < InStr(lInfo項.Name, "初日") Then
                                            lInt料金 = lInt単価

                                        End If
                                        L_課金単位 = en.保険外サービス_課金単位.一日単位
                                    Else
                                        ' Inside an open priced item, any other Int32 field is the
                                        ' count. A name containing "_時間" marks the count as hours
                                        ' instead of days.
                                        If lBool_単価あり AndAlso Not bool_単価なし料金あり Then
                                            lInt単位数_時間単位 = lInfo項.GetValue(l保険)
                                            If 0 < InStr(lInfo項.Name, lStr区分末_時間) Then
                                                L_課金単位 = en.保険外サービス_課金単位.時間単位
                                            End If

                                        ElseIf "_金額" = Mid(lInfo項.Name, 1 + Len(lInfo項.Name) - Len("_金額")) Then
                                            L_項目名 = Mid(lInfo項.Name, 1, Len(lInfo項.Name) - Len("_金額"))
                                            L_項目名 = Replace(L_項目名, "訪問看護", "")


                                            bool_単価なし料金あり = True
                                            lInt料金 = lInfo項.GetValue(l保険)
                                            lInt単価 = lInt料金
                                            lInt単位数_時間単位 = 0
                                            L_課金単位 = en.保険外サービス_課金単位.一月単位
                                        End If
                                    End If
                                End If
                            End If

                            If bool_単価なし料金あり Then

                                ' A zero fee produces no row. State is still reset below, so the
                                ' next field starts a fresh item.
                                If 0 <> lInt料金 Then

                                    If 0 < InStr(L_項目名, "２日以降") Then

                                        lInfo項 = lInfo項

                                    End If
                                    '単価なしのサービスは
                                    '以降に単価ありもある場合

                                    If 0 < lList1利用.Count Then
                                        For lInt As Integer = 0 To lList1利用.Count - 1
                                            l_1利用者_医療_利用者請求書用_明細リスト.Add(lList1利用(lInt))
                                        Next
                                        lList1利用.Clear() '1サービスの行
                                    End If

                                    Dim l_管理療養費二日以降 As New cデータ_請求_利用者請求書.c請求_1行分_データ

                                    ' A "２日以降" item merges with the row just before it when that
                                    ' row's name contains "初日". With count 0, the first-day row
                                    ' object is removed and reused as the new row, keeping its
                                    ' name and price. Otherwise the first-day row stays, but its
                                    ' count and amounts become 0 and are hidden.
                                    If (0 < InStr(L_項目名, "２日以降") AndAlso 1 <= l_1利用者_医療_利用者請求書用_明細リスト.Count) AndAlso _
                                        0 < InStr(l_1利用者_医療_利用者請求書用_明細リスト(l_1利用者_医療_利用者請求書用_明細リスト.Count - 1).サービス名称, "初日") Then

                                        If 0 = lInt単位数_時間単位 Then
                                            l_管理療養費二日以降 = l_1利用者_医療_利用者請求書用_明細リスト(l_1利用者_医療_利用者請求書用_明細リスト.Count - 1)

                                            L_項目名 = l_管理療養費二日以降.サービス名称
                                            lInt単価 = l_管理療養費二日以降.単位数単価

                                            Dim l_初日行 As cデータ_請求_利用者請求書.c請求_1行分_データ
                                            l_初日行 = l_1利用者_医療_利用者請求書用_明細リスト(l_1利用者_医療_利用者請求書用_明細リスト.Count - 1)
                                            l_1利用者_医療_利用者請求書用_明細リスト.Remove(l_初日行)

                                            ' The running sums are reduced by the removed row's
                                            ' amounts so they are not counted twice when the
                                            ' reused row is added back.
                                            Dim l保険請求額 As Integer = l_初日行.保険請求額 + l_初日行.利用者負担額
                                            lInt単位数合計_情提_件数 -= l保険請求額

                                            lInt保険請求額合計 -= l_初日行.保険請求額
                                            l利用者負担額合計 -= l_初日行.利用者負担額

                                        Else
                                            With l_1利用者_医療_利用者請求書用_明細リスト(l_1利用者_医療_利用者請求書用_明細リスト.Count - 1)

                                                .回数 = 0
                                                Dim L保険請求額 As Integer = .保険請求額 + .利用者負担額
                                                lInt単位数合計_情提_件数 -= L保険請求額
                                                lInt保険請求額合計 -= .保険請求額
                                                l利用者負担額合計 -= .利用者負担額
                                                .保険請求額 = 0
                                                .利用者負担額 = 0


                                            End With
                                            l_1利用者_医療_利用者請求書用_明細リスト(l_1利用者_医療_利用者請求書用_明細リスト.Count - 1).回数 = 0
                                            l_1利用者_医療_利用者請求書用_明細リスト(l_1利用者_医療_利用者請求書用_明細リスト.Count - 1).保険請求額 = 0
                                            l_1利用者_医療_利用者請求書用_明細リスト(l_1利用者_医療_利用者請求書用_明細リスト.Count - 1).利用者負担額 = 0

                                            l_1利用者_医療_利用者請求書用_明細リスト(l_1利用者_医療_利用者請求書用_明細リスト.Count - 1).Is金額を印刷しない = True

                                        End If
                                    End If
                                    With l_管理療養費二日以降
                                        .見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス
                                        .サービス名称 = L_項目名

                                        ' Rows about the 24-hour service are renamed by 体制加算_２４時間:
                                        ' "2" gives 対応 and "3" gives 連絡. Other values keep the
                                        ' name derived from the field.
                                        If 0 < InStr(.サービス名称, "２４時間") Then
                                            If "2" = l保険.体制加算_２４時間 Then
                                                .サービス名称 = "２４時間対応体制加算"

                                            ElseIf "3" = l保険.体制加算_２４時間 Then
                                                .サービス名称 = "２４時間連絡体制加算"

                                            End If
                                        End If
                                        .単位数単価 = lInt単価
                                        ' Rows triggered by a field whose name contains 初日 keep
                                        ' zero amounts. Other rows take the claim-wide insurance
                                        ' and patient amounts, and these are zeroed again before
                                        ' the total row is added.
                                        If 0 < InStr(lInfo項.Name, "初日") Then
                                        Else
                                            .保険請求額 = l保険._利用者請求用_保険のみの保険給付金額
                                            .利用者負担額 = l保険._利用者請求書用_利用者負担額
                                        End If

                                        .回数 = lInt単位数_時間単位

                                        .保険外サービス用_課金単位 = L_課金単位

                                        lInt保険請求額合計 += .保険請求額
                                        l利用者負担額合計 += .利用者負担額

                                        lInt単位数合計_情提_件数 += lInt料金

                                        .明細または合計 = en.利用者請求書_行区分.明細行
                                        ' Every detail row hides its amounts; money is printed on
                                        ' the total row.
                                        .Is金額を印刷しない = True
                                        .医療_保険者番号 = l保険.保険者番号
                                        .医療_記号_番号 = l保険.記号_番号
                                        ' Only the first payer and recipient numbers are copied.
                                        ' The recipient array is read at index 0 whenever the
                                        ' payer array is non-empty.
                                        If l保険.公費負担者番号 IsNot Nothing AndAlso _
                      1 <= l保険.公費負担者番号.Length Then
                                            .医療_公費負担者番号 = l保険.公費負担者番号(0)
                                            .医療_公費受給者番号 = l保険.公費負担医療の受給者番号(0)

                                        End If

                                    End With
                                    ' A row named with 基本療養費Ⅱ is inserted before the first detail
                                    ' row anywhere in the result list, so it leads the details.
                                    ' When no detail row exists yet, it is appended.
                                    If 0 < l_1利用者_医療_利用者請求書用_明細リスト.Count AndAlso _
                                        0 < InStr(l_管理療養費二日以降.サービス名称, "基本療養費Ⅱ") Then
                                        Dim bool基本療養費Ⅱ_早に入れる_してる As Boolean = False
                                        For lInt単価No = 0 To l_1利用者_医療_利用者請求書用_明細リスト.Count - 1
                                            If en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス = l_1利用者_医療_利用者請求書用_明細リスト(lInt単価No).見出し明細情報区分 Then
                                                bool基本療養費Ⅱ_早に入れる_してる = True
                                                l_1利用者_医療_利用者請求書用_明細リスト.Insert(lInt単価No, l_管理療養費二日以降)
                                                Exit For
                                            End If
                                        Next
                                        If Not bool基本療養費Ⅱ_早に入れる_してる Then
                                            l_1利用者_医療_利用者請求書用_明細リスト.Add(l_管理療養費二日以降)
                                        End If
                                    Else
                                        l_1利用者_医療_利用者請求書用_明細リスト.Add(l_管理療養費二日以降)
                                    End If

                                Else
                                    lInt課金単位数 = 0
                                End If


                                ' This resets the per-item state for the next field. The
                                ' public-funding amounts and the charge unit carry over until a
                                ' later field overwrites them.
                                lBool_単価あり = False
                                bool_単価なし料金あり = False

                                lInt単価 = 0
                                lInt料金 = 0
                                lInt単位数_時間単位 = 0


                            End If
                        End If
                    Next lInfo項

                    ' The total row is built whenever the result list holds any row, and those
                    ' rows may come from earlier claims. Every detail row in the whole list is
                    ' first zeroed and hidden.
                    If 0 < l_1利用者_医療_利用者請求書用_明細リスト.Count Then

                        For Each lItem注意喚起 In l_1利用者_医療_利用者請求書用_明細リスト
                            If lItem注意喚起.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス AndAlso _
                                lItem注意喚起.明細または合計 = en.利用者請求書_行区分.明細行 Then
                                lItem注意喚起.保険請求額 = 0
                                lItem注意喚起.利用者負担額 = 0
                                lItem注意喚起.Is金額を印刷しない = True
                            End If
                        Next

                        Dim l_1行分_データ_合計 = New cデータ_請求_利用者請求書.c請求_1行分_データ
                        l_1行分_データ_合計.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス
                        l_1行分_データ_合計.明細または合計 = en.利用者請求書_行区分.合計行
                        l_1行分_データ_合計.サービス名称 = "医療訪問看護 合計"
                        l_1行分_データ_合計.医療_保険者番号 = l保険.保険者番号
                        l_1行分_データ_合計.医療_記号_番号 = l保険.記号_番号
                        If l保険.公費負担者番号 IsNot Nothing AndAlso _
                     1 <= l保険.公費負担者番号.Length Then
                            l_1行分_データ_合計.医療_公費負担者番号 = l保険.公費負担者番号(0)
                            l_1行分_データ_合計.医療_公費受給者番号 = l保険.公費負担医療の受給者番号(0)

                        End If

                        l_1行分_データ_合計.医療_請求額 = l保険._利用者請求書用_請求金額
                        l_1行分_データ_合計.医療_公費請求額 = l保険._利用者請求書用_公費請求金額
                        l_1行分_データ_合計.医療_保険種類 = l保険.保険種類
                        ' Patient rate in percent: 給付割合 7 gives 70, so 30. When 給付割合 is 0, the
                        ' first public rate is used instead, so 90 gives 10.
                        l_1行分_データ_合計.医療_利用者負担率 = l保険.給付割合 * 10
                        If 0 = l保険.給付割合 Then
                            l_1行分_データ_合計.医療_利用者負担率 = l保険.給付率_公費１
                        End If
                        l_1行分_データ_合計.医療_利用者負担率 = 100 - l_1行分_データ_合計.医療_利用者負担率

                        l_1行分_データ_合計.保険請求額 = l保険._利用者請求書用_保険請求金額
                        ' _合計_公費分 belongs to this class. When it is positive, the public self-pay
                        ' amount is also recorded. The patient amount comes from the claim either
                        ' way.
                        If 0 < _合計_公費分 Then
                            Dim iInt利用者請求金額 As Integer
                            iInt利用者請求金額 = (l保険._利用者請求書用_利用者負担額)
                            l_1行分_データ_合計.利用者負担額 = iInt利用者請求金額
                            l_1行分_データ_合計.医療_公費本人負担額 = l保険._利用者請求書用_公費本人負担額_計算後
                        Else
                            l_1行分_データ_合計.利用者負担額 = l保険._利用者請求書用_利用者負担額
                        End If
                        ' Adds the difference left by rounding the patient share at the 10-yen
                        ' level, so the total row shows the rounded charge.
                        l_1行分_データ_合計.利用者負担額 += l保険._利用者請求書用_利用者負担額10円未満四捨五入した差分

                        ' The public amount is recomputed as the remainder. Billed 10000,
                        ' insurance 7000 and patient 2000 give 1000, replacing the value copied
                        ' above.
                        l_1行分_データ_合計.医療_公費請求額 = l_1行分_データ_合計.医療_請求額 - l_1行分_データ_合計.保険請求額 - l_1行分_データ_合計.利用者負担額
                        l_1行分_データ_合計.医療_負担額減額 = l保険._利用者請求書用_負担額減額_計算後
                        l_1行分_データ_合計.医療_減額方法 = l保険._利用者請求書用_負担額減額方法
                        l_1行分_データ_合計.医療_減額単位 = l保険._利用者請求書用_負担額減額単位
                        l_1行分_データ_合計.医療_減額割合 = Format(l保険._利用者請求書用_負担額減額割合, "#0")
                        l_1行分_データ_合計.医療_公費有無確認用_公費給付率１ = l保険.給付率_公費１

                        l_1行分_データ_合計.医療_公費有無確認用_公費請求額１ = l保険.請求金額_公費１

                        l_1行分_データ_合計.医療_公費有無確認用_公費給付率２ = l保険.給付率_公費２

                        l_1行分_データ_合計.医療_公費有無確認用_公費請求額２ = l保険.請求金額_公費２

                        l_1利用者_医療_利用者請求書用_明細リスト.Add(l_1行分_データ_合計)
                    End If


                End With
            Next
        Next

        Return l_1利用者_医療_利用者請求書用_明細リスト

    End Function

    ''' <summary>
    ''' 変更予定日
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>
    ''' 開始月が後の月に居る場合_1
    ''' </remarks>
    Public ReadOnly Property _医療保険切替日() As Integer
        Get
            ' Returns the first day whose card differs from the reference card in type,
            ' symbol/number or insurer number. The reference is the first day with a card, and it
            ' never moves. Days without a card are skipped, and 0 means no change. Card A on days
            ' 1–14 and B from day 15 returns 15.
            Dim l_前保険 As cデータ_利用者_医療保険_被保 = Nothing
            For lInt日 As Integer = 1 To 31
                If Not (保険証情報(lInt日) Is Nothing) AndAlso Not (l_前保険 Is Nothing) Then


                    If Not (保険証情報(lInt日).保険種類 = l_前保険.保険種類 AndAlso _
                        保険証情報(lInt日).記号_番号 = l_前保険.記号_番号 AndAlso _
                        保険証情報(lInt日).保険者番号 = l_前保険.保険者番号) Then

                        Return lInt日

                    End If
                End If
                If l_前保険 Is Nothing Then
                    l_前保険 = 保険証情報(lInt日)

                End If
            Next
            Return 0
        End Get
    End Property


    ''' <summary>
    ''' Orders monthly records with Nothing first. The rest are ordered by formatted start date-time
    ''' joined with the service type, so equal start times fall back to service-type order.
    ''' </summary>
    Private Class cソート_医療_月間_開始日時
        Implements System.Collections.Generic.IComparer(Of c医療_月間DB_データ)


        Public Function Compare(ByVal o1 As c医療_月間DB_データ, ByVal o2 As c医療_月間DB_データ) As Integer Implements System.Collections.Generic.IComparer(Of c医療_月間DB_データ).Compare

            If o1 Is Nothing Then
                If o2 Is Nothing Then
                    Return 0
                Else
                    Return -1
                End If
            Else
                If o2 Is Nothing Then
                    If o1 Is Nothing Then
                        Return 0
                    Else
                        Return 1
                    End If
                End If
            End If

            ' The keys are compared as plain strings, so the order follows the text that 西暦YMDHMS
            ' produces.
            Dim lStr1 As String = fc.d日付関係.西暦YMDHMS(o1.サービス開始日時) & "." & o1.対象_サービス種類
            Dim lStr2 As String = fc.d日付関係.西暦YMDHMS(o2.サービス開始日時) & "." & o2.対象_サービス種類

            If lStr1 > lStr2 Then
                Return 1

            ElseIf lStr1 = lStr2 Then
                Return 0

            Else
                Return -1
            End If
        End Function

    End Class
    ''' <summary>
    ''' Shared table of prefecture number, prefecture name and wide-area union number. Lookups scan
    ''' it linearly, take the first match and return an empty string when nothing matches.
    ''' </summary>
    Public Class c医療_広域連合
        ''' <summary>
        ''' Must be assigned before any lookup, because For Each over a Nothing array throws
        ''' NullReferenceException.
        ''' </summary>
        Public Shared pArr広域連合_都道府県リスト() As c医療_広域連合

        Public pInt都道府県番号 As Integer
        Public pStr都道府県名 As String
        Public pStr広域連合番号 As String

        Public Shared Function f_Find広域連合番号(ByVal i都道府県番号 As Integer) As String

            For Each l区分 As c医療_広域連合 In pArr広域連合_都道府県リスト
                If l区分.pInt都道府県番号 = i都道府県番号 Then
                    Return l区分.pStr広域連合番号

                End If
            Next
            Return ""

        End Function

        ''' <summary>
        ''' Uses the same scan as the union lookup, but returns the prefecture name.
        ''' </summary>
        Public Shared Function f_Find都道府県(ByVal i都道府県番号 As Integer) As String

            For Each l区分 As c医療_広域連合 In pArr広域連合_都道府県リスト
                If l区分.pInt都道府県番号 = i都道府県番号 Then
                    Return l区分.pStr都道府県名

                End If
            Next
            Return ""

        End Function

        Sub New(ByVal i番号 As Integer, ByVal i名 As String, ByVal i広域番号 As String)
            Me.pInt都道府県番号 = i番号
            Me.pStr都道府県名 = i名
            Me.pStr広域連合番号 = i広域番号
        End Sub
    End Class

    Public Class c医療_政令指定都市

        ''' <summary>
        ''' Shared table read by every lookup below. It must be assigned before use, and the first
        ''' matching entry wins.
        ''' </summary>
        Public Shared pArr政令指定都市リスト() As c医療_政令指定都市

        ''' <summary>
        ''' When True, the insurer is billed with one invoice for the whole city;
        ''' f_Is市で一つの請求書にする政令指定都市 returns this flag.
        ''' </summary>
        Public pIsひとまとめ As Boolean
        Public pStr番号_保険者 As String
        Public pStr名称_保険者 As String

        Public pStr番号_政令指定都市 As String
        Public pStr名称_政令指定都市 As String

        ''' <summary>
        ''' Lays the table out as a print preview: a header row of five bordered cells, then one row
        ''' per entry copied downward. When LIntTop reaches the printable height less 50, the
        ''' current cells become a page and layout restarts at top 50 with a new list. Later pages
        ''' carry no header row.
        ''' </summary>
        Public Shared Sub m_Print政令指定都市リスト()

            Dim lPrint As New c印刷プレビュー(en.印刷_方向.たて, "政令指定都市リスト")
            Dim no政令指定都市 As New List(Of c印刷_Cell)
            Dim CellStart政令指定都市 As c印刷_Cell

            ' Replaces the shared page list, so earlier print data in m印刷処理 is discarded.
            m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
            CellStart政令指定都市 = New c印刷_Cell(no政令指定都市)

            Dim lTextList As String()
            Dim LIntTop As Integer = 50
            Dim LIntLeft As Integer = 50

            ' Column widths in the order of the five texts; header and data rows read the same
            ' index.
            Dim lInt幅() As Integer = {200, 200, 400, 300, 400}

            lTextList = { _
                        "市単位請求", _
                        "番号_保険者", _
                        "名称_保険者", _
                        "番号_政令指定都市", _
                        "名称_政令指定都市"}

            For lint As Integer = 0 To UBound(lTextList)
                If 0 <> lint Then
                    CellStart政令指定都市 = CellStart政令指定都市.CellCopy(no政令指定都市, en.印刷セル_コピー方向.右)
                End If
                With CellStart政令指定都市
                    .FrameBold = 3
                    .NoFrame = False
                    .Top = LIntTop
                    If 0 = lint Then .Left = LIntLeft
                    .Height = 50
                    .Width = lInt幅(lint)
                    .Text1 = lTextList(lint)
                End With

            Next
            ' True only for the first data row, which goes at top 100 under the header. LIntTop
            ' moves to 100 there, so the other cells of that row line up.
            Dim bool_タイトル済 As Boolean = True

            For Each lイ As c医療_政令指定都市 In pArr政令指定都市リスト


                CellStart政令指定都市 = CellStart政令指定都市.CellCopy(no政令指定都市, en.印刷セル_コピー方向.下)

                lTextList = { _
                            CStr(lイ.pIsひとまとめ), _
                            lイ.pStr番号_保険者, _
                            lイ.pStr名称_保険者, _
                            lイ.pStr番号_政令指定都市, _
                            lイ.pStr名称_政令指定都市}

                For lint As Integer = 0 To UBound(lTextList)
                    If 0 <> lint Then
                        CellStart政令指定都市 = CellStart政令指定都市.CellCopy(no政令指定都市, en.印刷セル_コピー方向.右)
                    End If
                    With CellStart政令指定都市
                        .FrameBold = 3
                        .NoFrame = False
                        If bool_タイトル済 Then
                            .Top = 100
                            LIntTop += 50
                            bool_タイトル済 = False
                        Else
                            .Top = LIntTop

                        End If
                        If 0 = lint Then .Left = LIntLeft
                        .Height = 50
                        .Width = lInt幅(lint)
                        .Text1 = lTextList(lint)
                    End With

                Next
                LIntTop += 50

                ' Page break: the filled page is stored, and a new cell list and start cell begin
                ' the next page.
                If m印刷処理.PrintableSize.Height - 50 <= LIntTop Then
                    m印刷処理.PrintDataListOfList.Add(no政令指定都市)
                    no政令指定都市 = New List(Of c印刷_Cell)

                    CellStart政令指定都市 = New c印刷_Cell(no政令指定都市)
                    LIntTop = 50

                End If
            Next

            ' The last page is added even when it holds only the header or a few rows.
            m印刷処理.PrintDataListOfList.Add(no政令指定都市)


            '印刷 


            lPrint.Show(0, m印刷処理.PrintDataListOfList.Count - 1)

            If lPrint IsNot Nothing Then

            End If


        End Sub

        ''' <summary>
        ''' Matches on insurer number only and returns the city number, or an empty string when
        ''' nothing matches.
        ''' </summary>
        Public Shared Function f_Find番号_政令指定都市(ByVal i保険者番号 As String) As String

            For Each l区分 As c医療_政令指定都市 In pArr政令指定都市リスト
                If l区分.pStr番号_保険者 = i保険者番号 Then
                    Return l区分.pStr番号_政令指定都市


                End If
            Next
            Return ""

        End Function
        ''' <summary>
        ''' Tries insurer numbers first, then city numbers, so either code returns the city name.
        ''' Returns an empty string when neither matches.
        ''' </summary>
        Public Shared Function f_Find都市名_政令指定都市(ByVal i保険者番号 As String) As String

            For Each l区分 As c医療_政令指定都市 In pArr政令指定都市リスト
                If l区分.pStr番号_保険者 = i保険者番号 Then
                    Return l区分.pStr名称_政令指定都市
                End If
            Next

            For Each l区分 As c医療_政令指定都市 In pArr政令指定都市リスト
                If l区分.pStr番号_政令指定都市 = i保険者番号 Then
                    Return l区分.pStr名称_政令指定都市
                End If
            Next

            Return ""

        End Function
        ''' <summary>
        ''' True when any entry's insurer number matches; unlike the name lookup, city numbers are
        ''' not checked.
        ''' </summary>
        Public Shared Function f_Is政令指定都市(ByVal i保険者番号 As String) As Boolean

            For Each l区分 As c医療_政令指定都市 In pArr政令指定都市リスト
                If l区分.pStr番号_保険者 = i保険者番号 Then
                    Return True

                End If
            Next
            Return False

        End Function
        ''' <summary>
        ''' Returns False both for a listed city that bills separately and for an unknown insurer
        ''' number.
        ''' </summary>
        Public Shared Function f_Is市で一つの請求書にする政令指定都市(ByVal i保険者番号 As String) As Boolean

            For Each l区分 As c医療_政令指定都市 In pArr政令指定都市リスト
                If l区分.pStr番号_保険者 = i保険者番号 Then
                    Return l区分.pIsひとまとめ

                End If
            Next
            Return False

        End Function

        Sub New(ByVal iIsひとまとめ As Boolean, _
                ByVal i保険番号 As String, _
                    ByVal i保険名称 As String, _
                    ByVal i政令番号 As String, _
                    ByVal i政令都市名 As String)
            Me.pIsひとまとめ = iIsひとまとめ
            Me.pStr番号_保険者 = i保険番号
            Me.pStr名称_保険者 = i保険名称

            Me.pStr番号_政令指定都市 = i政令番号
            Me.pStr名称_政令指定都市 = i政令都市名
        End Sub
    End Class

    Public Enum 医療保険証開始状態
        通月
        月途中開始
        なし
    End Enum

End Class
