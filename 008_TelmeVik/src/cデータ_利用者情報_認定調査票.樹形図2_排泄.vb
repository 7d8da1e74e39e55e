' Computes the excretion result of the basic survey by describing a decision tree as a flat array
' of c樹形図 rows and passing that array to sum樹形図結果, whose Double is returned unchanged. Each row
' names its node with an ad_排泄 member and takes as input either a raw survey answer (a K…
' property) or an intermediate evaluation score turned into text with CStr. Each row also lists
' two value sets, each with its own target. A target is either another row's node name or a
' numeric string that ends the walk. The first row, L1_生活機能, is the root, and every node name used
' as a target has its own row.
Partial Public Class cデータ_利用者情報_認定調査票
    Inherits cデータ_基本
    '基本調査

    Public Function 樹形図2_排泄() As Double

        ' Rows on intermediate scores hold one cut-off in the first set and {0} in the second.
        ' Rows on survey answers divide answer codes between the two sets. For example, L2_1_移乗
        ' sends K2_1_移乗 answers 1 or 2 to L3_1_排便 and answers 3 or 4 to L3_2_精神行動障害. From L3_1_排便,
        ' K2_6_排便 answers 1 to 3 lead to L4_1_認知機能, and answer 4 leads to L4_2_口腔清潔. There,
        ' K2_7_口腔清潔 answer 1 or 2 ends at 19.1, and answer 3 ends at 22.6.
        Return sum樹形図結果(New c樹形図() { _
            New c樹形図(ad_排泄.L1_生活機能.ToString(), CStr(中間評価項目2_生活機能()), New Double() {65.8}, ad_排泄.L2_1_移乗.ToString(), New Double() {0}, ad_排泄.L2_2_排便.ToString()), _
            New c樹形図(ad_排泄.L2_1_移乗.ToString(), K2_1_移乗, New Double() {1, 2}, ad_排泄.L3_1_排便.ToString(), New Double() {3, 4}, ad_排泄.L3_2_精神行動障害.ToString()), _
            New c樹形図(ad_排泄.L2_2_排便.ToString(), K2_6_排便, New Double() {1, 2}, ad_排泄.L3_3_生活機能.ToString(), New Double() {3, 4}, ad_排泄.L3_4_ズボン等の着脱.ToString()), _
            New c樹形図(ad_排泄.L3_1_排便.ToString(), K2_6_排便, New Double() {1, 2, 3}, ad_排泄.L4_1_認知機能.ToString(), New Double() {4}, ad_排泄.L4_2_口腔清潔.ToString()), _
            New c樹形図(ad_排泄.L3_2_精神行動障害.ToString(), CStr(中間評価項目4_精神行動障害()), New Double() {96.4}, ad_排泄.L4_3_日常の意思決定.ToString(), New Double() {0}, ad_排泄.L4_4_身体機能起居動作.ToString()), _
            New c樹形図(ad_排泄.L3_3_生活機能.ToString(), CStr(中間評価項目2_生活機能()), New Double() {87.7}, ad_排泄.L4_5_両足での立位.ToString(), New Double() {0}, ad_排泄.L4_6_身体機能起居動作.ToString()), _
            New c樹形図(ad_排泄.L3_4_ズボン等の着脱.ToString(), K2_11_ズボン等の着脱, New Double() {1, 2}, "8.3", New Double() {3, 4}, ad_排泄.L4_7_生活機能.ToString()), _
            New c樹形図(ad_排泄.L4_1_認知機能.ToString(), CStr(中間評価項目3_認知機能()), New Double() {58.2}, "15.1", New Double() {0}, "11.6"), _
            New c樹形図(ad_排泄.L4_2_口腔清潔.ToString(), K2_7_口腔清潔, New Double() {1, 2}, "19.1", New Double() {3}, "22.6"), _
            New c樹形図(ad_排泄.L4_3_日常の意思決定.ToString(), K5_3_日常の意思決定, New Double() {1}, "25.9", New Double() {2, 3, 4}, ad_排泄.L5_1_生活機能.ToString()), _
            New c樹形図(ad_排泄.L4_4_身体機能起居動作.ToString(), CStr(中間評価項目1_身体起居()), New Double() {11.9}, "22.1", New Double() {0}, ad_排泄.L5_2_両足での立位.ToString()), _
            New c樹形図(ad_排泄.L4_5_両足での立位.ToString(), K1_6_両足での立位, New Double() {1}, "2.9", New Double() {2, 3}, ad_排泄.L5_3_麻痺の種類.ToString()), _
            New c樹形図(ad_排泄.L4_6_身体機能起居動作.ToString(), CStr(中間評価項目1_身体起居()), New Double() {85.1}, "2.0", New Double() {0}, "0.2"), _
            New c樹形図(ad_排泄.L4_7_生活機能.ToString(), CStr(中間評価項目2_生活機能()), New Double() {77.3}, "16.1", New Double() {0}, "11.1"), _
            New c樹形図(ad_排泄.L5_1_生活機能.ToString(), CStr(中間評価項目2_生活機能()), New Double() {45.5}, ad_排泄.L6_1_身体機能起居動作.ToString(), New Double() {0}, "20.5"), _
            New c樹形図(ad_排泄.L5_2_両足での立位.ToString(), K1_6_両足での立位, New Double() {1, 2}, ad_排泄.L6_2_身体機能起居動作.ToString(), New Double() {3}, ad_排泄.L6_3_社会生活への適応.ToString()), _
            New c樹形図(ad_排泄.L5_3_麻痺の種類.ToString(), K1_1麻痺の種類, New Double() {1}, "8.2", New Double() {2, 3, 4, 5}, "4.7"), _
            New c樹形図(ad_排泄.L6_1_身体機能起居動作.ToString(), CStr(中間評価項目1_身体起居()), New Double() {41.3}, ad_排泄.L7_1_身体機能起居動作.ToString(), New Double() {0}, ad_排泄.L7_2_精神行動障害.ToString()), _
            New c樹形図(ad_排泄.L6_2_身体機能起居動作.ToString(), CStr(中間評価項目1_身体起居()), New Double() {55}, "24.5", New Double() {0}, "20.1"), _
            New c樹形図(ad_排泄.L6_3_社会生活への適応.ToString(), CStr(中間評価項目5_社会生活への適応()), New Double() {27}, ad_排泄.L7_3_生活機能.ToString(), New Double() {0}, "21.7"), _
            New c樹形図(ad_排泄.L7_1_身体機能起居動作.ToString(), CStr(中間評価項目1_身体起居()), New Double() {35.3}, ad_排泄.L8_1_生活機能.ToString(), New Double() {0}, "20.8"), _
            New c樹形図(ad_排泄.L7_2_精神行動障害.ToString(), CStr(中間評価項目4_精神行動障害()), New Double() {84.9}, ad_排泄.L8_2_日常の意思決定.ToString(), New Double() {0}, "22.9"), _
            New c樹形図(ad_排泄.L7_3_生活機能.ToString(), CStr(中間評価項目2_生活機能()), New Double() {17.5}, ad_排泄.L8_3_拘縮_股関節.ToString(), New Double() {0}, "17.4"), _
            New c樹形図(ad_排泄.L8_1_生活機能.ToString(), CStr(中間評価項目2_生活機能()), New Double() {20.6}, ad_排泄.L9_1_精神行動障害.ToString(), New Double() {0}, "25.9"), _
            New c樹形図(ad_排泄.L8_2_日常の意思決定.ToString(), K5_3_日常の意思決定, New Double() {2, 3}, "24.1", New Double() {4}, "28.0"), _
            New c樹形図(ad_排泄.L8_3_拘縮_股関節.ToString(), K1_2拘縮_股関節, New Double() {1}, "21.5", New Double() {2}, ad_排泄.L9_2_視力.ToString()), _
            New c樹形図(ad_排泄.L9_1_精神行動障害.ToString(), CStr(中間評価項目4_精神行動障害()), New Double() {77.9}, "24.5", New Double() {0}, ad_排泄.L10_精神行動障害.ToString()), _
            New c樹形図(ad_排泄.L9_2_視力.ToString(), K1_12_視力, New Double() {1}, "19.7", New Double() {2, 3, 4, 5}, "18.4"), _
            New c樹形図(ad_排泄.L10_精神行動障害.ToString(), CStr(中間評価項目4_精神行動障害()), New Double() {82.9}, "19.8", New Double() {0}, ad_排泄.L11_生活機能.ToString()), _
            New c樹形図(ad_排泄.L11_生活機能.ToString(), CStr(中間評価項目2_生活機能()), New Double() {3.5}, "24.0", New Double() {0}, ad_排泄.L12_拘縮_肩関節.ToString()), _
            New c樹形図(ad_排泄.L12_拘縮_肩関節.ToString(), K1_2拘縮_肩関節, New Double() {1}, "21.0", New Double() {2}, ad_排泄.L13_精神行動障害.ToString()), _
            New c樹形図(ad_排泄.L13_精神行動障害.ToString(), CStr(中間評価項目4_精神行動障害()), New Double() {91.4}, "23.9", New Double() {0}, "22.1") _
            })

    End Function

End Class
