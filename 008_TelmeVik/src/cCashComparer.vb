''' <summary>
''' Orders cached records by reading a name or code key for each supported record kind and comparing
''' those keys, so one generic comparer serves many kinds of list. Compare handles Nothing first and
''' then tests o1 against a chain of types. The first type that o1 is an instance of, subclasses
''' included, picks the branch, and o2 is read as the same kind, so both arguments must be of one
''' kind. Kana name keys pass through makeSortKey氏名 and f_Adjustソート用_姓名, which turn the text into
''' wide hiragana with a "0" or "9" in front. The non-generic Compare1 casts to T and hands over to
''' Compare, and any pair that no branch separates returns 0.
''' </summary>
Public Class cCashComparer(Of T)
    Implements IComparer(Of T), IComparer
    Private sortType As en.ソート順

    Public Sub New(ByVal pSortType As en.ソート順)
        Me.sortType = pSortType
    End Sub

    Public Function Compare(ByVal o1 As T, ByVal o2 As T) As Integer Implements IComparer(Of T).Compare
        ' Nothing sorts before any object and two Nothings are equal, so null entries gather at
        ' the front of an ascending sort.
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
            Else


                ' Only o1 is tested, so a record derived from a listed type takes the first branch
                ' whose type it matches, and the order of these branches decides which key it is
                ' sorted by.
                If GetType(cCashHokensyo).IsInstanceOfType(o1) Then
                    '   保険者の場合、並び順は、
                    '       keyがある
                    '   で優先順位は
                    '       key > null

                    Dim pKey1 As String = makeSortKey氏名(GetType(T).GetField("SortKey").GetValue(o1).ToString)
                    Dim pKey2 As String = makeSortKey氏名(GetType(T).GetField("SortKey").GetValue(o2).ToString)

                    ' The SortKey field is found by reflection on T, so a public field of that
                    ' name must be reachable from T. This branch alone uses CompareMethod.Text,
                    ' which ignores case, while the other branches compare binary character codes.
                    Return StrComp(pKey1, pKey2, CompareMethod.Text)
                ElseIf GetType(cCashRiyosya).IsInstanceOfType(o1) Then
                    ' Surname and given name come from the public fields KanaSei and KanaMei and
                    ' are combined in the fixed-width two-part layout, so people with the same
                    ' surname are then ordered by given name.
                    Dim pKey1 As String = makeSortKey氏名(GetType(cCashRiyosya).GetField("KanaSei").GetValue(o1).ToString, GetType(cCashRiyosya).GetField("KanaMei").GetValue(o1).ToString)
                    Dim pKey2 As String = makeSortKey氏名(GetType(cCashRiyosya).GetField("KanaSei").GetValue(o2).ToString, GetType(cCashRiyosya).GetField("KanaMei").GetValue(o2).ToString)
                    ' A binary StrComp compares character codes, so every key starting with "0" (a
                    ' name led by a listed kana) sorts before every key starting with "9" (an
                    ' empty name or one with another first character). Within each group the
                    ' hiragana follow their code order. The three checks map StrComp's -1, 0 or 1
                    ' onto the return value.
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) = 0 Then Return 0
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) < 0 Then Return -1
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) > 0 Then Return 1
                ElseIf GetType(cデータ_請求手順_利用者別).IsInstanceOfType(o1) Then
                    ' Passing an empty given name keeps the padded layout: the 50-character
                    ' surname part is followed by 51 spaces, which is the separator plus an
                    ' all-space name part.
                    Dim pKey1 As String = makeSortKey氏名(GetType(cデータ_請求手順_利用者別).GetField("氏名_フリガナ").GetValue(o1).ToString, "")
                    Dim pKey2 As String = makeSortKey氏名(GetType(cデータ_請求手順_利用者別).GetField("氏名_フリガナ").GetValue(o2).ToString, "")
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) = 0 Then Return 0
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) < 0 Then Return -1
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) > 0 Then Return 1
                ElseIf GetType(c一覧表示_データクラス).IsInstanceOfType(o1) Then
                    ' The one-argument key has no padding, and the auxiliary sort text is appended
                    ' straight after it before the whole string is compared. For example, "ﾀﾅｶ"
                    ' with auxiliary text "01" gives "0たなか01".
                    Dim pKey1 As String = makeSortKey氏名(CType(CObj(o1), c一覧表示_データクラス).利用者キャッシュデータ.simeiKana_Trimなし) & CType(CObj(o1), c一覧表示_データクラス).ソート用_キー_補助情報
                    Dim pKey2 As String = makeSortKey氏名(CType(CObj(o2), c一覧表示_データクラス).利用者キャッシュデータ.simeiKana_Trimなし) & CType(CObj(o2), c一覧表示_データクラス).ソート用_キー_補助情報
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) = 0 Then Return 0
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) < 0 Then Return -1
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) > 0 Then Return 1

                ElseIf GetType(c付帯サービス設定と表示.c一覧_日常業務_日付別).IsInstanceOfType(o1) Then
                    If o1 Is Nothing AndAlso o2 Is Nothing Then Return 0
                    If o1 Is Nothing AndAlso Not o2 Is Nothing Then Return -1
                    If Not o1 Is Nothing AndAlso o2 Is Nothing Then Return 1

                    ' Rows are grouped by the user's kana name first, and only rows whose name
                    ' keys are equal go on to the rank and service-date checks below.
                    Dim pKey1 As String = makeSortKey氏名(CType(CObj(o1), c付帯サービス設定と表示.c一覧_日常業務_日付別).cr.simeiKana_Trimなし)
                    Dim pKey2 As String = makeSortKey氏名(CType(CObj(o2), c付帯サービス設定と表示.c一覧_日常業務_日付別).cr.simeiKana_Trimなし)
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) < 0 Then Return -1
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) > 0 Then Return 1

                    ' 利用者別の並び順により、貸与を優先とする必要あり
                    Dim o1_ As c付帯サービス設定と表示.c一覧_日常業務_日付別 = CType(CObj(o1), c付帯サービス設定と表示.c一覧_日常業務_日付別)
                    Dim o2_ As c付帯サービス設定と表示.c一覧_日常業務_日付別 = CType(CObj(o2), c付帯サービス設定と表示.c一覧_日常業務_日付別)
                    Dim o1_Val As Integer = fc.ToInt(Mid(o1_.サービスコード6桁, 1, 2), False)
                    ' The rank compared below is 80 when Is福祉用具 is true and 0 otherwise. Because 0
                    ' < 80, rows without the welfare-equipment flag come before flagged rows for
                    ' the same person, and rows of equal rank are ordered by サービス日, earliest
                    ' first.
                    If o1_.Is福祉用具() Then o1_Val = 80 Else o1_Val = 0
                    Dim o2_Val As Integer = fc.ToInt(Mid(o2_.サービスコード6桁, 1, 2), False)
                    If o2_.Is福祉用具() Then o2_Val = 80 Else o2_Val = 0
                    If o1_Val < o2_Val Then
                        Return -1
                    ElseIf o1_Val > o2_Val Then
                        Return 1
                    Else
                        If o1_.サービス日 < o2_.サービス日 Then
                            Return -1
                        ElseIf o1_.サービス日 > o2_.サービス日 Then
                            Return 1
                        Else
                            Return 0
                        End If
                    End If


                ElseIf GetType(cV4_データ_売掛入金).IsInstanceOfType(o1) Then
                    ' The stored furigana is compared exactly as stored, without makeSortKey氏名, so
                    ' no width or hiragana conversion is done and no 0/9 prefix is added.
                    Dim pKey1 As String = CType(CObj(o1), cV4_データ_売掛入金)._p氏名フリガナ
                    Dim pKey2 As String = CType(CObj(o2), cV4_データ_売掛入金)._p氏名フリガナ
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) = 0 Then Return 0
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) < 0 Then Return -1
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) > 0 Then Return 1
                ElseIf GetType(cCashJigyosyo).IsInstanceOfType(o1) Then
                    Dim pKey1 As String = makeSortKey氏名(GetType(cCashJigyosyo).GetField("名称_フリガナ").GetValue(o1).ToString, "")
                    Dim pKey2 As String = makeSortKey氏名(GetType(cCashJigyosyo).GetField("名称_フリガナ").GetValue(o2).ToString, "")
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) = 0 Then Return 0
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) < 0 Then Return -1
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) > 0 Then Return 1
                ElseIf GetType(cデータ_ログイン).IsInstanceOfType(o1) Then
                    ' Login users are keyed by SeiFurigana as the surname and MeiFurigana as the
                    ' given name, in the same padded two-part layout as the other people.
                    Dim pKey1 As String = makeSortKey氏名(GetType(cデータ_ログイン).GetField("SeiFurigana").GetValue(o1).ToString, GetType(cデータ_ログイン).GetField("MeiFurigana").GetValue(o1).ToString)
                    Dim pKey2 As String = makeSortKey氏名(GetType(cデータ_ログイン).GetField("SeiFurigana").GetValue(o2).ToString, GetType(cデータ_ログイン).GetField("MeiFurigana").GetValue(o2).ToString)
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) = 0 Then Return 0
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) < 0 Then Return -1
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) > 0 Then Return 1
                ElseIf GetType(cデータ_保険者).IsInstanceOfType(o1) Then
                    ' Insurer, non-insurance service and rental product names use the padded
                    ' layout with an empty second part, so names that do not start with a listed
                    ' hiragana also go to the end here.
                    Dim pKey1 As String = makeSortKey氏名(GetType(cデータ_保険者).GetField("保険者名かな").GetValue(o1).ToString, "")
                    Dim pKey2 As String = makeSortKey氏名(GetType(cデータ_保険者).GetField("保険者名かな").GetValue(o2).ToString, "")
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) = 0 Then Return 0
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) < 0 Then Return -1
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) > 0 Then Return 1

                ElseIf GetType(cデータ_登録_保険外サービス).IsInstanceOfType(o1) Then
                    Dim pKey1 As String = makeSortKey氏名(GetType(cデータ_登録_保険外サービス).GetField("名称カナ").GetValue(o1).ToString, "")
                    Dim pKey2 As String = makeSortKey氏名(GetType(cデータ_登録_保険外サービス).GetField("名称カナ").GetValue(o2).ToString, "")
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) = 0 Then Return 0
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) < 0 Then Return -1
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) > 0 Then Return 1
                ElseIf GetType(cデータ_登録_用具貸与).IsInstanceOfType(o1) Then
                    Dim pKey1 As String = makeSortKey氏名(GetType(cデータ_登録_用具貸与).GetField("商品名_カナ").GetValue(o1).ToString, "")
                    Dim pKey2 As String = makeSortKey氏名(GetType(cデータ_登録_用具貸与).GetField("商品名_カナ").GetValue(o2).ToString, "")
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) = 0 Then Return 0
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) < 0 Then Return -1
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) > 0 Then Return 1

                ElseIf GetType(System.Data.DataRow).IsInstanceOfType(o1) Then
                    ' Rows are compared only when both tables have a 氏名カナ column. Otherwise the
                    ' branch ends without a return, and the pair counts as equal through the final
                    ' Return 0.
                    If CType(CObj(o1), System.Data.DataRow).Table.Columns.Contains("氏名カナ") AndAlso CType(CObj(o2), System.Data.DataRow).Table.Columns.Contains("氏名カナ") Then
                        ' ToString turns a DBNull cell into an empty string, which gets the key
                        ' "9" and so sorts after every kana-led name.
                        Dim pKey1 As String = makeSortKey氏名(CType(CObj(o1), System.Data.DataRow).Item("氏名カナ").ToString)
                        Dim pKey2 As String = makeSortKey氏名(CType(CObj(o2), System.Data.DataRow).Item("氏名カナ").ToString)
                        If StrComp(pKey1, pKey2, CompareMethod.Binary) = 0 Then Return 0
                        If StrComp(pKey1, pKey2, CompareMethod.Binary) < 0 Then Return -1
                        If StrComp(pKey1, pKey2, CompareMethod.Binary) > 0 Then Return 1
                    End If
                ElseIf GetType(dスケジュールの一括月展開_居住サービスのみ.c月展開用_利用者).IsInstanceOfType(o1) Then
                    Dim pKey1 As String = makeSortKey氏名(CType(CObj(o1), dスケジュールの一括月展開_居住サービスのみ.c月展開用_利用者).cr.simeiKana_Trimなし)
                    Dim pKey2 As String = makeSortKey氏名(CType(CObj(o2), dスケジュールの一括月展開_居住サービスのみ.c月展開用_利用者).cr.simeiKana_Trimなし)
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) = 0 Then Return 0
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) < 0 Then Return -1
                    If StrComp(pKey1, pKey2, CompareMethod.Binary) > 0 Then Return 1
                Else
                    ' The remaining kinds are tested with separate If blocks rather than ElseIf.
                    ' Each block returns as soon as its keys differ, and an equal pair runs on
                    ' through the later tests to Return 0.
                    If GetType(cデータ_医療_保険請求).IsInstanceOfType(o1) Then
                        Dim oo1 As cデータ_医療_保険請求 = CType(CObj(o1), cデータ_医療_保険請求)
                        Dim oo2 As cデータ_医療_保険請求 = CType(CObj(o2), cデータ_医療_保険請求)
                        Dim p1 As String = oo1.出力対象年月.ToString
                        Dim p2 As String = oo2.出力対象年月.ToString
                        ' The month values are compared as strings with the < operator, character
                        ' by character, so values of different length order as text, with "9"
                        ' coming after "10". Ties fall back to the insurer-number sort field and
                        ' then to the padded kana name.
                        If p1 < p2 Then
                            Return -1
                        ElseIf p1 > p2 Then
                            Return 1
                        Else
                            p1 = oo1._保険者番号_ソート用
                            p2 = oo2._保険者番号_ソート用
                            If p1 < p2 Then
                                Return -1
                            ElseIf p1 > p2 Then
                                Return 1
                            Else
                                p1 = makeSortKey氏名(oo1.氏名_カナ, "")
                                p2 = makeSortKey氏名(oo2.氏名_カナ, "")
                                If StrComp(p1, p2, CompareMethod.Binary) < 0 Then
                                    Return -1
                                ElseIf StrComp(p1, p2, CompareMethod.Binary) > 0 Then
                                    Return 1
                                End If
                            End If
                        End If
                    End If
                    If GetType(cデータ_利用者_医療保険_被保).IsInstanceOfType(o1) Then
                        Dim oo1 As cデータ_利用者_医療保険_被保 = CType(CObj(o1), cデータ_利用者_医療保険_被保)
                        Dim oo2 As cデータ_利用者_医療保険_被保 = CType(CObj(o2), cデータ_利用者_医療保険_被保)
                        ' The coverage start date decides the order. Equal starts compare the end
                        ' dates, and equal periods fall through to 0.
                        Dim p1 As Date = oo1.有効期間_開始
                        Dim p2 As Date = oo2.有効期間_開始
                        If p1 < p2 Then
                            Return -1
                        ElseIf p1 > p2 Then
                            Return 1
                        Else
                            p1 = oo1.有効期間_終了
                            p2 = oo2.有効期間_終了
                            If p1 < p2 Then
                                Return -1
                            ElseIf p1 > p2 Then
                                Return 1
                            End If
                        End If
                    End If
                    If GetType(c医療_月間DB_データ).IsInstanceOfType(o1) Then
                        Dim oo1 As c医療_月間DB_データ = CType(CObj(o1), c医療_月間DB_データ)
                        Dim oo2 As c医療_月間DB_データ = CType(CObj(o2), c医療_月間DB_データ)
                        ' These medical monthly records, and the monthly and weekly records
                        ' further down, sort only by service start date and time, and equal starts
                        ' count as equal.
                        Dim p1 As Date = oo1.サービス開始日時
                        Dim p2 As Date = oo2.サービス開始日時
                        If p1 < p2 Then
                            Return -1
                        ElseIf p1 > p2 Then
                            Return 1
                        End If
                    End If
                    If GetType(cデータ_提供サービス計画書_訪問看護指示書_薬剤).IsInstanceOfType(o1) Then
                        Dim oo1 As cデータ_提供サービス計画書_訪問看護指示書_薬剤 = CType(CObj(o1), cデータ_提供サービス計画書_訪問看護指示書_薬剤)
                        Dim oo2 As cデータ_提供サービス計画書_訪問看護指示書_薬剤 = CType(CObj(o2), cデータ_提供サービス計画書_訪問看護指示書_薬剤)
                        ' The four plan and record blocks that follow order their lines by the
                        ' integer primary key, smallest first.
                        Dim p1 As Integer = oo1.PK_薬剤
                        Dim p2 As Integer = oo2.PK_薬剤
                        If p1 < p2 Then
                            Return -1
                        ElseIf p1 > p2 Then
                            Return 1
                        End If
                    End If
                    If GetType(cデータ_提供サービス計画書_訪問看護計画書_問題点解決策).IsInstanceOfType(o1) Then
                        Dim oo1 As cデータ_提供サービス計画書_訪問看護計画書_問題点解決策 = CType(CObj(o1), cデータ_提供サービス計画書_訪問看護計画書_問題点解決策)
                        Dim oo2 As cデータ_提供サービス計画書_訪問看護計画書_問題点解決策 = CType(CObj(o2), cデータ_提供サービス計画書_訪問看護計画書_問題点解決策)
                        Dim p1 As Integer = oo1.PK_問題点解決策
                        Dim p2 As Integer = oo2.PK_問題点解決策
                        If p1 < p2 Then
                            Return -1
                        ElseIf p1 > p2 Then
                            Return 1
                        End If
                    End If
                    If GetType(cデータ_提供サービス計画書_訪問看護計画書_処置の内容).IsInstanceOfType(o1) Then
                        Dim oo1 As cデータ_提供サービス計画書_訪問看護計画書_処置の内容 = CType(CObj(o1), cデータ_提供サービス計画書_訪問看護計画書_処置の内容)
                        Dim oo2 As cデータ_提供サービス計画書_訪問看護計画書_処置の内容 = CType(CObj(o2), cデータ_提供サービス計画書_訪問看護計画書_処置の内容)
                        Dim p1 As Integer = oo1.PK_処置の内容
                        Dim p2 As Integer = oo2.PK_処置の内容
                        If p1 < p2 Then
                            Return -1
                        ElseIf p1 > p2 Then
                            Return 1
                        End If
                    End If
                    If GetType(cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費).IsInstanceOfType(o1) Then
                        Dim oo1 As cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費 = CType(CObj(o1), cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費)
                        Dim oo2 As cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費 = CType(CObj(o2), cデータ_提供サービス計画書_訪問看護記録書Ⅰ_公費)
                        Dim p1 As Integer = oo1.PK_記録書Ⅰ_公費
                        Dim p2 As Integer = oo2.PK_記録書Ⅰ_公費
                        If p1 < p2 Then
                            Return -1
                        ElseIf p1 > p2 Then
                            Return 1
                        End If
                    End If
                    If GetType(c月間DB_データ).IsInstanceOfType(o1) Then
                        Dim oo1 As c月間DB_データ = CType(CObj(o1), c月間DB_データ)
                        Dim oo2 As c月間DB_データ = CType(CObj(o2), c月間DB_データ)
                        Dim p1 As Date = oo1.サービス開始日時
                        Dim p2 As Date = oo2.サービス開始日時
                        If p1 < p2 Then
                            Return -1
                        ElseIf p1 > p2 Then
                            Return 1
                        End If
                    End If
                    If GetType(c週間DB_データ).IsInstanceOfType(o1) Then
                        Dim oo1 As c週間DB_データ = CType(CObj(o1), c週間DB_データ)
                        Dim oo2 As c週間DB_データ = CType(CObj(o2), c週間DB_データ)
                        Dim p1 As Date = oo1.サービス開始日時
                        Dim p2 As Date = oo2.サービス開始日時
                        If p1 < p2 Then
                            Return -1
                        ElseIf p1 > p2 Then
                            Return 1
                        End If
                    End If
                End If
            End If
            ' Reached for equal keys, for pairs no branch recognises, and for DataRows without the
            ' kana column. Returning 0 marks all of these pairs as equal.
            Return 0
        End If
    End Function
    ''' <summary>
    ''' The non-generic interface entry casts both Objects to T before calling Compare, so an
    ''' argument that cannot be converted to T makes CType throw.
    ''' </summary>
    Public Overloads Function Compare1(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Return Compare(CType(x, T), CType(y, T))
    End Function
    ''' <summary>
    ''' The single-part key is just the 0/9-prefixed hiragana form without padding, so its length
    ''' follows the length of the name.
    ''' </summary>
    Private Overloads Function makeSortKey氏名(ByVal o1val As String) As String
        Return f_Adjustソート用_姓名(o1val)
    End Function
    ''' <summary>
    ''' The fixed widths make a binary compare rank the whole surname part before the given name is
    ''' looked at. A surname that is a prefix of another sorts first, because the padding space has
    ''' a lower code than any hiragana.
    ''' </summary>
    Private Overloads Function makeSortKey氏名(ByVal i姓 As String, ByVal i名 As String) As String
        ' Each part is padded or cut to 50 characters, with a space between. Surname "ﾀﾅｶ" becomes
        ' "0たなか" plus 46 spaces. The given name is widened and turned into hiragana, without a
        ' prefix. The prefix counts toward the 50, so 49 kana of the surname are kept.
        Return Mid(f_Adjustソート用_姓名(i姓) & fc.s文字関係.RepeatString(50, " "), 1, 50) & " " & Mid(StrConv(StrConv(i名, vbWide), vbHiragana) & fc.s文字関係.RepeatString(50, " "), 1, 50)
    End Function


    Public Shared Function f_Adjustソート用_姓名(ByVal i姓 As String) As String
        Dim rVal As String

        ' Half-width katakana become full width and then hiragana, so "ﾀﾅｶ", "タナカ" and "たなか" all
        ' give "たなか". Kanji pass through unchanged.
        Dim w2 As String = StrConv(StrConv(i姓, vbWide), vbHiragana)
        Dim colHead As String = "0"
        ' An empty name, or one whose first character is not in the hiragana list, gets "9" and
        ' sorts after every name led by a listed kana. For example, "山田" becomes "9山田" and ""
        ' becomes "9".
        If "" = w2 Then
            colHead = "9"
        ElseIf -1 = "あぁいぃうぅえぇおぉかがきぎくぐけげこごさざしじすずせぜそぞただちぢつづってでとどなにぬねのはばぱひびぴふぶぷへべぺほぼぽまみむめもやゃゆゅよょらりるれろわをん".IndexOf(Mid(w2, 1, 1)) Then
            colHead = "9"
        End If

        rVal = colHead & w2
        Return rVal
    End Function
End Class
