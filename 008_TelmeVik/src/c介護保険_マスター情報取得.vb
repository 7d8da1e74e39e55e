''' <summary>
''' 請求マスタより、サービスコードと名称を取得します
''' </summary>
Public Class c介護保険_マスター情報取得

    ''' <summary>
    ''' Signature shared by every entry in the dispatch table, so each handler receives the
    ''' base-class record and casts it to its own service type.
    ''' </summary>
    Private Delegate Sub f_getマスターコードと名称Sub(ByVal io介護保険情報 As c介護保険_00基本)

    ''' <summary>
    ''' Dispatch table indexed by service kind: the array spans indices 0 to 100, and only index 13
    ''' (visiting nursing / periodic rounds) and index 77 (combined service) hold a method, all
    ''' other slots being Nothing.
    ''' </summary>
    Private Shared m介護保険マスター_コードと名称取得メソッドList() As f_getマスターコードと名称Sub = { _
                                                          Nothing, _
                                                          Nothing, _
                                                          Nothing, _
                                                          Nothing, _
                                                          Nothing, _
                                                          Nothing, _
                                                          Nothing, _
                                                          Nothing, _
                                                          Nothing, _
                                                          Nothing, _
                                                          Nothing, _
                                                          Nothing, _
                                                          Nothing, _
                                                          AddressOf s_get介護保険情報_コードと名称_13訪問看護_定期巡回, _
   Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
   Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
   Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
   Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
   Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
   Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
   Nothing, Nothing, Nothing, _
                                                          AddressOf s_get介護保険情報_コードと名称_77複合型サービス, _
   Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
   Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
   Nothing, Nothing, Nothing _
    }

    '************************************************************************************************
    '* Name    : Shared Sub s_Get介護保険情報_コードと名称
    '* Content : 介護保険の情報(サービスコード)を設定
    '*------------------------------------------------------------------------------------------------
    '* Parameter : ByVal io請求データ As c介護保険_00基本
    '*------------------------------------------------------------------------------------------------
    '* Return    : なし
    '*------------------------------------------------------------------------------------------------
    Public Shared Sub s_Get介護保険情報_コードと名称(ByVal io介護保険情報 As c介護保険_00基本)

        ' The service kind is used directly as the array index, so the record must carry 13 or 77
        ' and be of the matching subclass; a Nothing slot raises NullReferenceException on Invoke,
        ' and a mismatched subclass fails the CType in the handler.
        m介護保険マスター_コードと名称取得メソッドList(io介護保険情報._pサービス種類).Invoke(io介護保険情報)

    End Sub

    Private Shared Sub s_get介護保険情報_コードと名称_13訪問看護_定期巡回(ByVal io介護保険情報 As c介護保険_00基本)

        With CType(io介護保険情報, c介護保険_13訪問看護_定期巡回)

            Dim lstr請求マスタList() As String

            Dim i As Integer

            Dim lstr項目 As String
            Dim lstr名称 As String

            ' The error message is cleared first, so an empty message after the call means a code
            ' and name were set.
            ._pエラーメッセージ = ""

            i = ._pサービス種類
            ' Each master entry is a comma-separated string whose first four characters are the
            ' service code and whose text after the last comma is the name.
            lstr請求マスタList = Ver4対応_サービスコード.Get介護保険マスタList(.dbサービス開始日時, i)

            lstr項目 = "定期巡回訪看"

            ' Terminal-care-only billing uses a fixed name and skips the care-level check below.
            If ._pIsターミナルケアのみ算定 = True Then

                lstr項目 = "訪問看護ターミナルケア加算"

            Else

                If "" = ._pM要介護度 Then
                    ._pエラーメッセージ = "要介護度が未設定"
                    Exit Sub
                End If

                If en.訪問看護_定期巡回用サービス種別.訪問看護特別指示減算 = ._t訪問看護_サービス種別 Then

                    lstr項目 = "訪問看護特別指示減算"
                Else
                    Dim str介５ As String
                    Dim str准１ As String
                    Dim str日割 As String

                    str介５ = ""
                    ' InStr looks for the full-width digit 5, so only a care level containing that
                    ' character adds the suffix.
                    If 0 < InStr(._pM要介護度, "５") Then str介５ = "・介５"

                    str准１ = ""
                    If ._pIs月内で准看護師スケジュールあり Then
                        str准１ = "・准１"
                    End If

                    str日割 = ""
                    If ._pIs日割タイプ Then
                        str日割 = "・日割"
                    End If


                    ' Suffix order is fixed as 准１, 介５, 日割 to match master names, e.g. with all
                    ' three set the name becomes 定期巡回訪看・准１・介５・日割.
                    lstr項目 = lstr項目 & str准１ & str介５ & str日割

                End If

            End If

            ' The list is scanned in order and the first entry whose name equals the built name
            ' wins.
            For Each lstr請求マスタ In lstr請求マスタList

                ' If an entry has no comma, InStrRev returns 0 and the whole string is taken as
                ' the name.
                lstr名称 = Mid(lstr請求マスタ, InStrRev(lstr請求マスタ, ",") + 1)

                If lstr項目 = lstr名称 Then
                    .dbMサービスコード = Mid(lstr請求マスタ, 1, 4)
                    .dbMサービス名称 = lstr項目
                    Exit Sub
                End If

            Next

            ' Reached only when no master entry matched the built name.
            ._pエラーメッセージ = "コード不正"

        End With

    End Sub


    Private Shared Sub s_get介護保険情報_コードと名称_77複合型サービス(ByVal io介護保険情報 As c介護保険_00基本)

        With CType(io介護保険情報, c介護保険_77複合型サービス)

            Dim lstr請求マスタList() As String

            Dim i As Integer

            Dim lstr項目 As String
            Dim lstr名称 As String
            ._pエラーメッセージ = ""

            i = ._pサービス種類
            lstr請求マスタList = Ver4対応_サービスコード.Get介護保険マスタList(.dbサービス開始日時, i)

            lstr項目 = "複合型サービス"

            If ._pIsターミナルケアのみ算定 = True Then

                lstr項目 = "複合型ターミナルケア加算"

            ' Initial addition is checked before the care-level test, so it needs no care level.
            ElseIf ._t小規模多機能系_サービス種別() = en.小規模多機能サービス種別.初期加算 Then

                lstr項目 = "複合型初期加算"
            Else

                If "" = ._pM要介護度 Then
                    ._pエラーメッセージ = "要介護度が未設定"
                    Exit Sub
                End If


                Select Case ._t小規模多機能系_サービス種別()

                    Case en.小規模多機能サービス種別.訪問看護特別指示減算

                        ' Appends the last character of the care level, so a level ending in ３
                        ' yields 複合型訪問看護特別指示減算３.
                        lstr項目 = "複合型訪問看護特別指示減算" & Mid(._pM要介護度, Len(._pM要介護度))

                    Case Else

                        lstr項目 = lstr項目 & Mid(._pM要介護度, Len(._pM要介護度))

                        Dim str超の種類 As String
                        Dim str過少の種類 As String
                        Dim str日割 As String

                        str超の種類 = ""
                        ' A reduction class containing 超 takes precedence over one containing 欠.
                        If 0 < InStr(.dbM減算区分, "超") Then
                            str超の種類 = "・定超"
                        ElseIf 0 < InStr(.dbM減算区分, "欠") Then
                            str超の種類 = "・人欠"
                        End If

                        str過少の種類 = ""
                        If cVal.Isあり(.dbM過少サービス減算) Then
                            str過少の種類 = "・過少"
                        End If

                        str日割 = ""
                        If ._pIs日割タイプ Then
                            str日割 = "・日割"

                            ' Daily-rate names use shortened suffixes, so ・過少 becomes ・少.
                            If "" <> str過少の種類 Then
                                str過少の種類 = "・少"
                            End If

                            ' Rewrites ・定超 to ・超 and ・人欠 to ・欠 for the daily-rate form.
                            If 0 < InStr(str超の種類, "超") Then
                                str超の種類 = "・超"
                            ElseIf 0 < InStr(str超の種類, "欠") Then
                                str超の種類 = "・欠"
                            End If
                        End If

                        ' For example, care level ending in ５ with over-capacity and under-service
                        ' gives 複合型サービス５・定超・過少, or 複合型サービス５・超・少・日割 when daily-rate.
                        lstr項目 = lstr項目 & str超の種類 & str過少の種類 & str日割

                End Select


            End If

            For Each lstr請求マスタ In lstr請求マスタList

                lstr名称 = Mid(lstr請求マスタ, InStrRev(lstr請求マスタ, ",") + 1)

                ' Same matching rule as the visiting-nursing handler: the code is the first four
                ' characters of the first entry whose name matches exactly.
                If lstr項目 = lstr名称 Then
                    .dbMサービスコード = Mid(lstr請求マスタ, 1, 4)
                    .dbMサービス名称 = lstr項目
                    Exit Sub
                End If

            Next

            ._pエラーメッセージ = "コード不正"

        End With

    End Sub


End Class
