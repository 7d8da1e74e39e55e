' Adds scoring routines to the survey-data class, built on its answer fields and intermediate
' scores. One routine lays out a 27-node decision tree and adds its result to the special-medical
' score. Others map answer codes to display labels. Two weighted formulas combine per-item weight
' tables, a constant and intermediate scores, and the second one uses a comprehension-and-memory
' level derived from three answer fields.
Partial Public Class cデータ_利用者情報_認定調査票
    Inherits cデータ_基本

    Public Function 樹形図8_医療関連行為() As Double
        ' Bound 26 gives 27 slots, all filled. Each node takes its name, the answer or score it
        ' tests, and two value lists, each with a target that is either another node's name or a
        ' numeric string. Each named target is defined once further down, so the nodes form a tree
        ' rooted at slot 0.
        Dim 樹形図(26) As c樹形図
        樹形図(0) = New c樹形図(ad_医療関連行為.L1_えん下.ToString, K2_3_えん下, New Double() {1, 2}, ad_医療関連行為.L2_1_移動.ToString, New Double() {3}, ad_医療関連行為.L2_2_視力.ToString)
        樹形図(1) = New c樹形図(ad_医療関連行為.L2_1_移動.ToString, K2_2_移動, New Double() {1, 2}, ad_医療関連行為.L3_1_移乗.ToString, New Double() {3, 4}, ad_医療関連行為.L3_2_歩行.ToString)
        樹形図(2) = New c樹形図(ad_医療関連行為.L2_2_視力.ToString, K1_12_視力, New Double() {1, 2}, ad_医療関連行為.L3_3_精神行動障害.ToString, New Double() {3, 4, 5}, ad_医療関連行為.L3_4_身体機能起居動作.ToString)
        樹形図(3) = New c樹形図(ad_医療関連行為.L3_1_移乗.ToString, K2_1_移乗, New Double() {1}, ad_医療関連行為.L4_1_立ち上がり.ToString, New Double() {2, 3, 4}, ad_医療関連行為.L4_2_精神行動障害.ToString)
        樹形図(4) = New c樹形図(ad_医療関連行為.L3_2_歩行.ToString, K1_7_歩行, New Double() {1, 2}, ad_医療関連行為.L4_3_認知機能.ToString, New Double() {3}, ad_医療関連行為.L4_4_麻痺の種類.ToString)
        樹形図(5) = New c樹形図(ad_医療関連行為.L3_3_精神行動障害.ToString, 中間評価項目4_精神行動障害, New Double() {95.8}, "28.0", New Double() {0}, "29.0")
        樹形図(6) = New c樹形図(ad_医療関連行為.L3_4_身体機能起居動作.ToString, 中間評価項目1_身体起居, New Double() {10.1}, ad_医療関連行為.L4_5_身体機能起居動作.ToString, New Double() {0}, "37.2")
        樹形図(7) = New c樹形図(ad_医療関連行為.L4_1_立ち上がり.ToString, K1_8_立ち上がり, New Double() {1}, "1.0", New Double() {2, 3}, ad_医療関連行為.L5_1_外出頻度.ToString)
        樹形図(8) = New c樹形図(ad_医療関連行為.L4_2_精神行動障害.ToString, 中間評価項目4_精神行動障害, New Double() {66.8}, "6.0", New Double() {0}, ad_医療関連行為.L5_2_場所の理解.ToString)
        樹形図(9) = New c樹形図(ad_医療関連行為.L4_3_認知機能.ToString, 中間評価項目3_認知機能, New Double() {52.7}, "3.0", New Double() {0}, ad_医療関連行為.L5_3_片足での立位.ToString)
        樹形図(10) = New c樹形図(ad_医療関連行為.L4_4_麻痺の種類.ToString, K1_1麻痺の種類, New Double() {1}, ad_医療関連行為.L5_4_意思の伝達.ToString, New Double() {2, 3, 4, 5}, ad_医療関連行為.L5_5_身体機能起居動作.ToString)
        樹形図(11) = New c樹形図(ad_医療関連行為.L4_5_身体機能起居動作.ToString, 中間評価項目1_身体起居, New Double() {0.5}, "32.0", New Double() {0}, "33.7")

        樹形図(12) = New c樹形図(ad_医療関連行為.L5_1_外出頻度.ToString, K2_12_外出頻度, New Double() {1, 2}, "4.2", New Double() {3}, ad_医療関連行為.L6_1_社会生活への適応.ToString)
        樹形図(13) = New c樹形図(ad_医療関連行為.L5_2_場所の理解.ToString, K3_7_場所の理解, New Double() {1}, ad_医療関連行為.L6_2_身体機能起居動作.ToString, New Double() {2}, "2.6")
        樹形図(14) = New c樹形図(ad_医療関連行為.L5_3_片足での立位.ToString, K1_9_片足での立位, New Double() {1, 2}, "4.4", New Double() {3}, "7.4")
        樹形図(15) = New c樹形図(ad_医療関連行為.L5_4_意思の伝達.ToString, K3_1_意思の伝達, New Double() {1, 2}, ad_医療関連行為.L6_3_生活機能.ToString, New Double() {3, 4}, "7.0")
        樹形図(16) = New c樹形図(ad_医療関連行為.L5_5_身体機能起居動作.ToString, 中間評価項目1_身体起居, New Double() {16.4}, "8.3", New Double() {0}, ad_医療関連行為.L6_4_毎日の日課を理解.ToString)

        樹形図(17) = New c樹形図(ad_医療関連行為.L6_1_社会生活への適応.ToString, 中間評価項目5_社会生活への適応, New Double() {19.5}, "3.3", New Double() {0}, "2.0")
        樹形図(18) = New c樹形図(ad_医療関連行為.L6_2_身体機能起居動作.ToString, 中間評価項目1_身体起居, New Double() {76}, ad_医療関連行為.L7_1_生活機能.ToString, New Double() {0}, "5.9")
        樹形図(19) = New c樹形図(ad_医療関連行為.L6_3_生活機能.ToString, 中間評価項目2_生活機能, New Double() {26}, "14.8", New Double() {0}, "10.1")
        樹形図(20) = New c樹形図(ad_医療関連行為.L6_4_毎日の日課を理解.ToString, K3_2_毎日の日課を理解, New Double() {1}, ad_医療関連行為.L7_2_生活機能.ToString, New Double() {2}, ad_医療関連行為.L7_3_自分の名前をいう.ToString)
        樹形図(21) = New c樹形図(ad_医療関連行為.L7_1_生活機能.ToString, 中間評価項目2_生活機能, New Double() {72.2}, "4.5", New Double() {0}, "3.2")
        樹形図(22) = New c樹形図(ad_医療関連行為.L7_2_生活機能.ToString, 中間評価項目2_生活機能, New Double() {41.5}, "9.2", New Double() {0}, "5.1")
        樹形図(23) = New c樹形図(ad_医療関連行為.L7_3_自分の名前をいう.ToString, K3_5_自分の名前を言う, New Double() {1}, ad_医療関連行為.L8_食事摂取.ToString, New Double() {2}, "6.5")
        樹形図(24) = New c樹形図(ad_医療関連行為.L8_食事摂取.ToString, K2_4_食事摂取, New Double() {1, 2, 3}, ad_医療関連行為.L9_精神行動障害.ToString, New Double() {4}, "6.1")
        樹形図(25) = New c樹形図(ad_医療関連行為.L9_精神行動障害.ToString, 中間評価項目4_精神行動障害, New Double() {97.3}, ad_医療関連行為.L10_精神行動障害.ToString, New Double() {0}, "2.9")
        樹形図(26) = New c樹形図(ad_医療関連行為.L10_精神行動障害.ToString, 中間評価項目4_精神行動障害, New Double() {84.6}, "3.9", New Double() {0}, "5.3")

        ' This method only adds the result of sum樹形図結果 for the tree to 中間評価項目6_特別な医療(); evaluating
        ' the tree is left to that function.
        Return 中間評価項目6_特別な医療() + sum樹形図結果(樹形図)

    End Function

    Public Function 日常生活自立度_障害() As String
        ' Val reads the leading number of the answer, so "3" gives Ｊ２. An empty or non-numeric
        ' answer gives 0 and falls to "--", and so does a fractional value such as "2.5".
        Select Case Val(K7_1_障害高齢者の日常生活自立度)
            Case 1 : Return "自立"
            Case 2 : Return "Ｊ１"
            Case 3 : Return "Ｊ２"
            Case 4 : Return "Ａ１"
            Case 5 : Return "Ａ２"
            Case 6 : Return "Ｂ１"
            Case 7 : Return "Ｂ２"
            Case 8 : Return "Ｃ１"
            Case 9 : Return "Ｃ２"
            Case Else : Return "--"
        End Select
    End Function
    ''' <summary>
    ''' Uses the same scheme for a caller-supplied code. Here 9 has its own label rather than "--".
    ''' </summary>
    Public Function 日常生活自立度_認知症(p1 As String) As String
        Select Case Val(p1)
            Case 1 : Return "自立"
            Case 2 : Return "Ⅰ"
            Case 3 : Return "Ⅱa"
            Case 4 : Return "Ⅱb"
            Case 5 : Return "Ⅲa"
            Case 6 : Return "Ⅲb"
            Case 7 : Return "Ⅳ"
            Case 8 : Return "Ｍ"
            Case 9 : Return "記載なし"
            Case Else : Return "--"
        End Select
    End Function
    Public Function calculate認知症加算ロジック_要介護1以下_スコア表() As Double
        ' Seven entries, each pairing an answer field with a weight list that starts at 0.
        Dim 中間評価(6) As c中間評価
        中間評価(0) = New c中間評価(K1_11_つめ切り, New Double() {0, 0.397, 0.662})
        中間評価(1) = New c中間評価(K1_10_洗身, New Double() {0, 0.696, 0.724, 0.724})
        中間評価(2) = New c中間評価(K2_5_排尿, New Double() {0, 0.386, 0.926, 1.261})
        中間評価(3) = New c中間評価(K2_8_洗顔, New Double() {0, 0.8, 0.8})
        中間評価(4) = New c中間評価(K2_10_上衣の着脱, New Double() {0, 0.796, 1.414, 1.414})
        中間評価(5) = New c中間評価(K5_2_金銭の管理, New Double() {0, 1, 1.411})
        中間評価(6) = New c中間評価(K5_5_買い物, New Double() {0, 0.783, 1.205, 1.205})

        Return sum中間評価項目(中間評価)
    End Function

    Public Function 認知症加算ロジック_要介護1以下() As Double
        ' Worked example: a table sum of 2.0 and scores of 50, 40 and 90 give 6.395 + 2.0 − 2.35 −
        ' 0.6 − 4.86 = 0.585.
        Return 6.395 + Me.calculate認知症加算ロジック_要介護1以下_スコア表() _
         + Me.中間評価項目1_身体起居 * -0.047 _
         + Me.中間評価項目2_生活機能 * -0.015 _
         + Me.中間評価項目4_精神行動障害 * -0.054
    End Function
    Public Function 認知症加算ロジック_要介護2() As Double
        ' The weight lists in slots 0 to 3 repeat the first four of the care-level-1 table, but
        ' slots 2 and 3 test different items.
        Dim 中間評価(4) As cデータ_利用者情報_認定調査票.c中間評価
        中間評価(0) = New c中間評価(K1_11_つめ切り, New Double() {0, 0.397, 0.662})
        中間評価(1) = New c中間評価(K1_10_洗身, New Double() {0, 0.696, 0.724, 0.724})
        中間評価(2) = New c中間評価(K2_1_移乗, New Double() {0, 0.386, 0.926, 1.261})
        中間評価(3) = New c中間評価(K3_9_外出して戻れない, New Double() {0, 0.8, 0.8})
        中間評価(4) = New c中間評価(CStr(理解及び記憶() + 1), New Double() {0, 0.083, 1.01, 1.01, 1.089, 1.089, 1.089})

        ' The level from 理解及び記憶 is shifted up by one before use, so -1 becomes "0" and 6 becomes
        ' "7". This matches the seven weights in the last entry.
        Return 12.785 + sum中間評価項目(中間評価) _
         + Me.中間評価項目2_生活機能 * -0.122 _
         + Me.中間評価項目5_社会生活への適応 * -0.018 _
         + Me.中間評価項目4_精神行動障害 * -0.064

    End Function

#Region "理解及び記憶"

    ''' <summary>
    ''' 要介護度数(理解及び記憶)を取得します
    ''' </summary>
    Public Function 理解及び記憶() As Integer
        ' The result is a level from 0 to 6, or -1 when D2 is not "1" to "4", or when D2 is "4"
        ' and D4 is neither "1" nor "2".
        Select Case D2_日常の意思決定
            ' Zero or one mild finding returns that count. Two or more add 2 to the severe count.
            ' For example, D2 "3", D3 "4" and D1 "2" give three mild and two severe findings, so
            ' the level is 4.
            Case "1", "2", "3"
                Select Case 理解及び記憶_障害度数()
                    Case 0 : Return 0
                    Case 1 : Return 1
                    Case Else
                        ' The severe count can only be 0, 1 or 2, so one of these cases always
                        ' returns.
                        Select Case 理解及び記憶_重障害度数()
                            Case 0 : Return 2
                            Case 1 : Return 3
                            Case 2 : Return 4
                        End Select
                End Select
            ' Decision code 4 skips both counts and grades by the eating answer alone.
            Case "4"
                Select Case D4_食事自己動作
                    Case "1" : Return 5
                    Case "2" : Return 6
                    Case Else : Return -1
                End Select
            Case Else : Return -1
        End Select
    End Function

    ''' <summary>
    ''' 障害度数(理解及び記憶)を取得します
    ''' </summary>
    Public Function 理解及び記憶_障害度数() As Integer
        ' Counts up to three findings, one per field: decision 2 or 3, communication 2 to 4, and
        ' short-term memory 2.
        Dim ret As Integer = 0

        If D2_日常の意思決定 = "2" OrElse D2_日常の意思決定 = "3" Then
            ret += 1
        End If

        Select Case D3_意思伝達能力
            Case "2", "3", "4" : ret += 1
        End Select

        If D1_短期記憶 = "2" Then
            ret += 1
        End If

        Return ret
    End Function

    ''' <summary>
    ''' 重障害度数(理解及び記憶)を取得します
    ''' </summary>
    Public Function 理解及び記憶_重障害度数() As Integer
        ' Each finding counted here is also counted by 理解及び記憶_障害度数, so this value never exceeds
        ' that count.
        Dim ret As Integer = 0

        If D2_日常の意思決定 = "3" Then
            ret += 1
        End If

        If D3_意思伝達能力 = "3" OrElse D3_意思伝達能力 = "4" Then
            ret += 1
        End If

        Return ret
    End Function

    Public Function 認知症加算_2段階適用基準_項目数() As Integer

        'BPSDの症状
        Dim ret As Integer = 0

        ' Each of the five items adds one when answered "2" or "3", giving 0 to 5. Any other
        ' answer, including an empty one, adds nothing.
        If K4_6_大声を出す = "2" Or K4_6_大声を出す = "3" Then
            ret += 1
        End If

        If K4_7_介護に抵抗 = "2" Or K4_7_介護に抵抗 = "3" Then
            ret += 1
        End If

        If K3_8_徘徊 = "2" Or K3_8_徘徊 = "3" Then
            ret += 1
        End If

        If K3_9_外出して戻れない = "2" Or K3_9_外出して戻れない = "3" Then
            ret += 1
        End If

        If K4_9_一人で出たがる = "2" Or K4_9_一人で出たがる = "3" Then
            ret += 1
        End If

        Return ret
    End Function

#End Region


End Class
