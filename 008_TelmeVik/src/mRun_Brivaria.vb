' Builds the tab-sheet list for a major tab button and turns a selected major tab, minor tab and
' page into a new screen object that is passed to Run.Dispatchクライアント. Makeタブ_Brivaria copies the
' caller's tab definitions and may append one more. DispatchPage_Brivaria reads shared Run state
' (MajorNo, MinorNo, PageNo) alongside its own parameters, so Run must already hold the current
' selection when it is called. Every match creates a fresh screen instance, and the 療養指導 branch is
' the one place here that writes back to Run.PageNo.
Option Explicit On 
Option Strict On


Friend Module mRun_Brivaria
    ''' <summary>
    ''' Returns a new array built from the given tabs. Nothing is treated as an empty list. The
    ''' risk-improvement tab is appended at the end, for 日常業務 only.
    ''' </summary>
    Friend Function Makeタブ_Brivaria(ByVal iMajorNo As en.タブボタン_番号, ByVal i元のタブシートList() As cタブシート_定義) As cタブシート_定義()
        ' The List constructor below throws ArgumentNullException when given Nothing, so swapping
        ' in an empty array lets a caller with no tabs still get a valid result.
        If i元のタブシートList Is Nothing Then i元のタブシートList = New cタブシート_定義() {}

        ' Copying into a new List leaves the caller's array untouched and allows an append. For
        ' example, three tabs passed in with 日常業務 give four, with リスク改善管理 last, while any other
        ' major gives a copy of the same three.
        Dim mList As New List(Of cタブシート_定義)(i元のタブシートList)
        If iMajorNo = en.タブボタン_番号.日常業務 Then
            ' A new definition object is created on each call, so callers never share this entry
            ' between results.
            mList.Add(New cタブシート_定義(en.タブシート_番号.日常業務_リスク改善管理, "リスク改善管理", False))
        End If

        ' ToArray always returns a new array, so the result is separate from the input even when
        ' nothing was appended.
        Return mList.ToArray
    End Function
    ''' <summary>
    ''' Some majors switch on the iMinorNo parameter and others on Run.MinorNo. Page numbers always
    ''' come from Run.PageNo. A page number with no matching case dispatches nothing and shows no
    ''' message.
    ''' </summary>
    Friend Sub DispatchPage_Brivaria(ByVal iMajorNo As en.タブボタン_番号, ByVal iMinorNo As en.タブシート_番号, ByVal iPageNo As Integer)
        ' A major button with no case below falls through the outer Select with no dispatch and no
        ' message.
        Select Case iMajorNo
            Case en.タブボタン_番号.利用者情報
                ' This branch matches on Run.MinorNo, so if iMinorNo and Run.MinorNo differ, the
                ' screen follows Run.
                Select Case Run.MinorNo
                    Case en.タブシート_番号.利用者情報_認定調査
                        ' Each dispatch creates a new screen object, so no screen state carries
                        ' over from an earlier visit.
                        Run.Dispatchクライアント(New c利用者情報_認定調査票())

                    Case en.タブシート_番号.利用者情報_注意事項
                        Run.Dispatchクライアント(New c利用者_注意事項())

                    ' An unmatched minor tab under 利用者情報 is ignored silently, unlike the message
                    ' shown for アセスメント.
                    Case Else '##### NOP
                End Select
            Case en.タブボタン_番号.アセスメント
                ' Matching uses iMinorNo, but the Case Else message prints Run.MajorNo and
                ' Run.MinorNo, so the number shown can differ from the value that failed to match.
                Select Case iMinorNo
                    Case en.タブシート_番号.アセスメント_TOP
                        Run.Dispatchクライアント(New cアセスメント_TOP画面)

                    Case en.タブシート_番号.アセスメント_簡易
                        Run.Dispatchクライアント(New c簡易アセスメント())

                    Case en.タブシート_番号.アセスメント_ガイドライン
                        ' Example: with PageNo 4 the 健康状態 screen opens, with 5 the N0601 基本動作
                        ' screen opens, and with 14 the 全体のまとめ screen opens.
                        Select Case Run.PageNo
                            Case 0
                                Run.Dispatchクライアント(New cガイドライン01_フェースシート())
                            Case 1
                                Run.Dispatchクライアント(New cガイドライン02_家族状況())
                            Case 2
                                Run.Dispatchクライアント(New cガイドライン03_サービス利用())
                            Case 3
                                Run.Dispatchクライアント(New cガイドライン04_住居の状況())
                            Case 4
                                Run.Dispatchクライアント(New cガイドライン05_健康状態())

                            ' Pages 5 to 9 map to the N06xx screens, in order 01 to 05.
                            Case 5 '##### 下から近い "0n" 順
                                Run.Dispatchクライアント(New cガイドラインN0601_基本動作())
                            Case 6
                                Run.Dispatchクライアント(New cガイドラインN0602_生活機能())
                            Case 7
                                Run.Dispatchクライアント(New cガイドラインN0603_認知精神())
                            Case 8
                                Run.Dispatchクライアント(New cガイドラインN0604_社会生活力())
                            Case 9
                                Run.Dispatchクライアント(New cガイドラインN0605_医療健康())

                            ' Pages 10 to 13 have no case, so selecting them dispatches nothing.
                            Case 14
                                ' Pages 14 and 15 resume after the gap, so the 07 and 08 screens
                                ' keep their own page numbers rather than following on from 9.
                                Run.Dispatchクライアント(New cガイドライン07_全体のまとめ())
                            Case 15
                                Run.Dispatchクライアント(New cガイドライン08_一日の予定())
                        End Select

                    Case en.タブシート_番号.アセスメント_包括的自立支援
                        ' Page 0 is the home-care review, and pages 1 to 7 open check sheets 1 to
                        ' 7 with the same number. Page 3, for example, opens ケアチェック表3. Any other
                        ' page dispatches nothing.
                        Select Case Run.PageNo
                            Case 0
                                Run.Dispatchクライアント(New c包括的自立支援プログラム_在宅の検討())
                            Case 1
                                Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表1())
                            Case 2
                                Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表2())
                            Case 3
                                Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表3())
                            Case 4
                                Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表4())
                            Case 5
                                Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表5())
                            Case 6
                                Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表6())
                            Case 7
                                Run.Dispatchクライアント(New c包括的自立支援プログラム_ケアチェック表7())
                        End Select

                    Case en.タブシート_番号.アセスメント_一覧
                        Run.Dispatchクライアント(New cアセスメント_一覧表示())

                    ' Unknown minor tab: shows the Major and Minor numbers, and breaks into the
                    ' debugger when fc._IsDebug is set.
                    Case Else
                        MsgBox("MajorNo(" & Run.MajorNo & ") ?MinorNo(" & Run.MinorNo & ")")
                        ' Outside debug mode the message is shown and the method returns without
                        ' dispatching any screen.
                        If fc._IsDebug Then Stop
                End Select

            Case en.タブボタン_番号.居宅サービス計画
                ' Like 利用者情報, this branch matches on Run.MinorNo, not the iMinorNo parameter.
                Select Case Run.MinorNo
                    Case en.タブシート_番号.居宅サービス計画書_TOP
                        Run.Dispatchクライアント(New cサービス計画_TOP画面)
                    Case en.タブシート_番号.居宅サービス計画書_基本調査
                        Run.Dispatchクライアント(New cサービス計画_基本調査票())
                    Case en.タブシート_番号.居宅サービス計画書_居宅計画書
                        ' Pages 0 to 5 run in order from plan sheets 1 to 3 through the meeting,
                        ' inquiry and monitoring screens. A page outside that range is ignored
                        ' silently.
                        Select Case Run.PageNo
                            Case 0
                                Run.Dispatchクライアント(New c計画書_計画書1())
                            Case 1
                                Run.Dispatchクライアント(New c計画書_計画書2())
                            Case 2
                                Run.Dispatchクライアント(New c計画書_居宅_計画書3())
                            Case 3
                                Run.Dispatchクライアント(New c計画書_サービス担当者会議())
                            Case 4
                                Run.Dispatchクライアント(New c計画書_照会内容())
                            Case 5
                                Run.Dispatchクライアント(New c計画書_モニタリング評価())
                        End Select

                    Case en.タブシート_番号.居宅サービス計画書_予防計画書
                        ' Page 4 opens the 予防 variant of plan sheet 3, the counterpart of page 2
                        ' in the 居宅計画書 branch above.
                        Select Case Run.PageNo
                            Case 0
                                Run.Dispatchクライアント(New c予防計画書_基本情報1())
                            Case 1
                                Run.Dispatchクライアント(New c予防計画書_基本情報2())
                            Case 2
                                Run.Dispatchクライアント(New c予防_基本チェックリスト())
                            Case 3
                                Run.Dispatchクライアント(New c予防計画書_支援計画表())
                            Case 4
                                Run.Dispatchクライアント(New c計画書_予防_計画書3())
                            Case 5
                                Run.Dispatchクライアント(New c予防計画書_サービス評価表())
                        End Select
                    Case en.タブシート_番号.居宅サービス計画書_サービス利用申込み
                        Run.Dispatchクライアント(New cサービス計画_サービス利用申込み())
                    Case en.タブシート_番号.居宅サービス計画書_介護経過
                        Run.Dispatchクライアント(New c介護支援経過記録())
                    Case en.タブシート_番号.居宅サービス計画書_一覧
                        Run.Dispatchクライアント(New c一覧表示_サービス計画_居宅サービス計画())

                    ' The 提供サービス計画書 tabs are also routed under the 居宅サービス計画 major button.
                    Case en.タブシート_番号.提供サービス計画書_TOP
                        Run.Dispatchクライアント(New c提供サービス計画書_TOP())
                    Case en.タブシート_番号.提供サービス計画書_訪問介護
                        ' Only pages 0 to 2 are mapped here: basic info, the user status record
                        ' and the 訪問介護 plan.
                        Select Case Run.PageNo
                            Case 0
                                Run.Dispatchクライアント(New c提供サービス計画書_基本情報_訪問介護計画書)
                            Case 1
                                Run.Dispatchクライアント(New c提供サービス計画書_利用者状況記録_訪問介護)
                            Case 2
                                Run.Dispatchクライアント(New c提供サービス計画書_訪問介護計画書)
                        End Select

                    ' Cases are listed out of numeric order. Select Case matches by value, so the
                    ' order does not change routing: 2 is the instruction sheet, and 3 and 6 are
                    ' the plan and report.
                    Case en.タブシート_番号.提供サービス計画書_訪問看護
                        Select Case Run.PageNo
                            Case 0
                                Run.Dispatchクライアント(New c提供サービス計画書_基本情報_訪問看護())
                            Case 1
                                Run.Dispatchクライアント(New c提供サービス計画書_利用者状況記録_訪問看護())

                            Case 3
                                Run.Dispatchクライアント(New c提供サービス計画書_訪問看護計画書())
                            Case 6
                                Run.Dispatchクライアント(New c提供サービス計画書_訪問看護報告書())

                            Case 2
                                Run.Dispatchクライアント(New c提供サービス計画書_訪問看護指示書())

                            Case 4
                                Run.Dispatchクライアント(New c提供サービス計画書_訪問看護記録書Ⅰ())
                            Case 5
                                Run.Dispatchクライアント(New c提供サービス計画書_訪問看護記録書Ⅱ())
                            Case 7
                                Run.Dispatchクライアント(New c提供サービス計画書_訪問看護情報提供書())
                        End Select

                    Case en.タブシート_番号.提供サービス計画書_療養指導
                        ' The redirect applies only when page 0 is requested. When the setting is
                        ' "医師", Run.PageNo itself is changed to 6, so later readers of Run.PageNo
                        ' also see 6. An explicit request for another page is never redirected.
                        If Run.PageNo = 0 Then
                            If PropIni.画面_居宅療養管理計画書_初期表示 = "医師" Then Run.PageNo = 6
                        End If
                        ' The Select reads Run.PageNo after the possible redirect. Example: page 0
                        ' with the setting "医師" becomes 6 and opens c療養管理_在宅医療計画書, while any other
                        ' setting leaves 0 and opens the 基本情報 screen.
                        Select Case Run.PageNo
                            Case 0
                                Run.Dispatchクライアント(New c居宅療養管理指導計画書_基本情報())
                            Case 1
                                Run.Dispatchクライアント(New c居宅療養管理指導計画書_診療情報提供書())
                            Case 2
                                Run.Dispatchクライアント(New c居宅療養管理指導計画書_指導記録簿())
                            Case 3
                                Run.Dispatchクライアント(New c居宅療養管理指導計画書_薬学的管理計画書())
                            Case 4
                                Run.Dispatchクライアント(New c居宅療養管理指導計画書_訪問記録簿())
                            Case 5
                                Run.Dispatchクライアント(New c居宅療養管理指導計画書_薬学的管理報告書())

                            ' Pages 6 to 8 form a separate group of screens. They are reached
                            ' either by the redirect above or by an explicit page request.
                            Case 6
                                Run.Dispatchクライアント(New c療養管理_在宅医療計画書())
                            Case 7
                                Run.Dispatchクライアント(New c療養管理_支援向け診療情報提供書())
                            Case 8
                                Run.Dispatchクライアント(New c主治医意見書())
                        End Select

                    Case en.タブシート_番号.提供サービス計画書_通所介護
                        ' Pages 0 to 2 follow the same basic info, status record and plan order as
                        ' 訪問介護, and page 3 adds the function-training plan.
                        Select Case Run.PageNo
                            Case 0
                                Run.Dispatchクライアント(New c提供サービス計画書_基本情報_通所介護計画書())
                            Case 1
                                Run.Dispatchクライアント(New c提供サービス計画書_利用者状況記録_通所介護())
                            Case 2
                                Run.Dispatchクライアント(New c提供サービス計画書_通所介護計画書())
                            Case 3
                                Run.Dispatchクライアント(New c提供サービス計画_機能訓練計画書())
                        End Select
                    Case en.タブシート_番号.提供サービス計画書_通所リハビリ
                        ' Same three-page order as 通所介護, without the training plan page.
                        Select Case Run.PageNo
                            Case 0
                                Run.Dispatchクライアント(New c提供サービス計画書_基本情報_通所リハビリ())
                            Case 1
                                Run.Dispatchクライアント(New c提供サービス計画書_利用者状況記録_通所リハビリ())
                            Case 2
                                Run.Dispatchクライアント(New c提供サービス計画書_通所リハビリ計画書())
                        End Select
                    Case en.タブシート_番号.提供サービス計画書_経過記録
                        ' Single-screen tabs such as this one ignore Run.PageNo completely.
                        Run.Dispatchクライアント(New c提供_経過記録())

                    Case en.タブシート_番号.提供サービス計画書_リハビリ実施計画書
                        Run.Dispatchクライアント(New cリハビリテーション実施計画書())

                    Case en.タブシート_番号.提供サービス計画書_福祉用具
                        Run.Dispatchクライアント(New cサービス計画_提供サービス計画書_福祉用具())
                    Case en.タブシート_番号.提供サービス計画書_一覧
                        Run.Dispatchクライアント(New c一覧表示_サービス計画_提供サービス計画())

                    Case Else
                        ' Same handling as the アセスメント Case Else: a message showing Run's numbers,
                        ' then a debugger break only when fc._IsDebug is set.
                        MsgBox("MajorNo(" & Run.MajorNo & ") ?MinorNo(" & Run.MinorNo & ")")
                        If fc._IsDebug Then Stop
                End Select

            ' Page 0 opens the excretion list settings and page 1 opens the per-user excretion
            ' screen.
            Case en.タブボタン_番号.健康管理
                ' Matches on iMinorNo and has no Case Else, so an unknown minor tab here
                ' dispatches nothing and shows no message.
                Select Case iMinorNo
                    Case en.タブシート_番号.健康管理_排泄管理
                        ' Pages other than 0 and 1 dispatch nothing.
                        Select Case Run.PageNo
                            Case 0
                                Run.Dispatchクライアント(New cV4_日常業務_排泄管理_一覧設定())
                            Case 1
                                Run.Dispatchクライアント(New cV4_日常業務_排泄管理_利用者())
                        End Select
                    Case en.タブシート_番号.健康管理_経過記録
                        ' The 経過記録 tab opens one screen regardless of Run.PageNo.
                        Run.Dispatchクライアント(New c居住_健康管理_経過記録())
                End Select

            ' Both major buttons share one mapping. Each case lists the 日常業務, 提供 and フロント業務
            ' variants of a tab, so all three open the same screen.
            Case en.タブボタン_番号.日常業務, en.タブボタン_番号.フロント業務
                ' Matches on iMinorNo with no Case Else. None of these cases lists 日常業務_リスク改善管理,
                ' the tab appended by Makeタブ_Brivaria, so selecting that tab dispatches nothing
                ' from this method.
                Select Case iMinorNo
                    Case en.タブシート_番号.日常業務_業務日誌, en.タブシート_番号.日常業務_提供_業務日誌, en.タブシート_番号.フロント業務_業務日誌
                        ' All three 業務日誌 variants open the same screen class, so a change to that
                        ' screen affects the 日常業務, 提供 and フロント業務 tabs alike.
                        Run.Dispatchクライアント(New c日常業務_業務日誌())
                    Case en.タブシート_番号.日常業務_連絡票, en.タブシート_番号.日常業務_提供_連絡票, en.タブシート_番号.フロント業務_FAX連絡票
                        ' The 日常業務 and 提供 連絡票 tabs also open the FAX contact-sheet screen used by
                        ' フロント業務.
                        Run.Dispatchクライアント(New c日常業務_FAX連絡票())
                    Case en.タブシート_番号.日常業務_報告や連絡管理, en.タブシート_番号.日常業務_提供_報告や連絡管理, en.タブシート_番号.フロント業務_報告連絡
                        ' Page 0 opens the report/contact screen and page 1 opens complaint
                        ' handling.
                        Select Case Run.PageNo
                            Case 0
                                Run.Dispatchクライアント(New cV4_New報告_連絡画面())
                            ' Pages other than 0 and 1 under this tab dispatch nothing.
                            Case 1
                                Run.Dispatchクライアント(New cV4_日常業務_苦情処理())
                        End Select
                End Select

        End Select
    End Sub
End Module
