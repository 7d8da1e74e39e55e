''' <summary>
''' Produces the statistics for summary screens: per-care-manager or per-office tallies of users by
''' plan or result status, care level, sex, household type and application category, plus monthly
''' units, document-age bands, staff qualification counts and inquiry counts. The list builders read
''' users from the shared mCashManager cache and monthly rows from the database. Each user is routed
''' through CreateCareManagerList or Create居宅支援事業所リスト, which find or add a cCareManager entry and
''' let setCareManagerData raise its counters. The Sum合計 routines total those entries, the Draw
''' routines fill graphs and labels, and some results stay in shared fields that later calls read.
''' </summary>
Public Class c統計情報


#Region " 資格情報等 "

    ''' <summary>
    ''' These are column names, not display text. Sum職員資格人数_サービス種類別 passes each string to
    ''' cAdo.GetBoolean on a M_登録情報_職員 row and also uses it, in this order, as the 資格_名称 of one
    ''' result row. The same column name can appear in several lists (for example 資格_介護福祉士 or
    ''' 資格_その他), so those lists read the same staff flag.
    ''' </summary>
    Public Shared 資格名称43List() As String = {"資格_医師", "資格_歯科医師", "資格_薬剤師", "資格_保健師", "資格_助産師", "資格_看護師", "資格_准看護師", _
                                                "資格_理学療法士", "資格_作業療法士", "資格_言語聴覚士", _
                                                "資格_社会福祉士", "資格_介護福祉士", "資格_介護職員基礎研修", _
                                                "資格_視能訓練士", "資格_義肢装具士", "資格_歯科衛生士", _
                                                "資格_あん摩マッサージ指圧師", "資格_はり師", "資格_きゅう師", "資格_柔道整復師", _
                                                "資格_栄養士", "資格_管理栄養士", _
                                                "資格_精神保健福祉士", _
                                                "資格_その他"}
    ''' <summary>
    ''' Duty columns for type 43. A staff member is counted only when at least one of these flags is
    ''' set, and the first set flag ends the duty scan.
    ''' </summary>
    Public Shared 資格サービス種類別担当43List() As String = {"担当業務43_介護支援専門員", "担当業務43_主任介護支援専門員", _
                                                                "担当業務43_事務員", "担当業務43_その他", _
                                                                "担当業務43_管理者"}


    ''' <summary>
    ''' The pairs below follow the same pattern for their service types. Each duty list includes
    ''' that type's その他 and 管理者 columns, so staff in those roles are counted as well.
    ''' </summary>
    Public Shared 資格名称11List() As String = {"資格_介護福祉士", "資格_介護職員基礎研修", "資格_訪問介護員１級", "資格_訪問介護員２級", "資格_訪問介護員３級", "資格_訪問介護員研修修了者", _
                                                "資格_その他"}
    Public Shared 資格サービス種類別担当11List() As String = {"担当業務_訪問介護員", "担当業務_サービス提供責任者", _
                                                                "担当業務_事務員", "担当業務11_その他", _
                                                                "担当業務11_管理者"}

    Public Shared 資格名称12List() As String = {"資格_介護福祉士", "資格_介護職員基礎研修", "資格_訪問介護員１級", "資格_訪問介護員２級", "資格_訪問介護員３級", "資格_介護支援専門員", _
                                                "資格_その他"}
    Public Shared 資格サービス種類別担当12List() As String = {"担当業務_看護師", "担当業務_准看護師", "担当業務_介護職員", "担当業務_事務員", "担当業務12_その他", _
                                                                "担当業務12_管理者"}

    ''' <summary>
    ''' This list holds one empty string. The first valid staff row seeds one result row with an
    ''' empty name from it. Every empty entry is skipped when flags are read, so types 13, 14 and 16
    ''' get that single row and it stays at zero.
    ''' </summary>
    Public Shared 資格名称13List() As String = {""}
    Public Shared 資格サービス種類別担当13List() As String = {"担当業務_保健師", "担当業務_看護師", "担当業務_准看護師", "担当業務_助産師", "担当業務_理学療法士", "担当業務_作業療法士", "担当業務_言語聴覚士", "担当業務_事務員", "担当業務13_その他", _
                                                                "担当業務13_管理者"}
    Public Shared 資格名称14List() As String = {""}
    Public Shared 資格サービス種類別担当14List() As String = {"担当業務_理学療法士", "担当業務_作業療法士", "担当業務_言語聴覚士", "担当業務_事務員", "担当業務14_その他", _
                                                                "担当業務14_管理者"}

    Public Shared 資格名称15List() As String = {"資格_介護福祉士", "資格_介護職員基礎研修", "資格_訪問介護員１級", "資格_訪問介護員２級", "資格_訪問介護員３級", "資格_介護支援専門員", "資格_理学療法士", "資格_作業療法士", "資格_言語聴覚士", "資格_看護師及び准看護師", "資格_柔道整復師", "資格_あん摩マッサージ指圧師", "資格_その他"}
    Public Shared 資格サービス種類別担当15List() As String = {"担当業務_生活相談員", "担当業務_看護職員", "担当業務_介護職員", "担当業務_機能訓練指導員", "担当業務_事務員", "担当業務15_その他", _
                                                                "担当業務15_管理者"}
    Public Shared 資格名称16List() As String = {""}
    Public Shared 資格サービス種類別担当16List() As String = {"担当業務_医師", "担当業務_理学療法士", "担当業務_作業療法士", "担当業務_言語聴覚士", "担当業務_事務員", "担当業務_看護職員", "担当業務_介護職員", "担当業務_相談援助員", "担当業務16_その他", _
                                                                "担当業務16_管理者"}
    Public Shared 資格名称17List() As String = {"資格_介護福祉士", "資格_義肢装具士", "資格_保健師", "資格_看護師", "資格_理学療法士", "資格_作業療法士", "資格_社会福祉士", "資格_介護職員基礎研修", "資格_准看護師", "資格_厚生労働大臣講習会修了者", "資格_都道府県知事講習会修了者", "資格_その他"}
    Public Shared 資格サービス種類別担当17List() As String = {"担当業務_訪福祉用具専門相談員", "担当業務_事務員", "担当業務17_その他", _
                                                                "担当業務17_管理者"}

    ''' <summary>
    ''' For types 71, 72, 31 and 73 both lists are empty placeholders. The duty scan skips
    ''' everything, and the result is one empty-named row that stays at zero. Types 76 and 77 reuse
    ''' the 73 pair.
    ''' </summary>
    Public Shared 資格名称71List() As String = {""}
    Public Shared 資格サービス種類別担当71List() As String = {""}
    Public Shared 資格名称72List() As String = {""}
    Public Shared 資格サービス種類別担当72List() As String = {""}
    Public Shared 資格名称31List() As String = {""}
    Public Shared 資格サービス種類別担当31List() As String = {""}

    Public Shared 資格名称73List() As String = {""}
    Public Shared 資格サービス種類別担当73List() As String = {""}

#End Region

    ''' <summary>
    ''' Finds or adds the entry for a support office. The office's PK_サービス事業者 is stored in 職員コード, so
    ''' offices and staff share the cCareManager type and the same lookup. The search is linear and
    ''' stops at the first match. A new entry has both twelve-slot monthly arrays zeroed and is
    ''' appended to the caller's list. The identity fields are rewritten on every call, so an
    ''' existing entry's name follows the latest office data.
    ''' </summary>
    Public Shared Function Create居宅支援事業所リスト(ByVal jd As cCashJigyosyo, ByVal isYobo As Boolean, ByVal iCareManagerList As List(Of cCareManager)) As cCareManager
        Dim bFind As Boolean = False
        Dim wCareManager As cCareManager = Nothing

        For Each wCareManager In iCareManagerList
            If wCareManager.職員コード = jd.PK_サービス事業者 Then
                bFind = True
                Exit For
            End If
        Next
        If Not bFind Then
            '追加
            wCareManager = New cCareManager

            For i As Integer = 0 To 11
                wCareManager.人数_月別_利用者数(i) = 0
                wCareManager.単位数_月別_利用単位数(i) = 0
            Next
            iCareManagerList.Add(wCareManager)
        End If
        With wCareManager
            .職員コード = jd.PK_サービス事業者
            ' Uses the office name held for type 46 when isYobo is set and for type 43 otherwise,
            ' cut to its first 11 characters. IIf evaluates both GetKobetuMeisyo calls before it
            ' chooses.
            .氏名 = Mid(IIf(isYobo, jd.GetKobetuMeisyo(46), jd.GetKobetuMeisyo(43)), 1, 11)
            .氏名_かな = jd.名称_フリガナ
        End With
        Return wCareManager

    End Function
    ''' <summary>
    ''' Counts one user under the support office that the user's insurance record points to. The
    ''' office number is resolved for type 43, or 46 for preventive users, and the cached office
    ''' record is fetched by that key. The matching entry is found, or created through the other
    ''' overload, and setCareManagerData adds the user's counters. The entry that was updated is
    ''' returned.
    ''' </summary>
    Public Shared Function Create居宅支援事業所リスト(ByVal cr As cCashRiyosya, _
                                           ByVal i被保_居宅支援事業所番号またはFK_包括事業所 As String, _
                                           ByVal isHokensyo As Boolean, _
                                           ByVal iSinseiKubun As String, _
                                           ByVal isYobo As Boolean, _
                                           ByVal iYokaigodo As String, _
                                           ByVal jotai As String, _
                                           ByVal isSeikyuTaisyogai As Boolean, _
                                           ByVal iCareManagerList As List(Of cCareManager)) As cCareManager

        Dim bFind As Boolean = False
        Dim wJigyosyo As cCashJigyosyo = Nothing
        Dim wServiceTypeCode43 As Integer
        Dim wJigysyoNo43 As String = ""
        Dim wTel As String = ""
        Dim wFax As String = ""

        wServiceTypeCode43 = 43
        If isYobo Then wServiceTypeCode43 = 46
        ' wJigysyoNo43 starts empty and is the key used on the next line, so this call is where it
        ' gets its value. The empty check below catches the case where it gets none.
        mCashManager.Get_サービス事業所情報_JigyosyoNo(wServiceTypeCode43, i被保_居宅支援事業所番号またはFK_包括事業所, wJigysyoNo43, wTel, False, "", "")

        wJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(wJigysyoNo43)

        If "" = wJigysyoNo43 Then
            wJigysyoNo43 = wJigysyoNo43
            If "山田 花子" = cr.simei Then
                cr = cr
            End If
            ' When no office number resolves, only a debug trace is written with the service type,
            ' the given number and the user's name. The user is still counted below.
            System.Diagnostics.Debug.Print(" 事業所情報取得不可 " & wServiceTypeCode43 & ":" & i被保_居宅支援事業所番号またはFK_包括事業所 & " 氏名：" & cr.simei)
        End If

        Dim cmanager As cCareManager = Nothing
        ' A second search by the office key. When it misses, the other overload searches again and
        ' appends the new entry, so each office appears at most once in the list.
        For Each cmanager In iCareManagerList
            If cmanager.職員コード = wJigyosyo.PK_サービス事業者 Then
                bFind = True
                Exit For
            End If
        Next
        If Not bFind Then
            '追加
            cmanager = Create居宅支援事業所リスト(wJigyosyo, isYobo, iCareManagerList)
        End If

        ' Adds this user to the entry's counters. An entry created by the office overload never
        ' has Is委託先のケアマネージャー set, so it always receives the counts.
        setCareManagerData(cmanager, cr, isHokensyo, iSinseiKubun, isYobo, iYokaigodo, jotai, isSeikyuTaisyogai)

        If "" = cmanager.氏名 Then
            cmanager = cmanager
        End If

        Return cmanager
    End Function


    ''' <summary>
    ''' Finds or adds the entry for one staff member, keyed by SyokuinCode, and refreshes its name,
    ''' reading and validity from the login record. Only staff whose 職員区分43 is filled, is not なし,
    ''' and who hold either care-manager duty flag get Isケアマネ, weekly hours and the consignment
    ''' flag. For other staff those fields keep what the entry already had, which is False and zero
    ''' for a new entry. Name and reading join the family and given parts with one space.
    ''' </summary>
    Public Shared Function CreateCareManagerList(ByVal sd As cデータ_ログイン, ByVal iCareManagerList As List(Of cCareManager)) As cCareManager
        Dim bFind As Boolean = False
        Dim wCareManager As cCareManager = Nothing
        For Each wCareManager In iCareManagerList
            If wCareManager.職員コード = sd.SyokuinCode Then
                bFind = True
                Exit For
            End If
        Next
        If Not bFind Then
            '追加
            wCareManager = New cCareManager

            For i As Integer = 0 To 11
                wCareManager.人数_月別_利用者数(i) = 0
                wCareManager.単位数_月別_利用単位数(i) = 0
            Next
            iCareManagerList.Add(wCareManager)
        End If
        With wCareManager
            .職員コード = sd.SyokuinCode
            .氏名 = sd.Sei & " " & sd.Mei
            .氏名_かな = sd.SeiFurigana & " " & sd.MeiFurigana


            '勤務時間の集計用に妻り登録されてい
            If "" <> sd.職員区分43 AndAlso "なし" <> sd.職員区分43 Then
                If sd.担当業務43_介護支援専門員 OrElse _
                    sd.担当業務43_主任介護支援専門員 Then
                    ' Calcケアマネ_常勤換算時間 uses Isケアマネ and 週当たりの勤務時間数 to decide whether this person
                    ' counts as set and how many hours they add.
                    .Isケアマネ = True
                    .週当たりの勤務時間数 = sd.常勤換算時間
                    ' Users of a consigned care manager are later skipped by setCareManagerData.
                    ' In 包括支援版 mode the person is also left out of the hours total.
                    .Is委託先のケアマネージャー = sd.委託先_介護支援専門員
                End If
            End If
            '9/28追加
            .Is有効 = sd.IsYuko
        End With

        Return wCareManager

    End Function
    ''' <summary>
    ''' Adds one user to an entry's counters; consigned care managers get nothing. Without an
    ''' insurance number, only 人数_保険証なし rises. Otherwise the user is counted as confirmed (state 確定
    ''' and not billing-excluded), provisional (state 暫定 or billing-excluded) or not created (any
    ''' other state). Confirmed users also get a sex-by-level count, and the application category is
    ''' tallied by its first character. Every user that gets this far has a household type counted,
    ''' including users without insurance.
    ''' </summary>
    Private Shared Sub setCareManagerData(ByRef cm As cCareManager, _
                                           ByVal cr As cCashRiyosya, _
                                           ByVal isHokensyo As Boolean, _
                                           ByVal iSinseiKubun As String, _
                                           ByVal isYobo As Boolean, _
                                           ByVal iYokaigodo As String, _
                                           ByVal jotai As String, _
                                           ByVal isSeikyuTaisyogai As Boolean)

        If cm.Is委託先のケアマネージャー Then Exit Sub

        With cm
            '要介護度ごと 
            If Not isHokensyo Then
                .人数_保険証なし += 1
            ElseIf isYobo Then
                ' Billing exclusion overrides the state: a confirmed user who is billing-excluded
                ' fails this test and falls to the provisional count on the next one.
                If jotai = "確定" AndAlso Not isSeikyuTaisyogai Then
                    .人数_確定_要支援 += 1
                    ' A confirmed user whose level matches neither string still counts in
                    ' 人数_確定_要支援, but in no sex-by-level counter. The sex-by-level counters can
                    ' therefore sum to less than the confirmed total.
                    Select Case iYokaigodo
                        Case "要支援１"
                            ' Only a first character of 男 counts as male; any other first
                            ' character counts as female.
                            If "男" = Mid(cr.seibetu, 1, 1) Then
                                .人数_男性_要支援1 += 1
                            Else
                                .人数_女性_要支援1 += 1
                            End If
                        Case "要支援２"
                            If "男" = Mid(cr.seibetu, 1, 1) Then
                                .人数_男性_要支援2 += 1
                            Else
                                .人数_女性_要支援2 += 1
                            End If
                        Case Else
                            cr = cr
                    End Select
                ElseIf jotai = "暫定" OrElse isSeikyuTaisyogai Then
                    .人数_暫定_要支援 += 1
                Else
                    .人数_未作成_要支援 += 1
                End If

                '申請中　、その他は一旦申請中扱い
                If "4" = Mid(iSinseiKubun, 1, 1) OrElse _
                    "5" = Mid(iSinseiKubun, 1, 1) Then
                    ' First character 4 or 5 counts as applied, and 1, 2, 3 or N counts as
                    ' applying. Any other first character is counted in neither, so these two
                    ' counters need not add up to the user total.
                    .人数_予防_申請済み += 1
                Else
                    If "1" = Mid(iSinseiKubun, 1, 1) OrElse _
                    "2" = Mid(iSinseiKubun, 1, 1) OrElse _
                    "3" = Mid(iSinseiKubun, 1, 1) OrElse _
                    "N" = Mid(iSinseiKubun, 1, 1) Then
                        .人数_予防_申請中 += 1
                    End If
                End If
            Else
                If jotai = "確定" AndAlso Not isSeikyuTaisyogai Then
                    .人数_確定_要介護 += 1
                    ' Level strings use full-width digits and must match exactly. 経過介護 is counted
                    ' on the care side, alongside 要介護１ to ５.
                    Select Case iYokaigodo
                        Case "経過介護"
                            If "男" = Mid(cr.seibetu, 1, 1) Then
                                .人数_男性_経過介護 += 1
                            Else
                                .人数_女性_経過介護 += 1
                            End If
                        Case "要介護１"
                            If "男" = Mid(cr.seibetu, 1, 1) Then
                                .人数_男性_要介護1 += 1
                            Else
                                .人数_女性_要介護1 += 1
                            End If
                        Case "要介護２"
                            If "男" = Mid(cr.seibetu, 1, 1) Then
                                .人数_男性_要介護2 += 1
                            Else
                                .人数_女性_要介護2 += 1
                            End If
                        Case "要介護３"
                            If "男" = Mid(cr.seibetu, 1, 1) Then
                                .人数_男性_要介護3 += 1
                            Else
                                .人数_女性_要介護3 += 1
                            End If
                        Case "要介護４"
                            If "男" = Mid(cr.seibetu, 1, 1) Then
                                .人数_男性_要介護4 += 1
                            Else
                                .人数_女性_要介護4 += 1
                            End If
                        Case "要介護５"
                            If "男" = Mid(cr.seibetu, 1, 1) Then
                                .人数_男性_要介護5 += 1
                            Else
                                .人数_女性_要介護5 += 1
                            End If
                        Case Else
                            cr = cr
                    End Select
                ElseIf jotai = "暫定" OrElse isSeikyuTaisyogai Then
                    .人数_暫定_要介護 += 1
                Else
                    .人数_未作成_要介護 += 1
                End If

                '申請中　、その他は一旦申請中扱い
                If "4" = Mid(iSinseiKubun, 1, 1) OrElse _
                    "5" = Mid(iSinseiKubun, 1, 1) Then
                    ' Same first-character rule as in the preventive branch, feeding the 居宅
                    ' counters instead.
                    .人数_居宅_申請済み += 1
                Else
                    If "1" = Mid(iSinseiKubun, 1, 1) OrElse _
                    "2" = Mid(iSinseiKubun, 1, 1) OrElse _
                    "3" = Mid(iSinseiKubun, 1, 1) OrElse _
                    "N" = Mid(iSinseiKubun, 1, 1) Then
                        .人数_居宅_申請中 += 1
                    End If
                End If
            End If

            ' Household type comes from the first character of cr.Setai: 1 is living alone, 2 is a
            ' couple only, and 3 is living with other family. Anything else goes to 人数_世帯類型なし,
            ' which the household overload of Sum合計_ケアマネごと reports as 未作成.
            If "1" = Mid(cr.Setai, 1, 1) Then
                .人数_ひとり暮らし += 1
            ElseIf "2" = Mid(cr.Setai, 1, 1) Then
                .人数_夫婦のみ世帯 += 1
            ElseIf "3" = Mid(cr.Setai, 1, 1) Then
                .人数_その他家族と同居など += 1
            Else
                .人数_世帯類型なし += 1
            End If


        End With

    End Sub

    ''' <summary>
    ''' Counts one user under the care manager with the given code, creating the entry from the
    ''' staff record when it is missing. With is無効な利用者は除外する set, invalid users are dropped and
    ''' Nothing is returned, so callers passing True must handle a null result. Billing exclusion is
    ''' always passed as False here, so only the jotai string chooses between confirmed, provisional
    ''' and not created.
    ''' </summary>
    Public Shared Function CreateCareManagerList(ByVal cr As cCashRiyosya, ByVal i担当者コード As String, ByVal isHokensyo As Boolean, ByVal iSinseiKubun As String, ByVal isYobo As Boolean, _
                                                 ByVal iYokaigodo As String, ByVal jotai As String, ByVal iCareManagerList As List(Of cCareManager), Optional ByVal is無効な利用者は除外する As Boolean = False) As cCareManager

        Dim bFind As Boolean = False
        Dim wCareManager As cCareManager = Nothing

        ' Returns before any lookup, so an excluded user creates no entry.
        If is無効な利用者は除外する AndAlso Not cr.IsYuko Then Return Nothing

        For Each wCareManager In iCareManagerList
            If wCareManager.職員コード = i担当者コード Then
                bFind = True
                Exit For
            End If
        Next
        If Not bFind Then
            '追加
            wCareManager = CreateCareManagerList(mCashManager.Get職員情報(i担当者コード), iCareManagerList)
        End If
        With wCareManager
            .職員コード = wCareManager.職員コード
            .氏名 = wCareManager.氏名
            ' An entry whose staff code is still empty after the lookup gets a label as its name:
            ' *未指定* when no code was given, otherwise *削除* followed by the code in parentheses.
            If "" = .職員コード Then
                If "" = i担当者コード Then
                    .氏名 = "*未指定*"
                Else
                    .氏名 = "*削除*(" & i担当者コード & ")"
                End If
            End If
        End With
        If cr.PK_Key = "KY014577" Then
            cr = cr
        End If
        If "確定" = jotai Then
        End If
        setCareManagerData(wCareManager, cr, isHokensyo, iSinseiKubun, isYobo, iYokaigodo, jotai, False)

        Return wCareManager
    End Function

    ''' <summary>
    ''' Adds one user-month to a care manager: the user count and the month's units are added at
    ''' i月Index. i月Index must be 0 to 11, because both arrays have upper bound 11. Units come from
    ''' the master for the base service code plus each addition whose flag applies. Flags are
    ''' strings converted by fc.ToInt, and 2 generally means applied. Preventive users get the type
    ''' 46 base code and two additions; other users get a type 43 base code built from several
    ''' inputs, plus the full set of additions.
    ''' </summary>
    Public Shared Function CreateCareManagerList(ByVal i対象年月日 As Date, ByVal cr As cCashRiyosya, ByVal i担当者コード As String, ByVal i月Index As Integer, _
                                                 ByVal iPK_Jigyosyo43 As String, ByVal i支援費区分 As String, ByVal i特定集中減算 As String, ByVal i運営基準減算 As String, _
                                                 ByVal i中山間事業所加算 As String, ByVal i中山間利用者加算 As String, ByVal i初回加算 As String, ByVal i特定事業所加算 As String, _
                                                 ByVal i入院時連携加算 As String, ByVal i退院_退所加算 As String, ByVal i認知症加算 As String, ByVal i独居高齢者加算 As String, _
                                                 ByVal i緊急時カンファレンス連携加算 As String, ByVal i複合型サービス連携加算 As String, ByVal i小規模連携加算 As String, _
                                                 ByVal i要介護度 As String, ByVal is予防 As Boolean, ByVal iCareManagerList As List(Of cCareManager)) As cCareManager

        Dim bFind As Boolean = False
        Dim wCareManager As cCareManager = Nothing
        Dim wServiceCode As String
        Dim wServiceName As String
        Dim wWork As String
        Dim wTanniSu As Integer
        Dim wDate As Date
        Dim wKasan予防 As Integer
        Dim wKasan As Integer
        Dim w特別地域 As String

        For Each wCareManager In iCareManagerList
            If wCareManager.職員コード = i担当者コード Then
                bFind = True
                Exit For
            End If
        Next
        If Not bFind Then
            '追加
            wCareManager = CreateCareManagerList(mCashManager.Get職員情報(i担当者コード), iCareManagerList)
        End If
        With wCareManager
            .職員コード = wCareManager.職員コード
            .氏名 = wCareManager.氏名
            .人数_月別_利用者数(i月Index) += 1

            wServiceName = ""
            wServiceCode = ""
            wTanniSu = 0
            wWork = ""
            wDate = i対象年月日
            If is予防 Then
                ' The service code comes back in wServiceCode. It is prefixed with 46 to look up
                ' its name and units in the master for wDate.
                Ver4対応_サービスコード.Get_46_ServiceCode(wDate, wServiceName, wServiceCode)
                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(wDate, "46" & wServiceCode, wServiceName, wTanniSu)
                wKasan予防 = 0
                ' For preventive users only the first-time and small-scale flags are read. Both
                ' are looked up with 43-prefixed codes from cデータ_様式第七.
                If 2 = fc.ToInt(i初回加算, False) Then
                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(wDate, "43" & cデータ_様式第七.Code初回加算, wServiceName, wKasan予防)
                    wTanniSu += wKasan予防
                End If
                If 2 = fc.ToInt(i小規模連携加算, False) Then
                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(wDate, "43" & cデータ_様式第七.Code小規模多機能連携加算, wServiceName, wKasan予防)
                    wTanniSu += wKasan予防
                End If
            Else
                ' The plan office's special-area setting feeds Get_43_ServiceCode, together with
                ' the support-fee category, care level, reductions and mountain-area additions, to
                ' pick the base code.
                w特別地域 = mCashManager.Get_サービス事業所情報_PK_Key(iPK_Jigyosyo43).詳細_サービス計画_特別地域
                Ver4対応_サービスコード.Get_43_ServiceCode(wDate, i支援費区分, i要介護度, i運営基準減算, i中山間事業所加算, i中山間利用者加算, i特定集中減算, wServiceName, wServiceCode, w特別地域)
                Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(wDate, "43" & wServiceCode, wServiceName, wTanniSu)
                wKasan = 0
                If 2 = fc.ToInt(i初回加算, False) Then
                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(wDate, "43" & cデータ_様式第七.Code初回加算, wServiceName, wKasan)
                    wTanniSu += wKasan
                End If
                ' Flag value 2 selects addition Ⅰ and 3 selects addition Ⅱ; any other value adds
                ' nothing.
                If 2 = fc.ToInt(i特定事業所加算, False) Then
                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(wDate, "43" & cデータ_様式第七.Code特定事業所加算Ⅰ, wServiceName, wKasan)
                    wTanniSu += wKasan
                ElseIf 3 = fc.ToInt(i特定事業所加算, False) Then
                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(wDate, "43" & cデータ_様式第七.Code特定事業所加算Ⅱ, wServiceName, wKasan)
                    wTanniSu += wKasan
                End If
                ' The hospital-admission flag is tested for 2 and for 3 in separate checks, and
                ' each adds its own code's units.
                If 2 = fc.ToInt(i入院時連携加算, False) Then
                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(wDate, "43" & cデータ_様式第七.Code入院時連携加算Ⅰ, wServiceName, wKasan)
                    wTanniSu += wKasan
                End If
                If 3 = fc.ToInt(i入院時連携加算, False) Then
                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(wDate, "43" & cデータ_様式第七.Code入院時連携加算Ⅱ, wServiceName, wKasan)
                    wTanniSu += wKasan
                End If
                ' A value of 2 or more means applied, and the units are multiplied by the value
                ' minus one. For example, a flag of 3 with a master unit count of 600 adds 1200.
                If 2 <= fc.ToInt(i退院_退所加算, False) Then
                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(wDate, "43" & cデータ_様式第七.Code退院退所加算, wServiceName, wKasan)
                    wTanniSu += wKasan * (fc.ToInt(i退院_退所加算, False) - 1)
                End If
                If 2 = fc.ToInt(i認知症加算, False) Then
                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(wDate, "43" & cデータ_様式第七.Code認知症加算, wServiceName, wKasan)
                    wTanniSu += wKasan
                End If
                If 2 = fc.ToInt(i独居高齢者加算, False) Then
                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(wDate, "43" & cデータ_様式第七.Code独居高齢者加算, wServiceName, wKasan)
                    wTanniSu += wKasan
                End If
                If 2 = fc.ToInt(i小規模連携加算, False) Then
                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(wDate, "43" & cデータ_様式第七.Code小規模多機能連携加算, wServiceName, wKasan)
                    wTanniSu += wKasan
                End If
                ' Same counting rule as the discharge addition: a value of n adds the conference
                ' units n − 1 times.
                If 2 <= fc.ToInt(i緊急時カンファレンス連携加算, False) Then
                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(wDate, "43" & cデータ_様式第七.Code緊急時カンファレンス加算, wServiceName, wKasan)
                    wTanniSu += wKasan * (fc.ToInt(i緊急時カンファレンス連携加算, False) - 1)
                End If
                If 2 = fc.ToInt(i複合型サービス連携加算, False) Then
                    Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(wDate, "43" & cデータ_様式第七.Code複合型サービス連携加算, wServiceName, wKasan)
                    wTanniSu += wKasan
                End If
            End If
            ' The total built above is added to the month slot. A second call for the same entry
            ' and month adds to the slot rather than replacing it.
            .単位数_月別_利用単位数(i月Index) += wTanniSu
        End With

        Return wCareManager
    End Function


    ''' <summary>
    ''' Builds office-level result statistics for provider mode. First it collects users who have an
    ''' insurance number and a care level for the month. It then reads monthly result rows joined to
    ''' the 居宅 monthly table for the company's own offices of every service type except 43 and 46,
    ''' limited to iサービス種類 unless that is 0. Each matching user is handed to Create居宅支援事業所リスト with
    ''' the row's state and billing-exclusion flag.
    ''' </summary>
    Public Shared Sub Makeスケジュール実績作成状況リスト_提供モードの実績画面(ByVal i対象年月 As Date, _
                                     ByVal iサービス種類 As Integer, _
                                     ByRef o全利用者数 As Integer, _
                                     ByRef oCareManagerList As List(Of cCareManager), _
                                     ByRef o全利用者氏名リスト As List(Of String), _
                                     ByRef o無効利用者氏名リスト As List(Of String), _
                                     Optional ByVal is実績管理TOP_統計情報 As Boolean = False)

        o全利用者数 = 0
        o全利用者氏名リスト = New List(Of String)
        o無効利用者氏名リスト = New List(Of String)
        ' An existing list object is cleared and reused, so references the caller already holds
        ' stay valid; a missing list is created.
        If oCareManagerList Is Nothing Then
            oCareManagerList = New List(Of cCareManager)
        Else
            oCareManagerList.Clear()
        End If

        Dim cAdo As cAdo
        Dim sql As String
        Dim wWhere As String
        Dim as全利用者List As New List(Of cCashRiyosya)
        Dim wCashRiyosya As cCashRiyosya
        Dim wCashHokensyo As cCashHokensyo
        Dim bOK As Boolean
        Dim wSyurui As Integer
        Dim bFind As Boolean
        Dim cr As cCashRiyosya
        Dim ch As cCashHokensyo
        Dim job状態 As String
        Dim is請求外 As Boolean

        For Each wCashRiyosya In mCashManager.mRiyosya
            If wCashRiyosya Is Nothing OrElse "" = wCashRiyosya.PK_Key Then Continue For
            With wCashRiyosya
                wCashHokensyo = .GetHokensyoInf(i対象年月, False, "")
                If wCashHokensyo.IsTajigyosyo Then
                    wCashHokensyo = wCashHokensyo
                End If
                bOK = True
                ' Users missing an insurance number or a care level for the month are left out of
                ' every later count.
                If "" = wCashHokensyo.HihoNo OrElse "" = wCashHokensyo.Yokaigodo Then
                    Continue For
                ElseIf bOK Then
                    as全利用者List.Add(wCashRiyosya)
                End If
            End With
        Next

        ' The join condition checks only the 居宅 row's deletion mark; the key match between M and J
        ' is appended on the next line.
        sql = String.Format("Select M.* From [{0}] M Inner Join [{1}] J On J.[レコード削除情報] Is Null", "T_実績管理_月単位情報", "T_実績管理_居宅_月間")
        sql = String.Format("{0} And M.[PK_実績_メイン] = J.[FK_実績_メイン] ", sql)
        wWhere = ""
        ' Builds one OR group for each service type from 11 to 99 that has a company office after
        ' authorization, skipping 43 and 46. Each type contributes its own code and its preventive
        ' counterpart from Get居宅To予防_サービス種類, both tied to the same office key. For type 11 with
        ' office K, the first two characters of 対象_サービス種類 are compared with 11 and with the
        ' preventive code, each ANDed with FK_サービス事業所 = K.
        For wSyurui = 11 To 99
            If 43 = wSyurui OrElse 46 = wSyurui Then Continue For
            If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(wSyurui) Then
                If 0 = iサービス種類 OrElse wSyurui = iサービス種類 Then
                    If "" <> wWhere Then wWhere &= " Or "
                    wWhere = wWhere & "(SubString([対象_サービス種類], 1, 2) = '" & wSyurui & "' And [FK_サービス事業所] = '" & mCashManager.認証適用後のサービス種類別自社FK_事業所List(wSyurui) & "')"
                    wWhere = wWhere & " Or (SubString([対象_サービス種類], 1, 2) = '" & c請求_基本.Get居宅To予防_サービス種類(wSyurui) & "' And [FK_サービス事業所] = '" & mCashManager.認証適用後のサービス種類別自社FK_事業所List(wSyurui) & "')"
                End If
            End If
        Next
        ' The target month is compared as the integer year-month from 西暦YM_Int, quoted as text.
        sql = String.Format("{0} And ({1}) Where M.[レコード削除情報] Is Null And M.[実績_対象年月] = '{2}'", sql, wWhere, fc.d日付関係.西暦YM_Int(i対象年月))

        cAdo = fc.AdoObj_Seq
        With cAdo
            .GetRs(sql)
            While Not .EOF
                bFind = False
                ' Only users collected above are matched; rows for other users are ignored.
                For Each cr In as全利用者List
                    If cr.PK_Key = .GetString("FK_利用者") Then
                        job状態 = .GetString("実績_状態")
                        is請求外 = ("1" = .GetString("請求外フラグ"))
                        ' Each user is removed on the first match, so a user with several rows is
                        ' counted once. The Remove is followed at once by Exit For; continuing the
                        ' loop after Remove would make the enumerator throw.
                        as全利用者List.Remove(cr)
                        o全利用者氏名リスト.Add(cr.simei)
                        ' On the normal screen an invalid user is always listed. On the results
                        ' TOP statistics an invalid user is listed only when the row is confirmed
                        ' and not billing-excluded.
                        If Not cr.IsYuko Then
                            If is実績管理TOP_統計情報 AndAlso "確定" = job状態 AndAlso Not is請求外 Then
                                o無効利用者氏名リスト.Add(cr.simei)
                            ElseIf Not is実績管理TOP_統計情報 Then
                                o無効利用者氏名リスト.Add(cr.simei)
                            End If
                        End If
                        ch = cr.GetHokensyoInf(i対象年月, False, "")
                        ' The billing-exclusion flag is read here with GetBoolean, while is請求外
                        ' above compares the raw string with 1.
                        Create居宅支援事業所リスト(cr, ch.SiteiJigyosyoNo43_Jno, Not "" = ch.HihoNo, ch.SinseiKubun, ch.IsYobo, ch.Yokaigodo, .GetString("実績_状態"), .GetBoolean("請求外フラグ"), oCareManagerList)
                        Exit For
                    End If
                Next
                .MoveNext()
            End While
        End With
    End Sub


    ''' <summary>
    ''' Plan-mode wrapper: builds the monthly schedule statistics from plan rows. Users without a
    ''' plan are kept and counted as 未作成, and the normal invalid-user rule applies.
    ''' </summary>
    Public Shared Sub Make月間スケジュール作成状況リスト(ByVal is支援事業所指定 As en.居宅介護支援事業所_指定, _
                                     ByVal i対象年月 As Date, _
                                     ByRef o全利用者数 As Integer, _
                                     ByRef oCareManagerList As List(Of cCareManager), _
                                     ByRef o全利用者氏名リスト As List(Of String), _
                                     ByRef o無効利用者氏名リスト As List(Of String), _
                                     ByRef o申請中利用者氏名リスト As List(Of String), _
                                     ByRef oその他利用者氏名リスト As List(Of String))

        makeスケジュールリスト(en.プランまたは実績.プラン, is支援事業所指定, i対象年月, False, o全利用者数, oCareManagerList, o全利用者氏名リスト, o無効利用者氏名リスト, o申請中利用者氏名リスト, oその他利用者氏名リスト, False)
    End Sub


    ''' <summary>
    ''' Results-mode wrapper. is未作成者は無視する drops users who have no result row from the counts, and
    ''' is実績管理TOP_統計情報 narrows which invalid users are listed.
    ''' </summary>
    Public Shared Sub Makeスケジュール実績作成状況リスト(ByVal is支援事業所指定 As en.居宅介護支援事業所_指定, _
                                     ByVal i対象年月 As Date, _
                                     ByVal is未作成者は無視する As Boolean, _
                                     ByRef o全利用者数 As Integer, _
                                     ByRef oCareManagerList As List(Of cCareManager), _
                                     ByRef o全利用者氏名リスト As List(Of String), _
                                     ByRef o無効利用者氏名リスト As List(Of String), _
                                     ByRef o申請中利用者氏名リスト As List(Of String), _
                                     ByRef oその他利用者氏名リスト As List(Of String), _
                                     Optional ByVal is実績管理TOP_統計情報 As Boolean = False)


        makeスケジュールリスト(en.プランまたは実績.実績, is支援事業所指定, i対象年月, is未作成者は無視する, o全利用者数, oCareManagerList, o全利用者氏名リスト, o無効利用者氏名リスト, o申請中利用者氏名リスト, oその他利用者氏名リスト, is実績管理TOP_統計情報)
    End Sub

    ''' <summary>
    ''' Shared engine for plan and result statistics. Candidates come from the cache in plan mode,
    ''' or from plan rows in 暫定 or 確定 state in results mode, filtered to own, other or both support
    ''' offices. Each monthly row of the chosen table is matched to a candidate, counted under its
    ''' care manager (own-only) or support office (otherwise) with the row's state, and the
    ''' candidate is removed. Leftover candidates count as 未作成 unless ignored. The list is then
    ''' sorted by total users, largest first.
    ''' </summary>
    Private Shared Sub makeスケジュールリスト(ByVal プランまたは実績 As en.プランまたは実績, ByVal is支援事業所指定 As en.居宅介護支援事業所_指定, _
                                 ByVal i対象年月 As Date, _
                                 ByVal is未作成者は無視する As Boolean, _
                                 ByRef o全利用者数 As Integer, _
                                 ByRef oCareManagerList As List(Of cCareManager), _
                                 ByRef o全利用者氏名リスト As List(Of String), _
                                 ByRef o無効利用者氏名リスト As List(Of String), _
                                 ByRef o申請中利用者氏名リスト As List(Of String), _
                                 ByRef oその他利用者氏名リスト As List(Of String), _
                                 ByVal is実績管理TOP_統計情報 As Boolean)

        Dim as全利用者List As New List(Of cCashRiyosya)
        Dim wCashRiyosya As cCashRiyosya
        Dim wCashHokensyo As cCashHokensyo
        Dim bOK As Boolean
        Dim cr As cCashRiyosya
        Dim ch As cCashHokensyo

        o全利用者数 = 0
        ' o全利用者氏名リスト is rebuilt further down from the candidate list; the other name lists start
        ' empty here.
        o無効利用者氏名リスト = New List(Of String)
        o申請中利用者氏名リスト = New List(Of String)
        oその他利用者氏名リスト = New List(Of String)
        If oCareManagerList Is Nothing Then
            oCareManagerList = New List(Of cCareManager)
        Else
            oCareManagerList.Clear()
        End If


        For Each wCashRiyosya In mCashManager.mRiyosya
            If wCashRiyosya Is Nothing OrElse "" = wCashRiyosya.PK_Key Then Continue For
            With wCashRiyosya
                ' In plan mode invalid users are listed and skipped at once, before the office
                ' filter and the insurance check.
                If プランまたは実績 = en.プランまたは実績.プラン Then
                    If Not .IsYuko Then
                        o無効利用者氏名リスト.Add(.simei)
                        Continue For
                    End If
                End If
                ch = .GetHokensyoInf(i対象年月, False)
                If ch.IsTajigyosyo Then
                    ch = ch
                End If

                bOK = False
                ' bOK applies the office filter. Both kinds pass; 自社のみ keeps users whose insurance
                ' record is not for another office, and 他事業所のみ keeps only users whose record is
                ' for another office.
                If is支援事業所指定 = en.居宅介護支援事業所_指定.自社および他事業所 Then
                    bOK = True
                ElseIf is支援事業所指定 = en.居宅介護支援事業所_指定.自社のみ AndAlso Not ch.IsTajigyosyo Then
                    bOK = True
                ElseIf is支援事業所指定 = en.居宅介護支援事業所_指定.他事業所のみ AndAlso ch.IsTajigyosyo Then
                    bOK = True
                End If
                ' The insurance check comes before the filter result, so a user without an
                ' insurance number or care level is skipped whatever the filter says.
                If "" = ch.HihoNo OrElse "" = ch.Yokaigodo Then
                    Continue For
                ElseIf bOK Then
                    If プランまたは実績 = en.プランまたは実績.プラン Then
                        ' Plan mode fills the applying and other-category name lists here. Results
                        ' mode fills them later, from the rows actually found.
                        If 0 < InStr(ch.SinseiKubun, "申請中") Then
                            o申請中利用者氏名リスト.Add(wCashRiyosya.simei)
                        ElseIf 0 < InStr(ch.SinseiKubun, "その他") Then
                            oその他利用者氏名リスト.Add(wCashRiyosya.simei)
                        End If
                    End If
                    as全利用者List.Add(wCashRiyosya)
                End If
            End With
        Next
        ' The count and the name list reflect the cache pass. In results mode the count is
        ' recalculated below from plan rows, but the name list is left as built here.
        o全利用者数 = as全利用者List.Count
        o全利用者氏名リスト = New List(Of String)
        For Each cr In as全利用者List
            o全利用者氏名リスト.Add(cr.simei)
        Next

        '予定管理
        Dim tableName As String = "T_予定管理_月単位情報"
        Dim Key対象年月 As String = "ケアプラン_対象年月"
        Dim keyStateName As String = "ケアプラン_状態"
        ' Plan rows in the trial-calculation state are excluded. For results the filter becomes a
        ' non-empty state instead.
        Dim stateWhere As String = "[" & keyStateName & "] <> '試算'"

        '実績は処理が入れ替わる
        If プランまたは実績 = en.プランまたは実績.実績 Then
            tableName = "T_実績管理_月単位情報"
            Key対象年月 = "実績_対象年月"
            keyStateName = "実績_状態"
            stateWhere = "[" & keyStateName & "] <> ''"
        End If

        Dim cAdo As cAdo = fc.AdoObj_Seq
        '実績の場合は、当月に対象者がいた人すべて

        If プランまたは実績 = en.プランまたは実績.実績 Then
            as全利用者List = New List(Of cCashRiyosya)
            o全利用者数 = 0

            ' Results mode restarts the candidate list from the plan table: every user with a
            ' provisional or confirmed plan for the month. The office filter is applied in its
            ' negated form. Only an insurance number is required here, not a care level.
            cAdo.GetRs("Select [FK_利用者] From [" & _
                           "T_予定管理_月単位情報" & "] " & _
                           mAdo.AdoMakeSqlWhere() & _
                           " ([ケアプラン_状態] = '暫定' Or [ケアプラン_状態] = '確定')" & _
                           " And [ケアプラン_対象年月] = '" & fc.d日付関係.西暦YM_Int(i対象年月) & "'")
            While cAdo.EOF = False

                '実績 暫定確定
                wCashRiyosya = mCashManager.Get利用者情報(cAdo.GetString("FK_利用者"))
                wCashHokensyo = wCashRiyosya.GetHokensyoInf(i対象年月, False)
                ' A user filtered out by office here never becomes a candidate, so any result row
                ' for that user is ignored below.
                If (is支援事業所指定 = en.居宅介護支援事業所_指定.自社のみ AndAlso wCashHokensyo.IsTajigyosyo) OrElse _
                    (is支援事業所指定 = en.居宅介護支援事業所_指定.他事業所のみ AndAlso Not wCashHokensyo.IsTajigyosyo) Then
                    '対象がいる場合、対象者なしの扱い。次のレコードへ
                Else
                    If Not "" = wCashHokensyo.HihoNo Then
                        o全利用者数 += 1
                        System.Diagnostics.Debug.Print("統計情報：makeスケジュール_リスト() 氏名：" & wCashRiyosya.simei)
                        as全利用者List.Add(wCashRiyosya)
                    End If
                End If
                cAdo.MoveNext()
            End While

        End If

        Dim sql As String = "[" & Key対象年月 & "] = '" & fc.d日付関係.西暦YM_Int(i対象年月) & "' And " & stateWhere
        ' Selects every row of the chosen table for the target month in the accepted states; each
        ' row is matched against the remaining candidates.
        cAdo.GetRs_SelectAll(tableName, sql)

        While Not cAdo.EOF
            'なければ削除
            bOK = False

            ' A match removes the candidate, so only the first row for each user counts. Whatever
            ' is left after the loop had no row at all.
            For Each cr In as全利用者List
                If cr.PK_Key = cAdo.GetString("FK_利用者") Then
                    If "KY000198" = cr.PK_Key Then
                        cr = cr
                    End If
                    as全利用者List.Remove(cr)
                    Dim job状態 As String = cAdo.GetString(keyStateName)
                    bOK = True
                    Dim cho As cCashHokensyo = cr.GetHokensyoInf(i対象年月, False)
                    If プランまたは実績 = en.プランまたは実績.実績 Then
                        If Not cr.IsYuko Then
                            ' In results mode an invalid user is listed, except on the TOP
                            ' statistics call when the row is not confirmed.
                            If Not is実績管理TOP_統計情報 OrElse "確定" = job状態 Then
                                o無効利用者氏名リスト.Add(cr.simei)
                            End If
                        End If

                        If 0 < InStr(cho.SinseiKubun, "申請中") Then
                            o申請中利用者氏名リスト.Add(cr.simei)
                        ElseIf 0 < InStr(cho.SinseiKubun, "その他") Then
                            oその他利用者氏名リスト.Add(cr.simei)
                        End If

                    End If
                    ' Own-office mode counts by care manager. The staff code comes from the row's
                    ' ケアプラン_担当者コード and falls back to the user's TantosyaId when empty. Other modes
                    ' count by the support office on the insurance record, passing the row's state
                    ' and billing-exclusion flag.
                    If is支援事業所指定 = en.居宅介護支援事業所_指定.自社のみ Then
                        If Not cho.IsTajigyosyo Then
                            Dim tantoCode As String = cAdo.GetString("ケアプラン_担当者コード")
                            If "" = tantoCode Then
                                tantoCode = cr.TantosyaId
                            End If
                            Dim ss As cデータ_ログイン = mCashManager.Get職員情報(tantoCode)
                            CreateCareManagerList(cr, tantoCode, Not "" = cho.HihoNo, cho.SinseiKubun, cho.IsYobo, cho.Yokaigodo, job状態, oCareManagerList, False)
                        End If
                    Else
                        Create居宅支援事業所リスト(cr, cho.SiteiJigyosyoNo43_Jno, Not "" = cho.HihoNo, cho.SinseiKubun, cho.IsYobo, cho.Yokaigodo, cAdo.GetString(keyStateName), cAdo.GetBoolean("請求外フラグ"), oCareManagerList)
                        If "" = cho.JigyosyoNo43_Jno_1 Then
                            cho = cho
                        End If
                    End If

                    Exit For
                End If
            Next

            cAdo.MoveNext()
        End While

        ' Candidates with no row are counted with state 未作成, which setCareManagerData files under
        ' the not-created counters. In results mode they also go to the invalid and application
        ' name lists.
        If Not is未作成者は無視する Then
            For Each cr In as全利用者List
                ch = cr.GetHokensyoInf(i対象年月, False)
                If プランまたは実績 = en.プランまたは実績.実績 Then
                    If Not cr.IsYuko Then
                        o無効利用者氏名リスト.Add(cr.simei)
                    End If

                    If 0 < InStr(ch.SinseiKubun, "申請中") Then
                        o申請中利用者氏名リスト.Add(cr.simei)
                    ElseIf 0 < InStr(ch.SinseiKubun, "その他") Then
                        oその他利用者氏名リスト.Add(cr.simei)
                    End If
                End If
                If is支援事業所指定 = en.居宅介護支援事業所_指定.自社のみ Then
                    CreateCareManagerList(cr, cr.TantosyaId, Not "" = ch.HihoNo, ch.SinseiKubun, ch.IsYobo, ch.Yokaigodo, "未作成", oCareManagerList, False)
                Else
                    Create居宅支援事業所リスト(cr, ch.SiteiJigyosyoNo43_Jno, Not "" = ch.HihoNo, ch.SinseiKubun, ch.IsYobo, ch.Yokaigodo, "未作成", False, oCareManagerList)
                End If
            Next
        End If

        '名前でソート
        oCareManagerList.Sort(New cソート_CareManager)

        For Each cm As cCareManager In oCareManagerList
            If "" = Trim(cm.氏名) Then
                cm = cm
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds per-care-manager counts for benefit management from the month's confirmed result
    ''' rows. A row counts only for users who are valid, belong to the company's own office, and
    ''' whose application category does not contain その他. The care manager is the row's ケアプラン_担当者コード,
    ''' or the user's TantosyaId when that is empty. oCareManagerList must already exist, because it
    ''' is cleared here, not created.
    ''' </summary>
    Public Shared Sub Make給付管理情報専用リスト(ByVal i対象年月 As Date, _
                                     ByVal is無効な利用者は除外する As Boolean, _
                                     ByRef o全利用者数 As Integer, _
                                     ByRef oCareManagerList As List(Of cCareManager))

        oCareManagerList.Clear()

        Dim sql As String = "[実績_対象年月] = '" & fc.d日付関係.西暦YM_Int(i対象年月) & "' And [実績_状態] = '確定'"
        Dim cAdo As cAdo = fc.AdoObj_Seq
        Dim wCashRiyosya As cCashRiyosya
        Dim wCashHokensyo As cCashHokensyo
        Dim wCareManager As cデータ_ログイン
        Dim wTantosyaId As String
        cAdo.GetRs_SelectAll("T_実績管理_月単位情報", sql)

        While Not cAdo.EOF
            wCashRiyosya = mCashManager.Get利用者情報(cAdo.GetString("FK_利用者"))
            wCashHokensyo = wCashRiyosya.GetHokensyoInf(i対象年月, False)

            ' A row is skipped when any of the three conditions fails.
            If Not wCashHokensyo.IsTajigyosyo AndAlso wCashRiyosya.IsYuko AndAlso 0 = InStr(wCashHokensyo.SinseiKubun, "その他") Then
                wTantosyaId = cAdo.GetString("ケアプラン_担当者コード")
                If "" = wTantosyaId Then wTantosyaId = wCashRiyosya.TantosyaId
                wCareManager = mCashManager.Get職員情報(wTantosyaId)
                ' Billing exclusion is passed as False by the called overload. The state passed is
                ' the row's own, which the query limits to 確定.
                CreateCareManagerList(wCashRiyosya, wTantosyaId, Not "" = wCashHokensyo.HihoNo, wCashHokensyo.SinseiKubun, wCashHokensyo.IsYobo, wCashHokensyo.Yokaigodo, cAdo.GetString("実績_状態"), oCareManagerList, False)
            End If
            cAdo.MoveNext()
        End While


    End Sub


    ''' <summary>
    ''' Orders entries by total user count, the sum of the seven status counters, largest first.
    ''' Compare returns y's total minus x's, so with x at 5 and y at 8 the result 3 puts y first.
    ''' Entries with equal totals have no defined order, because List.Sort is not stable. Sex,
    ''' household and application counters do not affect the order.
    ''' </summary>
    Public Class cソート_CareManager
        Implements IComparer(Of cCareManager)
        Public Function Compare(ByVal x As cCareManager, _
                                ByVal y As cCareManager) As Integer _
            Implements System.Collections.Generic.IComparer(Of cCareManager).Compare

            Return (y.人数_確定_要介護 + y.人数_確定_要支援 + y.人数_暫定_要介護 + y.人数_暫定_要支援 + y.人数_保険証なし + y.人数_未作成_要介護 + y.人数_未作成_要支援) - (x.人数_確定_要介護 + x.人数_確定_要支援 + x.人数_暫定_要介護 + x.人数_暫定_要支援 + x.人数_保険証なし + x.人数_未作成_要介護 + x.人数_未作成_要支援)

        End Function
    End Class

#Region " 合計 "

    ''' <summary>
    ''' Tallies assessments for valid, non-preventive users who have an insurance number and care
    ''' level today. The newer of each user's simple-assessment and guideline dates sets an age
    ''' band, measured against the starts of the months three to six months back. The totals count
    ''' users by which kinds of assessment exist and by band. A user with neither date has Is簡易版 and
    ''' Isガイドライン both False and is counted as 居宅_データなし.
    ''' </summary>
    Public Shared Sub Sum合計_アセスメント(ByRef o人数_居宅_簡易版のみ As Integer, _
                                     ByRef o人数_居宅_ガイドラインのみ As Integer, _
                                     ByRef o人数_居宅_両方 As Integer, _
                                     ByRef o人数_居宅_データなし As Integer, _
                                     ByRef o人数_4ヶ月未満 As Integer, _
                                     ByRef o人数_5ヶ月未満 As Integer, _
                                     ByRef o人数_6ヶ月未満 As Integer, _
                                     ByRef o人数_7ヶ月未満 As Integer, _
                                     ByRef o人数_7ヶ月以上 As Integer, _
                                     ByRef o人数_データなし As Integer)


        Dim i当日 As Date = fc.d日付関係.当日()
        ' Band edges, with 翌月または前月 shifting by the given number of months: i境界日付4 is the first day
        ' of the month three months back, i境界日付5 four months back, and so on. A date on or after
        ' an edge falls in that band, so a date in the current month or the three before it gives
        ' 4ヶ月未満.
        Dim i境界日付4 As Date = fc.d日付関係.月初(fc.d日付関係.翌月または前月(fc.d日付関係.当日(), -3))
        Dim i境界日付5 As Date = fc.d日付関係.月初(fc.d日付関係.翌月または前月(fc.d日付関係.当日(), -4))
        Dim i境界日付6 As Date = fc.d日付関係.月初(fc.d日付関係.翌月または前月(fc.d日付関係.当日(), -5))
        Dim i境界日付7 As Date = fc.d日付関係.月初(fc.d日付関係.翌月または前月(fc.d日付関係.当日(), -6))
        Dim aList As New List(Of cアセスメント_Data)
        Dim w As cアセスメント_Data
        Dim c As cCashRiyosya
        Dim cho As cCashHokensyo


        For Each c In mCashManager.mRiyosya
            If c Is Nothing OrElse "" = c.PK_Key Then
                Continue For
            End If

            If Not c.IsYuko Then Continue For
            cho = c.GetHokensyoInf(i当日)
            If "" = cho.HihoNo OrElse "" = cho.Yokaigodo Then
                Continue For
            End If
            If cho.IsYobo Then
                Continue For
            End If

            ' Find-or-create by user key. The new entry's key and name are set just below, and
            ' setting the key is what lets a later lookup find the entry.
            w = cアセスメント_Data.CreateアセスメントData(c.PK_Key, i当日, aList)
            With w
                .FK_利用者 = c.PK_Key
                .氏名 = c.simei
                If Not mAdo.isNullDate(c.A_簡易アセスメント_最新作成日) Then
                    .Is簡易版 = True
                    ' The band is rewritten only when a newer date is found, so after both checks
                    ' it reflects the later of the two dates. The Date default in a new entry is
                    ' earlier than any real date, so the first real date always sets a band.
                    If .最新更新日 < c.A_簡易アセスメント_最新作成日 Then
                        .最新更新日 = c.A_簡易アセスメント_最新作成日
                        If .最新更新日 >= i境界日付4 Then
                            .作成経過状況 = en.統計情報_アセスメント_作成経過状況.状況_4ヶ月未満
                        ElseIf .最新更新日 >= i境界日付5 Then
                            .作成経過状況 = en.統計情報_アセスメント_作成経過状況.状況_5ヶ月未満
                        ElseIf .最新更新日 >= i境界日付6 Then
                            .作成経過状況 = en.統計情報_アセスメント_作成経過状況.状況_6ヶ月未満
                        ElseIf .最新更新日 >= i境界日付7 Then
                            .作成経過状況 = en.統計情報_アセスメント_作成経過状況.状況_7ヶ月未満
                        Else
                            .作成経過状況 = en.統計情報_アセスメント_作成経過状況.状況_7ヶ月以上
                        End If
                    End If
                End If
                ' Same banding as for the simple assessment, applied to the guideline date; it
                ' overrides only when it is newer.
                If Not mAdo.isNullDate(c.A_ガイドライン_最新作成日) Then
                    w.Isガイドライン = True
                    If .最新更新日 < c.A_ガイドライン_最新作成日 Then
                        .最新更新日 = c.A_ガイドライン_最新作成日
                        If .最新更新日 >= i境界日付4 Then
                            .作成経過状況 = en.統計情報_アセスメント_作成経過状況.状況_4ヶ月未満
                        ElseIf .最新更新日 >= i境界日付5 Then
                            .作成経過状況 = en.統計情報_アセスメント_作成経過状況.状況_5ヶ月未満
                        ElseIf .最新更新日 >= i境界日付6 Then
                            .作成経過状況 = en.統計情報_アセスメント_作成経過状況.状況_6ヶ月未満
                        ElseIf .最新更新日 >= i境界日付7 Then
                            .作成経過状況 = en.統計情報_アセスメント_作成経過状況.状況_7ヶ月未満
                        Else
                            .作成経過状況 = en.統計情報_アセスメント_作成経過状況.状況_7ヶ月以上
                        End If
                    End If
                End If

            End With
        Next

        o人数_居宅_簡易版のみ = 0
        o人数_居宅_ガイドラインのみ = 0
        o人数_居宅_両方 = 0
        o人数_居宅_データなし = 0
        o人数_4ヶ月未満 = 0
        o人数_5ヶ月未満 = 0
        o人数_6ヶ月未満 = 0
        o人数_7ヶ月未満 = 0
        o人数_7ヶ月以上 = 0
        o人数_データなし = 0
        ' Each entry lands in exactly one kind bucket and one band bucket, so each set of totals
        ' sums to the number of entries.
        For Each w In aList
            With w
                If .Is簡易版 AndAlso .Isガイドライン Then
                    o人数_居宅_両方 += 1
                ElseIf .Is簡易版 Then
                    o人数_居宅_簡易版のみ += 1
                ElseIf .Isガイドライン Then
                    o人数_居宅_ガイドラインのみ += 1
                Else
                    o人数_居宅_データなし += 1
                End If
                If .作成経過状況 = en.統計情報_アセスメント_作成経過状況.なし Then
                    o人数_データなし += 1
                ElseIf .作成経過状況 = en.統計情報_アセスメント_作成経過状況.状況_4ヶ月未満 Then
                    o人数_4ヶ月未満 += 1
                ElseIf .作成経過状況 = en.統計情報_アセスメント_作成経過状況.状況_5ヶ月未満 Then
                    o人数_5ヶ月未満 += 1
                ElseIf .作成経過状況 = en.統計情報_アセスメント_作成経過状況.状況_6ヶ月未満 Then
                    o人数_6ヶ月未満 += 1
                ElseIf .作成経過状況 = en.統計情報_アセスメント_作成経過状況.状況_7ヶ月未満 Then
                    o人数_7ヶ月未満 += 1
                Else
                    o人数_7ヶ月以上 += 1
                End If
            End With
        Next

    End Sub
    ''' <summary>
    ''' Totals valid users at i当日 as support level versus care level by delegating to the detailed
    ''' overload. 経過介護 counts as care level. Users with no insurance number or an unknown level go
    ''' to o合計_不明.
    ''' </summary>
    Public Shared Sub Sum合計_利用者要介護度ごと(ByVal i当日 As Date, _
                                        ByRef o合計_要支援 As Integer, _
                                        ByRef o合計_要介護 As Integer, _
                                        ByRef o合計_不明 As Integer)

        Dim o合計_要支援1 As Integer = 0
        Dim o合計_要支援2 As Integer = 0
        Dim o合計_経過介護 As Integer = 0
        Dim o合計_要介護1 As Integer = 0
        Dim o合計_要介護2 As Integer = 0
        Dim o合計_要介護3 As Integer = 0
        Dim o合計_要介護4 As Integer = 0
        Dim o合計_要介護5 As Integer = 0

        o合計_要支援 = 0
        o合計_要介護 = 0
        o合計_不明 = 0

        Sum合計_利用者要介護度ごと(i当日, _
                                   o合計_要支援1, _
                                   o合計_要支援2, _
                                   o合計_経過介護, _
                                   o合計_要介護1, _
                                   o合計_要介護2, _
                                   o合計_要介護3, _
                                   o合計_要介護4, _
                                   o合計_要介護5, _
                                   o合計_不明)
        o合計_要支援 = o合計_要支援1 + o合計_要支援2
        o合計_要介護 = o合計_経過介護 + _
                      o合計_要介護1 + _
                      o合計_要介護2 + _
                      o合計_要介護3 + _
                      o合計_要介護4 + _
                      o合計_要介護5

    End Sub

    ''' <summary>
    ''' Scans the cached users, reads each valid user's insurance record at i当日, and counts the user
    ''' by level string. All outputs are zeroed first, so the counts cover this call only.
    ''' </summary>
    Public Shared Sub Sum合計_利用者要介護度ごと(ByVal i当日 As Date, _
                                        ByRef o合計_要支援1 As Integer, _
                                        ByRef o合計_要支援2 As Integer, _
                                        ByRef o合計_経過介護 As Integer, _
                                        ByRef o合計_要介護1 As Integer, _
                                        ByRef o合計_要介護2 As Integer, _
                                        ByRef o合計_要介護3 As Integer, _
                                        ByRef o合計_要介護4 As Integer, _
                                        ByRef o合計_要介護5 As Integer, _
                                        ByRef o合計_不明 As Integer)

        o合計_要支援1 = 0
        o合計_要支援2 = 0
        o合計_経過介護 = 0
        o合計_要介護1 = 0
        o合計_要介護2 = 0
        o合計_要介護3 = 0
        o合計_要介護4 = 0
        o合計_要介護5 = 0
        o合計_不明 = 0

        Dim cr As cCashRiyosya
        Dim cho As cCashHokensyo

        For Each cr In mCashManager.mRiyosya
            If cr Is Nothing OrElse "" = cr.PK_Key Then
                Continue For
            End If

            With cr
                ' Invalid users are left out of every total, including 不明.
                If Not .IsYuko Then Continue For
                cho = .GetHokensyoInf(i当日)
                ' A user without an insurance number counts as unknown, and the level is not
                ' checked.
                If "" = cho.HihoNo Then
                    o合計_不明 += 1
                    Continue For
                End If

                ' Levels use full-width digits and must match exactly; any other string, including
                ' half-width digits, goes to 不明.
                Select Case cho.Yokaigodo
                    Case "要支援１"
                        o合計_要支援1 += 1
                    Case "要支援２"
                        o合計_要支援2 += 1
                    Case "経過介護"
                        o合計_経過介護 += 1
                    Case "要介護１"
                        o合計_要介護1 += 1
                    Case "要介護２"
                        o合計_要介護2 += 1
                    Case "要介護３"
                        o合計_要介護3 += 1
                    Case "要介護４"
                        o合計_要介護4 += 1
                    Case "要介護５"
                        o合計_要介護5 += 1
                    Case Else
                        o合計_不明 += 1
                End Select
            End With
        Next

    End Sub


    ''' <summary>
    ''' Sums the six status counters across all entries; 人数_保険証なし is not included.
    ''' </summary>
    Public Shared Sub Sum合計_ケアマネごと(ByVal iCareManagerList As List(Of cCareManager), _
                                           ByRef o人数_確定_要介護 As Integer, _
                                           ByRef o人数_確定_要支援 As Integer, _
                                           ByRef o人数_暫定_要介護 As Integer, _
                                           ByRef o人数_暫定_要支援 As Integer, _
                                           ByRef o人数_未作成_要介護 As Integer, _
                                           ByRef o人数_未作成_要支援 As Integer)
        Dim wCaremanager As cCareManager

        o人数_確定_要介護 = 0
        o人数_確定_要支援 = 0
        o人数_暫定_要介護 = 0
        o人数_暫定_要支援 = 0
        o人数_未作成_要介護 = 0
        o人数_未作成_要支援 = 0
        For Each wCaremanager In iCareManagerList
            With wCaremanager
                o人数_確定_要介護 += .人数_確定_要介護
                o人数_確定_要支援 += .人数_確定_要支援
                o人数_暫定_要介護 += .人数_暫定_要介護
                o人数_暫定_要支援 += .人数_暫定_要支援
                o人数_未作成_要介護 += .人数_未作成_要介護
                o人数_未作成_要支援 += .人数_未作成_要支援
            End With
        Next
    End Sub
    ''' <summary>
    ''' Sums the sex-by-level, household and weekly-hour figures across the entries. o人数_未作成 here is
    ''' the count of users whose household type is unknown. o勤務延べ時間数 adds every entry's 週当たりの勤務時間数
    ''' as stored.
    ''' </summary>
    Public Shared Sub Sum合計_ケアマネごと(ByVal iCareManagerList As List(Of cCareManager), _
                                           ByVal 実績統計情報_識別 As String, _
                                           ByRef o男性人数_要支援1 As Integer, _
                                           ByRef o男性人数_要支援2 As Integer, _
                                           ByRef o男性人数_経過介護 As Integer, _
                                           ByRef o男性人数_要介護1 As Integer, _
                                           ByRef o男性人数_要介護2 As Integer, _
                                           ByRef o男性人数_要介護3 As Integer, _
                                           ByRef o男性人数_要介護4 As Integer, _
                                           ByRef o男性人数_要介護5 As Integer, _
                                           ByRef o女性人数_要支援1 As Integer, _
                                           ByRef o女性人数_要支援2 As Integer, _
                                           ByRef o女性人数_経過介護 As Integer, _
                                           ByRef o女性人数_要介護1 As Integer, _
                                           ByRef o女性人数_要介護2 As Integer, _
                                           ByRef o女性人数_要介護3 As Integer, _
                                           ByRef o女性人数_要介護4 As Integer, _
                                           ByRef o女性人数_要介護5 As Integer, _
                                           ByRef o人数_ひとり暮らし As Integer, _
                                           ByRef o人数_夫婦のみ世帯 As Integer, _
                                           ByRef o人数_その他家族と同居など As Integer, _
                                           ByRef o人数_未作成 As Integer, _
                                           ByRef o勤務延べ時間数 As Double)

        Dim wCaremanager As cCareManager

        o男性人数_要支援1 = 0
        o男性人数_要支援2 = 0
        o男性人数_経過介護 = 0
        o男性人数_要介護1 = 0
        o男性人数_要介護2 = 0
        o男性人数_要介護3 = 0
        o男性人数_要介護4 = 0
        o男性人数_要介護5 = 0
        o女性人数_要支援1 = 0
        o女性人数_要支援2 = 0
        o女性人数_経過介護 = 0
        o女性人数_要介護1 = 0
        o女性人数_要介護2 = 0
        o女性人数_要介護3 = 0
        o女性人数_要介護4 = 0
        o女性人数_要介護5 = 0
        o人数_ひとり暮らし = 0
        o人数_夫婦のみ世帯 = 0
        o人数_その他家族と同居など = 0
        o人数_未作成 = 0
        o勤務延べ時間数 = 0.0
        For Each wCaremanager In iCareManagerList
            With wCaremanager
                o男性人数_要支援1 += .人数_男性_要支援1
                o男性人数_要支援2 += .人数_男性_要支援2
                o男性人数_経過介護 += .人数_男性_経過介護
                o男性人数_要介護1 += .人数_男性_要介護1
                o男性人数_要介護2 += .人数_男性_要介護2
                o男性人数_要介護3 += .人数_男性_要介護3
                o男性人数_要介護4 += .人数_男性_要介護4
                o男性人数_要介護5 += .人数_男性_要介護5
                o女性人数_要支援1 += .人数_女性_要支援1
                o女性人数_要支援2 += .人数_女性_要支援2
                o女性人数_経過介護 += .人数_女性_経過介護
                o女性人数_要介護1 += .人数_女性_要介護1
                o女性人数_要介護2 += .人数_女性_要介護2
                o女性人数_要介護3 += .人数_女性_要介護3
                o女性人数_要介護4 += .人数_女性_要介護4
                o女性人数_要介護5 += .人数_女性_要介護5
                o人数_ひとり暮らし += .人数_ひとり暮らし
                o人数_夫婦のみ世帯 += .人数_夫婦のみ世帯
                o人数_その他家族と同居など += .人数_その他家族と同居など
                o人数_未作成 += .人数_世帯類型なし
                o勤務延べ時間数 += .週当たりの勤務時間数
            End With
        Next
    End Sub

    ''' <summary>
    ''' Combines the support and care sides from the six-counter overload into confirmed,
    ''' provisional and not-created totals.
    ''' </summary>
    Public Shared Sub Sum合計_ケアマネごと(ByVal iCareManagerList As List(Of cCareManager), _
                                           ByRef o人数_確定 As Integer, _
                                           ByRef o人数_暫定 As Integer, _
                                           ByRef o人数_未作成 As Integer)
        Dim o人数_確定_要支援 As Integer = 0
        Dim o人数_確定_要介護 As Integer = 0
        Dim o人数_暫定_要支援 As Integer = 0
        Dim o人数_暫定_要介護 As Integer = 0
        Dim o人数_未作成_要支援 As Integer = 0
        Dim o人数_未作成_要介護 As Integer = 0

        Sum合計_ケアマネごと(iCareManagerList, o人数_確定_要介護, o人数_確定_要支援, o人数_暫定_要介護, o人数_暫定_要支援, o人数_未作成_要介護, o人数_未作成_要支援)

        o人数_確定 = o人数_確定_要支援 + o人数_確定_要介護
        o人数_暫定 = o人数_暫定_要支援 + o人数_暫定_要介護
        o人数_未作成 = o人数_未作成_要支援 + o人数_未作成_要介護
    End Sub

    ''' <summary>
    ''' 必要なし
    ''' </summary>
    ''' <param name="iCareManagerList"></param>
    ''' <param name="o利用者数_居宅_申請中"></param>
    ''' <param name="o利用者数_居宅_申請済み"></param>
    ''' <param name="o利用者数_予防_申請中"></param>
    ''' <param name="o利用者数_予防_申請済み"></param>
    ''' <param name="o職員_設定済み_人数"></param>
    ''' <param name="o職員_未設定_人数"></param>
    ''' <param name="o勤務時間延べ時間数"></param>
    ''' <param name="o常勤換算算定員数"></param>
    ''' <param name="i優先_勤務時間延べ時間数"></param>
    ''' <remarks></remarks>
    Public Shared Sub Sum合計_申請区分ごと(ByVal iCareManagerList As List(Of cCareManager), _
                                           ByRef o利用者数_居宅_申請中 As Integer, _
                                           ByRef o利用者数_居宅_申請済み As Integer, _
                                           ByRef o利用者数_予防_申請中 As Integer, _
                                           ByRef o利用者数_予防_申請済み As Integer, _
                                           ByRef o職員_設定済み_人数 As Integer, _
                                           ByRef o職員_未設定_人数 As Integer, _
                                           ByRef o勤務時間延べ時間数 As Double, _
                                           ByRef o常勤換算算定員数 As Double, _
                                           Optional ByVal i優先_勤務時間延べ時間数 As Double = 0.0)

        Dim wCaremanager As cCareManager
        o利用者数_居宅_申請中 = 0
        o利用者数_居宅_申請済み = 0
        o利用者数_予防_申請中 = 0
        o利用者数_予防_申請済み = 0
        o職員_設定済み_人数 = 0
        o職員_未設定_人数 = 0
        o勤務時間延べ時間数 = 0.0
        o常勤換算算定員数 = 0.0
        ' Application counts are summed first. Staff hours and the set and unset staff counts come
        ' from Calcケアマネ_常勤換算時間, which also rebuilds the shared breakdown logs.
        For Each wCaremanager In iCareManagerList
            With wCaremanager
                o利用者数_居宅_申請中 += .人数_居宅_申請中
                o利用者数_居宅_申請済み += .人数_居宅_申請済み
                o利用者数_予防_申請中 += .人数_予防_申請中
                o利用者数_予防_申請済み += .人数_予防_申請済み
            End With
        Next

        Calcケアマネ_常勤換算時間(iCareManagerList, o勤務時間延べ時間数, o職員_設定済み_人数, o職員_未設定_人数)
        ' A positive i優先_勤務時間延べ時間数 replaces the computed hours; the staff counts still come from
        ' the list.
        If i優先_勤務時間延べ時間数 > 0.0 Then
            o勤務時間延べ時間数 = i優先_勤務時間延べ時間数
        End If
        ' Full-time equivalents, truncated rather than rounded to two decimals. With a configured
        ' 40, 100 hours gives 250 / 100 = 2.5, and 73 hours gives Fix(182.5) / 100 = 1.82.
        o常勤換算算定員数 = Fix(100 * o勤務時間延べ時間数 / PropIni.週当たりの常勤換算時間数) / 100

    End Sub

    ''' <summary>
    ''' Classifies the caseload per full-time equivalent. A result of 0 (no users, no hours or no
    ''' configured full-time figure) gives an empty string. Under 40 gives 支援費Ⅰ, 40 up to under 60
    ''' gives 支援費Ⅱ, and 60 or more gives 支援費Ⅲ. For example, 45 users over 80 hours with a full-time
    ''' figure of 40 is 22.5 cases, so the result is 支援費Ⅰ.
    ''' </summary>
    Public Shared Function Get支援費_区分(ByVal i利用者数 As Double, _
                                          ByVal i勤務延べ時間数 As Double) As String

        Dim dbl取り扱い件数 As Double = Calc支援費_取り扱い件数(i利用者数, i勤務延べ時間数)

        If 0.0 = dbl取り扱い件数 Then
            Return ""
        ElseIf dbl取り扱い件数 < 40.0 Then
            Return "支援費Ⅰ"
        ElseIf dbl取り扱い件数 < 60.0 Then
            Return "支援費Ⅱ"

        End If
        Return "支援費Ⅲ"

    End Function

    ''' <summary>
    ''' Divides users by full-time equivalents and truncates to two decimals. For example, 130 users
    ''' with 120 hours against 40 is 130 / 3 = 43.333…, stored as Fix(4333.33…) / 100 = 43.33.
    ''' Returns 0 when either the configured figure or the hours are 0, which Get支援費_区分 treats as no
    ''' category.
    ''' </summary>
    Public Shared Function Calc支援費_取り扱い件数(ByVal i利用者数 As Double, _
                                              ByVal i勤務延べ時間数 As Double) As Double

        Dim iRet As Double
        If 0.0 = PropIni.週当たりの常勤換算時間数 OrElse 0.0 = i勤務延べ時間数 Then Return 0.0
        iRet = i利用者数 / (i勤務延べ時間数 / PropIni.週当たりの常勤換算時間数)
        iRet = Fix(iRet * 100) / 100
        Return iRet

    End Function


    ''' <summary>
    ''' Breakdown texts filled by Calcケアマネ_常勤換算時間 and read by GetLog延べ勤務時間数と未設定職員名. They are shared
    ''' across the process and hold only the result of the latest call.
    ''' </summary>
    Private Shared mLog延べ勤務時間数_内訳 As String
    Private Shared mLog職員_未設定_内訳 As String
    Private Shared mLog職員_無効_内訳 As String

    ''' <summary>
    ''' Returns the three breakdowns from the most recent Calcケアマネ_常勤換算時間 call, so it must follow
    ''' that call to match the figures shown. Before any call the fields are Nothing.
    ''' </summary>
    Public Shared Sub GetLog延べ勤務時間数と未設定職員名(ByRef oLog勤務時間数_内訳 As String, ByRef oLog未設定職員名 As String, ByRef oLog無効職員名 As String)
        oLog勤務時間数_内訳 = mLog延べ勤務時間数_内訳
        oLog未設定職員名 = mLog職員_未設定_内訳
        oLog無効職員名 = mLog職員_無効_内訳
    End Sub

    ''' <summary>
    ''' Totals the weekly hours of care managers who have hours set and counts them as set; everyone
    ''' else is counted as unset. Along the way it rebuilds three shared log texts: hours per
    ''' person, unset names, and invalid staff. Each log starts with a heading line, and its lines
    ''' are joined with vbCr.
    ''' </summary>
    Public Shared Sub Calcケアマネ_常勤換算時間(ByVal iCareManagerList As List(Of cCareManager), _
                                                       ByRef o勤務時間延べ時間数 As Double, _
                                                       ByRef o職員_設定済み_人数 As Integer, _
                                                       ByRef o職員_未設定_人数 As Integer)
        Dim wCaremanager As cCareManager
        Dim is常勤 As Boolean
        Dim cr As cデータ_ログイン

        o勤務時間延べ時間数 = 0.0
        o職員_設定済み_人数 = 0
        o職員_未設定_人数 = 0
        mLog延べ勤務時間数_内訳 = ""
        mLog職員_未設定_内訳 = ""
        mLog職員_無効_内訳 = ""

        For Each wCaremanager In iCareManagerList
            With wCaremanager
                is常勤 = .Isケアマネ
                ' In 包括支援版 mode consigned care managers are left out of the set and unset counts
                ' and out of all three logs.
                If m認証.Is包括支援版 AndAlso .Is委託先のケアマネージャー Then Continue For
                ' Set means Isケアマネ is true and the hours are above zero. An office entry never
                ' gets Isケアマネ, so it always counts as unset.
                If is常勤 AndAlso 0 < .週当たりの勤務時間数 Then
                    o職員_設定済み_人数 += 1

                    cr = mCashManager.Get職員情報(.職員コード)
                    If 0 <> 0 AndAlso "" <> cr.SyokuinCode Then
                        If "" <> cr.職員区分43 AndAlso _
                            0 = InStr(cr.職員区分43, "非常勤") AndAlso _
                            0 = InStr(cr.職員区分43, "なし") Then
                            o勤務時間延べ時間数 += PropIni.週当たりの常勤換算時間数
                        Else
                            o勤務時間延べ時間数 += .週当たりの勤務時間数
                        End If
                    Else
                        o勤務時間延べ時間数 += .週当たりの勤務時間数
                        If "" <> mLog延べ勤務時間数_内訳 Then
                            mLog延べ勤務時間数_内訳 &= vbCr
                        Else
                            mLog延べ勤務時間数_内訳 = "【勤務時間内訳】" & vbCr
                        End If
                        ' Each line pads the name with spaces and passes it to Mid_半角文字数指定 with
                        ' width 14. The hours follow, formatted as ##0.0 and right-aligned in four
                        ' characters: 8 hours becomes a space followed by 8.0, and 32.5 stays
                        ' 32.5.
                        mLog延べ勤務時間数_内訳 &= fc.s文字関係.Mid_半角文字数指定(.氏名 & "              ", 14, False) & " " & Right("   " & Format(.週当たりの勤務時間数, "##0.0"), 4) & " 時間"
                    End If


                Else
                    o職員_未設定_人数 += 1
                    If "" <> mLog職員_未設定_内訳 Then
                        mLog職員_未設定_内訳 &= vbCr
                    Else
                        mLog職員_未設定_内訳 = "【未設定者一覧】" & vbCr
                    End If
                    mLog職員_未設定_内訳 &= fc.s文字関係.Mid_半角文字数指定(.氏名 & "              ", 14, False)

                End If

                ' Invalid staff are listed whether or not they were counted as set. The heading of
                ' this log is preceded by an extra vbCr.
                If Not .Is有効 Then
                    If "" <> mLog職員_無効_内訳 Then
                        mLog職員_無効_内訳 &= vbCr
                    Else
                        mLog職員_無効_内訳 = vbCr & "【無効職員一覧】" & vbCr
                    End If
                    mLog職員_無効_内訳 &= fc.s文字関係.Mid_半角文字数指定(.氏名 & "              ", 14, False)
                End If

            End With
        Next
    End Sub

#End Region

#Region " Draw "

    ''' <summary>
    ''' Fills the count labels, redraws the pie chart and then fills the percentage labels. colorリスト
    ''' and both label arrays must have at least as many entries as 人数リスト; a Nothing label is
    ''' skipped. Percentages are read from each chart item after Refresh and truncated to one
    ''' decimal by EditPercent.
    ''' </summary>
    Public Shared Sub Draw円グラフと統計情報(ByVal 円グラフ As My円グラフ, _
                                          ByVal 人数リスト() As Integer, _
                                          ByVal labelリスト() As Label, _
                                          ByVal colorリスト() As Color, _
                                          ByVal label割合リスト() As Label, _
                                          Optional ByVal 人数_トレーラ文字列 As String = "", _
                                          Optional ByVal 割合_トレーラ文字列 As String = "")
        Dim i As Integer
        For i = 0 To 人数リスト.Length - 1
            If Not labelリスト(i) Is Nothing Then
                labelリスト(i).Text = EditNum(人数リスト(i), "##0") & 人数_トレーラ文字列
            End If
        Next

        ' Fixed light-grey chart background, set on every call.
        Dim co円グラフ背景色 As Color = Color.FromArgb(&HEB, &HEB, &HEB)
        With 円グラフ
            ._MyBackColor = co円グラフ背景色
            .Clear()
            For i = 0 To 人数リスト.Length - 1
                ' Items are added in array order, and the percentage loop below reads .Items(i) by
                ' the same index.
                .Add(人数リスト(i), colorリスト(i))
            Next
            .Refresh()
            For i = 0 To 人数リスト.Length - 1
                If Not label割合リスト(i) Is Nothing Then
                    label割合リスト(i).Text = EditPercent(.Items(i).パーセンテージ, 1) & 割合_トレーラ文字列
                End If

            Next
        End With
    End Sub

    ''' <summary>
    ''' Each row of the 2D array becomes one line series, with 色リスト giving one colour per row. Total
    ''' labels are cleared first, then filled from the first chart item's values with thousands
    ''' separators; if the chart holds no items they stay blank. label合計リスト may be Nothing;
    ''' otherwise it must be at least as long as that first item's value array.
    ''' </summary>
    Public Shared Sub Draw折れ線グラフと統計情報(ByVal 折れ線グラフ As My折れ線グラフ, _
                                      ByVal 数値リスト(,) As Integer, _
                                      ByVal 色リスト() As Color, _
                                      ByVal label合計リスト() As Label, _
                                      ByVal 合計色 As Color)

        With 折れ線グラフ
            ._MyTotalColor = 合計色
            .Clear()
            Dim j As Integer
            Dim i As Integer
            Dim wValue() As Integer

            For i = 0 To UBound(数値リスト, 1)
                ' ReDim inside the loop gives each series its own new array, because Add takes a
                ' one-dimensional array.
                ReDim wValue(UBound(数値リスト, 2))
                For j = 0 To wValue.Length - 1
                    wValue(j) = 数値リスト(i, j)
                Next
                .Add(wValue, 色リスト(i))
            Next
            .Refresh()

            Dim label1 As Label
            If Not label合計リスト Is Nothing Then
                For Each label1 In label合計リスト
                    If Not label1 Is Nothing Then
                        label1.Text = ""
                    End If
                Next
            End If
            ' With no items there is nothing to copy, so the labels stay blank from the loop
            ' above.
            If 0 = .Items.Count Then Exit Sub

            ' Label i gets the first item's value i; the loop runs over that item's values, not
            ' over the label array.
            For i = 0 To .Items(0).数値.Length - 1
                If Not label合計リスト Is Nothing AndAlso Not label合計リスト(i) Is Nothing Then
                    label合計リスト(i).Text = EditNum(.Items(0).数値(i), "###,##0")
                End If
            Next
        End With

    End Sub

#Region " Combo から基準年月などを入力 "

    ''' <summary>
    ''' Fills a year-month combo, newest first. It starts twelve months after the current month, or
    ''' at the end-of-range date if that is earlier, and steps back one month at a time to the fixed
    ''' start date. A month is added only when its year-month number does not exceed the stop value.
    ''' The month equal to i基準年月, or the shared selected month when 0 is passed, is selected;
    ''' otherwise the oldest item is.
    ''' </summary>
    Public Shared Sub MakeCombo基準年月(ByVal cmb対象年月 As ComboBox, _
                                        Optional ByVal i基準年月 As Integer = Nothing)
        ' The fixed lower limit of the list is given as ticks; a debug setting replaces it with
        ' another fixed tick value.
        Dim datStartRange As New Date(634688352000000000)
        'プログラム稼働中に参照時間がずれる可能性あり
        If PropIni.IsDebug_平成24年1月から表示 Then datStartRange = New Date(634609728000000000)
        If 0 = i基準年月 Then
            i基準年月 = mFirstCare_共通情報.Selected基準年月
        End If
        Dim i月末対象期間 As Date = New Date(636291072000000000)
        Dim i月末対象期間_中止日付 As Integer = fc.d日付関係.西暦YM_Int(i月末対象期間)

        ' Stop-month priority: a set creation deadline comes first, then the authorization-expired
        ' restriction, and otherwise the end-of-range date. In both deadline cases the month after
        ' the deadline is still allowed.
        If Not mAdo.isNullDate(PropDB.FC_基準年月作成期限日付) Then
            i月末対象期間_中止日付 = fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(PropDB.FC_基準年月作成期限日付, 1))

        ElseIf m認証.Is認証期限切れ_機能制限中 Then

            i月末対象期間_中止日付 = fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(PropDB.FC_認証期限日付, 1))

        Else

            If fc.Is体験版モード AndAlso fc.Is期間限定の体験版 Then
                ' 体験版の場合、基準の日付と現在時刻の書き換えがあるので、ログの収集が多数ありデータの最終が多くなる可能性があるため、2ヶ月後まで見込んでおく。
                i月末対象期間 = fc.d日付関係.翌月または前月(datStartRange, 2)
            End If

        End If
        ' From here on, changes to i月末対象期間 move only the first month considered, because the stop
        ' value was already fixed above.
        If 0 <> PropIni.IsDebug_各種年月コンボ延長月数 Then i月末対象期間 = fc.d日付関係.翌月または前月(i月末対象期間, PropIni.IsDebug_各種年月コンボ延長月数)

        Dim cmb As ComboBox = cmb対象年月
        Dim wCount As Integer = 0
        Dim predSelectIndex As Integer = -1
        Dim wComboData As cComboData
        With cmb
            Dim wItems As ComboBox.ObjectCollection
            .BeginUpdate()
            wItems = .Items
            wItems.Clear()
            Dim wDate As Date
            ' DateSerial rolls an overflowing month into the next year, so month 11 plus 12
            ' becomes November of the following year.
            wDate = DateSerial(fc.d日付関係.西暦Y_Int(fc.d日付関係.当日()), fc.d日付関係.西暦M_Int(fc.d日付関係.当日()) + 12, 1)

            If wDate > i月末対象期間 Then
                wDate = i月末対象期間
            End If
            ' Steps back one month per pass. Months past the stop value are skipped but the loop
            ' keeps going until the start date. wCount counts only added items, so predSelectIndex
            ' matches item positions.
            While wDate >= datStartRange
                If i月末対象期間_中止日付 >= fc.d日付関係.西暦YM_Int(wDate) Then
                    wComboData = New cComboData(fc.d日付関係.和暦YM(wDate), wDate)
                    wItems.Add(wComboData)
                    If fc.d日付関係.西暦YM_Int(wDate) = i基準年月 Then predSelectIndex = wCount
                    wCount += 1
                End If
                wDate = DateSerial(fc.d日付関係.西暦Y_Int(wDate), fc.d日付関係.西暦M_Int(wDate) - 1, 1)

            End While
            ' If nothing qualified and the stop value lies before the month just under the start
            ' date, one item for the authorization expiry month is added so the combo is not
            ' empty.
            If 0 = wItems.Count Then

                If i月末対象期間_中止日付 < fc.d日付関係.西暦YM_Int(wDate) Then
                    wItems.Add(New cComboData(fc.d日付関係.和暦YM(fc.d日付関係.翌月または前月(PropDB.FC_認証期限日付, 0)), fc.d日付関係.翌月または前月(PropDB.FC_認証期限日付, 0)))
                End If
            End If
            .EndUpdate()
            ' Selects the requested month if it was found, otherwise the last item, which is the
            ' oldest month listed.
            If 0 < .Items.Count Then
                If 0 <= predSelectIndex Then
                    .SelectedIndex = predSelectIndex
                Else
                    .SelectedIndex = .Items.Count - 1

                End If
            End If

            .DropDownHeight = 86

        End With
    End Sub

    '月間スケジュールTOP画面
    Public Shared Sub MakeCombo基準年月_月間スケジュールTOP画面(ByVal cmb対象年月 As ComboBox, Optional ByVal i基準年月 As Integer = Nothing)

        'プログラム稼働中に参照時間がずれる可能性あり
        If 0 = i基準年月 Then i基準年月 = mFirstCare_共通情報.Selected基準年月

        ' Lists next month, this month and last month, newest first, never earlier than the fixed
        ' start given in ticks. The entry equal to i基準年月, or the shared selection when 0 is
        ' passed, is selected; otherwise the first item, next month, is.
        Dim cmb As ComboBox = cmb対象年月
        Dim wCount As Integer = 0
        Dim predSelectIndex As Integer = 0
        With cmb
            Dim wItems As ComboBox.ObjectCollection
            .BeginUpdate()
            wItems = .Items
            wItems.Clear()
            Dim wDate As Date
            wDate = DateSerial(fc.d日付関係.西暦Y_Int(fc.d日付関係.当日()), fc.d日付関係.西暦M_Int(fc.d日付関係.当日()) + 1, 1)
            Dim txx As Date = DateSerial(fc.d日付関係.西暦Y_Int(fc.d日付関係.当日()), fc.d日付関係.西暦M_Int(fc.d日付関係.当日()) - 1, 1)
            ' Lower-bound clamp: near the fixed start date, fewer than three months appear.
            If txx < New Date(634688352000000000) Then txx = New Date(634688352000000000)
            Dim wComboData As cComboData
            While wDate >= txx
                wComboData = New cComboData(fc.d日付関係.和暦YM(wDate), wDate)
                wItems.Add(wComboData)
                If fc.d日付関係.西暦YM_Int(wDate) = i基準年月 Then predSelectIndex = wCount
                wDate = DateSerial(fc.d日付関係.西暦Y_Int(wDate), fc.d日付関係.西暦M_Int(wDate) - 1, 1)
                wCount += 1

            End While
            .EndUpdate()
            If 0 < .Items.Count Then
                .SelectedIndex = predSelectIndex

            End If
            .DropDownHeight = 86
        End With

    End Sub

