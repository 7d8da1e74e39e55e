' Holds one user's long-term care claim data for a single transmission form: the exchange code,
' public-expense numbers, the parsed record objects for record kinds 01, 02, 10 and 12, and
' flattened totals. Shared routines alongside it choose exchange identification codes, keep a name
' table keyed by insurer and insured number, and re-validate generated CSV transmission files.
' Checkファイルの伝送データ is the entry point for validation: it reads the claim files, splits them into
' lines and hands them to Check伝送データエラー, which routes each class-2 row by exchange code to a
' per-record parser class and gathers their error text into one shared message list. The
' unit-count checks walk the same kind of line array on their own, using fixed CSV field positions
' for each form. Row order matters, because each record 01 row resets per-user state that the
' following 02, 10 and 12 rows of that user depend on.
Option Explicit On

Imports System
Imports System.Collections.Generic

Public Class cV4_データ_様式_共通
    ''' <summary>
    ''' 伝送様式_タイプ and Is予防 are set by the public constructor together with 交換識別番号, so the three start
    ''' out consistent; after construction they are plain fields, and nothing here re-derives the
    ''' code if one of them is changed.
    ''' </summary>
    Public 伝送様式_タイプ As en.伝送様式_タイプ
    Public 交換識別番号 As String = ""
    Public Is予防 As Boolean

    Public FK_利用者 As String
    ''' <summary>
    ''' A bound of 2 gives three elements, indexes 0 to 2; 公費給付率 and the 合計_公費 totals below are
    ''' sized the same way.
    ''' </summary>
    Public 公費負担者番号(2) As String
    Public 公費受給者番号(2) As String

    '   様式情報
    '   、 実際の伝送データ内容
    Public 伝送_01_基本情報 As c伝送データ_01_基本情報
    ''' <summary>
    ''' These lists start out empty, while 伝送_01_基本情報 above is not created here and stays Nothing
    ''' until it is assigned.
    ''' </summary>
    Public 伝送_02_明細情報_リスト As New List(Of c伝送データ_02_明細情報)
    Public 伝送_10_集計情報_リスト As New List(Of c伝送データ_10_集計情報)
    Public 伝送_12_社会福祉法人_リスト As New List(Of c伝送データ_12_社会福祉法人)

    '   抽出した情報で管理しやすい状態のデータを作成
    Public 保険者番号 As String
    Public 被保険者番号 As String
    Public 被保険者_フリガナ As String
    Public 被保険者_氏名 As String
    Public 生年月日 As DateTime
    Public 性別 As String
    Public 要介護状態区分 As String
    Public 認定有効期間_開始 As DateTime
    Public 認定有効期間_終了 As DateTime

    Public 作成区分 As String
    Public サービス計画事業所番号 As String
    Public サービス計画事業所名 As String

    Public 開始年月日 As DateTime
    Public 中止年月日 As DateTime
    Public 中止理由 As String
    Public 入所年月日 As DateTime
    Public 退所年月日 As DateTime
    Public 退所後の状態 As String
    Public 旧措置 As String

    Public サービス実日数 As Integer
    Public 外泊日数 As Integer
    Public 保険給付率 As Integer
    Public 公費給付率(2) As Integer

    Public 合計_保険サービス単位数 As Integer
    Public 合計_保険請求額 As Integer
    Public 合計_保険利用者負担額 As Integer
    Public 合計_公費対象単位数(2) As Integer
    Public 合計_公費請求額(2) As Integer
    Public 合計_公費本人負担額(2) As Integer

    '''=========================================================
    ''' <summary>
    ''' 交換識別番号
    ''' </summary>
    Public Shared Function Get交換識別番号(ByVal i伝送様式_タイプ As en.伝送様式_タイプ, _
                                        ByVal is予防 As Boolean, Optional ByVal is様式第六_特定施設 As Boolean = False) As String
        ' The result starts as an empty string, which is what callers get for any form type that
        ' the cases below do not match.
        Get交換識別番号 = ""
        Select Case i伝送様式_タイプ
            Case en.伝送様式_タイプ.様式第一
                Get交換識別番号 = "7111"    '   請求書
            Case en.伝送様式_タイプ.様式第二
                ' is予防 picks the alternate code of each pair; for 様式第一, 第八, 第九 and 第十一 the flag is
                ' ignored.
                If is予防 Then Get交換識別番号 = "7132" Else Get交換識別番号 = "7131"
            Case en.伝送様式_タイプ.様式第三
                If is予防 Then Get交換識別番号 = "7144" Else Get交換識別番号 = "7143"
            Case en.伝送様式_タイプ.様式第四
                If is予防 Then Get交換識別番号 = "7156" Else Get交換識別番号 = "7155"
            Case en.伝送様式_タイプ.様式第六
                ' is様式第六_特定施設 is consulted only for 様式第六, where it selects one of two code pairs;
                ' is予防 then picks within that pair, giving four possible codes.
                If is様式第六_特定施設 Then
                    If is予防 Then Get交換識別番号 = "7174" Else Get交換識別番号 = "7173"
                Else
                    If is予防 Then Get交換識別番号 = "7172" Else Get交換識別番号 = "7171"
                End If
            Case en.伝送様式_タイプ.様式第八
                Get交換識別番号 = "7183"
            Case en.伝送様式_タイプ.様式第九
                Get交換識別番号 = "7194"
            Case en.伝送様式_タイプ.様式第七
                If is予防 Then Get交換識別番号 = "8123" Else Get交換識別番号 = "8122"
            Case en.伝送様式_タイプ.様式第十一
                Get交換識別番号 = "8222"    '   給付管理票（様式第十一）
        End Select
    End Function
    '''=========================================================
    ''' <summary>
    ''' 利用者氏名_被保険者番号_対応表をクリアする
    ''' </summary>
    Private Shared mDic利用者氏名_被保険者番号_対応表 As New Dictionary(Of String, String)
    ''' <summary>
    ''' The table cleared here is a Shared Dictionary, so its entries are common to all instances
    ''' and remain until this is called; clearing before a new batch keeps names from an earlier
    ''' batch from being shown.
    ''' </summary>
    Public Shared Sub Clear利用者氏名_被保険者番号_対応表()

        mDic利用者氏名_被保険者番号_対応表.Clear()
    End Sub
    '''=========================================================
    ''' <summary>
    ''' 利用者名 被保険者番号の対応表のキー
    ''' </summary>
    Public Shared Function MakeKey利用者氏名_保険者番号_対応表(ByVal i保険者番号 As String, ByVal i被保険者番号 As String) As String

        ' Example: insurer "123456" and insured "0000000001" give the key "123456-0000000001".
        ' Both Add and Get build their keys here, so the two formats always match.
        MakeKey利用者氏名_保険者番号_対応表 = i保険者番号 & "-" & i被保険者番号
    End Function
    '''=========================================================
    ''' <summary>
    ''' 利用者対応表 追加
    ''' </summary>
    Public Shared Sub Add利用者氏名_被保険者番号_対応表(ByVal i保険者番号 As String, ByVal i被保険者番号 As String, _
                                                                    ByVal i氏名 As String)
        Dim wＤｉｃ_利用者名 As String
        Dim wKey As String = MakeKey利用者氏名_保険者番号_対応表(i保険者番号, i被保険者番号)
        wＤｉｃ_利用者名 = ""
        ' The first name added for a key wins. Later calls with the same numbers and a different
        ' name are ignored rather than throwing, as Dictionary.Add would on a duplicate key.
        If mDic利用者氏名_被保険者番号_対応表.TryGetValue(wKey, wＤｉｃ_利用者名) Then
            '   存在するなら何もしない
        Else
            mDic利用者氏名_被保険者番号_対応表.Add(wKey, i氏名)
        End If
    End Sub
    '''=========================================================
    ''' <summary>
    ''' キーから表示する情報を生成
    ''' </summary>
    Public Shared Function Get利用者氏名_被保険者番号Dicから(ByVal i保険者番号 As String, ByVal i被保険者番号 As String) As String

        ' An 8-character insurer number is cut to its last six characters (Mid from position 3)
        ' before the key is built, so "01123456" becomes "123456". Add does no such shortening, so
        ' an 8-character lookup finds only entries that were added under the 6-character form.
        If Len(i保険者番号) = 8 Then i保険者番号 = Mid(i保険者番号, 3)
        Dim wKey As String = MakeKey利用者氏名_保険者番号_対応表(i保険者番号, i被保険者番号)
        Dim wＤｉｃ_利用者名 As String

        wＤｉｃ_利用者名 = ""
        ' On a hit the result is "name(key)"; on a miss it is just the key plus a trailing space,
        ' so callers always get text that shows the numbers.
        If mDic利用者氏名_被保険者番号_対応表 IsNot Nothing AndAlso mDic利用者氏名_被保険者番号_対応表.TryGetValue(wKey, wＤｉｃ_利用者名) Then
            Get利用者氏名_被保険者番号Dicから = wＤｉｃ_利用者名 & "(" & wKey & ")"
        Else
            Get利用者氏名_被保険者番号Dicから = wKey & " "
        End If
    End Function
    '''=========================================================
    ''' <summary>
    ''' 伝送する明細行と合計行との単位数件の比較 ＜計画費＞
    ''' </summary>
    Public Shared Function Check伝送データエラー_計画費の明細行と合計行の単位数(ByVal i伝送データ行List() As String, _
                                                    ByVal iエラーメッセージ_リスト As List(Of String)) As Boolean
        Check伝送データエラー_計画費の明細行と合計行の単位数 = True

        Dim w利用者Old As String = ""
        Dim w明細行の単位数計 As Integer = 0

        Dim w行フィールド_リスト As List(Of String)
        Dim w交換識別番号F As Integer
        Dim w作成区分コードＦ As Integer
        Dim w確認年月F As Integer
        Dim w事業所番号F As Integer
        Dim w保険者番号F As Integer
        Dim w被保険者番号F As Integer
        Dim wサービス種類コードF As Integer
        Dim wサービス単位数Ｆ As Integer
        Dim w集計単位数F As Integer
        Dim w集計追加単位数F As Integer
        Dim w汎用単位数F As Integer
        Dim w伝送行 As String
        For Each w伝送行 In i伝送データ行List
            If "" = w伝送行 Then Continue For

            ' Each non-empty line is split into fields, and field 0 is the CSV record class; only
            ' class "2" rows go further, and here only those with exchange code 8124 or 8125.
            w行フィールド_リスト = cCsvFile.MakeCsvToDBFieldList(w伝送行, False)

            Select Case w行フィールド_リスト(0)    ' CSV区分( "2"のみ処理 )
                Case "0"
                Case "1"
                Case "2"    '   明細行として処理
                    w交換識別番号F = 2
                    w作成区分コードＦ = 3
                    w確認年月F = 4
                    w事業所番号F = 5
                    w保険者番号F = 6
                    w被保険者番号F = 7
                    wサービス種類コードF = 8
                    wサービス単位数Ｆ = 15
                    w集計単位数F = 10
                    w集計追加単位数F = 12
                    w汎用単位数F = 15
                    Select Case w行フィールド_リスト(w交換識別番号F)  '   計画費データか
                        Case "8124", "8125"
                        Case Else
                            Continue For
                    End Select
                Case "9"
            End Select
        Next
    End Function
    '''=========================================================
    ''' <summary>
    ''' 伝送する明細行と合計行との単位数件の比較 ＜給付費明細書＞
    ''' </summary>
    Public Shared Function Check伝送データエラー_給付費明細書の明細行と合計行の単位数(ByVal i伝送データ行List() As String, _
                                                    ByVal iエラーメッセージ_リスト As List(Of String)) As Boolean
        Check伝送データエラー_給付費明細書の明細行と合計行の単位数 = True

        Dim w利用者Old As String = ""
        ' Holds one running total per service kind code from 0 to 100, indexed directly by the
        ' code read from field 8, so a code outside that range throws IndexOutOfRangeException.
        ' The array is reallocated whenever the insurer/insured pair changes.
        Dim wサービス毎単位数計(100) As Integer

        Dim w行フィールド_リスト As List(Of String)
        Dim w交換識別番号F As Integer
        Dim w作成区分コードＦ As Integer
        Dim w確認年月F As Integer
        Dim w事業所番号F As Integer
        Dim w保険者番号F As Integer
        Dim w被保険者番号F As Integer
        Dim wサービス種類コードF As Integer
        Dim wサービス単位数Ｆ As Integer
        Dim w集計単位数F As Integer
        Dim w集計追加単位数F As Integer
        Dim w汎用単位数F As Integer

        Dim wサービス種類コード As Integer
        Dim w利用者単位数 As Integer

        Dim w利用者_less As cCashRiyosya
        Dim w保険者情報 As cCashHokensyo

        Dim w伝送行 As String
        For Each w伝送行 In i伝送データ行List
            If "" = w伝送行 Then Continue For

            w行フィールド_リスト = cCsvFile.MakeCsvToDBFieldList(w伝送行, False)

            Select Case w行フィールド_リスト(0)    ' CSV区分( "2"のみ処理 )
                Case "0"
                Case "1"
                Case "2"    '   明細行として処理

                    w交換識別番号F = 2
                    w作成区分コードＦ = 3
                    w確認年月F = 4
                    w事業所番号F = 5
                    w保険者番号F = 6
                    w被保険者番号F = 7
                    wサービス種類コードF = 8
                    wサービス単位数Ｆ = 15
                    w集計単位数F = 10
                    w集計追加単位数F = 12
                    w汎用単位数F = 15
                    Select Case w行フィールド_リスト(w交換識別番号F)  '   給付費のデータか
                        Case "7131", "7132"
                        Case Else
                            Continue For
                    End Select
                    ' Only 作成区分 "02" (detail) and "10" (total) rows take part; other record kinds
                    ' of the same form are skipped.
                    Select Case w行フィールド_リスト(w作成区分コードＦ) '   明細か合計の行か
                        Case "02", "10"
                        Case Else
                            Continue For
                    End Select
                    wサービス種類コード = ToInt(w行フィールド_リスト(wサービス種類コードF), False)
                    ' Rows are grouped by consecutive insurer_insured pairs, so the check expects
                    ' all of a user's rows to sit together; if a user's rows appear again later,
                    ' they start from zeroed totals.
                    If "" = w利用者Old Then
                        w利用者Old = w行フィールド_リスト(w保険者番号F) & "_" & w行フィールド_リスト(w被保険者番号F)
                    ElseIf w利用者Old <> w行フィールド_リスト(w保険者番号F) & "_" & w行フィールド_リスト(w被保険者番号F) Then
                        w利用者Old = w行フィールド_リスト(w保険者番号F) & "_" & w行フィールド_リスト(w被保険者番号F)
                        wサービス毎単位数計 = New Integer(100) {}
                    End If
                    Select Case w行フィールド_リスト(w作成区分コードＦ)
                        Case "02"   '   明細行
                            ' Detail units from field 15 accumulate under that row's own service
                            ' kind, so totals for different kinds never mix.
                            wサービス毎単位数計(wサービス種類コード) += ToInt(w行フィールド_リスト(wサービス単位数Ｆ), True)
                        Case "10"   '   合計行
                            ' The total row's units are the larger of fields 10 and 11, plus field
                            ' 12. Example: 500 and 520 with 30 added give 550, which must equal
                            ' the sum of the user's detail rows for the same kind.
                            w利用者単位数 = Math.Max(ToInt(w行フィールド_リスト(w集計単位数F), False), ToInt(w行フィールド_リスト(w集計単位数F + 1), False))
                            w利用者単位数 += ToInt(w行フィールド_リスト(w集計追加単位数F), False)
                            ' When that sum comes to zero, kinds 31 and 34 take their units from
                            ' field 15 instead, and other kinds fall back to field 12 alone.
                            If 0 = w利用者単位数 Then               '   集計行に単位数がない 且つ 31,34サービスなら汎用単位数項目(15)に
                                If 31 = wサービス種類コード OrElse 34 = wサービス種類コード Then
                                    w利用者単位数 = ToInt(w行フィールド_リスト(w汎用単位数F), False)
                                Else
                                    w利用者単位数 = ToInt(w行フィールド_リスト(w集計追加単位数F), False)
                                End If
                            End If

                            ' A mismatch adds one message and sets the result to False, but
                            ' scanning goes on, so every mismatching user and kind is reported in
                            ' a single pass.
                            If wサービス毎単位数計(wサービス種類コード) <> w利用者単位数 Then
                                Dim wメッセージ As String = "【給付費明細書】"
                                Dim w利用者名 As String = "【利用者不明】"
                                ' The display name comes from scanning the cached user list for
                                ' one whose insurer data, as of the month end of the row's 確認年月,
                                ' matches the row. Insurer numbers are compared after ToInt and
                                ' insured numbers as text; if nothing matches, the 【利用者不明】
                                ' placeholder stays.
                                For Each w利用者_less In mCashManager.mRiyosya
                                    If w利用者_less Is Nothing Then Continue For
                                    w保険者情報 = w利用者_less.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月末(ToInt(w行フィールド_リスト(w確認年月F), False)), False, "")
                                    If ToInt(w保険者情報.HokensyaNo, False) = ToInt(w行フィールド_リスト(w保険者番号F), False) _
                                            AndAlso w保険者情報.HihoNo = w行フィールド_リスト(w被保険者番号F) Then
                                        w利用者名 = "【" & w利用者_less.simei & "】さん "
                                        Exit For
                                    End If
                                Next
                                w利用者名 &= " " & w行フィールド_リスト(w保険者番号F) & "-" & w行フィールド_リスト(w被保険者番号F) & " "
                                wメッセージ &= w利用者名
                                ' Format "##,##0" adds thousands separators, so 12345 shows as
                                ' 12,345; vbCr starts new lines in the message box.
                                wメッセージ &= vbCr & "　理由：サ種(" & wサービス種類コード & ") 単位数の不一致。明細計 " & _
                                                Format(wサービス毎単位数計(wサービス種類コード), "##,##0") & _
                                                " ≠ 合計 " & Format(w利用者単位数, "##,##0") & vbCr
                                iエラーメッセージ_リスト.Add(wメッセージ)
                                Check伝送データエラー_給付費明細書の明細行と合計行の単位数 = False
                            End If
                    End Select
                Case "9"
            End Select
        Next
    End Function

    '''=========================================================
    ''' <summary>
    ''' 伝送する明細行と合計行との単位数件の比較
    '''   給付管理票（請求額計算用のレセ情報）と集計情報で行う。
    ''' </summary>
    Public Shared Function Check伝送データエラー_給付管理票の明細行と合計行の単位数(ByVal i伝送データ行List() As String, _
                                                    ByVal iエラーメッセージ_リスト As List(Of String)) As Boolean
        Check伝送データエラー_給付管理票の明細行と合計行の単位数 = True

        Dim w保険者番号_丙 As String = ""
        Dim w保険請求額_丙 As Integer = 0

        Dim w行フィールド_リスト As List(Of String)
        Dim w交換識別番号F As Integer
        Dim w確認年月F As Integer
        Dim w保険者番号F As Integer
        Dim w保険給付額F As Integer
        Dim w被保険者番号F As Integer
        Dim w区分F As Integer
        Dim w保険請求額F As Integer
        Dim w保険請求額合計F As Integer
        Dim w伝送行 As String
        Dim w利用者_less As cCashRiyosya
        Dim w保険者情報 As cCashHokensyo

        For Each w伝送行 In i伝送データ行List
            If "" = w伝送行 Then Continue For
            w行フィールド_リスト = cCsvFile.MakeCsvToDBFieldList(w伝送行, False)

            Select Case w行フィールド_リスト(0)    ' CSV区分( "2"のみ処理 )
                Case "0"
                Case "1"
                Case "2"    '   明細行として処理
                    ' These positions differ from the statement checks because the 給付管理票 row has
                    ' its own layout: field 9 is the section code, field 21 a single row's claim
                    ' amount and field 25 the claimed total.
                    w交換識別番号F = 2
                    w確認年月F = 3
                    w保険者番号F = 4
                    w保険給付額F = 5
                    w被保険者番号F = 10
                    w区分F = 9
                    w保険請求額F = 21
                    w保険請求額合計F = 25
                    Select Case w行フィールド_リスト(w交換識別番号F)  '   給付管理票か
                        Case "8222"
                        Case Else
                            Continue For
                    End Select

                    If "" = w保険者番号_丙 Then w保険者番号_丙 = w行フィールド_リスト(w保険者番号F) & "_" & w行フィールド_リスト(w被保険者番号F)

                    ' Every 8222 row, including the closing "99" row, adds its field 21 amount to
                    ' the running total before the comparison. Example: rows of 1,000 and 2,000,
                    ' then a "99" row with 0 in field 21 and 3,000 in field 25, pass.
                    w保険請求額_丙 += ToInt(w行フィールド_リスト(w保険請求額F), False)

                    '   一人の利用者に複数の始退院(様式第十一)がある場合 → 合計行は開始行に１つだけ、というルール
                    If "99" = w行フィールド_リスト(w区分F) Then
                        If w保険請求額_丙 <> ToInt(w行フィールド_リスト(w保険請求額合計F), False) Then
                            Dim wメッセージ As String = "【給付管理票】"
                            Dim w利用者名 As String = "【利用者不明】"
                            For Each w利用者_less In mCashManager.mRiyosya
                                If w利用者_less Is Nothing Then Continue For
                                w保険者情報 = w利用者_less.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月末(ToInt(w行フィールド_リスト(w確認年月F), False)), False, "")
                                If ToInt(w保険者情報.HokensyaNo, False) = ToInt(w行フィールド_リスト(w保険者番号F), False) _
                                        AndAlso w保険者情報.HihoNo = w行フィールド_リスト(w被保険者番号F) Then
                                    w利用者名 = "【" & w利用者_less.simei & "】さん "
                                    Exit For
                                End If
                            Next
                            w利用者名 &= " " & w行フィールド_リスト(w保険者番号F) & "-" & w行フィールド_リスト(w被保険者番号F) & " "
                            wメッセージ &= w利用者名
                            wメッセージ &= vbCr & "　理由：単位数の不一致。 明細計 " & Format(w保険請求額_丙, "##,##0") & _
                                            " ≠ 合計 " & Format(ToInt(w行フィールド_リスト(w保険請求額合計F), False), "##,##0") & vbCr
                            iエラーメッセージ_リスト.Add(wメッセージ)
                            Check伝送データエラー_給付管理票の明細行と合計行の単位数 = False
                        End If
                        '   処理済
                        w保険者番号_丙 = ""
                        ' Resetting after each "99" row starts the next group at zero, whether or
                        ' not the group just closed matched.
                        w保険請求額_丙 = 0
                    End If
                Case "9"
            End Select
        Next
    End Function
    '''=========================================================
    ''' <summary>
    ''' 作成された伝送データの再読込 → エラーチェック → 警告メッセージの表示
    ''' </summary>
    Public Shared Sub Checkファイルの伝送データ(Optional ByVal iフォルダ_パス As String = "")
        ' When no folder is given, the 請求temp folder beside the running executable is used.
        If "" = iフォルダ_パス Then iフォルダ_パス = fc.aシステム関係.実行時のEXEパス() & "\請求temp"

        Dim iエラー情報 As New List(Of String)      ' エラー情報の1行には複数利用者の状態がカンマ区切りで設定される

        Dim w伝送ファイル_リスト As List(Of String)
        Dim iフォルダ As String
        Dim w伝送ファイル_temp_リスト As List(Of String)
        Dim i伝送ファイル As String
        Dim w伝送データ行_パス As String
        Dim w伝送データ行_リスト() As String
        Try
            w伝送ファイル_temp_リスト = New List(Of String)
            ' Entries from フォルダ名の全取得 are collected first, and files are then listed with ファイル名の全取得
            ' for each of those entries.
            For Each iフォルダ In fc.fファイル関係.フォルダ名の全取得(iフォルダ_パス, "*.*")
                If "" = iフォルダ Then Continue For
                '   フォルダ配下の全てのファイル＝請求伝送データが推定できる
                w伝送ファイル_temp_リスト.Add(iフォルダ)
            Next
            For Each iフォルダ In w伝送ファイル_temp_リスト
                w伝送ファイル_リスト = New List(Of String)

                For Each i伝送ファイル In fc.fファイル関係.ファイル名の全取得(iフォルダ, "*.*")
                    If "" = i伝送ファイル Then Continue For
                    w伝送ファイル_リスト.Add(i伝送ファイル)
                Next

                For Each w伝送データ行_パス In w伝送ファイル_リスト
                    ' The user confirms each file before it is checked; answering No skips only
                    ' that file.
                    If MsgBox("ファイルを解析しますか？ - " & w伝送データ行_パス, MsgBoxStyle.YesNo) = MsgBoxResult.No Then Continue For

                    ' The text is split on CRLF, so a trailing CRLF leaves an empty last element,
                    ' which the checker skips.
                    w伝送データ行_リスト = Split(My.Computer.FileSystem.ReadAllText(w伝送データ行_パス), vbCrLf)

                    ' Errors from every checked file accumulate in the single iエラー情報 list, which
                    ' is shown once at the end.
                    Call Check伝送データエラー(w伝送データ行_リスト, iエラー情報)

                Next
            Next
        Catch ex As Exception
            ' Any exception stops checking the remaining files; if some messages were already
            ' collected, execution leaves the Catch and they are still shown below.
            MsgBox("請求計算エラーで中断 !!!!")
            If 0 = iエラー情報.Count Then Exit Sub
        End Try
        If 0 = iエラー情報.Count Then
            MsgBox("エラーは見つかりませんでした")
        Else
            Dim w警告メッセージ As String = ""

            Dim wカウント As Integer = 0
            Dim w最大表示行数 As Integer = 5
            ' At most five messages are shown. After the loop, wカウント is one past the last shown
            ' index: with 8 messages it is 5 and the suffix reads 他 3 件, while with 3 messages it
            ' is 3 and no suffix is added.
            For wカウント = 0 To Math.Min(w最大表示行数 - 1, iエラー情報.Count - 1)
                w警告メッセージ &= vbCr & "　" & iエラー情報(wカウント)
            Next
            If wカウント < iエラー情報.Count Then
                w警告メッセージ &= vbCr & vbCr & "　　・・・他 " & (iエラー情報.Count - wカウント) & " 件"
            End If
            MsgBox("請求計算で以下の警告またはエラーが見つかりました。" & _
                    vbCr & w警告メッセージ)
            ' When running in debug mode, execution breaks into the debugger after the warning is
            ' closed.
            If fc._IsDebug() Then Stop
        End If
    End Sub
    '''=========================================================
    ''' <summary>
    ''' 作成された伝送データの単位数比較による再チェック
    ''' </summary>
    Public Shared Sub Check伝送データエラー(ByVal i伝送データ行List() As String, _
                                                                    ByVal iエラーメッセージ_リスト As List(Of String))
        ' Per-user flags indexed by service kind code 0 to 100. Record 02 rows set an entry to 1
        ' rather than counting, and the whole array is replaced at each record 01 row.
        Dim check_サービス種類別件数(100) As Integer
        Dim w認定年月 As Date, w規則日数前 As Date
        Dim wサービス提供年月 As Integer = 0
        ' Holds the positions in iエラーメッセージ_リスト of the current user's messages that mention 項番19 or
        ' 項番20, so they can be withdrawn if the record 10 row shows only kinds 31 and 34.
        Dim w現在_明細行サービス単位集計行番号リスト As New List(Of Integer)
        Dim w行フィールド_リスト As List(Of String)
        Dim w伝送行 As String
        Dim w伝送データ行 As c伝送データ_01_基本情報       ' 伝送データ行を読み込んでGetしたもの
        Dim w伝送明細情報 As c伝送データ_02_明細情報
        Dim wエラー情報 As c伝送データ_10_集計情報
        Dim wエラーチェック結果 As Boolean = True
        Dim wカウント As Integer

        For Each w伝送行 In i伝送データ行List
            If "" = w伝送行 Then Continue For
            w行フィールド_リスト = cCsvFile.MakeCsvToDBFieldList(w伝送行, False)

            Select Case w行フィールド_リスト(0)    ' CSV区分( "2"のみ処理 )
                Case "0"
                Case "1"
                Case "2"    '   明細行として処理
                    ' Field 2 is the exchange code and field 3 the record kind; rows with other
                    ' exchange codes, and rows of other CSV classes, produce no messages.
                    Select Case w行フィールド_リスト(2)
                        Case "7131", "7132"     '   様式第二
                            Select Case w行フィールド_リスト(3)
                                Case "01"       '   01_基本
                                    ' A record 01 row starts a new user and drops the flags and
                                    ' remembered positions of the previous one, so each user's 02,
                                    ' 10 and 12 rows must follow that user's 01 row.
                                    check_サービス種類別件数 = New Integer(100) {}
                                    w現在_明細行サービス単位集計行番号リスト.Clear()

                                    w伝送データ行 = New c伝送データ_01_基本情報
                                    ' wサービス提供年月, w認定年月 and w規則日数前 are passed here and passed again
                                    ' to the parsers of the same user's following 02 and 10 rows.
                                    w伝送データ行.Set項目とエラーチェック(w行フィールド_リスト, wサービス提供年月, w認定年月, w規則日数前)
                                    If "" <> w伝送データ行.エラー情報(0) Then
                                        Debug.Print("エラー あり ＜様式第二 基本＞")
                                        ' Each parser's エラー情報 is read in order up to its first
                                        ' empty entry, and 9999 is the loop's upper bound.
                                        For wカウント = 0 To 9999
                                            If "" = w伝送データ行.エラー情報(wカウント) Then Exit For
                                            iエラーメッセージ_リスト.Add(" 事業所番号:" & w伝送データ行.項番04_事業所番号 & " " & w伝送データ行.エラー情報(wカウント))
                                            If 0 < InStr(w伝送データ行.エラー情報(wカウント), "(項番19)") _
                                                    OrElse 0 < InStr(w伝送データ行.エラー情報(wカウント), "(項番20)") Then
                                                ' Count − 1 is the index of the message just added,
                                                ' remembered here so it can be removed later.
                                                w現在_明細行サービス単位集計行番号リスト.Add(iエラーメッセージ_リスト.Count - 1)
                                            End If
                                        Next
                                    End If
                                Case "02"       '   02_明細
                                    w伝送明細情報 = New c伝送データ_02_明細情報
                                    w伝送明細情報.Set項目とエラーチェック(w行フィールド_リスト, wサービス提供年月)
                                    If "" <> w伝送明細情報.エラー情報(0) Then
                                        Debug.Print("エラー あり ＜様式第二 明細＞")
                                        For wカウント = 0 To 9999
                                            If "" = w伝送明細情報.エラー情報(wカウント) Then Exit For
                                            iエラーメッセージ_リスト.Add(" 事業所番号:" & w伝送明細情報.項番04_事業所番号 & " " & w伝送明細情報.エラー情報(wカウント))
                                        Next
                                    End If
                                    ' The service kind code must convert to a value from 0 to 100,
                                    ' or the array index throws.
                                    check_サービス種類別件数(ToInt(w伝送明細情報.項番07_サービス種類コード, False)) = 1
                                Case "10"       '   10_集計
                                    ' Example: a user with only kinds 31 and 43 passes the scan
                                    ' and the remembered messages are removed, while one that also
                                    ' has kind 15 sets wエラーチェック結果 to False and keeps them. Kinds
                                    ' below 11 or above 75 are not scanned.
                                    If 0 < check_サービス種類別件数(31) OrElse 0 < check_サービス種類別件数(34) Then
                                        '   サービス種類31,34が1以上あったらX31とX34のみなのか確認する
                                        '   Trueならば 記録した単位数エラーを取り消す （31と34は集計行での単位数をしないため）
                                        wエラーチェック結果 = True
                                        For wカウント = 11 To 75
                                            If 31 = wカウント OrElse 34 = wカウント Then Continue For
                                            If 43 = wカウント OrElse 46 = wカウント Then Continue For

                                            If 0 < check_サービス種類別件数(wカウント) Then
                                                wエラーチェック結果 = False
                                                Exit For
                                            End If
                                        Next
                                        If wエラーチェック結果 AndAlso 0 < w現在_明細行サービス単位集計行番号リスト.Count Then
                                            '   記録したエラーの行番号を後ろから削除する
                                            For wカウント = w現在_明細行サービス単位集計行番号リスト.Count - 1 To 0 Step -1
                                                If 0 <= w現在_明細行サービス単位集計行番号リスト(wカウント) Then
                                                    If w現在_明細行サービス単位集計行番号リスト(wカウント) < iエラーメッセージ_リスト.Count Then
                                                        iエラーメッセージ_リスト.RemoveAt(w現在_明細行サービス単位集計行番号リスト(wカウント))
                                                    End If
                                                End If
                                            Next
                                            w現在_明細行サービス単位集計行番号リスト.Clear()
                                        End If
                                    End If

                                    wエラー情報 = New c伝送データ_10_集計情報
                                    ' The flags array is handed to the 集計 parser here and to the
                                    ' 社会福祉法人 parser below, so their checks can see which service
                                    ' kinds this user had.
                                    wエラー情報.Set項目とエラーチェック(w行フィールド_リスト, w認定年月, w規則日数前, check_サービス種類別件数)
                                    If "" <> wエラー情報.エラー情報(0) Then
                                        Debug.Print("エラー あり ＜様式第二 集計＞")
                                        For wカウント = 0 To 9999
                                            If "" = wエラー情報.エラー情報(wカウント) Then Exit For
                                            iエラーメッセージ_リスト.Add(" 事業所番号:" & wエラー情報.項番04_事業所番号 & " " & wエラー情報.エラー情報(wカウント))
                                        Next
                                    End If
                                Case "12"
                                    '   12_社会福祉法人
                                    Dim w伝送社福情報 As New c伝送データ_12_社会福祉法人

                                    w伝送社福情報.Set項目とエラーチェック(w行フィールド_リスト, check_サービス種類別件数)
                                    If "" <> w伝送社福情報.エラー情報(0) Then
                                        Debug.Print("エラー あり ＜様式第二 社福＞")
                                        For wカウント = 0 To 9999
                                            If "" = w伝送社福情報.エラー情報(wカウント) Then Exit For
                                            iエラーメッセージ_リスト.Add(" 事業所番号:" & w伝送社福情報.項番04_事業所番号 & " " & w伝送社福情報.エラー情報(wカウント))
                                        Next
                                    End If
                            End Select
                        Case "7111"     '   様式第一
                            Dim w伝送書類情報 As New c伝送データ_様式第一

                            w伝送書類情報.Set項目とエラーチェック(w行フィールド_リスト)
                            If "" <> w伝送書類情報.エラー情報(0) Then
                                Debug.Print("エラー あり ＜様式第一 表紙＞")
                                For wカウント = 0 To 9999
                                    If "" = w伝送書類情報.エラー情報(wカウント) Then Exit For
                                    ' 様式第一 messages are prefixed with 項番03 rather than 項番04, and
                                    ' the 計画費 and 給付管理票 messages below are added with no prefix.
                                    iエラーメッセージ_リスト.Add(" " & w伝送書類情報.項番03_事業所番号 & " " & w伝送書類情報.エラー情報(wカウント))
                                Next
                            End If
                        Case "8124", "8125"     '   計画費データ 様式第七
                            Dim w伝送データ行_計画費 As New c伝送データ_様式第七_サービス計画費

                            w伝送データ行_計画費.Set項目とエラーチェック(w行フィールド_リスト)
                            If "" <> w伝送データ行_計画費.エラー情報(0) Then
                                Debug.Print("エラー あり ＜様式第七 サービス計画費＞")
                                For wカウント = 0 To 9999
                                    If "" = w伝送データ行_計画費.エラー情報(wカウント) Then Exit For
                                    iエラーメッセージ_リスト.Add(w伝送データ行_計画費.エラー情報(wカウント))
                                Next
                            End If
                        Case "8222"     '   給付管理票
                            Dim w伝送データ行_請求明細 As New c伝送データ_様式第十一_給付管理票

                            w伝送データ行_請求明細.Set項目とエラーチェック(w行フィールド_リスト)
                            If "" <> w伝送データ行_請求明細.エラー情報(0) Then
                                Debug.Print("エラー あり ＜様式第十一 給付管理票＞")
                                For wカウント = 0 To 9999
                                    If "" = w伝送データ行_請求明細.エラー情報(wカウント) Then Exit For
                                    iエラーメッセージ_リスト.Add(w伝送データ行_請求明細.エラー情報(wカウント))
                                Next
                            End If
                    End Select
                Case "9"
            End Select
        Next
    End Sub

#Region " データクラス変換 "
    '''=========================================================
    ''' <summary>
    ''' クラス_請求_様式 から
    ''' 様式第二、三、四、七 伝送クラス等に変換する
    ''' </summary>
    Public Sub New(ByVal i伝送様式_タイプ As en.伝送様式_タイプ, _
                                                        Optional ByVal is予防 As Boolean = False, _
                                                        Optional ByVal is様式第六_特定施設 As Boolean = False)

        交換識別番号 = Get交換識別番号(i伝送様式_タイプ, is予防, is様式第六_特定施設)
        伝送様式_タイプ = i伝送様式_タイプ
        ' Me. is needed because Visual Basic names are case-insensitive, so a bare is予防 would
        ' refer to the parameter rather than the field.
        Me.Is予防 = is予防
    End Sub
    ''' <summary>
    ''' The parameterless constructor is Private, so outside code must pass a form type, which
    ''' ensures 交換識別番号 is derived at construction.
    ''' </summary>
    Private Sub New()
    End Sub
