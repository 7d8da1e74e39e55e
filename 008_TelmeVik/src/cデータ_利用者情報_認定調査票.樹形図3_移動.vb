' Builds one fixed decision tree from this object's survey items and intermediate scores, and
' hands it to sum樹形図結果 to get a Double. Each node is a c樹形図 that names itself with an ad_移動
' member, states the value it tests, and gives two branches. A branch is either another node's
' ad_移動 name or a numeric string such as "11.4" that ends the path. Nodes that test an
' intermediate score pair a single decimal with {0}, while nodes that test a survey item split its
' choice codes into two groups.
Partial Public Class cデータ_利用者情報_認定調査票
    Inherits cデータ_基本

    ''' <summary>
    ''' The tree is rebuilt on every call, so it always reflects the current values of members such
    ''' as 中間評価項目2_生活機能 and K2_2_移動.
    ''' </summary>
    Public Function 樹形図3_移動() As Double
        Dim c() As c樹形図
        ' Indices 0 to 29 hold one node each. Adding a node means raising this bound, and any slot
        ' left unfilled stays Nothing.
        ReDim c(29)
        ' c(0) is the root. Its branch names L2_1_生活機能 and L2_2_生活機能 are the first arguments of
        ' c(1) and c(2), so each branch name must match a node name exactly.
        c(0) = New c樹形図(ad_移動.L1_生活機能.ToString, 中間評価項目2_生活機能, {63.2}, ad_移動.L2_1_生活機能.ToString, {0}, ad_移動.L2_2_生活機能.ToString)
        c(1) = New c樹形図(ad_移動.L2_1_生活機能.ToString, 中間評価項目2_生活機能, {3.4}, ad_移動.L3_1_精神行動障害.ToString, {0}, ad_移動.L3_2_移動.ToString)
        c(2) = New c樹形図(ad_移動.L2_2_生活機能.ToString, 中間評価項目2_生活機能, {79.9}, ad_移動.L3_3_排便.ToString, {0}, ad_移動.L3_4_移動.ToString)
        ' Example path: c(0) leads to c(1), whose L3_1_精神行動障害 branch reaches this node, and this
        ' node's first branch ends at "11.4".
        c(3) = New c樹形図(ad_移動.L3_1_精神行動障害.ToString, 中間評価項目4_精神行動障害, {97.6}, "11.4", {0}, ad_移動.L4_1_聴力.ToString)
        c(4) = New c樹形図(ad_移動.L3_2_移動.ToString, K2_2_移動, {1, 2}, ad_移動.L4_2_生活機能.ToString, {3, 4}, ad_移動.L4_3_社会生活への適応.ToString)
        c(5) = New c樹形図(ad_移動.L3_3_排便.ToString, K2_6_排便, {1, 2}, ad_移動.L4_4_短期記憶.ToString, {3, 4}, ad_移動.L4_5_移乗.ToString)
        c(6) = New c樹形図(ad_移動.L3_4_移動.ToString, K2_2_移動, {1}, ad_移動.L4_6_ズボン等の着脱.ToString, {2, 3, 4}, ad_移動.L4_7_身体機能起居動作.ToString)
        c(7) = New c樹形図(ad_移動.L4_1_聴力.ToString, K1_13_聴力, {1, 2}, "10.4", {3, 4, 5}, ad_移動.L5_1_身体機能起居動作.ToString)
        c(8) = New c樹形図(ad_移動.L4_2_生活機能.ToString, 中間評価項目2_生活機能, {43.7}, "14.6", {0}, ad_移動.L5_2_日常の意思決定.ToString)
        c(9) = New c樹形図(ad_移動.L4_3_社会生活への適応.ToString, 中間評価項目5_社会生活への適応, {3.6}, ad_移動.L5_3_認知機能.ToString, {0}, ad_移動.L5_4_寝返り.ToString)
        c(10) = New c樹形図(ad_移動.L4_4_短期記憶.ToString, K3_4_短期記憶, {1}, "4.7", {2}, "7.8")
        c(11) = New c樹形図(ad_移動.L4_5_移乗.ToString, K2_1_移乗, {1}, "8.2", {2, 3, 4}, ad_移動.L5_5_麻痺の種類.ToString)
        c(12) = New c樹形図(ad_移動.L4_6_ズボン等の着脱.ToString, K2_11_ズボン等の着脱, {1, 2}, ad_移動.L5_6_認知機能.ToString, {3, 4}, "4.6")
        c(13) = New c樹形図(ad_移動.L4_7_身体機能起居動作.ToString, 中間評価項目1_身体起居, {79.4}, "7.6", {0}, "4.1")
        c(14) = New c樹形図(ad_移動.L5_1_身体機能起居動作.ToString, 中間評価項目1_身体起居, {1.6}, "8.8", {0}, "7.3")
        c(15) = New c樹形図(ad_移動.L5_2_日常の意思決定.ToString, K5_3_日常の意思決定, {1, 2}, ad_移動.L6_1_移乗.ToString, {3, 4}, "12.6")
        c(16) = New c樹形図(ad_移動.L5_3_認知機能.ToString, 中間評価項目3_認知機能, {19.7}, "21.4", {0}, "19.2")
        c(17) = New c樹形図(ad_移動.L5_4_寝返り.ToString, K1_3_寝返り, {1, 2}, ad_移動.L6_2_身体機能起居動作.ToString, {3}, ad_移動.L6_3_今の季節を理解.ToString)
        ' Choice 1 forms one group and choices 2 to 5 form the other, and both branches are
        ' leaves.
        c(18) = New c樹形図(ad_移動.L5_5_麻痺の種類.ToString, K1_1麻痺の種類, {1}, "14.2", {2, 3, 4, 5}, "10.2")
        c(19) = New c樹形図(ad_移動.L5_6_認知機能.ToString, 中間評価項目3_認知機能, {61.7}, "3.8", {0}, ad_移動.L6_4_身体機能起居動作.ToString)
        c(20) = New c樹形図(ad_移動.L6_1_移乗.ToString, K2_1_移乗, {1, 2}, "7.6", {3, 4}, "11.1")
        c(21) = New c樹形図(ad_移動.L6_2_身体機能起居動作.ToString, 中間評価項目1_身体起居, {64.3}, ad_移動.L7_1_洗身.ToString, {0}, ad_移動.L7_2_座位保持.ToString)
        c(22) = New c樹形図(ad_移動.L6_3_今の季節を理解.ToString, K3_6_今の季節を理解, {1}, "20.8", {2}, ad_移動.L7_3_身体機能起居動作.ToString)
        c(23) = New c樹形図(ad_移動.L6_4_身体機能起居動作.ToString, 中間評価項目1_身体起居, {87.5}, "2.0", {0}, "0.4")
        c(24) = New c樹形図(ad_移動.L7_1_洗身.ToString, K1_10_洗身, {1, 2}, "15.2", {3, 4}, "17.2")
        c(25) = New c樹形図(ad_移動.L7_2_座位保持.ToString, K1_5_座位保持, {1}, "20.5", {2, 3, 4}, "17.6")
        c(26) = New c樹形図(ad_移動.L7_3_身体機能起居動作.ToString, 中間評価項目1_身体起居, {15.8}, "19.3", {0}, ad_移動.L8_食事摂取.ToString)
        c(27) = New c樹形図(ad_移動.L8_食事摂取.ToString, K2_4_食事摂取, {1, 2}, "19.1", {3, 4}, ad_移動.L9_麻痺の種類.ToString)
        c(28) = New c樹形図(ad_移動.L9_麻痺の種類.ToString, K1_1麻痺の種類, {1}, "19.0", {2, 3, 4, 5}, ad_移動.L10_認知機能.ToString)
        ' Only c(28) links to this last node, and both of its branches are leaves.
        c(29) = New c樹形図(ad_移動.L10_認知機能.ToString, 中間評価項目3_認知機能, {36.2}, "17.8", {0}, "16.3")


        ' sum樹形図結果 receives the whole array rather than a single start node.
        Return sum樹形図結果(c)
    End Function

End Class
