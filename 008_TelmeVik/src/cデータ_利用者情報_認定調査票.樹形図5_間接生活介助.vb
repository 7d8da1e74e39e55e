' Holds the survey answer codes that the indirect daily-living support tree reads. 樹形図5_間接生活介助
' builds that tree as a fixed table of c樹形図 nodes and hands it to sum樹形図結果, which returns the
' time. Each answer is a String code checked against a node's code lists. The 中間評価項目 scores of the
' same class are checked against numeric lists. The fields are read when the table is built, so
' they should be set before the function is called.
Partial Public Class cデータ_利用者情報_認定調査票
    Inherits cデータ_基本

    ''' <summary>
    ''' Read by node L4_4 only: code 1 leads to L5_2, and codes 2 or 3 lead to L5_3.
    ''' </summary>
    Public K1_3_寝返り As String
    ''' <summary>
    ''' Read by node L7_3: codes 1 or 2 end at 7.7, and code 3 ends at 5.8.
    ''' </summary>
    Public K1_9_片足での立位 As String
    ''' <summary>
    ''' Read twice. At L5_1, codes 1 or 2 go to L6_1 and codes 3 to 5 end at 1.3. At L9_1, code 1
    ''' goes to L10 and codes 2 to 5 end at 5.7.
    ''' </summary>
    Public K1_12_視力 As String

    ''' <summary>
    ''' Read by three nodes. At L3_4, code 1 goes to L4_5 and codes 2 to 4 go to L4_6. At L6_2, code
    ''' 1 goes to L7_1 and codes 2 to 4 end at 6.3. At L8_2, code 2 ends at 4.5 and codes 3 or 4 go
    ''' to L9_2.
    ''' </summary>
    Public K2_1_移乗 As String
    ''' <summary>
    ''' Read at L9_2: codes 1 or 2 end at 5.8, and codes 3 or 4 end at 7.2.
    ''' </summary>
    Public K2_2_移動 As String
    ''' <summary>
    ''' Read at L7_5: code 1 goes on to L8_2, and codes 2 or 3 end at 7.8.
    ''' </summary>
    Public K2_3_えん下 As String
    ''' <summary>
    ''' Read at L7_4: code 1 ends at 6.7, and codes 2 to 4 go on to L8_1.
    ''' </summary>
    Public K2_4_食事摂取 As String
    ''' <summary>
    ''' Read at L5_5: codes 1 or 2 go on to L6_6, and code 3 ends at 4.6.
    ''' </summary>
    Public K2_7_口腔清潔 As String
    ''' <summary>
    ''' Read at L5_4: code 1 goes on to L6_5, and codes 2 to 4 end at 5.1.
    ''' </summary>
    Public K2_11_ズボン等の着脱 As String
    ''' <summary>
    ''' Read at L3_3: codes 1 or 2 go to L4_3 and code 3 to L4_4. For example, code 3 and then 寝返り
    ''' code 1 reaches L5_2.
    ''' </summary>
    Public K2_12_外出頻度 As String

    ''' <summary>
    ''' Read by three nodes: at L4_3 (1 gives 10.9, else 8.0), at L5_3 (1 goes to L6_3, else L6_4)
    ''' and at L7_1 (1 gives 4.7, else 3.0).
    ''' </summary>
    Public K3_1_意思の伝達 As String
    ''' <summary>
    ''' Read at L2_1, the first answer-based split after the root: code 1 leads to L3_1 and code 2
    ''' to L3_2.
    ''' </summary>
    Public K3_5_自分の名前を言う As String

    ''' <summary>
    ''' Read at L4_5: codes 1 or 2 lead on to L5_4, and code 3 ends at 2.7.
    ''' </summary>
    Public K5_2_金銭の管理 As String

#Region "統計保存用 507項目(2016.10)"
    ''' <summary>
    ''' Estimates the time for indirect daily-living support by walking the fixed tree below. The
    ''' tree reads the survey answer fields and the 中間評価項目 scores, and the result comes from
    ''' sum樹形図結果.
    ''' </summary>
    Public Function 樹形図5_間接生活介助() As Double

        ' Each entry is one node, given as its name, the value it tests, and then two condition
        ' lists, each followed by its branch target. A target is either another node's name or a
        ' numeric string holding a time.
        Dim ret As c樹形図() = {New c樹形図(ad_間接生活.L1_生活機能.ToString, Me.中間評価項目2_生活機能, {14.4}, ad_間接生活.L2_1_自分の名前をいう.ToString, {0}, ad_間接生活.L2_2_精神行動障害.ToString) _
                                , New c樹形図(ad_間接生活.L2_1_自分の名前をいう.ToString, Me.K3_5_自分の名前を言う, {1}, ad_間接生活.L3_1_認知機能.ToString, {2}, ad_間接生活.L3_2_身体機能起居動作.ToString) _
                                , New c樹形図(ad_間接生活.L2_2_精神行動障害.ToString, Me.中間評価項目4_精神行動障害, {95.8}, ad_間接生活.L3_3_外出頻度.ToString, {0}, ad_間接生活.L3_4_移乗.ToString) _
                                , New c樹形図(ad_間接生活.L3_1_認知機能.ToString, Me.中間評価項目3_認知機能, {58.1}, ad_間接生活.L4_1_生活機能.ToString, {0}, "5.4") _
                                , New c樹形図(ad_間接生活.L3_2_身体機能起居動作.ToString, Me.中間評価項目1_身体起居, {10.1}, "0.4", {0}, ad_間接生活.L4_2_精神行動障害.ToString) _
                                , New c樹形図(ad_間接生活.L3_3_外出頻度.ToString, Me.K2_12_外出頻度, {1, 2}, ad_間接生活.L4_3_意思の伝達.ToString, {3}, ad_間接生活.L4_4_寝返り.ToString) _
                                , New c樹形図(ad_間接生活.L3_4_移乗.ToString, Me.K2_1_移乗, {1}, ad_間接生活.L4_5_金銭の管理.ToString, {2, 3, 4}, ad_間接生活.L4_6_認知機能.ToString) _
                                , New c樹形図(ad_間接生活.L4_1_生活機能.ToString, Me.中間評価項目2_生活機能, {9.4}, "2.2", {0}, "4.2") _
                                , New c樹形図(ad_間接生活.L4_2_精神行動障害.ToString, Me.中間評価項目4_精神行動障害, {80.8}, "3.6", {0}, ad_間接生活.L5_1_視力.ToString) _
                                , New c樹形図(ad_間接生活.L4_3_意思の伝達.ToString, Me.K3_1_意思の伝達, {1}, "10.9", {2, 3, 4}, "8.0") _
                                , New c樹形図(ad_間接生活.L4_4_寝返り.ToString, Me.K1_3_寝返り, {1}, ad_間接生活.L5_2_精神行動障害.ToString, {2, 3}, ad_間接生活.L5_3_意思の伝達.ToString) _
                                , New c樹形図(ad_間接生活.L4_5_金銭の管理.ToString, Me.K5_2_金銭の管理, {1, 2}, ad_間接生活.L5_4_ズボン等の着脱.ToString, {3}, "2.7") _
                                , New c樹形図(ad_間接生活.L4_6_認知機能.ToString, Me.中間評価項目3_認知機能, {51}, "3.6", {0}, ad_間接生活.L5_5_口腔清潔.ToString) _
                                , New c樹形図(ad_間接生活.L5_1_視力.ToString, Me.K1_12_視力, {1, 2}, ad_間接生活.L6_1_精神行動障害.ToString, {3, 4, 5}, "1.3") _
                                , New c樹形図(ad_間接生活.L5_2_精神行動障害.ToString, Me.中間評価項目4_精神行動障害, {69}, "6.5", {0}, ad_間接生活.L6_2_移乗.ToString) _
                                , New c樹形図(ad_間接生活.L5_3_意思の伝達.ToString, Me.K3_1_意思の伝達, {1}, ad_間接生活.L6_3_生活機能.ToString, {2, 3, 4}, ad_間接生活.L6_4_生活機能.ToString) _
                                , New c樹形図(ad_間接生活.L5_4_ズボン等の着脱.ToString, Me.K2_11_ズボン等の着脱, {1}, ad_間接生活.L6_5_社会生活への適応.ToString, {2, 3, 4}, "5.1") _
                                , New c樹形図(ad_間接生活.L5_5_口腔清潔.ToString, Me.K2_7_口腔清潔, {1, 2}, ad_間接生活.L6_6_身体機能起居動作.ToString, {3}, "4.6") _
                                , New c樹形図(ad_間接生活.L6_1_精神行動障害.ToString, Me.中間評価項目4_精神行動障害, {98.8}, "1.7", {0}, "2.8") _
                                , New c樹形図(ad_間接生活.L6_2_移乗.ToString, Me.K2_1_移乗, {1}, ad_間接生活.L7_1_意思の伝達.ToString, {2, 3, 4}, "6.3") _
                                , New c樹形図(ad_間接生活.L6_3_生活機能.ToString, Me.中間評価項目2_生活機能, {58.9}, ad_間接生活.L7_2_生活機能.ToString, {0}, ad_間接生活.L7_3_片足での立位.ToString) _
                                , New c樹形図(ad_間接生活.L6_4_生活機能.ToString, Me.中間評価項目2_生活機能, {69.7}, ad_間接生活.L7_4_食事摂取.ToString, {0}, "8.2") _
                                , New c樹形図(ad_間接生活.L6_5_社会生活への適応.ToString, Me.中間評価項目5_社会生活への適応, {65.5}, "3.2", {0}, "4.7") _
                                , New c樹形図(ad_間接生活.L6_6_身体機能起居動作.ToString, Me.中間評価項目1_身体起居, {40.1}, "9.4", {0}, ad_間接生活.L7_5_えん下.ToString) _
                                , New c樹形図(ad_間接生活.L7_1_意思の伝達.ToString, Me.K3_1_意思の伝達, {1}, "4.7", {2, 3, 4}, "3.0") _
                                , New c樹形図(ad_間接生活.L7_2_生活機能.ToString, Me.中間評価項目2_生活機能, {40}, "7.1", {0}, "11.3") _
                                , New c樹形図(ad_間接生活.L7_3_片足での立位.ToString, Me.K1_9_片足での立位, {1, 2}, "7.7", {3}, "5.8") _
                                , New c樹形図(ad_間接生活.L7_4_食事摂取.ToString, Me.K2_4_食事摂取, {1}, "6.7", {2, 3, 4}, ad_間接生活.L8_1_精神行動障害.ToString) _
                                , New c樹形図(ad_間接生活.L7_5_えん下.ToString, Me.K2_3_えん下, {1}, ad_間接生活.L8_2_移乗.ToString, {2, 3}, "7.8") _
                                , New c樹形図(ad_間接生活.L8_1_精神行動障害.ToString, Me.中間評価項目4_精神行動障害, {74.4}, "6.4", {0}, ad_間接生活.L9_1_視力.ToString) _
                                , New c樹形図(ad_間接生活.L8_2_移乗.ToString, Me.K2_1_移乗, {2}, "4.5", {3, 4}, ad_間接生活.L9_2_移動.ToString) _
                                , New c樹形図(ad_間接生活.L9_1_視力.ToString, Me.K1_12_視力, {1}, ad_間接生活.L10_精神行動障害.ToString, {2, 3, 4, 5}, "5.7") _
                                , New c樹形図(ad_間接生活.L9_2_移動.ToString, Me.K2_2_移動, {1, 2}, "5.8", {3, 4}, "7.2") _
                                , New c樹形図(ad_間接生活.L10_精神行動障害.ToString, Me.中間評価項目4_精神行動障害, {88.2}, "4.9", {0}, "3.6")}

        ' The whole node table is passed in, with the L1_生活機能 root listed first.
        Return sum樹形図結果(ret)
    End Function
#End Region

End Class