#End Region

#Region " 給付管理票(甲)(丙)データの生成 "
    '''=========================================================
    ''' <summary>
    ''' V5データ_請求_給付管理票( 甲(丙) ) から国保連請求作成クラスへの変換
    ''' </summary>
    ''' <param name="oIs給付管理票データ存在">Returnが無い代わり</param>
    Public Shared Function Add利用者_給付管理票(ByRef oIs給付管理票データ存在 As Boolean, _
                                    ByVal is予防 As Boolean, ByVal i請求利用者データ As cV4_請求_利用者情報, _
                                    ByVal i給付管理_区分 As String, ByVal i別表_明細行と合計行 As List(Of cV4_請求_基本), _
                                    ByVal oデータ_請求_国保連_リスト As List(Of cデータ_請求_国保連)) As Boolean

        Return False
    End Function
#End Region

#Region " 計画費請求書データの生成 "
    '''=========================================================
    ''' <summary>
    ''' V5データ_請求_給付管理票(様式7) から国保連請求作成クラスへの変換
    ''' </summary>
    Public Shared Function Add利用者_計画費(ByVal i請求利用者データ As cV4_請求_利用者情報, _
                        ByVal oデータ_請求_国保連_リスト As List(Of cデータ_請求_国保連)) As Boolean

        Return False
    End Function
#End Region

#Region " 利用者の明細行＋利用者合計行データの生成 "
    '''=========================================================
    ''' <summary>
    ''' V4→V5のデータ変換
    '''   V4の伝送データ明細行、合計行、保険請求額等 から国保連請求作成クラスへの変換
    '''   伝送データ明細行、合計行、保険請求額等 を生成し、受け渡す
    ''' </summary>
    Public Shared Function Add利用者(ByVal i伝送様式_タイプ As en.伝送様式_タイプ, _
                                    ByVal i請求利用者データ As cV4_請求_利用者情報, _
                                    ByVal i別表_明細行と合計行 As List(Of cV4_請求_基本), _
                                    ByRef oデータ_請求_国保連_リスト As List(Of cデータ_請求_国保連), _
                                    Optional ByVal is予防 As Boolean = False) As Boolean

        Return False
    End Function
#End Region

End Class
