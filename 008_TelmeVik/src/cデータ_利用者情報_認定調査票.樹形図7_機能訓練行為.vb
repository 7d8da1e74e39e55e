' Builds a decision table of 37 linked nodes and returns the Double that sum樹形図結果 computes from
' it. Each node has an Ad_機能訓練行為 label and the value it tests: either a survey answer (a K…
' property) or an intermediate score (中間評価項目…) converted with CStr. Each node also has two value
' sets, each paired with a target. A target is either the label of another node in the same table
' or numeric text that ends that branch. The table is rebuilt on each call, so it holds the
' property values current at that moment.
Option Strict Off
Option Explicit On

Partial Public Class cデータ_利用者情報_認定調査票
	Inherits cデータ_基本

#Region " 樹形図による機能訓練行為処理 "

    ''' <summary>
    ''' Takes no parameters; every input comes from the instance's survey properties and
    ''' intermediate scores, read while the table is built.
    ''' </summary>
    Function 樹形図7_機能訓練行為() As Double

        ' Upper bound 36 gives 37 slots, and every slot is filled below. Adding a node means
        ' raising this bound and giving the new node a label that an earlier node names as a
        ' target.
        Dim c樹形図(36) As c樹形図
            ' Root node. Every label used as a target is defined by exactly one element, always at
            ' a higher index than the element that names it.
            c樹形図(0) = New c樹形図(Ad_機能訓練行為.L1_場所の理解.ToString, Me.K3_7_場所の理解, New Double() {1}, Ad_機能訓練行為.L2_1_拘縮_肩関節.ToString, New Double() {2}, Ad_機能訓練行為.L2_2_麻痺の種類.ToString)
            c樹形図(1) = New c樹形図(Ad_機能訓練行為.L2_1_拘縮_肩関節.ToString, Me.K1_2拘縮_肩関節, New Double() {1}, Ad_機能訓練行為.L3_1_身体機能起居動作.ToString, New Double() {2}, Ad_機能訓練行為.L3_2_生活機能.ToString)
            ' Splits 麻痺の種類 into {1,2,3} and {4,5}. Later nodes that test the same item only split
            ' the values that can reach them: index 6, for example, separates 4 from 5.
            c樹形図(2) = New c樹形図(Ad_機能訓練行為.L2_2_麻痺の種類.ToString, Me.K1_1麻痺の種類, New Double() {1, 2, 3}, Ad_機能訓練行為.L3_3_えん下.ToString, New Double() {4, 5}, Ad_機能訓練行為.L3_4_麻痺の種類.ToString)
            ' Nodes built on an intermediate score pass one decimal in the first set and {0} in
            ' the second, unlike survey nodes, which list answer codes. How that pair is compared
            ' is left to sum樹形図結果.
            c樹形図(3) = New c樹形図(Ad_機能訓練行為.L3_1_身体機能起居動作.ToString, CStr(中間評価項目1_身体起居), New Double() {80.4}, Ad_機能訓練行為.L4_1_麻痺の種類.ToString, New Double() {0}, Ad_機能訓練行為.L4_2_精神行動障害.ToString)
            ' A target can be numeric text such as "15.4" instead of a label. That text is not a
            ' node name, so the branch ends there.
            c樹形図(4) = New c樹形図(Ad_機能訓練行為.L3_2_生活機能.ToString, CStr(中間評価項目2_生活機能), New Double() {35.6}, "15.4", New Double() {0}, Ad_機能訓練行為.L4_3_日常の意思決定.ToString)

            c樹形図(5) = New c樹形図(Ad_機能訓練行為.L3_3_えん下.ToString, Me.K2_3_えん下, New Double() {1, 2}, Ad_機能訓練行為.L4_4_えん下.ToString, New Double() {3}, "7.0")
            c樹形図(6) = New c樹形図(Ad_機能訓練行為.L3_4_麻痺の種類.ToString, Me.K1_1麻痺の種類, New Double() {4}, Ad_機能訓練行為.L4_5_日常の意思決定.ToString, New Double() {5}, Ad_機能訓練行為.L4_6_集団への不適応.ToString)
            c樹形図(7) = New c樹形図(Ad_機能訓練行為.L4_1_麻痺の種類.ToString, Me.K1_1麻痺の種類, New Double() {1, 2}, Ad_機能訓練行為.L5_1_精神行動障害.ToString, New Double() {3, 4, 5}, Ad_機能訓練行為.L5_2_社会生活への適応.ToString)
            c樹形図(8) = New c樹形図(Ad_機能訓練行為.L4_2_精神行動障害.ToString, CStr(中間評価項目4_精神行動障害), New Double() {90.8}, "2.2", New Double() {0}, Ad_機能訓練行為.L5_3_つめ切り.ToString)

            c樹形図(9) = New c樹形図(Ad_機能訓練行為.L4_3_日常の意思決定.ToString, Me.K5_3_日常の意思決定, New Double() {1}, Ad_機能訓練行為.L5_4_排尿.ToString, New Double() {2, 3, 4}, "10.4")
            c樹形図(10) = New c樹形図(Ad_機能訓練行為.L4_4_えん下.ToString, Me.K2_3_えん下, New Double() {1}, Ad_機能訓練行為.L5_5_認知機能.ToString, New Double() {2}, Ad_機能訓練行為.L5_6_日常の意思決定.ToString)
            ' Traced by the labels: 場所の理解 = 2 leads to index 2, 麻痺の種類 = 4 leads to index 6 and
            ' then here, and 日常の意思決定 = 4 ends at "11.6".
            c樹形図(11) = New c樹形図(Ad_機能訓練行為.L4_5_日常の意思決定.ToString, Me.K5_3_日常の意思決定, New Double() {1, 2, 3}, "4.6", New Double() {4}, "11.6")
            c樹形図(12) = New c樹形図(Ad_機能訓練行為.L4_6_集団への不適応.ToString, Me.K5_4_集団への不適応, New Double() {1}, Ad_機能訓練行為.L5_7_身体機能起居動作.ToString, New Double() {2, 3}, "7.8")
            c樹形図(13) = New c樹形図(Ad_機能訓練行為.L5_1_精神行動障害.ToString, CStr(中間評価項目4_精神行動障害), New Double() {99.5}, Ad_機能訓練行為.L6_1_生活機能.ToString, New Double() {0}, "10.5")
            c樹形図(14) = New c樹形図(Ad_機能訓練行為.L5_2_社会生活への適応.ToString, CStr(中間評価項目5_社会生活への適応), New Double() {21.3}, "7.7", New Double() {0}, Ad_機能訓練行為.L6_2_生活機能.ToString)
            c樹形図(15) = New c樹形図(Ad_機能訓練行為.L5_3_つめ切り.ToString, Me.K1_11_つめ切り, New Double() {1, 2}, "6.1", New Double() {3}, "4.5")
            c樹形図(16) = New c樹形図(Ad_機能訓練行為.L5_4_排尿.ToString, Me.K2_5_排尿, New Double() {1, 2}, "7.6", New Double() {3, 4}, "6.0")
            c樹形図(17) = New c樹形図(Ad_機能訓練行為.L5_5_認知機能.ToString, CStr(中間評価項目3_認知機能), New Double() {37.6}, Ad_機能訓練行為.L6_3_精神行動障害.ToString, New Double() {0}, Ad_機能訓練行為.L6_4_薬の内服.ToString)
            c樹形図(18) = New c樹形図(Ad_機能訓練行為.L5_6_日常の意思決定.ToString, Me.K5_3_日常の意思決定, New Double() {1, 2, 3}, Ad_機能訓練行為.L6_5_意思の伝達.ToString, New Double() {4}, Ad_機能訓練行為.L6_6_麻痺の種類.ToString)
            c樹形図(19) = New c樹形図(Ad_機能訓練行為.L5_7_身体機能起居動作.ToString, CStr(中間評価項目1_身体起居), New Double() {28.5}, Ad_機能訓練行為.L6_7_視力.ToString, New Double() {0}, "7.8")
            c樹形図(20) = New c樹形図(Ad_機能訓練行為.L6_1_生活機能.ToString, CStr(中間評価項目2_生活機能), New Double() {64.2}, "8.9", New Double() {0}, "6.1")
            c樹形図(21) = New c樹形図(Ad_機能訓練行為.L6_2_生活機能.ToString, CStr(中間評価項目2_生活機能), New Double() {72.9}, Ad_機能訓練行為.L7_1_精神行動障害.ToString, New Double() {0}, "7.1")
            c樹形図(22) = New c樹形図(Ad_機能訓練行為.L6_3_精神行動障害.ToString, CStr(中間評価項目4_精神行動障害), New Double() {88.4}, "2.0", New Double() {0}, "4.6")
            c樹形図(23) = New c樹形図(Ad_機能訓練行為.L6_4_薬の内服.ToString, Me.K5_1_薬の内服, New Double() {1, 2}, Ad_機能訓練行為.L7_2_認知機能.ToString, New Double() {3}, Ad_機能訓練行為.L7_3_集団への不適応.ToString)
            c樹形図(24) = New c樹形図(Ad_機能訓練行為.L6_5_意思の伝達.ToString, Me.K3_1_意思の伝達, New Double() {1, 2}, Ad_機能訓練行為.L7_4_日常の意思決定.ToString, New Double() {3, 4}, "0.5")
            c樹形図(25) = New c樹形図(Ad_機能訓練行為.L6_6_麻痺の種類.ToString, Me.K1_1麻痺の種類, New Double() {1}, "5.7", New Double() {2, 3}, Ad_機能訓練行為.L7_5_精神行動障害.ToString)
            c樹形図(26) = New c樹形図(Ad_機能訓練行為.L6_7_視力.ToString, Me.K1_12_視力, New Double() {1}, Ad_機能訓練行為.L7_6_精神行動障害.ToString, New Double() {2, 3, 4, 5}, Ad_機能訓練行為.L7_7_生活機能.ToString)
            c樹形図(27) = New c樹形図(Ad_機能訓練行為.L7_1_精神行動障害.ToString, CStr(中間評価項目4_精神行動障害), New Double() {97.3}, "2.0", New Double() {0}, "4.0")
            c樹形図(28) = New c樹形図(Ad_機能訓練行為.L7_2_認知機能.ToString, CStr(中間評価項目3_認知機能), New Double() {54.1}, "1.1", New Double() {0}, "4.1")
            c樹形図(29) = New c樹形図(Ad_機能訓練行為.L7_3_集団への不適応.ToString, Me.K5_4_集団への不適応, New Double() {1}, Ad_機能訓練行為.L8_1_麻痺の種類.ToString, New Double() {2, 3}, "3.9")
            c樹形図(30) = New c樹形図(Ad_機能訓練行為.L7_4_日常の意思決定.ToString, Me.K5_3_日常の意思決定, New Double() {1, 2}, "1.6", New Double() {3}, "3.9")
            c樹形図(31) = New c樹形図(Ad_機能訓練行為.L7_5_精神行動障害.ToString, CStr(中間評価項目4_精神行動障害), New Double() {91.2}, "2.5", New Double() {0}, "4.6")
            c樹形図(32) = New c樹形図(Ad_機能訓練行為.L7_6_精神行動障害.ToString, CStr(中間評価項目4_精神行動障害), New Double() {96.7}, "1.9", New Double() {0}, "3.3")
            c樹形図(33) = New c樹形図(Ad_機能訓練行為.L7_7_生活機能.ToString, CStr(中間評価項目2_生活機能), New Double() {5.2}, Ad_機能訓練行為.L8_2_身体機能起居動作.ToString, New Double() {0}, "6.5")
            ' Only reachable through indexes 29, 23, 17, 10, 5 and 2. The split at index 2 lets
            ' only 麻痺の種類 1 to 3 down this path, so {1,2} and {3} cover every value that can
            ' arrive.
            c樹形図(34) = New c樹形図(Ad_機能訓練行為.L8_1_麻痺の種類.ToString, Me.K1_1麻痺の種類, New Double() {1, 2}, Ad_機能訓練行為.L9_1_移乗.ToString, New Double() {3}, "4.6")
            c樹形図(35) = New c樹形図(Ad_機能訓練行為.L8_2_身体機能起居動作.ToString, CStr(中間評価項目1_身体起居), New Double() {1.6}, "2.5", New Double() {0}, "3.2")
            ' Last node. Both of its targets are numeric text, so no path continues past index 36.
            c樹形図(36) = New c樹形図(Ad_機能訓練行為.L9_1_移乗.ToString, Me.K2_1_移乗, New Double() {1, 2}, "5.5", New Double() {3, 4}, "10.5")
        ' The finished table is passed whole, and the result returned is whatever sum樹形図結果
        ' computes from it.
        Return sum樹形図結果(c樹形図)
    End Function


#End Region
End Class
