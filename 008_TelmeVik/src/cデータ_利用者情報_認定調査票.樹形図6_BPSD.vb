' Builds a twenty-node decision tree for the behavioural and psychological symptoms score and
' returns the value that sum樹形図結果 derives from it. Each node pairs one input with two lists of
' values. Each list leads either to another node, named by an ad_BPSD member's ToString, or to a
' numeric leaf held as a string. Option Strict Off lets item values such as K1_1麻痺の種類 be passed
' without the explicit CStr used for the interim scores.
Option Strict Off
Option Explicit On
Partial Public Class cデータ_利用者情報_認定調査票
    Inherits cデータ_基本

    Public Function 樹形図6_BPSD() As Double
        ' The bound 19 gives twenty slots, one per node; adding a node means raising this bound.
        Dim res_tree(19) As c樹形図
        Dim res_value As Double

        ' No other node points at L1_精神行動障害, so slot 0 is the root. Links are matched by the enum
        ' names' text, so renaming an ad_BPSD member changes which node a branch reaches.
        res_tree(0) = New c樹形図(CType(ad_BPSD.L1_精神行動障害, ad_BPSD).ToString, CType(中間評価項目4_精神行動障害(), String), New Double() {81}, CType(ad_BPSD.L2_1_麻痺の種類, ad_BPSD).ToString, New Double() {0}, CType(ad_BPSD.L2_2_精神行動障害, ad_BPSD).ToString)
        res_tree(1) = New c樹形図(CType(ad_BPSD.L2_1_麻痺の種類, ad_BPSD).ToString, K1_1麻痺の種類, New Double() {1}, CType(ad_BPSD.L3_1_意思の伝達, ad_BPSD).ToString, New Double() {2, 3, 4, 5}, CType(ad_BPSD.L3_2_外出して戻れない, ad_BPSD).ToString)
        res_tree(2) = New c樹形図(CType(ad_BPSD.L2_2_精神行動障害, ad_BPSD).ToString, CStr(中間評価項目4_精神行動障害()), New Double() {90.8}, CType(ad_BPSD.L3_3_意思の伝達, ad_BPSD).ToString, New Double() {0}, CType(ad_BPSD.L3_4_精神行動障害, ad_BPSD).ToString)
        ' As an example, answer codes 1 or 2 here are paired with the L4_1_歩行 node, while 3 or 4
        ' are paired with the leaf "21.2".
        res_tree(3) = New c樹形図(CType(ad_BPSD.L3_1_意思の伝達, ad_BPSD).ToString, K3_1_意思の伝達, New Double() {1, 2}, CType(ad_BPSD.L4_1_歩行, ad_BPSD).ToString, New Double() {3, 4}, "21.2")
        res_tree(4) = New c樹形図(CType(ad_BPSD.L3_2_外出して戻れない, ad_BPSD).ToString, K3_9_外出して戻れない, New Double() {1}, CType(ad_BPSD.L4_2_身体機能起居動作, ad_BPSD).ToString, New Double() {2, 3}, "10.8")
        res_tree(5) = New c樹形図(CType(ad_BPSD.L3_3_意思の伝達, ad_BPSD).ToString, K3_1_意思の伝達, New Double() {1, 2, 3}, CType(ad_BPSD.L4_3_徘徊, ad_BPSD).ToString, New Double() {4}, "10.1")
        ' Interim-score nodes compare the score, passed with CStr, against one cut value such as
        ' 95.3, with {0} as the second list.
        res_tree(6) = New c樹形図(CType(ad_BPSD.L3_4_精神行動障害, ad_BPSD).ToString, CStr(中間評価項目4_精神行動障害()), New Double() {95.3}, CType(ad_BPSD.L4_4_麻痺の種類, ad_BPSD).ToString, New Double() {0}, CType(ad_BPSD.L4_5_身体機能起居動作, ad_BPSD).ToString)
        res_tree(7) = New c樹形図(CType(ad_BPSD.L4_1_歩行, ad_BPSD).ToString, K1_7_歩行, New Double() {1}, CType(ad_BPSD.L5_1_身体機能起居動作, ad_BPSD).ToString, New Double() {2, 3}, CType(ad_BPSD.L5_2_座位保持, ad_BPSD).ToString)
        res_tree(8) = New c樹形図(CType(ad_BPSD.L4_2_身体機能起居動作, ad_BPSD).ToString, CStr(中間評価項目1_身体起居()), New Double() {48.6}, CType(ad_BPSD.L5_3_日常の意思決定, ad_BPSD).ToString, New Double() {0}, "9.0")
        res_tree(9) = New c樹形図(CType(ad_BPSD.L4_3_徘徊, ad_BPSD).ToString, K3_8_徘徊, New Double() {1}, CType(ad_BPSD.L5_4_身体機能起居動作, ad_BPSD).ToString, New Double() {2, 3}, "8.7")
        res_tree(10) = New c樹形図(CType(ad_BPSD.L4_4_麻痺の種類, ad_BPSD).ToString, K1_1麻痺の種類, New Double() {1}, CType(ad_BPSD.L5_5_認知機能, ad_BPSD).ToString, New Double() {2, 3, 4, 5}, "6.2")
        res_tree(11) = New c樹形図(CType(ad_BPSD.L4_5_身体機能起居動作, ad_BPSD).ToString, CStr(中間評価項目1_身体起居()), New Double() {18.3}, "5.8", New Double() {0}, CType(ad_BPSD.L5_6_口腔清潔, ad_BPSD).ToString)
        ' Both branches of this node are leaves, so it ends a path.
        res_tree(12) = New c樹形図(CType(ad_BPSD.L5_1_身体機能起居動作, ad_BPSD).ToString, CStr(中間評価項目1_身体起居()), New Double() {90.2}, "16.1", New Double() {0}, "10.5")
        res_tree(13) = New c樹形図(CType(ad_BPSD.L5_2_座位保持, ad_BPSD).ToString, K1_5_座位保持, New Double() {1}, "10.6", New Double() {2, 3, 4}, "7.6")
        res_tree(14) = New c樹形図(CType(ad_BPSD.L5_3_日常の意思決定, ad_BPSD).ToString, K5_3_日常の意思決定, New Double() {1, 2, 3}, "6.7", New Double() {4}, "8.1")
        res_tree(15) = New c樹形図(CType(ad_BPSD.L5_4_身体機能起居動作, ad_BPSD).ToString, CStr(中間評価項目1_身体起居()), New Double() {68.1}, "6.3", New Double() {0}, CType(ad_BPSD.L6_1_認知機能, ad_BPSD).ToString)
        res_tree(16) = New c樹形図(CType(ad_BPSD.L5_5_認知機能, ad_BPSD).ToString, CStr(中間評価項目3_認知機能()), New Double() {75.8}, "7.6", New Double() {0}, "6.4")
        res_tree(17) = New c樹形図(CType(ad_BPSD.L5_6_口腔清潔, ad_BPSD).ToString, K2_7_口腔清潔, New Double() {1}, "5.8", New Double() {2, 3}, CType(ad_BPSD.L6_2_歩行, ad_BPSD).ToString)
        res_tree(18) = New c樹形図(CType(ad_BPSD.L6_1_認知機能, ad_BPSD).ToString, CStr(中間評価項目3_認知機能()), New Double() {80.5}, "7.5", New Double() {0}, "6.2")
        res_tree(19) = New c樹形図(CType(ad_BPSD.L6_2_歩行, ad_BPSD).ToString, K1_7_歩行, New Double() {1, 2}, "6.4", New Double() {3}, "6.1")

        ' The whole array, with the root first, is handed over, and the resulting number is
        ' returned unchanged.
        res_value = sum樹形図結果(res_tree)
        Return res_value

    End Function


End Class
