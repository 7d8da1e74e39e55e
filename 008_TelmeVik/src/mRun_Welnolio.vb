' Adds medical-insurance tab sheets to tab lists, routes those sheets to their screens, and blocks
' them when the office record has no medical details. Makeタブ_Welnolio inserts the sheets only
' while a debug flag is set. DispatchPage_Welnolio creates the matching screen. 訪問看護医療_事業所情報_Check
' fetches the office through f_Get医療訪問看護_事業所情報 and refuses when all four medical fields are empty.
Option Explicit On 
Option Strict On


Friend Module mRun_Welnolio
    ''' <summary>
    ''' Returns a new array built from the given tabs. Nothing is treated as an empty list. The
    ''' medical-insurance tabs are inserted only when the debug flag in mWelnolio_PropIni is set.
    ''' </summary>
    Friend Function Makeタブ_Welnolio(ByVal iMajorNo As en.タブボタン_番号, ByVal i元のタブシートList() As cタブシート_定義) As cタブシート_定義()
        If i元のタブシートList Is Nothing Then i元のタブシートList = New cタブシート_定義() {}

        Dim mList As New List(Of cタブシート_定義)(i元のタブシートList)
        If iMajorNo = en.タブボタン_番号.利用者情報 Then
            ' List.Insert at index 4 requires the incoming list to hold at least four tabs,
            ' otherwise it throws ArgumentOutOfRangeException. An empty or Nothing list therefore
            ' fails here when the flag is on.
            If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then mList.Insert(4, New cタブシート_定義(en.タブシート_番号.利用者情報_医療保険, "医療保険", False))
        ElseIf iMajorNo = en.タブボタン_番号.請求 Then
            ' The same rule applies here with index 3: the list must already contain three or more
            ' tabs.
            If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then mList.Insert(3, New cタブシート_定義(en.タブシート_番号.請求_医療保険請求, "医療保険請求", False))
        End If

        Return mList.ToArray
    End Function
    Friend Sub DispatchPage_Welnolio(ByVal iMajorNo As en.タブボタン_番号, ByVal iMinorNo As en.タブシート_番号, ByVal iPageNo As Integer)
        Select Case iMajorNo
            Case en.タブボタン_番号.請求
                Select Case iMinorNo
                    Case en.タブシート_番号.請求_医療保険請求
                        Run.Dispatchクライアント(New c画面_請求_医療保険請求(False))
                End Select

            Case en.タブボタン_番号.利用者情報
                ' This branch reads Run.MinorNo and Run.PageNo instead of the iMinorNo and iPageNo
                ' arguments. Page 0 and page 1 each create a screen, and any other page number
                ' dispatches nothing.
                Select Case Run.MinorNo
                    Case en.タブシート_番号.利用者情報_医療保険
                        Select Case Run.PageNo
                            Case 0
                                Run.Dispatchクライアント(New c利用者_医療保険_被保画面())
                            Case 1
                                Run.Dispatchクライアント(New c利用者_医療保険_公費画面())
                        End Select
                End Select
        End Select
    End Sub

    Friend Function 訪問看護医療_事業所情報_Check(ByVal iMajorNo As en.タブボタン_番号, ByVal iMinorNo As en.タブシート_番号) As Boolean
        Dim mFlag_詳細項目をチェックする必要がある As Boolean = False
        Select Case iMajorNo
            Case en.タブボタン_番号.請求
                Select Case CType(iMinorNo, en.タブシート_番号)
                    Case en.タブシート_番号.請求_医療保険請求
                        mFlag_詳細項目をチェックする必要がある = True

                End Select
            Case en.タブボタン_番号.利用者情報
                Select Case CType(iMinorNo, en.タブシート_番号)
                    Case en.タブシート_番号.利用者情報_医療保険
                        mFlag_詳細項目をチェックする必要がある = True

                End Select
            Case en.タブボタン_番号.アセスメント
            Case en.タブボタン_番号.居宅サービス計画
        End Select

        ' Only the two medical tab sheets need the lookup. Every other tab combination returns
        ' True without reading office data.
        If mFlag_詳細項目をチェックする必要がある Then
            '#####必要な項目はけっこうある
            Dim mCash As cCashJigyosyo = f_Get医療訪問看護_事業所情報()

            ' Refusal happens only when all four fields are empty strings, so one filled field is
            ' enough to pass. Because And does not short-circuit, every property is read.
            If mCash.詳細_訪問看護_医療_24時間_対応連絡_体制加算 = "" And _
                mCash.詳細_訪問看護_医療_緊急時訪問看護加算 = "" And _
                mCash.詳細_訪問看護_医療_特別管理加算 = "" And _
                mCash.詳細_訪問看護_医療_特別地域 = "" Then
                MsgBox("事業所情報の医療に関する情報が登録されていないので、使用できません")
                Return False
            End If
        End If

        Return True
    End Function
    Friend Function f_Get医療訪問看護_事業所情報() As cCashJigyosyo
        Dim mIndex As Integer
        ' When the composite-service flag is set, slot 77 is always used. Otherwise slot 13 is
        ' tried first, and slot 63 is the fallback when slot 13 holds an empty key. The chosen key
        ' is then resolved to the office record.
        If fc.Is複合型サービス版_認証済み Then
            mIndex = 77
        Else
            mIndex = 13
            If mCashManager.認証適用後のサービス種類別自社FK_事業所List(mIndex) = "" Then
                mIndex = 63
            End If
        End If
        Dim mCash As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(mIndex))
        Return mCash
    End Function
End Module
