' Builds a fixed decision tree for cleanliness care (清潔保持) and returns the Double that sum樹形図結果
' computes from it. The tree mixes two kinds of inputs: the class's individual assessment answers
' (the K members) and its intermediate evaluation scores (中間評価項目1 to 5). The node array is rebuilt
' on every call, so each result reflects the values these members hold at that moment. Nodes are
' linked by name rather than by position in the array. Each path ends in a numeric string.
Option Strict Off
Option Explicit On

Partial Public Class cデータ_利用者情報_認定調査票
    Inherits cデータ_基本
    '安定版 5.0.364
    '5.1より廃止項目

    '更新未実装

    Public Function 樹形図4_清潔保持() As Double
        ' Each c樹形図 takes six arguments in order: its own name, the value it tests, a first array
        ' and the branch written after it, and then a second array and its branch. A branch is
        ' either another ad_清潔保持 name or a numeric string such as "15.1". Intermediate-score nodes
        ' pair one number with {0}, for example 63.5 with {0}. Answer nodes list whole-number
        ' choices, for example K2_5_排尿, which has {1, 2} before "11.6" and {3, 4} before "16.4".
        ' Every branch name has exactly one entry here, and only L1_生活機能 is never used as a
        ' branch. A new branch name therefore needs its own entry.
        Return sum樹形図結果(New c樹形図() {New c樹形図(ad_清潔保持.L1_生活機能.ToString, 中間評価項目2_生活機能, New Double() {63.5}, ad_清潔保持.L2_1_起きあがり.ToString, New Double() {0}, ad_清潔保持.L2_2_上衣の着脱.ToString), _
                                             New c樹形図(ad_清潔保持.L2_1_起きあがり.ToString, K1_4_起きあがり, New Double() {1, 2}, ad_清潔保持.L3_1_精神行動障害.ToString, New Double() {3}, ad_清潔保持.L3_2_意思の伝達.ToString), _
                                             New c樹形図(ad_清潔保持.L2_2_上衣の着脱.ToString, K2_10_上衣の着脱, New Double() {1, 2}, ad_清潔保持.L3_3_生活機能.ToString, New Double() {3, 4}, ad_清潔保持.L3_4_身体機能起居動作.ToString), _
                                             New c樹形図(ad_清潔保持.L3_1_精神行動障害.ToString, 中間評価項目4_精神行動障害, New Double() {68.8}, ad_清潔保持.L4_1_身体機能起居動作.ToString, New Double() {0}, ad_清潔保持.L4_2_外出して戻れない.ToString), _
                                              New c樹形図(ad_清潔保持.L3_2_意思の伝達.ToString, K3_1_意思の伝達, New Double() {1, 2, 3}, ad_清潔保持.L4_3_短期記憶.ToString, New Double() {4}, ad_清潔保持.L4_4_視力.ToString), _
                                              New c樹形図(ad_清潔保持.L3_3_生活機能.ToString, 中間評価項目2_生活機能, New Double() {77.6}, ad_清潔保持.L4_5_認知機能.ToString, New Double() {0}, ad_清潔保持.L4_6_身体機能起居動作.ToString), _
                                            New c樹形図(ad_清潔保持.L3_4_身体機能起居動作.ToString, 中間評価項目1_身体起居, New Double() {75.0}, ad_清潔保持.L4_7_排尿.ToString, New Double() {0}, ad_清潔保持.L4_8_社会生活への適応.ToString), _
                                              New c樹形図(ad_清潔保持.L4_1_身体機能起居動作.ToString, 中間評価項目1_身体起居, New Double() {70.3}, "15.1", New Double() {0}, "10.8"), _
                                            New c樹形図(ad_清潔保持.L4_2_外出して戻れない.ToString, K3_9_外出して戻れない, New Double() {1, 2}, ad_清潔保持.L5_1_生活機能.ToString, New Double() {3}, ad_清潔保持.L5_2_麻痺の種類.ToString), _
                                             New c樹形図(ad_清潔保持.L4_3_短期記憶.ToString, K3_4_短期記憶, New Double() {1}, ad_清潔保持.L5_3_精神行動障害.ToString, New Double() {2}, ad_清潔保持.L5_4_精神行動障害.ToString), _
                                               New c樹形図(ad_清潔保持.L4_4_視力.ToString, K1_12_視力, New Double() {1, 2}, ad_清潔保持.L5_5_生活機能.ToString, New Double() {3, 4, 5}, ad_清潔保持.L5_6_生活機能.ToString), _
                                              New c樹形図(ad_清潔保持.L4_5_認知機能.ToString, 中間評価項目3_認知機能, New Double() {73}, "11.4", New Double() {0}, "8.0"), _
                                              New c樹形図(ad_清潔保持.L4_6_身体機能起居動作.ToString, 中間評価項目1_身体起居, New Double() {85.5}, ad_清潔保持.L5_7_拘縮_膝関節.ToString, New Double() {0}, ad_清潔保持.L5_8_精神行動障害.ToString), _
                                             New c樹形図(ad_清潔保持.L4_7_排尿.ToString, K2_5_排尿, New Double() {1, 2}, "11.6", New Double() {3, 4}, "16.4"), _
                                              New c樹形図(ad_清潔保持.L4_8_社会生活への適応.ToString, 中間評価項目5_社会生活への適応, New Double() {26.3}, "10.5", New Double() {0}, "8.0"), _
                                             New c樹形図(ad_清潔保持.L5_1_生活機能.ToString, 中間評価項目2_生活機能, New Double() {51.2}, ad_清潔保持.L6_1_麻痺の種類.ToString, New Double() {0}, "13.6"), _
                                             New c樹形図(ad_清潔保持.L5_2_麻痺の種類.ToString, K1_1麻痺の種類, New Double() {1, 2}, "15.8", New Double() {3, 4, 5}, "20.4"), _
                                             New c樹形図(ad_清潔保持.L5_3_精神行動障害.ToString, 中間評価項目4_精神行動障害, New Double() {98.4}, "23.1", New Double() {0}, "17.1"), _
                                              New c樹形図(ad_清潔保持.L5_4_精神行動障害.ToString, 中間評価項目4_精神行動障害, New Double() {96.1}, ad_清潔保持.L6_2_自分の名前をいう.ToString, New Double() {0}, ad_清潔保持.L6_3_麻痺の種類.ToString), _
                                             New c樹形図(ad_清潔保持.L5_5_生活機能.ToString, 中間評価項目2_生活機能, New Double() {3.4}, "23.3", New Double() {0}, ad_清潔保持.L6_4_精神行動障害.ToString), _
                                             New c樹形図(ad_清潔保持.L5_6_生活機能.ToString, 中間評価項目2_生活機能, New Double() {5.2}, ad_清潔保持.L6_5_身体機能起居動作.ToString, New Double() {0}, ad_清潔保持.L6_6_聴力.ToString), _
                                             New c樹形図(ad_清潔保持.L5_7_拘縮_膝関節.ToString, K1_2拘縮_膝関節, New Double() {1}, ad_清潔保持.L6_7_身体機能起居動作.ToString, New Double() {2}, ad_清潔保持.L6_8_生活機能.ToString), _
                                             New c樹形図(ad_清潔保持.L5_8_精神行動障害.ToString, 中間評価項目4_精神行動障害, New Double() {87.5}, "6.7", New Double() {0}, ad_清潔保持.L6_9_身体機能起居動作.ToString), _
                                              New c樹形図(ad_清潔保持.L6_1_麻痺の種類.ToString, K1_1麻痺の種類, New Double() {1}, "18.1", New Double() {2, 3, 4, 5}, "14.8"), _
                                             New c樹形図(ad_清潔保持.L6_2_自分の名前をいう.ToString, K3_5_自分の名前を言う, New Double() {1}, ad_清潔保持.L7_1_食事摂取.ToString, New Double() {2}, "15.8"), _
                                             New c樹形図(ad_清潔保持.L6_3_麻痺の種類.ToString, K1_1麻痺の種類, New Double() {1, 2, 3, 4}, "15.6", New Double() {5}, "13.0"), _
                                             New c樹形図(ad_清潔保持.L6_4_精神行動障害.ToString, 中間評価項目4_精神行動障害, New Double() {96}, "20.5", New Double() {0}, "17.6"), _
                                              New c樹形図(ad_清潔保持.L6_5_身体機能起居動作.ToString, 中間評価項目1_身体起居, New Double() {5.2}, "17.7", New Double() {0}, "15.4"), _
                                             New c樹形図(ad_清潔保持.L6_6_聴力.ToString, K1_13_聴力, New Double() {1, 2, 3}, "18.5", New Double() {4, 5}, "24.3"), _
                                             New c樹形図(ad_清潔保持.L6_7_身体機能起居動作.ToString, 中間評価項目1_身体起居, New Double() {75.3}, "9.8", New Double() {0}, ad_清潔保持.L7_2_認知機能.ToString), _
                                              New c樹形図(ad_清潔保持.L6_8_生活機能.ToString, 中間評価項目2_生活機能, New Double() {91.3}, "5.8", New Double() {0}, "3.0"), _
                                              New c樹形図(ad_清潔保持.L6_9_身体機能起居動作.ToString, 中間評価項目1_身体起居, New Double() {89.1}, "3.9", New Double() {0}, "1.2"), _
                                               New c樹形図(ad_清潔保持.L7_1_食事摂取.ToString, K2_4_食事摂取, New Double() {1, 2}, ad_清潔保持.L8_1_精神行動障害.ToString, New Double() {3, 4}, ad_清潔保持.L8_2_精神行動障害.ToString), _
                                             New c樹形図(ad_清潔保持.L7_2_認知機能.ToString, 中間評価項目3_認知機能, New Double() {97.4}, "7.6", New Double() {0}, "6.0"), _
                                             New c樹形図(ad_清潔保持.L8_1_精神行動障害.ToString, 中間評価項目4_精神行動障害, New Double() {84.1}, "17.5", New Double() {0}, "15.5"), _
                                              New c樹形図(ad_清潔保持.L8_2_精神行動障害.ToString, 中間評価項目4_精神行動障害, New Double() {89.0}, "21.0", New Double() {0}, "17.3")})
    End Function

End Class
