' Describes the meal-related branch of the assessment as a 19-entry decision tree and returns the
' Double that sum樹形図結果 produces from it. Each entry names its own node, takes one input value, and
' gives two value lists, each paired with either another node's name or a numeric string. Nodes
' link only by these names, so the tree's shape lives in the strings, not the array order.
Option Strict Off
Option Explicit On


Partial Public Class cデータ_利用者情報_認定調査票
    Inherits cデータ_基本

#Region " プロパティ "
#End Region

#Region " ●樹形図作成"
    ''' <summary> 食事 </summary>
    Public Function 樹形図1_食事() As Double
        ' Entry 0, L1_食事摂取, is the only node that no other entry names, so it is the root. Survey
        ' answers such as K2_3_えん下 are paired with code lists, while intermediate scores are
        ' paired with one number and {0}. For example, L2_2_えん下 sends codes 1 and 2 to L3_3_生活機能
        ' and code 3 to the string "1.1".
        Dim tree() As c樹形図 = New c樹形図(18) {
            New c樹形図(ad_食事.L1_食事摂取.ToString, K2_4_食事摂取, New Double() {1, 2}, ad_食事.L2_1_生活機能.ToString, New Double() {3, 4}, ad_食事.L2_2_えん下.ToString),
            New c樹形図(ad_食事.L2_1_生活機能.ToString, 中間評価項目2_生活機能, New Double() {31.2}, ad_食事.L3_1_認知機能.ToString, New Double() {0}, ad_食事.L3_2_移動.ToString),
            New c樹形図(ad_食事.L2_2_えん下.ToString, K2_3_えん下, New Double() {1, 2}, ad_食事.L3_3_生活機能.ToString, New Double() {3}, "1.1"),
            New c樹形図(ad_食事.L3_1_認知機能.ToString, 中間評価項目3_認知機能, New Double() {40.3}, "18.6", New Double() {0}, ad_食事.L4_1_精神行動障害.ToString),
            New c樹形図(ad_食事.L3_2_移動.ToString, K2_2_移動, New Double() {1, 2}, ad_食事.L4_2_短期記憶.ToString, New Double() {3, 4}, ad_食事.L4_3_短期記憶.ToString),
            New c樹形図(ad_食事.L3_3_生活機能.ToString, 中間評価項目2_生活機能, New Double() {11.5}, ad_食事.L4_4_認知機能.ToString, New Double() {0}, ad_食事.L4_5_口腔清潔.ToString),
            New c樹形図(ad_食事.L4_1_精神行動障害.ToString, 中間評価項目4_精神行動障害, New Double() {88.9}, "13.7", New Double() {0}, "11.2"),
            New c樹形図(ad_食事.L4_2_短期記憶.ToString, K3_4_短期記憶, New Double() {1}, "3.4", New Double() {2}, ad_食事.L5_1_外出頻度.ToString),
            New c樹形図(ad_食事.L4_3_短期記憶.ToString, K3_4_短期記憶, New Double() {1}, "6.8", New Double() {2}, ad_食事.L5_2_身体機能起居動作.ToString),
            New c樹形図(ad_食事.L4_4_認知機能.ToString, 中間評価項目3_認知機能, New Double() {27.7}, ad_食事.L5_3_身体機能起居動作.ToString, New Double() {0}, "45.4"),
            New c樹形図(ad_食事.L4_5_口腔清潔.ToString, K2_7_口腔清潔, New Double() {1, 2}, ad_食事.L5_4_生活機能.ToString, New Double() {3}, ad_食事.L5_5_寝返り.ToString),
            New c樹形図(ad_食事.L5_1_外出頻度.ToString, K2_12_外出頻度, New Double() {1, 2}, "10.1", New Double() {3}, ad_食事.L6_1_生活機能.ToString),
            New c樹形図(ad_食事.L5_2_身体機能起居動作.ToString, 中間評価項目1_身体起居, New Double() {67.1}, "11.1", New Double() {0}, "7.5"),
            New c樹形図(ad_食事.L5_3_身体機能起居動作.ToString, 中間評価項目1_身体起居, New Double() {12.3}, "71.4", New Double() {0}, ad_食事.L6_2_視力.ToString),
            New c樹形図(ad_食事.L5_4_生活機能.ToString, 中間評価項目2_生活機能, New Double() {35.4}, "21.6", New Double() {0}, "15.4"),
            New c樹形図(ad_食事.L5_5_寝返り.ToString, K1_3_寝返り, New Double() {1, 2}, ad_食事.L6_3_麻痺の種類.ToString, New Double() {3}, "34.9"),
            New c樹形図(ad_食事.L6_1_生活機能.ToString, 中間評価項目2_生活機能, New Double() {48.6}, "8.8", New Double() {0}, "5.0"),
            New c樹形図(ad_食事.L6_2_視力.ToString, K1_12_視力, New Double() {1}, "65.9", New Double() {2, 3, 4, 5}, "56.0"),
            New c樹形図(ad_食事.L6_3_麻痺の種類.ToString, K1_1麻痺の種類, New Double() {1}, "34.2", New Double() {2, 3, 4, 5}, "25.3")}
        ' The result comes directly from sum樹形図結果, which is given the whole array.
        Return sum樹形図結果(tree)
    End Function


#End Region


End Class
