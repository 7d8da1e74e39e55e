''' <summary>
''' Parses a fixed table of 公費 schemes, held as slash-separated records, into KOHI_INF values. On
''' its first call GetKohiSeido parses the whole table into a static cache. It then finds an entry
''' either by the number before the dot in a caption or by exact key. For scheme 57 it also resets
''' the percentage according to an end date. f_Convert公費制度略称_ツールチップ用 skips the cache and reads the
''' same table to map a key to its ninth field.
''' </summary>
Module m公費情報

    Public Structure KOHI_INF
        Public hyojiIndex As Integer '表示順
        Public caption As String 'タイトル
        Public caption_Yosiki_1 As String '頭の番号を省いた
        Public key As String
        Public ryakusyo As String
        Public hobetu As Integer
        Public percent As Integer
        ''' <summary>
        ''' Codes from the record's seventh field are stored from index 1 on, and index 0 stays 0,
        ''' so the length is the code count plus one.
        ''' </summary>
        Public service() As Integer
        ''' <summary>
        ''' Indexed by the code value itself, with 100 slots, so every code in the table must lie in
        ''' 0-99.
        ''' </summary>
        Public serviceBool() As Boolean
        Public IsHokenKyufuritu As Boolean
    End Structure


    Public Sub GetKohiSeido(ByVal captionOrKey As String, ByVal hobetu57SyuryoBi As Date, ByRef ki As KOHI_INF, ByVal isCaptionOrKey As en.公費情報取得タイプ)
        ' Static, so the table is parsed only on the first call and the result is shared by all
        ' later calls, although f_Get公費Inf is still called every time.
        Static mKohiInf() As KOHI_INF
        Dim kohiInfs() As String
        Dim sp() As String
        Dim kohi_inf As String
        Dim i As Integer
        Dim lng As Integer

        kohiInfs = f_Get公費Inf()

        If mKohiInf Is Nothing Then
            ReDim mKohiInf(-1)

            For j As Integer = 0 To kohiInfs.Length - 1
                kohi_inf = kohiInfs(j)
                sp = Split(kohi_inf, "/")
                fc.s文字関係.RedimPreserve(sp, 7)

                ' An empty caption ends parsing, and any records after it are never cached.
                If sp(0) = "" Then Exit For
                ReDim Preserve mKohiInf(UBound(mKohiInf) + 1)
                With mKohiInf(UBound(mKohiInf))
                    .hyojiIndex = j
                    .caption = Trim(sp(0))
                    .caption_Yosiki_1 = Trim(sp(1))
                    .key = sp(2)
                    .hobetu = ToInt(sp(3), False)
                    .percent = ToInt(sp(4), False)
                    .ryakusyo = sp(5)
                    ' Read before sp is reused for the service list, because sp(7) is gone after
                    ' the next line.
                    .IsHokenKyufuritu = (sp(7) = "1")
                    sp = Split(sp(6), ",")
                    ReDim .service(-1)
                    ReDim .serviceBool(99)
                    If UBound(sp) >= 0 Then
                        ReDim .service(UBound(sp) + 1)
                        For i = 0 To UBound(sp)
                            If sp(i) Is Nothing Then
                                .service(i + 1) = 0
                            Else
                                .service(i + 1) = ToInt(sp(i), False)
                                ' Example: '23,53,26' gives service {0,23,53,26} and sets
                                ' serviceBool(23), (53) and (26) to True.
                                .serviceBool(ToInt(sp(i), False)) = True
                            End If
                        Next
                    End If

                End With
            Next
        End If


        ' Reset first, so a miss leaves ki as an empty KOHI_INF with hobetu 0 rather than the
        ' caller's earlier values.
        ki = New KOHI_INF


        For j As Integer = 0 To mKohiInf.Length - 1
            If isCaptionOrKey = en.公費情報取得タイプ.タイトル Then
                lng = InStr(captionOrKey, ".")
                ' With no dot no match is tried; the sub returns the empty ki and skips the scheme
                ' 57 adjustment.
                If lng = 0 Then
                    '既存データ
                    Exit Sub
                End If

                lng -= 1

                ' Only the text before the first dot is compared, so '13.石綿' gives lng 3, then 2,
                ' and '13' is compared. The first match wins: prefix '1' also fits '10.'-'19.' and
                ' reaches record 1 only because it comes first.
                If Mid(mKohiInf(j).caption, 1, lng) = Mid(captionOrKey, 1, lng) Then
                    ki = mKohiInf(j)
                    Exit For
                End If

            Else
                ' Key mode needs an exact, untrimmed match such as '57:1'.
                If mKohiInf(j).key = captionOrKey Then
                    ki = mKohiInf(j)
                    Exit For
                End If
            End If

        Next

        ' ki is a copy of the cached structure, so changing percent here leaves the cache as it
        ' was. For scheme 57 the table's 94 becomes 97 when the end date is on or before the
        ' cutoff, and stays 94 otherwise.
        If ki.hobetu = 57 Then
            If hobetu57SyuryoBi <= "2007/6/30" Then
                ki.percent = 97
            Else
                ki.percent = 94
            End If
        End If
    End Sub


    ''' <summary>
    ''' Builds a new 19-element array on each call. Its fields are: caption, short caption, key,
    ''' hobetu, percent, ryakusyo, comma-separated service codes, a 1/0 flag for IsHokenKyufuritu,
    ''' and a ninth name. Only the first two are trimmed when cached.
    ''' </summary>
    Public Function f_Get公費Inf() As String()
        Dim w(0 To 18) As String

        w(0) = "1.感染症の予防「一般患者に対する医療」              /感染症 37条の2             /10:1/10/95/患者票/23,53,26/1/感染症" '99/3/30変更
        w(1) = "2.結核予防法「従業禁止、命令入所者の医療」          /結核　35条                 /11:1/11/100/患者票/13,31,63,34/1/結核"
        w(2) = "3.障害者自立支援法(平成17年法律第123号)「通院医療」 /障自・通院医療             /21:1/21/100/受給者証/13,63/1/障自・通院医療"
        w(3) = "4.身体障害者福祉法「更正医療」                      /障自・更生医療             /15:1/15/100/受給者証 /13,14,16,53,50,63,64,66/1/障自・更生医療"
        w(4) = "5.原子爆弾被害者「一般疾病医療費の給付」            /原爆・一般                 /19:1/19/100/被爆者手帳/13,14,16,22,23,31,52,53,50,63,64,66,25,26,34/0/原爆・一般"
        w(5) = "6.難病法・・・「難病の患者に対する医療」　　　　　　/難病治療　　　　　　　　　 /54:1/54/100/受給者証/13,14,31,53,50,63,64,34/0/特定疾患等"
        w(6) = "7.被爆体験者精神影響等調査研究事業実施について      /被爆体験者                 /86:1/86/100/受給者証/13,14,16,22,23,31,52,53,50,63,64,66,25,26,34/0/被爆体験者"
        w(7) = "8.特定疾患・・・「治療研究に係わる医療の給付」      /特定疾患等:治療研究        /51:1/51/100/受給者証/13,14,31,53,50,63,64,34/0/特定疾患等"
        w(8) = "9.先天性血液凝固・・・「治療研究に係わる医療の給付」/特定疾患等:治療研究        /51:2/51/100/受給者証/13,14,31,53,50,63,64,34/0/特定疾患等"
        w(9) = "10.水俣病総合対策・・・「療養費及び研究治療費の支給」/水俣病総合対策:メチル水銀 /88:1/88/100/医療手帳/13,14,16,23,31,52,53,50,63,64,66,26,34/0/水俣・メチル水銀"
        w(10) = "11.メチル水銀・・・「研究治療費の支給」            /水俣病総合対策:メチル水銀  /88:2/88/100/医療手帳/13,14,16,23,31,52,53,50,63,64,66,26,34/0/水俣・メチル水銀"
        w(11) = "12.有機ヒ素化合物・・・「医療費の支給」            /有機ヒ素・緊急措置         /87:1/87/100/医療手帳/13,14,16,23,31,52,53,50,63,64,66,26,34/0/有機ヒ素"
        w(12) = "13.石綿・・・「指定疾病に係る医療」                /石綿・救済措置             /66:1/66/100/医療手帳/13,14,16,23,31,52,53,50,63,64,66,26,34/1/石綿"
        w(13) = "14.特別対策(障害者施策)「経過措置」                /障害者・支援措置(経過:措置)/57:1/57/94/受給者証/11,61,71/0/障害者支援(経過)"
        w(14) = "15.特別対策(障害者施策)「全額免除」                /障害者・支援措置(全額:免除)/58:1/58/100/受給者証/11,61,71/1/障害者支援(免除)"

        '2006/12/01追加
        w(15) = "16.原爆被害者の訪問介護利用者・・・「介護の給付」  /被爆者助成                 /81:1/81/100/被爆者健康手帳/11,61,73,75/0/被爆者助成"
        w(16) = "17.原爆被害者の介護保険等利用者・・・「介護の給付」/被爆者助成                 /81:2/81/100/被爆者健康手帳/15,21,51,54,50,72,65,24,74,76,77/0/被爆者助成"
        w(17) = "18.中国残留邦人等・・・「介護支援給付」            /中国残留邦人               /25:1/25/100/介護券/11,12,13,14,15,16,17,21,22,23,31,32,33,51,52,53,50,61,62,63,64,65,66,67,24,25,26,34,71,72,73,74,75,35,37,38,39,76,77,27,28/1/中国残留邦人"
        '2007/08/01
        w(18) = "19.生活保護法の「介護扶助」                        /生　保                     /12:1/12/100/介護券/11,12,13,14,15,16,17,21,22,23,31,32,33,51,52,53,54,50,61,62,63,64,65,66,67,24,25,26,34,71,72,73,74,75,35,37,38,39,76,77,27,28/1/生保" '2010/06/03 27,28追加

        Return w
    End Function


    ''' <summary>
    ''' Scans for an exact match on the key field and returns the ninth field, or an empty string on
    ''' a miss, so '51:2' returns '特定疾患等'; ReDim Preserve keeps short records from failing the
    ''' index.
    ''' </summary>
    Public Function f_Convert公費制度略称_ツールチップ用(ByVal i制度 As String) As String
        Dim tmp As String
        Dim ts() As String

        For Each tmp In f_Get公費Inf()
            ts = Split(tmp, "/")
            ReDim Preserve ts(10)
            If i制度 = ts(2) Then
                f_Convert公費制度略称_ツールチップ用 = ts(8)
                Exit Function
            End If
        Next

        Return ""

    End Function


End Module
