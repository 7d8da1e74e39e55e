''' <summary>
''' Builds per-user benefit-management records from claim data and writes them out as CSV lines. Add
''' filters a user's total rows and calls Add利用者 to find or create that user's record and pick a
''' detail row slot. Add then writes office number, category, service type and accumulated units
''' into that slot, and keeps a running total in row 20, column 5. The records live in the list
''' owned by the passed cデータ_請求_国保連. MakeCSV_様式第十一データ later walks that list and emits, per record,
''' one line per filled detail row sorted by office number, then one total line numbered 99.
''' </summary>
Public Class cデータ_様式第十一

    Public 給付管理_区分 As String
    Public 保険者番号 As String
    Public 保険者名 As String
    Public FK_利用者 As String
    Public 被保険者番号 As String
    Public 被保険者_氏名 As String
    Public 被保険者_フリガナ As String
    Public 生年月日 As DateTime
    Public 性別 As String
    Public 要介護状態区分 As String
    Public 支給限度基準額 As Integer
    Public 限度額適用期間_開始 As DateTime
    Public 限度額適用期間_終了 As DateTime
    Public 作成区分 As String
    Public 支援事業所番号 As String
    Public 支援事業所名 As String
    Public 担当介護支援専門員番号 As String
    Public 委託先の支援事業所番号 As String
    Public 委託先の介護支援専門員番号 As String

    ''' <summary>
    ''' Row slot chosen by Add利用者; Add writes the current detail columns into this row right after
    ''' the call returns.
    ''' </summary>
    Public 明細行番号 As en.様式第十一_行
    ''' <summary>
    ''' Grid indexed 0..20 by 0..5. Columns 1, 2, 4 and 5 of a detail row hold the padded office
    ''' number, category, service type and six-digit units. Row 20, column 5 holds the record's unit
    ''' total.
    ''' </summary>
    Public 明細行 As String(,) = New String(20, 5) {}

    ''' <summary>
    ''' Returns the record in the list whose FK_利用者 matches, after setting its 明細行番号. Detail rows
    ''' are scanned in order, and the first row that is either empty or has the same ten-digit
    ''' office number and service type wins. With no matching user, a new record filled from the
    ''' claim data is appended to the list and its slot set to the first detail row.
    ''' </summary>
    Public Shared Function Add利用者(ByVal i請求利用者データ As c請求_利用者情報, _
                                     ByVal i給付管理_区分 As String, _
                                     ByVal iサービス提供事業所番号 As String, _
                                     ByVal iサービス種類 As String, _
                                     ByVal oデータ_様式第十一_リスト As List(Of cデータ_様式第十一)) As cデータ_様式第十一

        Dim i行 As en.様式第十一_行

        For Each o様式第十一 As cデータ_様式第十一 In oデータ_様式第十一_リスト

            With o様式第十一
                If i請求利用者データ.FK_利用者 = .FK_利用者 Then
                    For i行 = en.様式第十一_行.明細先頭行 To en.様式第十一_行.明細最終行
                        If "" = .明細行(i行, 1) Then
                            '空いている行を記録
                            .明細行番号 = i行
                            Exit For
                        End If
                        ' Office numbers are left-padded with zeros to ten characters before
                        ' comparing, so "123" matches a stored "0000000123". Service types are
                        ' compared after the same fc.ToInt conversion on both sides.
                        If Right("0000000000" & iサービス提供事業所番号, 10) = .明細行(i行, 1) _
                            AndAlso fc.ToInt(iサービス種類, False) = fc.ToInt(.明細行(i行, 4), False) Then
                            '同じサービス提供事業所、サービス種類の行
                            .明細行番号 = i行
                            Exit For
                        End If
                    Next i行

                    ' The first record with this user is returned even if the scan found no slot;
                    ' 明細行番号 then keeps whatever it held before.
                    Return o様式第十一

                End If
            End With

        Next o様式第十一

        Dim o新規様式第十一 As New cデータ_様式第十一
        ' Added to the list before its fields are set, so the caller's list already holds the
        ' returned object.
        oデータ_様式第十一_リスト.Add(o新規様式第十一)

        With o新規様式第十一
            .給付管理_区分 = i給付管理_区分
            .FK_利用者 = i請求利用者データ.FK_利用者
            .保険者番号 = i請求利用者データ.保険証情報.保険者番号
            .被保険者番号 = i請求利用者データ.保険証情報.被保険者番号
            .被保険者_フリガナ = i請求利用者データ.氏名_フリガナ
            .被保険者_氏名 = i請求利用者データ.氏名
            .生年月日 = i請求利用者データ.生年月日
            .性別 = i請求利用者データ.性別
            .支給限度基準額 = i請求利用者データ.保険証情報.月内_最高支給限度額
            .限度額適用期間_開始 = i請求利用者データ.保険証情報.月内_最高印刷用_認定有効期間_開始
            .限度額適用期間_終了 = i請求利用者データ.保険証情報.月内_最高印刷用_認定有効期間_終了

            .要介護状態区分 = i請求利用者データ.保険証情報.月内_最高要介護度

            ' Preventive users outside a 小規模多機能 authentication get 作成区分 "3", and their support
            ' office and care manager come from either this company's office and staff or the
            ' month-end 包括支援センター fields.
            If fc.Is小規模多機能版_認証済み = False AndAlso i請求利用者データ.保険証情報.Is予防 Then
                .作成区分 = "3" '予防
                If m認証.Is包括支援版 Then
                    Dim oサービス事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(EnumサービスKind.予防居宅介護支援))
                    Dim o自社職員 As cデータ_ログイン = mCashManager.Get職員情報(mCashManager.Get利用者情報(i請求利用者データ.FK_利用者).TantosyaId)
                    .支援事業所番号 = oサービス事業所情報.事業所番号
                    ' When the staff member is flagged as a contracted care manager, the month-end
                    ' 包括 manager number is used instead of the staff member's own code. An empty
                    ' number becomes "00000000".
                    If o自社職員.委託先_介護支援専門員 Then
                        .担当介護支援専門員番号 = i請求利用者データ.保険証情報.月末の包括支援センター_専門員番号
                        If "" = .担当介護支援専門員番号 Then
                            .担当介護支援専門員番号 = "00000000"
                        End If
                    Else
                        .担当介護支援専門員番号 = o自社職員.SenmonCode
                    End If
                Else
                    .支援事業所番号 = i請求利用者データ.保険証情報.月末の包括支援センター_事業所番号
                    .支援事業所名 = i請求利用者データ.保険証情報.月末の包括支援センター_事業所名
                    .担当介護支援専門員番号 = i請求利用者データ.保険証情報.月末の包括支援センター_専門員番号
                    If "" = .担当介護支援専門員番号 Then
                        .担当介護支援専門員番号 = "00000000"
                    End If
                End If

                ' Defaults to True, so outside 包括支援版 the contracted-office fields are always
                ' filled from the month-end plan office and the user's care manager.
                Dim 委託である As Boolean = True
                If m認証.Is包括支援版 Then
                    Dim s事業所PK As String = ""
                    Dim s事業所情報 As String = ""
                    ' Looks up the PK of the month-end plan office by its number. The 委託先 flag of
                    ' that office then decides whether contracted fields are written.
                    mCashManager.Get_サービス事業所情報_JigyosyoNo(EnumサービスKind.予防居宅介護支援, i請求利用者データ.保険証情報.月末の居宅サービス計画_事業所番号, s事業所PK, s事業所情報, False, "", "")
                    If mCashManager.Get_サービス事業所情報_PK_Key(s事業所PK).詳細_介護予防居宅介護支援_委託先 Then
                        委託である = True
                    Else
                        委託である = False
                    End If
                End If

                If 委託である Then
                    '情報があれば、委託先の記述を行う
                    .委託先の支援事業所番号 = i請求利用者データ.保険証情報.月末の居宅サービス計画_事業所番号
                    .委託先の介護支援専門員番号 = i請求利用者データ.ケアマネージャ_専門員番号
                End If

            Else
                ' Only reached when the first condition failed, so here "3" means a preventive
                ' user under 小規模多機能 authentication. Every other case gets "1", and the contracted
                ' fields are cleared.
                If fc.Is小規模多機能版_認証済み = True AndAlso i請求利用者データ.保険証情報.Is予防 Then
                    .作成区分 = "3" '予防
                Else
                    .作成区分 = "1" '要介護
                End If
                .支援事業所番号 = i請求利用者データ.保険証情報.月末の居宅サービス計画_事業所番号
                .支援事業所名 = i請求利用者データ.保険証情報.月末の居宅サービス計画_事業所名
                .担当介護支援専門員番号 = i請求利用者データ.ケアマネージャ_専門員番号
                .委託先の支援事業所番号 = ""
                .委託先の介護支援専門員番号 = ""
            End If

            .明細行番号 = en.様式第十一_行.明細先頭行
        End With

        Return o新規様式第十一

    End Function

    ''' <summary>
    ''' Returns True once at least one qualifying total row was written into a record. oIs給付管理票データ存在
    ''' is set as soon as any row qualifies, even when the result is False. With 区分 "なし", the 国保連
    ''' object is a fresh one not taken from oデータ_請求_国保連_リスト, and the method returns False at the
    ''' first qualifying row.
    ''' </summary>
    Public Shared Function Add(ByRef oIs給付管理票データ存在 As Boolean, ByVal i請求利用者データ As c請求_利用者情報, ByVal i給付管理_区分 As String, ByVal i別表_明細行と合計行 As List(Of c請求_基本), ByVal oデータ_請求_国保連_リスト As List(Of cデータ_請求_国保連)) As Boolean
        Add = False
        oIs給付管理票データ存在 = False

        Dim o国保連 As cデータ_請求_国保連

        With i請求利用者データ
            If "なし" = i給付管理_区分 Then
                o国保連 = New cデータ_請求_国保連
            Else
                o国保連 = cデータ_請求_国保連.Add(i請求利用者データ, oデータ_請求_国保連_リスト)
            End If
        End With

        With o国保連
            .居宅介護支援_事業所加算区分 = i請求利用者データ.保険証情報.月末の居宅サービス計画_特定事業所加算区分
            .居宅介護支援_中山間事業所加算区分 = i請求利用者データ.保険証情報.月末の居宅サービス計画_中山間事業所加算区分
            .居宅介護支援_集中減算区分 = i請求利用者データ.保険証情報.月末の居宅サービス計画_集中減算区分

            ' Running sum over this call's qualifying rows. It is written whole into row 20 after
            ' each row, so the last write holds the full sum for this call.
            Dim 明細合計単位数 As Integer = 0
            For Each o別表 As c請求_基本 In i別表_明細行と合計行

                With o別表
                    ' Only total rows count; special-area, mountain-area and staff-improvement
                    ' addition rows are skipped too.
                    If Not .Is合計行 Then
                        Continue For
                    End If

                    If .Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 Then
                        Continue For
                    End If

                    ' Service types 31 and 34 and rows with zero or negative limit-counted units
                    ' are excluded from the management record.
                    If 31 = fc.ToInt(.サービス種類, False) Or 34 = fc.ToInt(.サービス種類, False) Then
                        Continue For
                    End If

                    If 0 >= .公費含む区分支給限度基準内単位数(0) Then
                        Continue For
                    End If

                    oIs給付管理票データ存在 = True

                    If "なし" = i給付管理_区分 Then
                        Return False
                    End If

                    Add = True

                    ' All rows in one call share the same user, so each call returns the same
                    ' record. Only the slot differs, per office number and service type.
                    With Add利用者(i請求利用者データ, i給付管理_区分, .事業所番号, CStr(fc.ToInt(.サービス種類, False)), o国保連.様式第十一_リスト)

                        .明細行(.明細行番号, 1) = Right("0000000000" & o別表.事業所番号, 10)
                        .明細行(.明細行番号, 2) = o別表.事業区分
                        .明細行(.明細行番号, 4) = CStr(fc.ToInt(o別表.サービス種類, False))
                        ' Adds to what the slot already holds, so a repeated office and type
                        ' accumulates. For example, "000120" plus 80 units is stored as "000200".
                        .明細行(.明細行番号, 5) = Format(fc.ToInt(.明細行(.明細行番号, 5), False) + o別表.公費含む区分支給限度基準内単位数(0), "000000")
                        明細合計単位数 += o別表.公費含む区分支給限度基準内単位数(0)

                        .明細行(20, 5) = Format(明細合計単位数, "000000")

                    End With

                End With

            Next o別表

        End With

    End Function

    ''' <summary>
    ''' Emits lines per record into o出力リスト: one line per filled detail row, in ascending padded
    ''' office number order and numbered from 01, followed by a line numbered 99. The 99 line
    ''' carries the limit amount and the row-20 total.
    ''' </summary>
    Public Shared Sub MakeCSV_様式第十一データ(ByVal is包括支援センター As Boolean, ByVal i国保連_データ As cデータ_請求_国保連, ByRef o出力リスト As List(Of String))

        Dim i伝送日付 As DateTime = i国保連_データ.請求_システム当日
        Dim i作成機関コード As String = "8222"

        '(共通)
        Dim iFormat共通 As String = """{0}"",""{1}"",""{2}"",""{3}"",""{4}"",""{5}"",""{6}"""

        Dim sレコード共通 As String

        '(様式１１)
        Dim iFormat様式第十一 As String = "{0},""{1}"",""{2}"",""{3}"",""{4}"",""{5}"",""{6}"",""{7}"",""{8}"",""{9}"",""{10}"",""{11}"",""{12}"",""{13}"",""{14}"",""{15}"",""{16}"",""{17}"",""{18}"",""{19}"",""{20}"""
        ' The first placeholder takes the already quoted common part unquoted, and the remaining
        ' twenty are each quoted.
        Dim s様式第十一 As String

        For Each o様式第十一 As cデータ_様式第十一 In i国保連_データ.様式第十一_リスト

            With o様式第十一

                'レコード共通
                Dim i行数 As Integer = 0
                sレコード共通 = ""

                '========================================================================================================================================
                '様式11
                '========================================================================================================================================

                Dim sこの利用者のケアマネ事業所名 As String = .担当介護支援専門員番号
                ' Both variables start from 担当介護支援専門員番号. The first feeds only the 99 line and the
                ' second only the detail lines.
                Dim sこの利用者のケアマネ As String = sこの利用者のケアマネ事業所名
                Dim sこの利用者の委託先介護支援事業所 As String = .委託先の支援事業所番号
                Dim sこの利用者の委託先ケアマネ As String = .委託先の介護支援専門員番号

                ' For a support center, empty numbers become "00000000", and "00000000" becomes
                ' empty when the ini option is set. For the contracted manager, only an empty
                ' value is rewritten, so a stored "00000000" stays.
                If is包括支援センター Then
                    If "" = sこの利用者のケアマネ事業所名 Then
                        sこの利用者のケアマネ事業所名 = "00000000"
                    End If

                    If "00000000" = sこの利用者のケアマネ事業所名 Then
                        If PropIni.請求オプション_委託先専門員番号の省略方法は空文字列 Then
                            sこの利用者のケアマネ事業所名 = ""
                        End If
                    End If

                    If "" = sこの利用者のケアマネ Then
                        sこの利用者のケアマネ = "00000000"
                    End If

                    If "00000000" = sこの利用者のケアマネ Then
                        If PropIni.請求オプション_委託先専門員番号の省略方法は空文字列 Then
                            sこの利用者のケアマネ = ""
                        End If
                    End If

                    If "" = sこの利用者の委託先ケアマネ Then
                        sこの利用者の委託先ケアマネ = "00000000"

                        If PropIni.請求オプション_委託先専門員番号の省略方法は空文字列 Then
                            sこの利用者の委託先ケアマネ = ""
                        End If
                    End If
                Else
                    ' Outside a support center, detail lines carry no care manager or contracted
                    ' values. The 99 line still carries 担当介護支援専門員番号.
                    sこの利用者のケアマネ = ""
                    sこの利用者の委託先介護支援事業所 = ""
                    sこの利用者の委託先ケアマネ = ""
                End If

                Dim i = 0
                Dim i行 As en.様式第十一_行
                Dim i並べ替え用(100) As en.様式第十一_行
                Dim iサービス種類(100) As String

                ' Collection stops at the first row with an empty office number, so rows after a
                ' gap are never output.
                For i行 = en.様式第十一_行.明細先頭行 To en.様式第十一_行.明細最終行
                    If "" = .明細行(i行, 1) Then
                        Exit For
                    End If

                    i並べ替え用(i) = i行
                    iサービス種類(i) = .明細行(i行, 1)

                    i += 1
                Next i行

                ' Trims both arrays to the filled count so the sort sees no unused entries. With
                ' no filled rows, both become empty and only the 99 line is written.
                ReDim Preserve i並べ替え用(0 To i - 1)
                ReDim Preserve iサービス種類(UBound(i並べ替え用))

                ' Sorts the row indices by the parallel keys, which are the padded office numbers
                ' from column 1.
                Array.Sort(iサービス種類, i並べ替え用)

                For Each i行 In i並べ替え用

                    ' The common part is rebuilt for each line. Every field except the line number
                    ' and detail columns is the same for all lines of one record.
                    sレコード共通 = String.Format(iFormat共通, _
                                                  i作成機関コード, _
                                                  fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), _
                                                  "00" & .保険者番号, _
                                                  i国保連_データ.事業所番号, _
                                                  cデータ_請求_国保連.伝送編集_給付管理区分(.給付管理_区分), _
                                                  fc.d日付関係.__西暦YYYYMMDD_内部用(i伝送日付), _
                                                  "3" _
                                                  )
                    i行数 += 1

                    '予防と要介護の場合、明細行、支給限度計、当月累計限度額、今回までの累計、今回単位数、増介護対象の過誤調整対象単位、限度額対象単位数、登録数 過誤後残額限度額対象単位数
                    s様式第十一 = String.Format(iFormat様式第十一, _
                                                sレコード共通, _
                                                Format(i行数, "00"), _
                                                .被保険者番号, _
                                                fc.d日付関係.__西暦YYYYMMDD_内部用(.生年月日), _
                                                cデータ_請求_国保連.伝送編集_性別コード(.性別), _
                                                cデータ_請求_国保連.伝送編集_要介護状態区分(.要介護状態区分), _
                                                fc.d日付関係.西暦YM_Int(.限度額適用期間_開始), _
                                                fc.d日付関係.西暦YM_Int(.限度額適用期間_終了), _
                                                "", _
                                                Mid(.作成区分, 1, 1), _
                                                .明細行(i行, 1), _
                                                Mid(.明細行(i行, 2), 1, 1), _
                                                Format(fc.ToInt(.明細行(i行, 4), False), "00"), _
                                                Format(fc.ToInt(.明細行(i行, 5), False), "000000"), _
                                                "", _
                                                "", _
                                                "", _
                                                "", _
                                                sこの利用者のケアマネ, _
                                                sこの利用者の委託先介護支援事業所, _
                                                sこの利用者の委託先ケアマネ _
                                                )
                    o出力リスト.Add(s様式第十一)
                Next i行

                '予防と要介護の場合、合計行を作成

                sレコード共通 = String.Format(iFormat共通, _
                                              i作成機関コード, _
                                              fc.d日付関係.西暦YM_Int(i国保連_データ.請求対象年月), _
                                              "00" & .保険者番号, _
                                              i国保連_データ.事業所番号, _
                                              cデータ_請求_国保連.伝送編集_給付管理区分(.給付管理_区分), _
                                              fc.d日付関係.__西暦YYYYMMDD_内部用(i伝送日付), _
                                              "3" _
                                              )

                ' The total line leaves the detail columns empty and writes 支給限度基準額 and the row-20
                ' total as six-digit values.
                s様式第十一 = String.Format(iFormat様式第十一, _
                                            sレコード共通, _
                                            "99", _
                                            .被保険者番号, _
                                            fc.d日付関係.__西暦YYYYMMDD_内部用(.生年月日), _
                                            cデータ_請求_国保連.伝送編集_性別コード(.性別), _
                                            cデータ_請求_国保連.伝送編集_要介護状態区分(.要介護状態区分), _
                                            fc.d日付関係.西暦YM_Int(.限度額適用期間_開始), _
                                            fc.d日付関係.西暦YM_Int(.限度額適用期間_終了), _
                                            Format(.支給限度基準額, "000000"), _
                                            Mid(.作成区分, 1, 1), _
                                            "", _
                                            "", _
                                            "", _
                                            "", _
                                            "000", _
                                            "", _
                                            "", _
                                            Format(fc.ToInt(.明細行(20, 5), False), "000000"), _
                                            sこの利用者のケアマネ事業所名, _
                                            sこの利用者の委託先介護支援事業所, _
                                            sこの利用者の委託先ケアマネ _
                                            )
                o出力リスト.Add(s様式第十一)

            End With

        Next o様式第十一

    End Sub

End Class