#End Region

    ''' <summary>
    ''' Formats iNum with iPattern, fixes the result to Len(iPattern) half-width characters through
    ''' To文字列_半角文字数桁固定, then appends iSuffix. For example, ##0 yields a three-character field and
    ''' ###,##0 a seven-character one.
    ''' </summary>
    Public Shared Function EditNum(ByVal iNum As Integer, ByVal iPattern As String, _
                                Optional ByVal iSuffix As String = "") As String
        Dim workStr As String = fc.s文字関係.To文字列_半角文字数桁固定(Format(iNum, iPattern), Len(iPattern), False)
        Return workStr & iSuffix
    End Function

    ''' <summary>
    ''' Truncates rather than rounds, to one or two decimals. With position 1, 12.38 gives
    ''' Fix(123.8) / 10 = 12.3, shown as 12.3. With position 2, 12.389 gives 1238 / 100, shown as
    ''' 12.38. The truncated number passes through a String and Val before formatting.
    ''' </summary>
    Public Shared Function EditPercent(ByVal iDblNum As Double, ByVal decimalPointPosition As Integer) As String
        Dim wStr As String = ""
        If decimalPointPosition = 1 Then
            wStr = Fix(iDblNum * 10) / 10
        ElseIf decimalPointPosition = 2 Then
            wStr = Fix(iDblNum * 100) / 100
            Return Format(Val(wStr), "0.00")
        End If

        Return Format(Val(wStr), "0.0")
    End Function

    ''' <summary>
    ''' Walks the container recursively through GroupBox and Panel children and blanks every
    ''' right-aligned Label. Other container types are not entered.
    ''' </summary>
    Public Shared Sub Clear数値項目_デザイン値(ByVal container As Control)
        Dim wCtrl As Control

        For Each wCtrl In container.Controls
            If TypeOf wCtrl Is GroupBox OrElse TypeOf wCtrl Is Panel Then
                Clear数値項目_デザイン値(wCtrl)
            ElseIf TypeOf wCtrl Is Label AndAlso (TryCast(wCtrl, Label)).TextAlign = ContentAlignment.MiddleRight Then
                '文字列位置は右寄せなのに、TeXT値がない場合は数値なのでクリアする。
                CType(wCtrl, Label).Text = ""
            End If
        Next

    End Sub


