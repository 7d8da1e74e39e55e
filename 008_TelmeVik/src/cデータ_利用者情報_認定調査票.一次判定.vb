' Produces the first-stage benefit and care-level judgements for one survey record. 給付区分評価 crosses
' the doctor's dementia level in D5 with the survey's level in K7_2 through a six-row rule table
' and keeps the first row that matches. Two rows fall back on a decision-tree score from
' 給付区分_蓋然性_判定ロジック, which is walked by sum樹形図結果. That score, and two other rows, fall back on a
' logistic stability estimate. Separately, 一次判定_結果 maps a summed time to a level band and
' 一次判定_結果Str labels it.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.FileIO
Partial Public Class cデータ_利用者情報_認定調査票
    Inherits cデータ_基本

    Public D1_短期記憶 As String
    Public D2_日常の意思決定 As String
    Public D5_認知症高齢者の日常生活自立度 As String

    Function 給付区分評価() As String
        ' Every row's result argument is evaluated while the table is built, so the tree and the
        ' logistic formula run on every call, even when an earlier row matches. The row order
        ' decides the outcome. If K7_2 is "9" or out of range, no row can match and the result
        ' stays "--".
        Dim xs(5) As c給付区分評価
        xs(0) = New c給付区分評価(主治医_認知症自立度_自立(), 認定_認知症自立度_自立(), 給付区分_状態安定性_結果())
        xs(1) = New c給付区分評価(主治医_認知症自立度_自立(), 認定_認知症自立度_Ⅱ以上(), 給付区分_蓋然性_結果())
        xs(2) = New c給付区分評価(主治医_認知症自立度_Ⅱ以上(), 認定_認知症自立度_自立(), 給付区分_蓋然性_結果())
        xs(3) = New c給付区分評価(主治医_認知症自立度_Ⅱ以上(), 認定_認知症自立度_Ⅱ以上(), "介護給付")
        xs(4) = New c給付区分評価(主治医_認知症自立度_記載なし(), 認定_認知症自立度_自立(), 給付区分_状態安定性_結果())
        xs(5) = New c給付区分評価(主治医_認知症自立度_記載なし(), 認定_認知症自立度_Ⅱ以上(), "介護給付")

        Dim pResult As String = "--"
        For Each WrX As c給付区分評価 In xs
            If WrX.判定結果 Then
                pResult = WrX.結果
                Exit For
            End If
        Next
        Return pResult
    End Function

    ''' <summary>
    ''' Codes "1" and "2" count as 自立またはⅠ, 3 to 8 count as Ⅱ以上, and "9" counts as 記載なし. The first
    ''' and third checks compare exact strings, but Ⅱ以上 uses Val, so "3a" is accepted there. An
    ''' unknown p1 falls through to the Boolean default of False.
    ''' </summary>
    Function 自立度判定(ByVal d1 As String, ByVal p1 As String) As Boolean
        '判定関数:認知症自立度
        Select Case p1
            Case "自立またはⅠ"
                If d1 = "1" OrElse d1 = "2" Then Return True Else Return False
            Case "Ⅱ以上"
                If Val(d1) >= 3 And Val(d1) <= 8 Then Return True Else Return False
            Case "記載なし"
                If d1 = "9" Then Return True Else Return False
        End Select
    End Function
    '判定項目・要素
    Function 主治医_認知症自立度_自立() As Boolean
        Return 自立度判定(D5_認知症高齢者の日常生活自立度, "自立またはⅠ")
    End Function
    Function 主治医_認知症自立度_Ⅱ以上() As Boolean
        Return 自立度判定(D5_認知症高齢者の日常生活自立度, "Ⅱ以上")
    End Function
    Function 主治医_認知症自立度_記載なし() As Boolean
        Return 自立度判定(D5_認知症高齢者の日常生活自立度, "記載なし")
    End Function

    Function 認定_認知症自立度_自立() As Boolean
        Return 自立度判定(K7_2_認知症高齢者の日常生活自立度, "自立またはⅠ")
    End Function
    Function 認定_認知症自立度_Ⅱ以上() As Boolean
        Return 自立度判定(K7_2_認知症高齢者の日常生活自立度, "Ⅱ以上")
    End Function

    Function 給付区分_蓋然性_結果() As String
        ' The threshold is inclusive. A tree leaf of 49.2 falls back to the stability result,
        ' while 62.9 gives 介護給付.
        If 給付区分_蓋然性_判定ロジック() >= 50 Then Return "介護給付" Else Return 給付区分_状態安定性_結果()
    End Function

    Function 給付区分_蓋然性_判定ロジック() As Double
        '判定ロジックタイプ：多分岐
        '樹形図
        Dim aClass(16) As c樹形図
        ' The root must stay at index 0. Each node whose target names another node must come
        ' before that node in the array, because sum樹形図結果 makes a single forward pass. Targets
        ' that are numeric strings are leaves.
        aClass(0) = New c樹形図(ad_蓋然性.L1_認知機能.ToString, 中間評価項目3_認知機能, New Double() {93.8}, ad_蓋然性.L2_1_医_日常の意思決定.ToString, New Double() {0}, ad_蓋然性.L2_2_医_日常の意思決定.ToString)
        aClass(1) = New c樹形図(ad_蓋然性.L2_1_医_日常の意思決定.ToString, D2_日常の意思決定, New Double() {1}, ad_蓋然性.L3_1_社会生活への適応.ToString, New Double() {2, 3, 4}, ad_蓋然性.L3_2_金銭の管理.ToString)
        aClass(2) = New c樹形図(ad_蓋然性.L2_2_医_日常の意思決定.ToString, D2_日常の意思決定, New Double() {1}, ad_蓋然性.L3_3_精神行動障害.ToString, New Double() {2, 3, 4}, ad_蓋然性.L3_4_日常の意思決定.ToString)
        aClass(3) = New c樹形図(ad_蓋然性.L3_1_社会生活への適応.ToString, 中間評価項目5_社会生活への適応, New Double() {58.4}, "67.6", New Double() {0}, "15.6")
        aClass(4) = New c樹形図(ad_蓋然性.L3_2_金銭の管理.ToString, K5_2_金銭の管理, New Double() {1}, "69.5", New Double() {2, 3}, ad_蓋然性.L4_1_認知機能.ToString)
        aClass(5) = New c樹形図(ad_蓋然性.L3_3_精神行動障害.ToString, 中間評価項目4_精神行動障害, New Double() {82.9}, "20.9", New Double() {0}, ad_蓋然性.L4_2_日常の意思決定.ToString)
        aClass(6) = New c樹形図(ad_蓋然性.L3_4_日常の意思決定.ToString, K5_3_日常の意思決定, New Double() {1}, ad_蓋然性.L4_3_薬の内服.ToString, New Double() {2, 3, 4}, ad_蓋然性.L4_4_薬の内服.ToString)
        aClass(7) = New c樹形図(ad_蓋然性.L4_1_認知機能.ToString, 中間評価項目5_社会生活への適応, New Double() {90.7}, "99.4", New Double() {0}, ad_蓋然性.L5_1_医_日常の意思決定.ToString)
        aClass(8) = New c樹形図(ad_蓋然性.L4_2_日常の意思決定.ToString, K5_3_日常の意思決定, New Double() {1}, "0.3", New Double() {2, 3, 4}, ad_蓋然性.L5_2_医_短期記憶.ToString)
        aClass(9) = New c樹形図(ad_蓋然性.L4_3_薬の内服.ToString, K5_1_薬の内服, New Double() {1}, "3.6", New Double() {2, 3}, ad_蓋然性.L5_3_精神行動障害.ToString)
        aClass(10) = New c樹形図(ad_蓋然性.L4_4_薬の内服.ToString, K5_1_薬の内服, New Double() {1}, "35.6", New Double() {2, 3}, ad_蓋然性.L5_4_医_日常の意思決定.ToString)
        aClass(11) = New c樹形図(ad_蓋然性.L5_1_医_日常の意思決定.ToString, D2_日常の意思決定, New Double() {2}, "87.4", New Double() {3, 4}, "99.0")
        aClass(12) = New c樹形図(ad_蓋然性.L5_2_医_短期記憶.ToString, D1_短期記憶, New Double() {1}, "3.0", New Double() {2}, "17.7")
        aClass(13) = New c樹形図(ad_蓋然性.L5_3_精神行動障害.ToString, 中間評価項目4_精神行動障害, New Double() {97.2}, "49.0", New Double() {0}, "17.5")
        aClass(14) = New c樹形図(ad_蓋然性.L5_4_医_日常の意思決定.ToString, D2_日常の意思決定, New Double() {2}, ad_蓋然性.L6_精神行動障害.ToString, New Double() {3, 4}, "95.7")
        aClass(15) = New c樹形図(ad_蓋然性.L6_精神行動障害.ToString, 中間評価項目4_精神行動障害, New Double() {93.5}, "81.9", New Double() {0}, ad_蓋然性.L7_精神行動障害.ToString)
        aClass(16) = New c樹形図(ad_蓋然性.L7_精神行動障害.ToString, 中間評価項目4_精神行動障害, New Double() {99.5}, "62.9", New Double() {0}, "49.2")
        Return sum樹形図結果(aClass)
    End Function

    Function 給付区分_状態安定性_結果() As String
        ' Only "安定" maps to 予防給付. The stability value is recomputed for the second test.
        If 給付区分_状態安定性() = "安定" Then Return "予防給付" _
        Else If 給付区分_状態安定性() = "不安定" Then Return "介護給付" _
        Else Return ""
    End Function

    Function 給付区分_状態安定性() As String
        ' The comparison is strict, so a probability of exactly 0.5 counts as 安定.
        If 給付区分_状態安定性_判定ロジック() > 0.5 Then Return "不安定" Else Return "安定"
    End Function

    Function 給付区分_状態安定性_判定ロジック() As Double
        '判定ロジックタイプ：ロジスティック回帰式法
        '中間評価項目
        Dim aClass(12) As c中間評価
        aClass(0) = New c中間評価(K1_7_歩行, New Double() {0.0, 0.187, 0.871})
        aClass(1) = New c中間評価(K1_11_つめ切り, New Double() {0.0, 0.117, 0.117})
        aClass(2) = New c中間評価(K1_10_洗身, New Double() {0.0, 0.248, 0.789, 0.789})
        aClass(3) = New c中間評価(K2_1_移乗, New Double() {0.0, 0.332, 0.76, 0.76})
        aClass(4) = New c中間評価(K2_5_排尿, New Double() {0.0, 0.406, 0.839, 0.839})
        aClass(5) = New c中間評価(K2_11_ズボン等の着脱, New Double() {0.0, 0.366, 0.451, 0.775})
        aClass(6) = New c中間評価(K2_7_口腔清潔, New Double() {0.0, 0.521, 0.521})
        aClass(7) = New c中間評価(K3_6_今の季節を理解, New Double() {0.0, 0.525})
        aClass(8) = New c中間評価(K3_2_毎日の日課を理解, New Double() {0.0, 0.438})
        aClass(9) = New c中間評価(K4_7_介護に抵抗, New Double() {0.0, 0.421, 0.496})
        aClass(10) = New c中間評価(K5_3_日常の意思決定, New Double() {0.0, 0.338, 0.618, 1.445})
        aClass(11) = New c中間評価(K5_2_金銭の管理, New Double() {0.0, 0.32, 0.771})
        aClass(12) = New c中間評価(K5_1_薬の内服, New Double() {0.0, 0.482, 1.079})
        ' The probability crosses 0.5 only once the picked weights sum to more than 1.047. With
        ' every weight at 0 the result is 1/(1+e^1.047) ≈ 0.26, which is 安定. With weights of 0.871
        ' and 0.839 (sum 1.71) it is 1/(1+e^-0.663) ≈ 0.66, which is 不安定.
        Return 1 / (1 + Math.Exp(-(-1.047 + sum中間評価項目(aClass))))
    End Function

    Function 基準時間合計() As Double
        ' The sum is of eight tree results, each taken in full with no weighting.
        Return 樹形図1_食事() + 樹形図2_排泄() + 樹形図3_移動() + 樹形図4_清潔保持() + 樹形図5_間接生活介助() + 樹形図6_BPSD() + _
                    樹形図7_機能訓練行為() + 樹形図8_医療関連行為()
    End Function

    Shared Function 一次判定_結果Str(ByVal pEnum As 判定結果) As String
        Select Case pEnum
            Case 判定結果.非該当
                Return "非該当"
            Case 判定結果.要支援１
                Return "要支援１"
            Case 判定結果.要支援２
                ' One enum value covers the 32–50 band, so the label names both possible levels.
                Return "支２/介１"
            Case 判定結果.要介護２
                Return "要介護２"
            Case 判定結果.要介護３
                Return "要介護３"
            Case 判定結果.要介護４
                Return "要介護４"
            Case 判定結果.要介護５
                Return "要介護５"
            ' Unlisted enum values are shown as 非該当.
            Case Else
                Return "非該当"
        End Select
    End Function
    Shared Function 一次判定_結果(ByVal pSum As Double) As 判定結果
        Dim pResult As 判定結果
        ' The bands are half-open, with each lower bound belonging to the higher level. For
        ' example, 25 is 要支援１, 49.9 is 要支援２ and 110 is 要介護５.
        If pSum < 25 Then
            pResult = 判定結果.非該当
        ElseIf pSum >= 25 And pSum < 32 Then
            pResult = 判定結果.要支援１
        ElseIf pSum >= 32 And pSum < 50 Then
            pResult = 判定結果.要支援２
        ElseIf pSum >= 50 And pSum < 70 Then
            pResult = 判定結果.要介護２
        ElseIf pSum >= 70 And pSum < 90 Then
            pResult = 判定結果.要介護３
        ElseIf pSum >= 90 And pSum < 110 Then
            pResult = 判定結果.要介護４
        ElseIf pSum >= 110 Then
            pResult = 判定結果.要介護５
        End If
        Return pResult
    End Function

    Private Function sum樹形図結果(ByVal aClass() As c樹形図) As Double
        Dim pCurrent As String
        ' The walk starts from the root's chosen target. Each later node whose address equals the
        ' current target replaces that target with its own result. A leaf string matches no
        ' address, so it survives to the end. For example, if node 1 picks L3_1 and node 3 then
        ' picks "67.6", the method returns 67.6.
        pCurrent = aClass(0).結果
        For i As Integer = 0 To UBound(aClass)
            If pCurrent = aClass(i).アドレス Then
                pCurrent = aClass(i).結果
            End If
        Next
        ' If the walk stops on a node address instead of a leaf, Val returns 0.
        Return Val(pCurrent)
    End Function

End Class