#End Region

    ''' <summary>
    ''' Tallies document ages for valid users with an insurance number, an application category and
    ''' a care level, using month starts counted back from today as band edges. Preventive users get
    ''' one band for their preventive plan. Other users get bands for monitoring, service plan and
    ''' support record. In support mode the dates come from care-management documents; otherwise
    ''' oサービス種別 picks the provider plan date and the support record uses the provider's record date.
    ''' Results go to the ByRef counts and to shared name lists on cサービス計画書_Data.
    ''' </summary>
    Public Shared Sub Sum合計_サービス計画書(ByRef o人数_1ヶ月_モニタリング_今月未作成_前月作成済み As Integer, _
                                             ByRef o人数_1ヶ月_モニタリング_今月_前月ともに作成済み As Integer, _
                                             ByRef o人数_1ヶ月_モニタリング_前々月以前に作成 As Integer, _
                                             ByRef o人数_1ヶ月_モニタリング_データなし As Integer, _
                                             ByRef o人数_1ヶ月_支援経過記録_今月未作成_前月作成済み As Integer, _
                                             ByRef o人数_1ヶ月_支援経過記録_今月_前月ともに作成済み As Integer, _
                                             ByRef o人数_1ヶ月_支援経過記録_前々月以前に作成 As Integer, _
                                             ByRef o人数_1ヶ月_支援経過記録_データなし As Integer, _
                                             ByRef o人数_3ヶ月_予防サービス計画書_1ヶ月未満 As Integer, _
                                             ByRef o人数_3ヶ月_予防サービス計画書_2ヶ月未満 As Integer, _
                                             ByRef o人数_3ヶ月_予防サービス計画書_3ヶ月未満 As Integer, _
                                             ByRef o人数_3ヶ月_予防サービス計画書_4ヶ月未満 As Integer, _
                                             ByRef o人数_3ヶ月_予防サービス計画書_4ヶ月以上 As Integer, _
                                             ByRef o人数_3ヶ月_予防サービス計画書_データなし As Integer, _
                                             ByRef o人数_6ヶ月_居宅サービス計画書_4ヶ月未満 As Integer, _
                                             ByRef o人数_6ヶ月_居宅サービス計画書_5ヶ月未満 As Integer, _
                                             ByRef o人数_6ヶ月_居宅サービス計画書_6ヶ月未満 As Integer, _
                                             ByRef o人数_6ヶ月_居宅サービス計画書_7ヶ月未満 As Integer, _
                                             ByRef o人数_6ヶ月_居宅サービス計画書_7ヶ月以上 As Integer, _
                                             ByRef o人数_6ヶ月_居宅サービス計画書_データなし As Integer, _
                                             Optional ByVal oサービス種別 As Integer = 0)

        Dim is保険証なし_有り_アセス部分無視 As Boolean = True


        '対象年月は常に今月。

        Dim i当日 As Date = fc.d日付関係.当日()
        ' i境界日付1今月 is the start of the current month. i境界日付1 to 6 step back one to six months, and
        ' i境界日付_前月 is built with an offset of 0.
        Dim i境界日付1今月 As Date = fc.d日付関係.月初(i当日)
        Dim i境界日付_前月 As Date = fc.d日付関係.月初(fc.d日付関係.翌月または前月(fc.d日付関係.当日(), 0))
        Dim i境界日付1 As Date = fc.d日付関係.月初(fc.d日付関係.翌月または前月(fc.d日付関係.当日(), -1))
        Dim i境界日付2 As Date = fc.d日付関係.月初(fc.d日付関係.翌月または前月(fc.d日付関係.当日(), -2))
        Dim i境界日付3 As Date = fc.d日付関係.月初(fc.d日付関係.翌月または前月(fc.d日付関係.当日(), -3))
        Dim i境界日付4 As Date = fc.d日付関係.月初(fc.d日付関係.翌月または前月(fc.d日付関係.当日(), -4))
        Dim i境界日付5 As Date = fc.d日付関係.月初(fc.d日付関係.翌月または前月(fc.d日付関係.当日(), -5))
        Dim i境界日付6 As Date = fc.d日付関係.月初(fc.d日付関係.翌月または前月(fc.d日付関係.当日(), -6))
        Dim aList As New List(Of cサービス計画書_Data)
        Dim w As cサービス計画書_Data
        Dim c As cCashRiyosya

        Dim dt予防 As Date
        Dim dt As Date

        For Each c In mCashManager.mRiyosya
            If c Is Nothing OrElse "" = c.PK_Key Then
                Continue For
            End If

            If Not c.IsYuko Then Continue For

            ' Creating the entry also sets Is保険証なし and Is予防 from today's insurance record. Users
            ' flagged as having no insurance are skipped here and again in the tally.
            w = cサービス計画書_Data.Createサービス計画書Data(c.PK_Key, i当日, aList)
            With w
                .FK_利用者 = c.PK_Key
                .氏名 = c.simei
                If .Is保険証なし Then Continue For
                If .Is予防 Then
                    If fc.Is居宅支援モード Then
                        If Not mAdo.isNullDate(c.K_予防S計画書_最新作成日) Then
                            If .最新更新日_予防サービス計画書 < c.K_予防S計画書_最新作成日 Then
                                .最新更新日_予防サービス計画書 = c.K_予防S計画書_最新作成日

                                ' Preventive plan bands: a date on or after i境界日付_前月 is 1ヶ月未満,
                                ' each older month start moves one band, and anything before
                                ' i境界日付3 is 4ヶ月以上.
                                If .最新更新日_予防サービス計画書 >= i境界日付_前月 Then
                                    .作成経過状況_予防サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_1ヶ月未満
                                ElseIf .最新更新日_予防サービス計画書 >= i境界日付1 Then
                                    .作成経過状況_予防サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_2ヶ月未満
                                ElseIf .最新更新日_予防サービス計画書 >= i境界日付2 Then
                                    .作成経過状況_予防サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_3ヶ月未満
                                ElseIf .最新更新日_予防サービス計画書 >= i境界日付3 Then
                                    .作成経過状況_予防サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_4ヶ月未満
                                Else

                                    .作成経過状況_予防サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_4ヶ月以上
                                End If
                            End If
                        End If
                    Else
                        ' oサービス種別 picks which provider plan date stands in for the preventive
                        ' plan.
                        Select Case oサービス種別
                            Case en.サービス種類.訪問介護
                                dt予防 = c.K_訪問介護計画書_最新作成日
                            Case en.サービス種類.訪問看護
                                dt予防 = c.K_訪問看護計画書_最新作成日
                            Case en.サービス種類.通所介護
                                dt予防 = c.K_通所介護計画書_最新作成日
                            Case en.サービス種類.通所リハ
                                dt予防 = c.K_通所リハビリ計画書_最新作成日
                            Case en.サービス種類.福祉用具
                                dt予防 = c.K_福祉用具貸与計画書_最新作成日
                        End Select

                        If Not mAdo.isNullDate(dt予防) Then
                            If .最新更新日_予防サービス計画書 < dt予防 Then
                                .最新更新日_予防サービス計画書 = dt予防

                                If .最新更新日_予防サービス計画書 >= i境界日付_前月 Then
                                    .作成経過状況_予防サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_1ヶ月未満
                                ElseIf .最新更新日_予防サービス計画書 >= i境界日付1 Then
                                    .作成経過状況_予防サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_2ヶ月未満
                                ElseIf .最新更新日_予防サービス計画書 >= i境界日付2 Then
                                    .作成経過状況_予防サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_3ヶ月未満
                                ElseIf .最新更新日_予防サービス計画書 >= i境界日付3 Then
                                    .作成経過状況_予防サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_4ヶ月未満
                                Else

                                    .作成経過状況_予防サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_4ヶ月以上
                                End If
                            End If
                        End If

                    End If
                Else

                    If fc.Is居宅支援モード Then
                        If Not mAdo.isNullDate(c.K_モニタリング_最新作成日) Then
                            If .最新更新日_モニタリング < c.K_モニタリング_最新作成日 Then
                                .最新更新日_モニタリング = c.K_モニタリング_最新作成日
                                ' Monitoring: a date this month counts as 今月_前月ともに作成済み, a date
                                ' last month as 今月未作成_前月作成済み, and anything earlier as 前々月以前に作成.
                                If .最新更新日_モニタリング >= i境界日付1今月 Then
                                    .作成経過状況_モニタリング = en.統計情報_サービス計画書_作成経過状況.状況_今月_前月ともに作成済み
                                ElseIf .最新更新日_モニタリング >= i境界日付1 Then
                                    .作成経過状況_モニタリング = en.統計情報_サービス計画書_作成経過状況.状況_今月未作成_前月作成済み
                                Else
                                    .作成経過状況_モニタリング = en.統計情報_サービス計画書_作成経過状況.状況_前々月以前に作成
                                End If
                            End If
                        End If
                        If Not mAdo.isNullDate(c.K_サービス計画書_最新作成日) Then
                            If .最新更新日_居宅サービス計画書 < c.K_サービス計画書_最新作成日 Then
                                .最新更新日_居宅サービス計画書 = c.K_サービス計画書_最新作成日
                                ' Service plan bands start at the month three back: a date from
                                ' that month onward is 4ヶ月未満. Each earlier month moves one band,
                                ' and anything before i境界日付6 is 7ヶ月以上.
                                If .最新更新日_居宅サービス計画書 >= i境界日付3 Then
                                    .作成経過状況_居宅サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_4ヶ月未満
                                ElseIf .最新更新日_居宅サービス計画書 >= i境界日付4 Then
                                    .作成経過状況_居宅サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_5ヶ月未満
                                ElseIf .最新更新日_居宅サービス計画書 >= i境界日付5 Then
                                    .作成経過状況_居宅サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_6ヶ月未満
                                ElseIf .最新更新日_居宅サービス計画書 >= i境界日付6 Then
                                    .作成経過状況_居宅サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_7ヶ月未満
                                Else
                                    .作成経過状況_居宅サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_7ヶ月以上
                                End If
                            End If
                        End If
                        If Not mAdo.isNullDate(c.K_経過記録_最新作成日) Then
                            If .最新更新日_支援経過記録 < c.K_経過記録_最新作成日 Then
                                .最新更新日_支援経過記録 = c.K_経過記録_最新作成日
                                ' A support record on or after either of the two edges counts as
                                ' 今月_前月ともに作成済み. One that reaches only i境界日付1 counts as
                                ' 今月未作成_前月作成済み.
                                If .最新更新日_支援経過記録 >= i境界日付1今月 OrElse _
                                    .最新更新日_支援経過記録 >= i境界日付_前月 Then

                                    .作成経過状況_支援経過記録 = en.統計情報_サービス計画書_作成経過状況.状況_今月_前月ともに作成済み
                                ElseIf .最新更新日_支援経過記録 >= i境界日付1 Then
                                    .作成経過状況_支援経過記録 = en.統計情報_サービス計画書_作成経過状況.状況_今月未作成_前月作成済み
                                Else
                                    .作成経過状況_支援経過記録 = en.統計情報_サービス計画書_作成経過状況.状況_前々月以前に作成
                                End If
                            End If
                        End If
                    Else
                        Select Case oサービス種別
                            Case en.サービス種類.訪問介護
                                dt = c.K_訪問介護計画書_最新作成日
                            Case en.サービス種類.訪問看護
                                dt = c.K_訪問看護計画書_最新作成日
                            Case en.サービス種類.通所介護
                                dt = c.K_通所介護計画書_最新作成日
                            Case en.サービス種類.通所リハ
                                dt = c.K_通所リハビリ計画書_最新作成日
                            Case en.サービス種類.福祉用具
                                dt = c.K_福祉用具貸与計画書_最新作成日
                        End Select

                        If Not mAdo.isNullDate(dt) Then
                            If .最新更新日_居宅サービス計画書 < dt Then

                                .最新更新日_居宅サービス計画書 = dt
                                If .最新更新日_居宅サービス計画書 >= i境界日付3 Then
                                    .作成経過状況_居宅サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_4ヶ月未満
                                ElseIf .最新更新日_居宅サービス計画書 >= i境界日付4 Then
                                    .作成経過状況_居宅サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_5ヶ月未満
                                ElseIf .最新更新日_居宅サービス計画書 >= i境界日付5 Then
                                    .作成経過状況_居宅サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_6ヶ月未満
                                ElseIf .最新更新日_居宅サービス計画書 >= i境界日付6 Then
                                    .作成経過状況_居宅サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_7ヶ月未満
                                Else
                                    .作成経過状況_居宅サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_7ヶ月以上
                                End If
                            End If
                        End If
                        ' Outside support mode, the support record band is taken from the
                        ' provider's own record date with the same rule.
                        If Not mAdo.isNullDate(c.K_提供_経過記録_最新作成日) Then
                            If .最新更新日_支援経過記録 < c.K_提供_経過記録_最新作成日 Then
                                .最新更新日_支援経過記録 = c.K_提供_経過記録_最新作成日
                                If .最新更新日_支援経過記録 >= i境界日付1今月 OrElse _
                                    .最新更新日_支援経過記録 >= i境界日付_前月 Then

                                    .作成経過状況_支援経過記録 = en.統計情報_サービス計画書_作成経過状況.状況_今月_前月ともに作成済み
                                ElseIf .最新更新日_支援経過記録 >= i境界日付1 Then
                                    .作成経過状況_支援経過記録 = en.統計情報_サービス計画書_作成経過状況.状況_今月未作成_前月作成済み
                                Else
                                    .作成経過状況_支援経過記録 = en.統計情報_サービス計画書_作成経過状況.状況_前々月以前に作成
                                End If
                            End If
                        End If

                    End If


                End If
            End With
        Next
        ' The shared name lists are replaced before the tally, so callers reading them after this
        ' call see only this run's names.
        cサービス計画書_Data.居宅サービス計画書_データなし_リスト = New List(Of String)
        cサービス計画書_Data.居宅サービス計画書_4ヶ月未満_リスト = New List(Of String)
        cサービス計画書_Data.居宅サービス計画書_5ヶ月未満_リスト = New List(Of String)
        cサービス計画書_Data.居宅サービス計画書_6ヶ月未満_リスト = New List(Of String)
        cサービス計画書_Data.居宅サービス計画書_7ヶ月未満_リスト = New List(Of String)
        cサービス計画書_Data.居宅サービス計画書_7ヶ月以上_リスト = New List(Of String)

        cサービス計画書_Data.予防サービス計画書_データなし_リスト = New List(Of String)
        cサービス計画書_Data.予防サービス計画書_1ヶ月未満_リスト = New List(Of String)
        cサービス計画書_Data.予防サービス計画書_2ヶ月未満_リスト = New List(Of String)
        cサービス計画書_Data.予防サービス計画書_3ヶ月未満_リスト = New List(Of String)
        cサービス計画書_Data.予防サービス計画書_4ヶ月未満_リスト = New List(Of String)
        cサービス計画書_Data.予防サービス計画書_4ヶ月以上_リスト = New List(Of String)

        cサービス計画書_Data.モニタリング_データなし_リスト = New List(Of String)
        cサービス計画書_Data.モニタリング_今月_前月ともに作成済み_リスト = New List(Of String)
        cサービス計画書_Data.モニタリング_今月未作成_前月作成済み_リスト = New List(Of String)
        cサービス計画書_Data.モニタリング_前々月以前に作成_リスト = New List(Of String)

        cサービス計画書_Data.居宅支援経過記録_データなし_リスト = New List(Of String)
        cサービス計画書_Data.居宅支援経過記録_前月ともに作成済み_リスト = New List(Of String)
        cサービス計画書_Data.居宅支援経過記録_今月未作成_前月作成済み_リスト = New List(Of String)
        cサービス計画書_Data.居宅支援経過記録_前々月以前に作成_リスト = New List(Of String)

        o人数_1ヶ月_モニタリング_今月未作成_前月作成済み = 0
        o人数_1ヶ月_モニタリング_今月_前月ともに作成済み = 0
        o人数_1ヶ月_モニタリング_前々月以前に作成 = 0
        o人数_1ヶ月_モニタリング_データなし = 0
        o人数_1ヶ月_支援経過記録_今月未作成_前月作成済み = 0
        o人数_1ヶ月_支援経過記録_今月_前月ともに作成済み = 0
        o人数_1ヶ月_支援経過記録_前々月以前に作成 = 0
        o人数_1ヶ月_支援経過記録_データなし = 0
        o人数_3ヶ月_予防サービス計画書_1ヶ月未満 = 0
        o人数_3ヶ月_予防サービス計画書_2ヶ月未満 = 0
        o人数_3ヶ月_予防サービス計画書_3ヶ月未満 = 0
        o人数_3ヶ月_予防サービス計画書_4ヶ月未満 = 0
        o人数_3ヶ月_予防サービス計画書_4ヶ月以上 = 0
        o人数_3ヶ月_予防サービス計画書_データなし = 0
        o人数_6ヶ月_居宅サービス計画書_4ヶ月未満 = 0
        o人数_6ヶ月_居宅サービス計画書_5ヶ月未満 = 0
        o人数_6ヶ月_居宅サービス計画書_6ヶ月未満 = 0
        o人数_6ヶ月_居宅サービス計画書_7ヶ月未満 = 0
        o人数_6ヶ月_居宅サービス計画書_7ヶ月以上 = 0
        o人数_6ヶ月_居宅サービス計画書_データなし = 0

        ' Each non-preventive entry adds one name to each of three groups (monitoring, service
        ' plan and support record); each preventive entry adds one name to one group. Within each
        ' group, the counts sum to the matching entries.
        For Each w In aList
            With w
                If .Is保険証なし Then Continue For
                If .Is予防 Then

                    If .作成経過状況_予防サービス計画書 = en.統計情報_サービス計画書_作成経過状況.なし Then
                        o人数_3ヶ月_予防サービス計画書_データなし += 1
                        cサービス計画書_Data.予防サービス計画書_データなし_リスト.Add(w.氏名)
                    ElseIf .作成経過状況_予防サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_1ヶ月未満 Then
                        o人数_3ヶ月_予防サービス計画書_1ヶ月未満 += 1
                        cサービス計画書_Data.予防サービス計画書_1ヶ月未満_リスト.Add(w.氏名)
                    ElseIf .作成経過状況_予防サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_2ヶ月未満 Then
                        o人数_3ヶ月_予防サービス計画書_2ヶ月未満 += 1
                        cサービス計画書_Data.予防サービス計画書_2ヶ月未満_リスト.Add(w.氏名)
                    ElseIf .作成経過状況_予防サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_3ヶ月未満 Then
                        o人数_3ヶ月_予防サービス計画書_3ヶ月未満 += 1
                        cサービス計画書_Data.予防サービス計画書_3ヶ月未満_リスト.Add(w.氏名)
                    ElseIf .作成経過状況_予防サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_4ヶ月未満 Then
                        o人数_3ヶ月_予防サービス計画書_4ヶ月未満 += 1
                        cサービス計画書_Data.予防サービス計画書_4ヶ月未満_リスト.Add(w.氏名)
                    Else
                        o人数_3ヶ月_予防サービス計画書_4ヶ月以上 += 1
                        cサービス計画書_Data.予防サービス計画書_4ヶ月以上_リスト.Add(w.氏名)
                    End If

                Else


                    If .作成経過状況_モニタリング = en.統計情報_サービス計画書_作成経過状況.なし Then
                        o人数_1ヶ月_モニタリング_データなし += 1

                        cサービス計画書_Data.モニタリング_データなし_リスト.Add(w.氏名)
                    ElseIf .作成経過状況_モニタリング = en.統計情報_サービス計画書_作成経過状況.状況_今月_前月ともに作成済み Then
                        o人数_1ヶ月_モニタリング_今月_前月ともに作成済み += 1
                        cサービス計画書_Data.モニタリング_今月_前月ともに作成済み_リスト.Add(w.氏名)
                    ElseIf .作成経過状況_モニタリング = en.統計情報_サービス計画書_作成経過状況.状況_今月未作成_前月作成済み Then
                        o人数_1ヶ月_モニタリング_今月未作成_前月作成済み += 1

                        cサービス計画書_Data.モニタリング_今月未作成_前月作成済み_リスト.Add(w.氏名)
                    Else
                        o人数_1ヶ月_モニタリング_前々月以前に作成 += 1

                        cサービス計画書_Data.モニタリング_前々月以前に作成_リスト.Add(w.氏名)
                    End If

                    If .作成経過状況_居宅サービス計画書 = en.統計情報_サービス計画書_作成経過状況.なし Then
                        o人数_6ヶ月_居宅サービス計画書_データなし += 1
                        cサービス計画書_Data.居宅サービス計画書_データなし_リスト.Add(w.氏名)
                    ElseIf .作成経過状況_居宅サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_4ヶ月未満 Then
                        o人数_6ヶ月_居宅サービス計画書_4ヶ月未満 += 1
                        cサービス計画書_Data.居宅サービス計画書_4ヶ月未満_リスト.Add(w.氏名)
                    ElseIf .作成経過状況_居宅サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_5ヶ月未満 Then
                        o人数_6ヶ月_居宅サービス計画書_5ヶ月未満 += 1
                        cサービス計画書_Data.居宅サービス計画書_5ヶ月未満_リスト.Add(w.氏名)
                    ElseIf .作成経過状況_居宅サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_6ヶ月未満 Then
                        o人数_6ヶ月_居宅サービス計画書_6ヶ月未満 += 1
                        cサービス計画書_Data.居宅サービス計画書_6ヶ月未満_リスト.Add(w.氏名)
                    ElseIf .作成経過状況_居宅サービス計画書 = en.統計情報_サービス計画書_作成経過状況.状況_7ヶ月未満 Then
                        o人数_6ヶ月_居宅サービス計画書_7ヶ月未満 += 1
                        cサービス計画書_Data.居宅サービス計画書_7ヶ月未満_リスト.Add(w.氏名)
                    Else
                        o人数_6ヶ月_居宅サービス計画書_7ヶ月以上 += 1
                        cサービス計画書_Data.居宅サービス計画書_7ヶ月以上_リスト.Add(w.氏名)
                    End If
                    If .作成経過状況_支援経過記録 = en.統計情報_サービス計画書_作成経過状況.なし Then
                        o人数_1ヶ月_支援経過記録_データなし += 1
                        cサービス計画書_Data.居宅支援経過記録_データなし_リスト.Add(w.氏名)
                    ElseIf .作成経過状況_支援経過記録 = en.統計情報_サービス計画書_作成経過状況.状況_今月_前月ともに作成済み Then
                        o人数_1ヶ月_支援経過記録_今月_前月ともに作成済み += 1
                        cサービス計画書_Data.居宅支援経過記録_前月ともに作成済み_リスト.Add(w.氏名)
                    ElseIf .作成経過状況_支援経過記録 = en.統計情報_サービス計画書_作成経過状況.状況_今月未作成_前月作成済み Then
                        o人数_1ヶ月_支援経過記録_今月未作成_前月作成済み += 1
                        cサービス計画書_Data.居宅支援経過記録_今月未作成_前月作成済み_リスト.Add(w.氏名)
                    Else
                        o人数_1ヶ月_支援経過記録_前々月以前に作成 += 1
                        cサービス計画書_Data.居宅支援経過記録_前々月以前に作成_リスト.Add(w.氏名)
                    End If

                End If
            End With
        Next


    End Sub

    ''' <summary>
    ''' Counts every row of the inquiry table with no filter. A contact type containing 電話 counts as
    ''' phone, else one containing 来所 counts as a visit, and anything else as other. 処理済 and 要回答 are
    ''' counted independently, so one row can add to both totals.
    ''' </summary>
    Public Shared Sub Sum合計_施設_問合せ情報(ByRef o人数_電話 As Integer, _
                                             ByRef o人数_来所 As Integer, _
                                             ByRef o人数_その他 As Integer, _
                                             ByRef o人数_要回答 As Integer, _
                                             ByRef o人数_処理済 As Integer)

        o人数_電話 = 0
        o人数_来所 = 0
        o人数_その他 = 0
        o人数_要回答 = 0
        o人数_処理済 = 0
        For Each cAdo As cAdo In New SelectAll("T_入居管理_問合せ", "", "", Nothing)
            With cAdo
                Dim w連絡区分 As String = .GetString("連絡区分")
                If 0 < InStr(w連絡区分, "電話") Then
                    o人数_電話 += 1
                ElseIf 0 < InStr(w連絡区分, "来所") Then
                    o人数_来所 += 1
                Else
                    o人数_その他 += 1
                End If

                If .GetBoolean("処理済") Then o人数_処理済 += 1
                If .GetBoolean("要回答") Then o人数_要回答 += 1

            End With
        Next
    End Sub


#Region " Create Classes "

    ''' <summary>
    ''' One row of the statistics list. Despite the field names, it represents either a staff member
    ''' or, when built by Create居宅支援事業所リスト, a support office whose key sits in 職員コード. The counters
    ''' start at zero and only grow.
    ''' </summary>
    Public Class cCareManager
        Public 職員コード As String
        Public 氏名 As String
        Public 氏名_かな As String
        Public Is有効 As Boolean
        Public Isケアマネ As Boolean
        ''' <summary>
        ''' When true, setCareManagerData adds nothing for this entry's users.
        ''' </summary>
        Public Is委託先のケアマネージャー As Boolean
        Public 週当たりの勤務時間数 As Double

        Public 人数_確定_要介護 As Integer
        Public 人数_確定_要支援 As Integer
        Public 人数_暫定_要介護 As Integer
        Public 人数_暫定_要支援 As Integer
        Public 人数_未作成_要介護 As Integer
        Public 人数_未作成_要支援 As Integer
        Public 人数_保険証なし As Integer
        Public 人数_男性_要支援1 As Integer
        Public 人数_男性_要支援2 As Integer
        Public 人数_男性_経過介護 As Integer
        Public 人数_男性_要介護1 As Integer
        Public 人数_男性_要介護2 As Integer
        Public 人数_男性_要介護3 As Integer
        Public 人数_男性_要介護4 As Integer
        Public 人数_男性_要介護5 As Integer
        Public 人数_女性_要支援1 As Integer
        Public 人数_女性_要支援2 As Integer
        Public 人数_女性_経過介護 As Integer
        Public 人数_女性_要介護1 As Integer
        Public 人数_女性_要介護2 As Integer
        Public 人数_女性_要介護3 As Integer
        Public 人数_女性_要介護4 As Integer
        Public 人数_女性_要介護5 As Integer
        Public 人数_居宅_申請済み As Integer
        Public 人数_予防_申請済み As Integer
        Public 人数_居宅_申請中 As Integer
        Public 人数_予防_申請中 As Integer
        Public 人数_ひとり暮らし As Integer
        Public 人数_夫婦のみ世帯 As Integer
        Public 人数_その他家族と同居など As Integer
        Public 人数_世帯類型なし As Integer
        ''' <summary>
        ''' Declared with upper bound 11, so each array has 12 elements indexed by month slot 0 to
        ''' 11.
        ''' </summary>
        Public 人数_月別_利用者数(11) As Integer
        Public 単位数_月別_利用単位数(11) As Integer


    End Class

    Public Class cJigyosyo_Data
        Public FK_Key As String
        Public Total As Integer
        Public Ari As Integer
        Public Is提供モード_事業所単位で全チェックあり As Boolean = True
        Public Is提供モード_事業所単位で最低一つ以上のチェックあり As Boolean = False

        ''' <summary>
        ''' Returns the entry with the given key, or adds a new one with that key and default flags
        ''' when none exists. The first match wins.
        ''' </summary>
        Public Shared Function CreateJigyosyoData(ByVal iKey As String, ByVal iJigyosyoList As List(Of cJigyosyo_Data)) As cJigyosyo_Data
            Dim w提供モード_事業所ごと_タスク管理_データ As cJigyosyo_Data
            For Each w提供モード_事業所ごと_タスク管理_データ In iJigyosyoList
                If w提供モード_事業所ごと_タスク管理_データ.FK_Key = iKey Then
                    Return w提供モード_事業所ごと_タスク管理_データ
                End If
            Next

            Dim w As New cJigyosyo_Data
            w.FK_Key = iKey
            iJigyosyoList.Add(w)

            Return w
        End Function
    End Class

    Public Class c職員資格_Data
        Public 資格_名称 As String
        Public 人数_職員区分_常勤専従 As Integer
        Public 人数_職員区分_常勤非専従 As Integer
        Public 人数_職員区分_非常勤専従 As Integer
        Public 人数_職員区分_非常勤非専従 As Integer

        ''' <summary>
        ''' Counts valid staff per qualification and employment category for one service type. The
        ''' type's qualification list is seeded as result rows on the first valid staff row, so no
        ''' valid staff means an empty result. A staff member counts only if a duty flag for the
        ''' type is set; each qualification flag they hold then adds one to its row, in the bucket
        ''' named by the type's 職員区分 column. Types outside both cases return an empty list.
        ''' </summary>
        Public Shared Function Sum職員資格人数_サービス種類別(ByVal iSyurui As Integer) As List(Of c職員資格_Data)

            Dim cAdo As cAdo = fc.AdoObj_Seq
            Dim w職員資格List As New List(Of c職員資格_Data)
            Dim w職員区分key As String
            Dim w氏名 As String
            Dim w資格名称 As String
            Dim w資格 As c職員資格_Data
            Dim w担当の資格 As String
            Dim w資格名称_既存 As String
            Dim w資格_既存 As c職員資格_Data
            Dim w担当可能Data As String
            Dim w資格_既存_Found As c職員資格_Data
            Dim w状態 As String

            cAdo.GetRs_SelectAll("M_登録情報_職員")
            While cAdo.EOF = False
                ' Invalid staff rows are skipped before any seeding, so a table holding only
                ' invalid staff returns an empty list.
                If Not cAdo.GetBoolean("有効フラグ") Then
                    cAdo.MoveNext()
                    Continue While
                End If
                w職員区分key = ""
                w氏名 = cAdo.GetString("職員名称_姓") & cAdo.GetString("職員名称_名")


                '資格一覧
                '職員区分一覧
                Select Case iSyurui
                    Case 43
                        w職員区分key = "職員区分43"
                        If w職員資格List.Count = 0 Then
                            For Each w資格名称 In 資格名称43List
                                w資格 = New c職員資格_Data
                                w資格.資格_名称 = w資格名称
                                w職員資格List.Add(w資格)
                            Next
                        End If
                        ' The Exit For after the first set duty makes each qualification count
                        ' once per person, however many duties are set.
                        For Each w担当の資格 In 資格サービス種類別担当43List
                            If cAdo.GetBoolean(w担当の資格) Then
                                For Each w資格名称 In 資格名称43List
                                    If "" <> w資格名称 AndAlso cAdo.GetBoolean(w資格名称) Then
                                        ' Linear search of the seeded rows by name; the first row
                                        ' with that name takes the count.
                                        For Each w資格_既存 In w職員資格List
                                            w資格名称_既存 = w資格_既存.資格_名称
                                            If w資格名称 = w資格名称_既存 Then
                                                ' The category is read from the type's column on
                                                ' each match. Four exact strings choose the bucket,
                                                ' and any other value adds nothing.
                                                w状態 = cAdo.GetString(w職員区分key)
                                                If w状態 = "常勤専従" Then
                                                    w資格_既存.人数_職員区分_常勤専従 += 1
                                                ElseIf w状態 = "常勤非専従" Then
                                                    w資格_既存.人数_職員区分_常勤非専従 += 1
                                                ElseIf w状態 = "非常勤専従" Then
                                                    w資格_既存.人数_職員区分_非常勤専従 += 1
                                                ElseIf w状態 = "非常勤非専従" Then
                                                    w資格_既存.人数_職員区分_非常勤非専従 += 1
                                                End If
                                                Exit For
                                            End If
                                        Next
                                    End If
                                Next
                                Exit For
                            End If
                        Next
                    ' Each If picks the employment-category column and the duty and qualification
                    ' lists for the type. Types 76 and 77 read their own category column but use
                    ' the type 73 lists.
                    Case 11, 12, 13, 14, 15, 16, 17, 31, 71, 72, 73, 76, 77
                        Dim w担当可能ArrList() As String = Nothing
                        Dim w職員区分ArrList() As String = Nothing
                        If 11 = iSyurui Then
                            w職員区分key = "職員区分11"
                            w担当可能ArrList = 資格サービス種類別担当11List
                            w職員区分ArrList = 資格名称11List
                        End If
                        If 12 = iSyurui Then
                            '厳密に言えば、要介護度によって違う
                            w職員区分key = "職員区分12"
                            w担当可能ArrList = 資格サービス種類別担当12List
                            w職員区分ArrList = 資格名称12List
                        End If
                        If 13 = iSyurui Then
                            '厳密に言えば、要介護度によって違う
                            w職員区分key = "職員区分13"
                            w担当可能ArrList = 資格サービス種類別担当13List
                            w職員区分ArrList = 資格名称13List
                        End If
                        If 14 = iSyurui Then
                            '厳密に言えば、要介護度によって違う
                            w職員区分key = "職員区分14"
                            w担当可能ArrList = 資格サービス種類別担当14List
                            w職員区分ArrList = 資格名称14List
                        End If
                        If 15 = iSyurui Then
                            '厳密に言えば、要介護度によって違う
                            w職員区分key = "職員区分15"
                            w担当可能ArrList = 資格サービス種類別担当15List
                            w職員区分ArrList = 資格名称15List
                        End If
                        If 16 = iSyurui Then
                            '厳密に言えば、要介護度によって違う
                            w職員区分key = "職員区分16"
                            w担当可能ArrList = 資格サービス種類別担当16List
                            w職員区分ArrList = 資格名称16List
                        End If
                        If 17 = iSyurui Then
                            '厳密に言えば、要介護度によって違う
                            w職員区分key = "職員区分17"
                            w担当可能ArrList = 資格サービス種類別担当17List
                            w職員区分ArrList = 資格名称17List
                        End If

                        If 71 = iSyurui Then
                            w職員区分key = "職員区分71"
                            w担当可能ArrList = 資格サービス種類別担当71List
                            w職員区分ArrList = 資格名称71List
                        End If
                        If 72 = iSyurui Then
                            w職員区分key = "職員区分72"
                            w担当可能ArrList = 資格サービス種類別担当72List
                            w職員区分ArrList = 資格名称72List
                        End If
                        If 31 = iSyurui Then
                            w職員区分key = "職員区分31"
                            w担当可能ArrList = 資格サービス種類別担当31List
                            w職員区分ArrList = 資格名称31List
                        End If

                        If 73 = iSyurui Then
                            w職員区分key = "職員区分73"
                            w担当可能ArrList = 資格サービス種類別担当73List
                            w職員区分ArrList = 資格名称73List
                        End If
                        If 76 = iSyurui Then
                            w職員区分key = "職員区分76"
                            w担当可能ArrList = 資格サービス種類別担当73List
                            w職員区分ArrList = 資格名称73List
                        End If
                        If 77 = iSyurui Then
                            w職員区分key = "職員区分77"
                            w担当可能ArrList = 資格サービス種類別担当73List
                            w職員区分ArrList = 資格名称73List
                        End If

                        '資格一覧
                        '職員区分一覧
                        If w職員資格List.Count = 0 Then
                            For Each w資格名称 In w職員区分ArrList
                                w資格 = New c職員資格_Data
                                w資格.資格_名称 = w資格名称
                                w職員資格List.Add(w資格)
                            Next
                        End If
                        For Each w担当可能Data In w担当可能ArrList
                            ' Empty entries from the placeholder lists are skipped here and in the
                            ' qualification test below.
                            If "" = w担当可能Data Then Continue For
                            If cAdo.GetBoolean(w担当可能Data) Then
                                For Each w資格名称 In w職員区分ArrList
                                    If "" <> w資格名称 AndAlso cAdo.GetBoolean(w資格名称) Then
                                        w資格_既存_Found = Nothing
                                        For Each w資格_既存 In w職員資格List
                                            w資格名称_既存 = w資格_既存.資格_名称
                                            If w資格名称 = w資格名称_既存 Then
                                                w状態 = cAdo.GetString(w職員区分key)
                                                If w状態 = "常勤専従" Then
                                                    w資格_既存.人数_職員区分_常勤専従 += 1
                                                ElseIf w状態 = "常勤非専従" Then
                                                    w資格_既存.人数_職員区分_常勤非専従 += 1
                                                ElseIf w状態 = "非常勤専従" Then
                                                    w資格_既存.人数_職員区分_非常勤専従 += 1
                                                ElseIf w状態 = "非常勤非専従" Then
                                                    w資格_既存.人数_職員区分_非常勤非専従 += 1
                                                End If
                                                Exit For
                                            End If
                                        Next
                                    End If
                                Next
                                Exit For
                            End If
                        Next


                End Select

                cAdo.MoveNext()
            End While
            Return w職員資格List
        End Function
    End Class

    ''' <summary>
    ''' Per-user working record for Sum合計_アセスメント: 最新更新日 holds the newest assessment date seen, and
    ''' 作成経過状況 holds its band.
    ''' </summary>
    Public Class cアセスメント_Data
        Public FK_利用者 As String
        Public 氏名 As String
        Public 最新更新日 As Date
        Public 作成経過状況 As en.統計情報_アセスメント_作成経過状況
        Public Is予防 As Boolean
        Public Is簡易版 As Boolean
        Public Isガイドライン As Boolean

        ''' <summary>
        ''' Returns the entry whose FK_利用者 matches. Otherwise it creates an entry, sets only Is予防
        ''' from the user's insurance record at i対象年月日, and appends it. The caller must set the new
        ''' entry's FK_利用者; until then, a later lookup for the same user will not find it.
        ''' </summary>
        Public Shared Function CreateアセスメントData(ByVal iFK_Riyosya As String, ByVal i対象年月日 As Date, ByVal iアセスメントList As List(Of cアセスメント_Data)) As cアセスメント_Data
            Dim wアセスメント As cアセスメント_Data
            Dim w利用者 As cCashRiyosya
            Dim w保険 As cCashHokensyo
            For Each wアセスメント In iアセスメントList
                If wアセスメント.FK_利用者 = iFK_Riyosya Then
                    Return wアセスメント
                End If
            Next
            wアセスメント = New cアセスメント_Data
            w利用者 = mCashManager.Get利用者情報(iFK_Riyosya)
            w保険 = w利用者.GetHokensyoInf(i対象年月日)
            wアセスメント.Is予防 = w保険.IsYobo
            iアセスメントList.Add(wアセスメント)
            Return wアセスメント
        End Function

    End Class

    ''' <summary>
    ''' Per-user working record for Sum合計_サービス計画書, plus the shared name lists that method fills for
    ''' each status band.
    ''' </summary>
    Public Class cサービス計画書_Data
        Public FK_利用者 As String
        Public 氏名 As String
        Public 最新更新日_サービス評価表 As Date
        Public 作成経過状況_サービス評価表 As en.統計情報_サービス計画書_作成経過状況
        Public 最新更新日_モニタリング As Date
        Public 作成経過状況_モニタリング As en.統計情報_サービス計画書_作成経過状況
        Public 最新更新日_支援経過記録 As Date
        Public 作成経過状況_支援経過記録 As en.統計情報_サービス計画書_作成経過状況
        Public 最新更新日_予防サービス計画書 As Date
        Public 作成経過状況_予防サービス計画書 As en.統計情報_サービス計画書_作成経過状況
        Public 最新更新日_居宅サービス計画書 As Date
        Public 作成経過状況_居宅サービス計画書 As en.統計情報_サービス計画書_作成経過状況
        Public Is保険証なし As Boolean
        Public Is予防 As Boolean

        ''' <summary>
        ''' Shared by all callers, recreated on every Sum合計_サービス計画書 run, and Nothing before the
        ''' first run.
        ''' </summary>
        Public Shared 予防サービス計画書_データなし_リスト As List(Of String)
        Public Shared 予防サービス計画書_1ヶ月未満_リスト As List(Of String)
        Public Shared 予防サービス計画書_2ヶ月未満_リスト As List(Of String)
        Public Shared 予防サービス計画書_3ヶ月未満_リスト As List(Of String)
        Public Shared 予防サービス計画書_4ヶ月未満_リスト As List(Of String)
        Public Shared 予防サービス計画書_4ヶ月以上_リスト As List(Of String)

        Public Shared モニタリング_データなし_リスト As List(Of String)
        Public Shared モニタリング_今月_前月ともに作成済み_リスト As List(Of String)
        Public Shared モニタリング_今月未作成_前月作成済み_リスト As List(Of String)
        Public Shared モニタリング_前々月以前に作成_リスト As List(Of String)

        Public Shared 居宅サービス計画書_データなし_リスト As List(Of String)
        Public Shared 居宅サービス計画書_4ヶ月未満_リスト As List(Of String)
        Public Shared 居宅サービス計画書_5ヶ月未満_リスト As List(Of String)
        Public Shared 居宅サービス計画書_6ヶ月未満_リスト As List(Of String)
        Public Shared 居宅サービス計画書_7ヶ月未満_リスト As List(Of String)
        Public Shared 居宅サービス計画書_7ヶ月以上_リスト As List(Of String)

        Public Shared 居宅支援経過記録_データなし_リスト As List(Of String)
        Public Shared 居宅支援経過記録_前月ともに作成済み_リスト As List(Of String)
        Public Shared 居宅支援経過記録_今月未作成_前月作成済み_リスト As List(Of String)
        Public Shared 居宅支援経過記録_前々月以前に作成_リスト As List(Of String)

        ''' <summary>
        ''' Same find-or-create pattern as CreateアセスメントData. A new entry is marked Is保険証なし when the
        ''' insurance record at i対象年月日 lacks an insurance number, an application category first
        ''' character or a care level. Otherwise Is予防 is copied, so an entry marked as having no
        ''' insurance always has Is予防 False.
        ''' </summary>
        Public Shared Function Createサービス計画書Data(ByVal iFK_Riyosya As String, _
                                                 ByVal i対象年月日 As Date, _
                                                 ByVal iサービス計画書List As List(Of cサービス計画書_Data)) As cサービス計画書_Data

            For Each wサービス計画書 As cサービス計画書_Data In iサービス計画書List
                If wサービス計画書.FK_利用者 = iFK_Riyosya Then
                    Return wサービス計画書
                End If
            Next
            Dim sp As New cサービス計画書_Data
            Dim cr As cCashRiyosya
            Dim cho As cCashHokensyo

            cr = mCashManager.Get利用者情報(iFK_Riyosya)
            cho = cr.GetHokensyoInf(i対象年月日)

            '追記
            If "" = cho.HihoNo OrElse "" = Mid(cho.SinseiKubun, 1, 1) OrElse "" = cho.Yokaigodo Then
                sp.Is保険証なし = True
            Else
                sp.Is予防 = cho.IsYobo
            End If
            iサービス計画書List.Add(sp)
            Return sp

        End Function
    End Class

#End Region

End Class
