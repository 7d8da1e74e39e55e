' Supplies fixed branch tables for eleven bank codes, 1360 through 1385, with one private function
' per bank. Each function takes a branch code, fills a local string array with a three-slot bank
' header followed by one code, kana and kanji triple per branch, and returns whatever bankSub
' gives for that code and array. Nothing is cached: each call rebuilds its array from literals, so
' these functions hold no state of their own and need no call order. The array length is fixed by
' each ReDim and must match the number of rows written.
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Builds the table for bank code 1360 and hands it with the requested branch code to bankSub.
    ''' The whole 243-slot array is rebuilt from literals on each call, so a loop calling this once
    ''' per record pays for all 80 rows every time.
    ''' </summary>
    Private Function bankListProc1360(i支店コード As String) As String
        Dim prmCd As String
        ' Declared without a size; the ReDim below gives it its length. Because it is a local,
        ' each call starts from a new array, so no rows from an earlier call or from another
        ' bank's table carry over into the one passed on.
        Dim bankList() As String

        ' The branch code is copied exactly as received, with no trimming, padding or Nothing
        ' check in this method. A caller passing "1" instead of "001" reaches bankSub with "1", so
        ' any normalising must happen before this call or inside bankSub.
        prmCd = i支店コード
        ' Upper bound 242 means 243 slots: 3 header slots plus 80 branches of 3 fields each (3 +
        ' 240). The bound must equal 2 + 3 × branch count. Adding a branch without raising it by 3
        ' throws IndexOutOfRangeException at the new assignment; raising it without filling the
        ' new slots leaves Nothing entries at the end of the array.
        ReDim bankList(242)

        ' Slots 0 to 2 hold the bank header; from slot 3 onward each group of three is branch
        ' code, kana, kanji, so branch k (counting from 0) sits at 3 + 3k, 4 + 3k and 5 + 3k.
        ' Example: "010" is the tenth row, k = 9, at slots 30, 31 and 32.
        bankList(0) = "1360"                                            '銀行コード
        bankList(1) = "ﾀﾏｼﾝｷﾝ"                                          '銀行名カナ
        bankList(2) = "多摩信金"                                        '銀行名漢字
        ' Branch codes are stored as three-character, zero-padded strings rather than numbers, so
        ' leading zeros such as the two in "001" are kept. In this table they ascend from 001.
        bankList(3) = "001"                                             '支店コード
        bankList(4) = "ﾎﾝﾃﾝ"                                            '支店名カナ
        bankList(5) = "本店"                                            '支店名漢字
        bankList(6) = "002"                                             '支店コード
        bankList(7) = "ﾐﾅﾐｸﾞﾁ"                                          '支店名カナ
        bankList(8) = "南口"                                            '支店名漢字
        bankList(9) = "003"                                             '支店コード
        bankList(10) = "ｱｷｼﾏ"                                           '支店名カナ
        bankList(11) = "昭島"                                           '支店名漢字
        bankList(12) = "004"                                            '支店コード
        bankList(13) = "ｺｶﾞﾈｲ"                                          '支店名カナ
        bankList(14) = "小金井"                                         '支店名漢字
        bankList(15) = "005"                                            '支店コード
        bankList(16) = "ｸﾆﾀﾁ"                                           '支店名カナ
        bankList(17) = "国立"                                           '支店名漢字
        bankList(18) = "006"                                            '支店コード
        ' Kana values follow one style throughout: half-width katakana with full-size letters
        ' where a small one might be expected, as in ﾌﾁﾕｳ and ﾁﾖｳ. New rows should be written the
        ' same way so they look like the existing ones.
        bankList(19) = "ﾌﾁﾕｳ"                                           '支店名カナ
        bankList(20) = "府中"                                           '支店名漢字
        bankList(21) = "007"                                            '支店コード
        bankList(22) = "ｺｸﾌﾞﾝｼﾞ"                                        '支店名カナ
        bankList(23) = "国分寺"                                         '支店名漢字
        bankList(24) = "008"                                            '支店コード
        bankList(25) = "ｺﾀﾞｲﾗ"                                          '支店名カナ
        bankList(26) = "小平"                                           '支店名漢字
        bankList(27) = "009"                                            '支店コード
        bankList(28) = "ﾁﾖｳﾌ"                                           '支店名カナ
        bankList(29) = "調布"                                           '支店名漢字
        bankList(30) = "010"                                            '支店コード
        bankList(31) = "ﾐﾀｶｼﾓﾚﾝｼﾞﾔｸ"                                     '支店名カナ
        bankList(32) = "三鷹下連雀"                                     '支店名漢字
        bankList(33) = "011"                                            '支店コード
        bankList(34) = "ﾋﾉ"                                             '支店名カナ
        bankList(35) = "日野"                                           '支店名漢字
        bankList(36) = "012"                                            '支店コード
        bankList(37) = "ﾋｶﾞｼﾀﾁｶﾜ"                                       '支店名カナ
        bankList(38) = "東立川"                                         '支店名漢字
        bankList(39) = "013"                                            '支店コード
        bankList(40) = "ﾊﾁｵｳｼﾞｴｷﾏｴ"                                      '支店名カナ
        bankList(41) = "八王子駅前"                                     '支店名漢字
        bankList(42) = "014"                                            '支店コード
        bankList(43) = "ﾅｶｶﾞﾜﾗ"                                         '支店名カナ
        bankList(44) = "中河原"                                         '支店名漢字
        bankList(45) = "015"                                            '支店コード
        bankList(46) = "ｾｲｹｲｶﾞｸｴﾝﾏｴ"                                    '支店名カナ
        bankList(47) = "成蹊学園前"                                     '支店名漢字
        bankList(48) = "016"                                            '支店コード
        bankList(49) = "ﾆｼﾊﾁｵｳｼﾞ"                                        '支店名カナ
        bankList(50) = "西八王子"                                       '支店名漢字
        bankList(51) = "017"                                            '支店コード
        bankList(52) = "ｱｷｶﾞﾜ"                                          '支店名カナ
        bankList(53) = "秋川"                                           '支店名漢字
        bankList(54) = "018"                                            '支店コード
        bankList(55) = "ﾊﾑﾗ"                                            '支店名カナ
        bankList(56) = "羽村"                                           '支店名漢字
        bankList(57) = "019"                                            '支店コード
        bankList(58) = "ﾊｲｼﾞﾏ"                                          '支店名カナ
        bankList(59) = "拝島"                                           '支店名漢字
        bankList(60) = "020"                                            '支店コード
        bankList(61) = "ｷﾀﾌﾁﾕｳ"                                         '支店名カナ
        bankList(62) = "北府中"                                         '支店名漢字
        bankList(63) = "021"                                            '支店コード
        bankList(64) = "ﾑﾗﾔﾏ"                                           '支店名カナ
        bankList(65) = "村山"                                           '支店名漢字
        bankList(66) = "022"                                            '支店コード
        bankList(67) = "ﾆｼｷﾁﾖｳ"                                         '支店名カナ
        bankList(68) = "錦町"                                           '支店名漢字
        bankList(69) = "023"                                            '支店コード
        bankList(70) = "ｻｶｴﾁﾖｳ"                                         '支店名カナ
        bankList(71) = "栄町"                                           '支店名漢字
        bankList(72) = "024"                                            '支店コード
        bankList(73) = "ｶﾞｸｴﾝﾋｶﾞｼ"                                      '支店名カナ
        bankList(74) = "学園東"                                         '支店名漢字
        bankList(75) = "025"                                            '支店コード
        ' The long-vowel mark is written as an ASCII hyphen-minus inside the half-width kana.
        ' Typing a katakana long-vowel mark instead would give a different string.
        bankList(76) = "ﾀﾁｶﾜﾀ-ﾐﾅﾙﾋﾞﾙ"                                    '支店名カナ
        bankList(77) = "立川ターミナルビル"                             '支店名漢字
        bankList(78) = "026"                                            '支店コード
        bankList(79) = "ｽﾅｶﾞﾜ"                                          '支店名カナ
        bankList(80) = "砂川"                                           '支店名漢字
        bankList(81) = "027"                                            '支店コード
        bankList(82) = "ｺﾞｳﾁ"                                           '支店名カナ
        bankList(83) = "郷地"                                           '支店名漢字
        bankList(84) = "028"                                            '支店コード
        bankList(85) = "ﾋｶﾞｼﾔﾏﾄ"                                        '支店名カナ
        bankList(86) = "東大和"                                         '支店名漢字
        bankList(87) = "029"                                            '支店コード
        bankList(88) = "ﾐﾅﾐﾀﾞｲﾗ"                                        '支店名カナ
        bankList(89) = "南平"                                           '支店名漢字
        bankList(90) = "030"                                            '支店コード
        bankList(91) = "ﾆｼｺｸﾌﾞﾝｼﾞ"                                       '支店名カナ
        bankList(92) = "西国分寺"                                       '支店名漢字
        bankList(93) = "031"                                            '支店コード
        bankList(94) = "ｱｷｼﾏｴｷﾏｴ"                                       '支店名カナ
        bankList(95) = "昭島駅前"                                       '支店名漢字
        bankList(96) = "032"                                            '支店コード
        bankList(97) = "ﾑｻｼｻｶｲﾐﾅﾐｸﾞﾁ"                                    '支店名カナ
        bankList(98) = "武蔵境南口"                                     '支店名漢字
        bankList(99) = "033"                                            '支店コード
        bankList(100) = "ﾌｼﾞﾐﾁﾖｳ"                                       '支店名カナ
        bankList(101) = "富士見町"                                      '支店名漢字
        bankList(102) = "034"                                           '支店コード
        bankList(103) = "ﾄﾖﾀﾞ"                                          '支店名カナ
        bankList(104) = "豊田"                                          '支店名漢字
        bankList(105) = "035"                                           '支店コード
        bankList(106) = "ﾋｶﾞｼﾑﾗﾔﾏ"                                      '支店名カナ
        bankList(107) = "東村山"                                        '支店名漢字
        bankList(108) = "036"                                           '支店コード
        bankList(109) = "ﾐｽﾞﾎ"                                          '支店名カナ
        bankList(110) = "瑞穂"                                          '支店名漢字
        bankList(111) = "037"                                           '支店コード
        bankList(112) = "ｳﾂｷ"                                           '支店名カナ
        bankList(113) = "宇津木"                                        '支店名漢字
        ' The codes jump from 042 to 044, so no row in this array carries 043. Because of gaps
        ' like this, a branch's slot cannot be computed from its numeric code: "044" is row k = 42
        ' at slot 129 (3 + 3 × 42), not k = 43.
        bankList(114) = "038"                                           '支店コード
        bankList(115) = "ﾌﾂｻ"                                           '支店名カナ
        bankList(116) = "福生"                                          '支店名漢字
        bankList(117) = "039"                                           '支店コード
        bankList(118) = "ｺｸﾌﾞﾝｼﾞﾐﾅﾐｸﾞﾁ"                                  '支店名カナ
        bankList(119) = "国分寺南口"                                    '支店名漢字
        bankList(120) = "040"                                           '支店コード
        bankList(121) = "ｷﾀﾔﾏ"                                          '支店名カナ
        bankList(122) = "北山"                                          '支店名漢字
        bankList(123) = "041"                                           '支店コード
        bankList(124) = "ﾋﾄﾂﾊﾞｼｶﾞｸｴﾝ"                                    '支店名カナ
        bankList(125) = "一橋学園"                                      '支店名漢字
        bankList(126) = "042"                                           '支店コード
        bankList(127) = "ｹｲｵｳﾊﾁｵｳｼﾞ"                                     '支店名カナ
        bankList(128) = "京王八王子"                                    '支店名漢字
        bankList(129) = "044"                                           '支店コード
        bankList(130) = "ｺｲｶﾞｸﾎﾞ"                                       '支店名カナ
        bankList(131) = "恋ケ窪"                                        '支店名漢字
        bankList(132) = "045"                                           '支店コード
        bankList(133) = "ｻﾞﾝﾎﾞﾘ"                                        '支店名カナ
        bankList(134) = "残堀"                                          '支店名漢字
        ' Another gap: 050 is followed directly by 052, so the array has no triple for 051.
        bankList(135) = "046"                                           '支店コード
        bankList(136) = "ﾊﾁｵｳｼﾞﾖﾂﾔ"                                      '支店名カナ
        ' The kanji column includes a suffix that the kana column lacks. The two names are
        ' separate literals; neither is built from the other, so editing one leaves the other
        ' unchanged.
        bankList(137) = "八王子四谷"                                    '支店名漢字
        bankList(138) = "047"                                           '支店コード
        bankList(139) = "ﾅｶﾉｻﾝﾉｳ"                                       '支店名カナ
        bankList(140) = "中野山王"                                      '支店名漢字
        bankList(141) = "048"                                           '支店コード
        bankList(142) = "ﾋｶﾞｼﾌﾁﾕｳ"                                      '支店名カナ
        bankList(143) = "東府中"                                        '支店名漢字
        bankList(144) = "049"                                           '支店コード
        bankList(145) = "ｱｷﾙﾉ"                                          '支店名カナ
        bankList(146) = "あきる野"                                      '支店名漢字
        bankList(147) = "050"                                           '支店コード
        bankList(148) = "ﾋｶﾞｼｸﾙﾒ"                                       '支店名カナ
        bankList(149) = "東久留米"                                      '支店名漢字
        bankList(150) = "052"                                           '支店コード
        bankList(151) = "ｳﾂｷﾀﾞｲ"                                        '支店名カナ
        bankList(152) = "宇津木台出張所"                                '支店名漢字
        bankList(153) = "053"                                           '支店コード
        bankList(154) = "ﾑｻｼﾉ"                                          '支店名カナ
        bankList(155) = "武蔵野"                                        '支店名漢字
        bankList(156) = "054"                                           '支店コード
        bankList(157) = "ｷﾁｼﾞﾖｳｼﾞ"                                       '支店名カナ
        bankList(158) = "吉祥寺"                                        '支店名漢字
        bankList(159) = "055"                                           '支店コード
        bankList(160) = "ｻｶｲ"                                           '支店名カナ
        bankList(161) = "境"                                            '支店名漢字
        bankList(162) = "056"                                           '支店コード
        bankList(163) = "ﾐﾀｶｴｷﾏｴ"                                       '支店名カナ
        bankList(164) = "三鷹駅前"                                      '支店名漢字
        bankList(165) = "057"                                           '支店コード
        bankList(166) = "ﾁﾖｳﾌｷﾀｸﾞﾁ"                                      '支店名カナ
        bankList(167) = "調布北口"                                      '支店名漢字
        bankList(168) = "058"                                           '支店コード
        bankList(169) = "ﾀﾅｼ"                                           '支店名カナ
        bankList(170) = "田無"                                          '支店名漢字
        bankList(171) = "059"                                           '支店コード
        bankList(172) = "ﾊﾅｺｶﾞﾈｲ"                                       '支店名カナ
        bankList(173) = "花小金井"                                      '支店名漢字
        bankList(174) = "060"                                           '支店コード
        bankList(175) = "ﾋﾊﾞﾘｶﾞｵｶ"                                      '支店名カナ
        bankList(176) = "ひばりが丘"                                    '支店名漢字
        bankList(177) = "061"                                           '支店コード
        bankList(178) = "ｻｲﾜｲﾁﾖｳ"                                       '支店名カナ
        bankList(179) = "幸町"                                          '支店名漢字
        bankList(180) = "062"                                           '支店コード
        bankList(181) = "ｱｷﾂ"                                           '支店名カナ
        bankList(182) = "秋津"                                          '支店名漢字
        bankList(183) = "063"                                           '支店コード
        bankList(184) = "ﾊﾁｵｳｼﾞﾁﾕｳｵｳ"                                    '支店名カナ
        bankList(185) = "八王子中央"                                    '支店名漢字
        bankList(186) = "064"                                           '支店コード
        bankList(187) = "ﾔｷﾞﾁﾖｳ"                                        '支店名カナ
        bankList(188) = "八木町"                                        '支店名漢字
        bankList(189) = "065"                                           '支店コード
        bankList(190) = "ﾀｶｵ"                                           '支店名カナ
        bankList(191) = "高尾"                                          '支店名漢字
        bankList(192) = "066"                                           '支店コード
        bankList(193) = "ﾄﾖﾀﾞｷﾀｸﾞﾁ"                                      '支店名カナ
        bankList(194) = "豊田北口"                                      '支店名漢字
        bankList(195) = "067"                                           '支店コード
        bankList(196) = "ｻｸﾗｶﾞｵｶ"                                       '支店名カナ
        bankList(197) = "桜ケ丘"                                        '支店名漢字
        bankList(198) = "068"                                           '支店コード
        bankList(199) = "ｻｶﾞﾐﾊﾗ"                                        '支店名カナ
        bankList(200) = "相模原"                                        '支店名漢字
        bankList(201) = "069"                                           '支店コード
        bankList(202) = "ﾅｶﾉ"                                           '支店名カナ
        bankList(203) = "中野"                                          '支店名漢字
        bankList(204) = "070"                                           '支店コード
        bankList(205) = "ｵｵﾜﾀﾞ"                                         '支店名カナ
        bankList(206) = "大和田"                                        '支店名漢字
        bankList(207) = "071"                                           '支店コード
        bankList(208) = "ｶﾀｸﾗ"                                          '支店名カナ
        bankList(209) = "片倉"                                          '支店名漢字
        bankList(210) = "072"                                           '支店コード
        bankList(211) = "ﾒｼﾞﾛﾀﾞｲ"                                       '支店名カナ
        bankList(212) = "めじろ台"                                      '支店名漢字
        bankList(213) = "073"                                           '支店コード
        bankList(214) = "ﾋﾗﾔﾏ"                                          '支店名カナ
        bankList(215) = "平山"                                          '支店名漢字
        bankList(216) = "074"                                           '支店コード
        bankList(217) = "ﾀｶｸﾗ"                                          '支店名カナ
        bankList(218) = "高倉"                                          '支店名漢字
        bankList(219) = "075"                                           '支店コード
        bankList(220) = "ﾀｶﾊﾀﾌﾄﾞｳ"                                      '支店名カナ
        bankList(221) = "高幡不動"                                      '支店名漢字
        bankList(222) = "076"                                           '支店コード
        bankList(223) = "ｵﾝｶﾞﾀ"                                         '支店名カナ
        bankList(224) = "恩方"                                          '支店名漢字
        bankList(225) = "077"                                           '支店コード
        bankList(226) = "ﾅｶﾞﾔﾏ"                                         '支店名カナ
        bankList(227) = "永山"                                          '支店名漢字
        bankList(228) = "078"                                           '支店コード
        bankList(229) = "ｻﾝﾀﾞ"                                          '支店名カナ
        bankList(230) = "散田"                                          '支店名漢字
        bankList(231) = "079"                                           '支店コード
        bankList(232) = "ﾆｼ"                                            '支店名カナ
        bankList(233) = "西出張所"                                      '支店名漢字
        bankList(234) = "080"                                           '支店コード
        bankList(235) = "ｲｵﾝﾓ-ﾙﾑｻｼﾑﾗﾔﾏ"                                  '支店名カナ
        bankList(236) = "イオンモールむさし村山出張所"                  '支店名漢字
        bankList(237) = "081"                                           '支店コード
        bankList(238) = "ｺｶﾞﾈｲﾐﾅﾐｸﾞﾁ"                                    '支店名カナ
        bankList(239) = "小金井南口"                                    '支店名漢字
        bankList(240) = "082"                                           '支店コード
        bankList(241) = "ﾀﾏｾﾝﾀ-"                                        '支店名カナ
        ' Slot 242 is the last one the ReDim allows: 5 + 3 × 79, the kanji field of row k = 79,
        ' the 80th branch. A new row would begin at slot 243.
        bankList(242) = "多摩センター"                                  '支店名漢字
        ' The requested code and the full array, header included, go to bankSub unchanged. This
        ' function adds nothing to the result, so both its return value and what happens for a
        ' code with no row come entirely from bankSub.
        Return bankSub(prmCd, bankList)
    End Function

    ''' <summary>
    ''' Builds the 23-branch table for bank code 1370 in the same header-plus-triples layout and
    ''' forwards it with the requested code to bankSub. The array is rebuilt on each call.
    ''' </summary>
    Private Function bankListProc1370(i支店コード As String) As String
        Dim prmCd As String
        Dim bankList() As String

        ' As in the other builders, the code is forwarded without trimming, padding or a Nothing
        ' check.
        prmCd = i支店コード
        ' Upper bound 71 gives 72 slots: 3 header slots plus 23 branches × 3 = 69. Check: the last
        ' assignment is index 71 = 5 + 3 × 22, the kanji of row k = 22.
        ReDim bankList(71)

        bankList(0) = "1370"                                       '銀行コード
        bankList(1) = "ﾆｲｶﾞﾀｼﾝｷﾝ"                                  '銀行名カナ
        bankList(2) = "新潟信金"                                   '銀行名漢字
        ' The first branch row is 002, not 001, so this table has no row for 001 even though the
        ' head-office names sit in this first triple. Row position follows ascending code order,
        ' not a fixed code value.
        bankList(3) = "002"                                        '支店コード
        bankList(4) = "ﾎﾝﾃﾝ"                                       '支店名カナ
        bankList(5) = "本店"                                       '支店名漢字
        bankList(6) = "003"                                        '支店コード
        bankList(7) = "ﾔﾏﾉｼﾀ"                                      '支店名カナ
        bankList(8) = "山ノ下"                                     '支店名漢字
        bankList(9) = "004"                                        '支店コード
        bankList(10) = "ﾇﾂﾀﾘ"                                      '支店名カナ
        bankList(11) = "沼垂"                                      '支店名漢字
        bankList(12) = "005"                                       '支店コード
        bankList(13) = "ﾖｺﾓﾝｾﾞﾝ"                                   '支店名カナ
        bankList(14) = "横門前"                                    '支店名漢字
        bankList(15) = "006"                                       '支店コード
        bankList(16) = "ｾｷﾔ"                                       '支店名カナ
        bankList(17) = "関屋"                                      '支店名漢字
        bankList(18) = "007"                                       '支店コード
        bankList(19) = "ｵｵｶﾞﾀ"                                     '支店名カナ
        bankList(20) = "大形"                                      '支店名漢字
        bankList(21) = "008"                                       '支店コード
        bankList(22) = "ｼﾛﾈ"                                       '支店名カナ
        bankList(23) = "白根"                                      '支店名漢字
        bankList(24) = "009"                                       '支店コード
        bankList(25) = "ｵｵﾉ"                                       '支店名カナ
        bankList(26) = "大野"                                      '支店名漢字
        bankList(27) = "010"                                       '支店コード
        bankList(28) = "ﾖﾈﾔﾏ"                                      '支店名カナ
        bankList(29) = "米山"                                      '支店名漢字
        bankList(30) = "011"                                       '支店コード
        bankList(31) = "ﾅｶﾔﾏ"                                      '支店名カナ
        bankList(32) = "中山"                                      '支店名漢字
        bankList(33) = "012"                                       '支店コード
        bankList(34) = "ｱｵﾔﾏ"                                      '支店名カナ
        bankList(35) = "青山"                                      '支店名漢字
        bankList(36) = "013"                                       '支店コード
        bankList(37) = "ﾄﾔﾉ"                                       '支店名カナ
        bankList(38) = "鳥屋野"                                    '支店名漢字
        bankList(39) = "014"                                       '支店コード
        bankList(40) = "ﾏﾂﾊﾏ"                                      '支店名カナ
        bankList(41) = "松浜"                                      '支店名漢字
        bankList(42) = "015"                                       '支店コード
        bankList(43) = "ﾏｻｺﾞ"                                      '支店名カナ
        bankList(44) = "真砂"                                      '支店名漢字
        bankList(45) = "016"                                       '支店コード
        bankList(46) = "ﾃﾞｷｼﾞﾏ"                                    '支店名カナ
        bankList(47) = "出来島"                                    '支店名漢字
        bankList(48) = "017"                                       '支店コード
        bankList(49) = "ｳﾊﾞｶﾞﾔﾏ"                                   '支店名カナ
        bankList(50) = "姥ヶ山"                                    '支店名漢字
        bankList(51) = "018"                                       '支店コード
        bankList(52) = "ｲｼﾔﾏ"                                      '支店名カナ
        bankList(53) = "石山"                                      '支店名漢字
        bankList(54) = "019"                                       '支店コード
        bankList(55) = "ｶﾒﾀﾞ"                                      '支店名カナ
        bankList(56) = "亀田"                                      '支店名漢字
        bankList(57) = "020"                                       '支店コード
        bankList(58) = "ｶｽｶﾞﾁﾖｳ"                                   '支店名カナ
        bankList(59) = "春日町"                                    '支店名漢字
        bankList(60) = "021"                                       '支店コード
        bankList(61) = "ｻｶｲ"                                       '支店名カナ
        bankList(62) = "坂井"                                      '支店名漢字
        bankList(63) = "022"                                       '支店コード
        bankList(64) = "ﾓﾉﾐﾔﾏ"                                     '支店名カナ
        bankList(65) = "物見山"                                    '支店名漢字
        bankList(66) = "023"                                       '支店コード
        bankList(67) = "ﾃﾗｼﾞ"                                      '支店名カナ
        bankList(68) = "寺地"                                      '支店名漢字
        bankList(69) = "024"                                       '支店コード
        bankList(70) = "ﾅｶﾞﾀ"                                      '支店名カナ
        ' The kanji column is free text and may contain hiragana, as here. Values are stored
        ' exactly as written, with no conversion between scripts.
        bankList(71) = "ながた"                                    '支店名漢字
        ' As in the other builders, the result comes entirely from bankSub for this code and
        ' array.
        Return bankSub(prmCd, bankList)
    End Function

    ''' <summary>
    ''' Builds the 16-branch table for bank code 1371 and forwards it with the requested code to
    ''' bankSub, rebuilding the array on each call.
    ''' </summary>
    Private Function bankListProc1371(i支店コード As String) As String
        Dim prmCd As String
        Dim bankList() As String

        prmCd = i支店コード
        ' Upper bound 50 gives 51 slots: 3 + 16 × 3 = 51. The last index, 50, is 5 + 3 × 15, the
        ' kanji of row k = 15.
        ReDim bankList(50)

        bankList(0) = "1371"                                       '銀行コード
        bankList(1) = "ﾅｶﾞｵｶｼﾝｷﾝ"                                  '銀行名カナ
        bankList(2) = "長岡信金"                                   '銀行名漢字
        bankList(3) = "001"                                        '支店コード
        bankList(4) = "ﾎﾝﾃﾝ"                                       '支店名カナ
        bankList(5) = "本店"                                       '支店名漢字
        bankList(6) = "002"                                        '支店コード
        bankList(7) = "ｾﾝｼﾞﾕ"                                      '支店名カナ
        bankList(8) = "千手"                                       '支店名漢字
        bankList(9) = "003"                                        '支店コード
        bankList(10) = "ﾀﾞｲﾏﾁ"                                     '支店名カナ
        bankList(11) = "台町"                                      '支店名漢字
        bankList(12) = "004"                                       '支店コード
        bankList(13) = "ｱﾗﾏﾁ"                                      '支店名カナ
        bankList(14) = "新町"                                      '支店名漢字
        bankList(15) = "005"                                       '支店コード
        bankList(16) = "ｵｵｼﾞﾏ"                                     '支店名カナ
        bankList(17) = "大島"                                      '支店名漢字
        bankList(18) = "006"                                       '支店コード
        bankList(19) = "ﾑｲｶﾏﾁ"                                     '支店名カナ
        bankList(20) = "六日町"                                    '支店名漢字
        bankList(21) = "007"                                       '支店コード
        bankList(22) = "ｶﾜｻｷ"                                      '支店名カナ
        bankList(23) = "川崎"                                      '支店名漢字
        bankList(24) = "008"                                       '支店コード
        bankList(25) = "ﾐﾔｳﾁ"                                      '支店名カナ
        bankList(26) = "宮内"                                      '支店名漢字
        bankList(27) = "009"                                       '支店コード
        bankList(28) = "ﾅｶｼﾞﾏ"                                     '支店名カナ
        bankList(29) = "中島"                                      '支店名漢字
        bankList(30) = "010"                                       '支店コード
        bankList(31) = "ﾄﾞｱｲ"                                      '支店名カナ
        bankList(32) = "土合"                                      '支店名漢字
        bankList(33) = "011"                                       '支店コード
        bankList(34) = "ﾄﾁｵ"                                       '支店名カナ
        bankList(35) = "栃尾"                                      '支店名漢字
        ' The codes go from 011 straight to 013, so no triple carries 012. Row 013 is k = 11 at
        ' slots 36 to 38, one row earlier than its code number alone would suggest.
        bankList(36) = "013"                                       '支店コード
        bankList(37) = "ﾐﾂｹ"                                       '支店名カナ
        bankList(38) = "見附"                                      '支店名漢字
        bankList(39) = "014"                                       '支店コード
        bankList(40) = "ﾐｿﾉ"                                       '支店名カナ
        bankList(41) = "美園"                                      '支店名漢字
        bankList(42) = "015"                                       '支店コード
        bankList(43) = "ｺｳﾖｳ"                                      '支店名カナ
        bankList(44) = "江陽"                                      '支店名漢字
        bankList(45) = "016"                                       '支店コード
        bankList(46) = "ﾀｶﾗ"                                       '支店名カナ
        bankList(47) = "宝"                                        '支店名漢字
        bankList(48) = "017"                                       '支店コード
        bankList(49) = "ｵﾁﾞﾔ"                                      '支店名カナ
        bankList(50) = "小千谷"                                    '支店名漢字
        ' Returns bankSub's result unchanged for the requested code and this array.
        Return bankSub(prmCd, bankList)
    End Function

    ''' <summary>
    ''' Builds the 27-branch table for bank code 1373 and forwards it with the requested code to
    ''' bankSub. Like the others, the array is rebuilt on each call.
    ''' </summary>
    Private Function bankListProc1373(i支店コード As String) As String
        Dim prmCd As String
        Dim bankList() As String

        prmCd = i支店コード
        ' Upper bound 83 gives 84 slots: 3 header slots plus 27 branches × 3 = 81. The last index,
        ' 83, is 5 + 3 × 26.
        ReDim bankList(83)

        bankList(0) = "1373"                                       '銀行コード
        bankList(1) = "ｻﾝｼﾞﾖｳｼﾝｷﾝ"                                 '銀行名カナ
        bankList(2) = "三条信金"                                   '銀行名漢字
        ' In this table the 001 row is not the head-office row; the head-office names sit under
        ' code 014 further down. Rows are ordered by code alone, so neither position nor code 001
        ' tells a caller which row is the head office.
        bankList(3) = "001"                                        '支店コード
        bankList(4) = "ﾁﾕｳｵｳ"                                      '支店名カナ
        bankList(5) = "中央"                                       '支店名漢字
        bankList(6) = "002"                                        '支店コード
        bankList(7) = "ｲﾁﾉｷﾄﾞ"                                     '支店名カナ
        bankList(8) = "一ノ木戸"                                   '支店名漢字
        bankList(9) = "003"                                        '支店コード
        bankList(10) = "ﾖﾂｶﾏﾁ"                                     '支店名カナ
        bankList(11) = "四日町"                                    '支店名漢字
        bankList(12) = "004"                                       '支店コード
        bankList(13) = "ｺｼﾞﾖｳﾏﾁ"                                   '支店名カナ
        bankList(14) = "古城町"                                    '支店名漢字
        bankList(15) = "005"                                       '支店コード
        bankList(16) = "ﾂﾊﾞﾒ"                                      '支店名カナ
        bankList(17) = "燕"                                        '支店名漢字
        bankList(18) = "006"                                       '支店コード
        bankList(19) = "ﾆｲｶﾞﾀ"                                     '支店名カナ
        bankList(20) = "新潟"                                      '支店名漢字
        bankList(21) = "007"                                       '支店コード
        bankList(22) = "ﾋｶﾞｼ"                                      '支店名カナ
        bankList(23) = "東"                                        '支店名漢字
        bankList(24) = "008"                                       '支店コード
        bankList(25) = "ｼﾏﾀﾞ"                                      '支店名カナ
        bankList(26) = "島田"                                      '支店名漢字
        bankList(27) = "009"                                       '支店コード
        bankList(28) = "ﾄﾔﾉ"                                       '支店名カナ
        bankList(29) = "鳥屋野"                                    '支店名漢字
        bankList(30) = "010"                                       '支店コード
        bankList(31) = "ｺﾊﾞﾘ"                                      '支店名カナ
        bankList(32) = "小針"                                      '支店名漢字
        bankList(33) = "011"                                       '支店コード
        bankList(34) = "ﾂﾊﾞﾒﾆｼ"                                    '支店名カナ
        bankList(35) = "燕西"                                      '支店名漢字
        bankList(36) = "012"                                       '支店コード
        bankList(37) = "ｵｵｻｷ"                                      '支店名カナ
        bankList(38) = "大崎"                                      '支店名漢字
        bankList(39) = "013"                                       '支店コード
        bankList(40) = "ﾖｼﾀﾞ"                                      '支店名カナ
        bankList(41) = "吉田"                                      '支店名漢字
        bankList(42) = "014"                                       '支店コード
        ' The head-office kana and kanji appear here under code 014, at row k = 13 (slots 42 to
        ' 44).
        bankList(43) = "ﾎﾝﾃﾝ"                                      '支店名カナ
        bankList(44) = "本店"                                      '支店名漢字
        bankList(45) = "015"                                       '支店コード
        bankList(46) = "ﾂｶﾉﾒ"                                      '支店名カナ
        bankList(47) = "塚野目"                                    '支店名漢字
        bankList(48) = "016"                                       '支店コード
        bankList(49) = "ｻｶｴ"                                       '支店名カナ
        bankList(50) = "栄"                                        '支店名漢字
        ' Codes jump from 016 to 018, so this table has no 017 row. Row 018 is k = 16 at slots 51
        ' to 53.
        bankList(51) = "018"                                       '支店コード
        bankList(52) = "ﾂﾊﾞﾒｻﾝｼﾞﾖｳ"                                 '支店名カナ
        bankList(53) = "燕三条"                                    '支店名漢字
        bankList(54) = "019"                                       '支店コード
        bankList(55) = "ｼﾀﾀﾞ"                                      '支店名カナ
        bankList(56) = "下田"                                      '支店名漢字
        bankList(57) = "020"                                       '支店コード
        bankList(58) = "ｼﾞﾖｳﾅﾝ"                                    '支店名カナ
        bankList(59) = "条南"                                      '支店名漢字
        bankList(60) = "021"                                       '支店コード
        bankList(61) = "ﾏｷ"                                        '支店名カナ
        bankList(62) = "巻"                                        '支店名漢字
        bankList(63) = "022"                                       '支店コード
        bankList(64) = "ｶﾓ"                                        '支店名カナ
        bankList(65) = "加茂"                                      '支店名漢字
        bankList(66) = "023"                                       '支店コード
        bankList(67) = "ﾐﾂｹ"                                       '支店名カナ
        bankList(68) = "見附"                                      '支店名漢字
        bankList(69) = "024"                                       '支店コード
        bankList(70) = "ﾌﾞﾝｽｲ"                                     '支店名カナ
        bankList(71) = "分水"                                      '支店名漢字
        bankList(72) = "025"                                       '支店コード
        bankList(73) = "ﾎﾅｲ"                                       '支店名カナ
        bankList(74) = "保内"                                      '支店名漢字
        bankList(75) = "026"                                       '支店コード
        bankList(76) = "ｼﾛﾈ"                                       '支店名カナ
        bankList(77) = "白根"                                      '支店名漢字
        bankList(78) = "027"                                       '支店コード
        bankList(79) = "ﾂｷｵｶ"                                      '支店名カナ
        bankList(80) = "月岡"                                      '支店名漢字
        bankList(81) = "028"                                       '支店コード
        bankList(82) = "ﾎﾝｼﾞﾖｳｼﾞ"                                   '支店名カナ
        bankList(83) = "本成寺"                                    '支店名漢字
        ' Returns bankSub's result unchanged.
        Return bankSub(prmCd, bankList)
    End Function

    ''' <summary>
    ''' Builds the 8-branch table for bank code 1374 and passes it, with the requested code, to
    ''' bankSub.
    ''' </summary>
    Private Function bankListProc1374(i支店コード As String) As String
        Dim prmCd As String
        Dim bankList() As String

        prmCd = i支店コード
        ' Upper bound 26 gives 27 slots: 3 + 8 × 3 = 27. The last index, 26, is 5 + 3 × 7, the
        ' kanji of the eighth row.
        ReDim bankList(26)

        bankList(0) = "1374"                                       '銀行コード
        bankList(1) = "ｼﾊﾞﾀｼﾝｷﾝ"                                   '銀行名カナ
        bankList(2) = "新発田信金"                                 '銀行名漢字
        bankList(3) = "001"                                        '支店コード
        bankList(4) = "ﾎﾝﾃﾝ"                                       '支店名カナ
        bankList(5) = "本店"                                       '支店名漢字
        bankList(6) = "002"                                        '支店コード
        bankList(7) = "ﾄﾖｻｶ"                                       '支店名カナ
        bankList(8) = "豊栄"                                       '支店名漢字
        bankList(9) = "003"                                        '支店コード
        bankList(10) = "ﾔﾏﾉｼﾀ"                                     '支店名カナ
        bankList(11) = "山ノ下"                                    '支店名漢字
        ' The list moves from 003 to 005, so there is no row for 004. Code 005 is row k = 3 at
        ' slots 12 to 14.
        bankList(12) = "005"                                       '支店コード
        bankList(13) = "ｼｳﾝｼﾞ"                                     '支店名カナ
        bankList(14) = "紫雲寺"                                    '支店名漢字
        bankList(15) = "006"                                       '支店コード
        bankList(16) = "ﾐﾄﾞﾘﾁﾖｳ"                                   '支店名カナ
        bankList(17) = "緑町"                                      '支店名漢字
        bankList(18) = "007"                                       '支店コード
        bankList(19) = "ﾆｼ"                                        '支店名カナ
        bankList(20) = "西"                                        '支店名漢字
        bankList(21) = "008"                                       '支店コード
        bankList(22) = "ﾄﾖｻｶｷﾀ"                                    '支店名カナ
        bankList(23) = "豊栄北"                                    '支店名漢字
        bankList(24) = "009"                                       '支店コード
        bankList(25) = "ｶｼﾞ"                                       '支店名カナ
        bankList(26) = "加治"                                      '支店名漢字
        ' The returned value comes entirely from bankSub.
        Return bankSub(prmCd, bankList)
    End Function

    ''' <summary>
    ''' Builds the 7-branch table for bank code 1375. Codes 001 to 007 are contiguous, so here row k
    ''' holds code k + 1, a relationship that holds only because this table has no gaps.
    ''' </summary>
    Private Function bankListProc1375(i支店コード As String) As String
        Dim prmCd As String
        Dim bankList() As String

        prmCd = i支店コード
        ' Upper bound 23 gives 24 slots: 3 + 7 × 3 = 24. Code "007" is k = 6 at slots 21, 22 and
        ' 23, which ends the array.
        ReDim bankList(23)

        bankList(0) = "1375"                                       '銀行コード
        bankList(1) = "ｶｼﾜｻﾞｷｼﾝｷﾝ"                                 '銀行名カナ
        bankList(2) = "柏崎信金"                                   '銀行名漢字
        bankList(3) = "001"                                        '支店コード
        bankList(4) = "ﾎﾝﾃﾝ"                                       '支店名カナ
        bankList(5) = "本店"                                       '支店名漢字
        bankList(6) = "002"                                        '支店コード
        bankList(7) = "ｽﾜﾁﾖｳ"                                      '支店名カナ
        bankList(8) = "諏訪町"                                     '支店名漢字
        bankList(9) = "003"                                        '支店コード
        bankList(10) = "ﾖﾂﾔ"                                       '支店名カナ
        bankList(11) = "四谷"                                      '支店名漢字
        bankList(12) = "004"                                       '支店コード
        bankList(13) = "ｲｽﾞﾓｻﾞｷ"                                   '支店名カナ
        bankList(14) = "出雲崎"                                    '支店名漢字
        bankList(15) = "005"                                       '支店コード
        bankList(16) = "ﾐﾅﾐ"                                       '支店名カナ
        bankList(17) = "南"                                        '支店名漢字
        bankList(18) = "006"                                       '支店コード
        bankList(19) = "ﾊﾝﾀﾞ"                                      '支店名カナ
        bankList(20) = "半田"                                      '支店名漢字
        bankList(21) = "007"                                       '支店コード
        bankList(22) = "ﾋｶﾞｼ"                                      '支店名カナ
        bankList(23) = "東"                                        '支店名漢字
        ' Forwards the requested code and this table to bankSub and returns its result as is.
        Return bankSub(prmCd, bankList)
    End Function

    ''' <summary>
    ''' Builds the 18-branch table for bank code 1376 and forwards it with the requested code to
    ''' bankSub, rebuilding it on each call.
    ''' </summary>
    Private Function bankListProc1376(i支店コード As String) As String
        Dim prmCd As String
        Dim bankList() As String

        prmCd = i支店コード
        ' Upper bound 56 gives 57 slots: 3 + 18 × 3 = 57. The last index, 56, is 5 + 3 × 17.
        ReDim bankList(56)

        bankList(0) = "1376"                                       '銀行コード
        bankList(1) = "ｼﾞﾖｳｴﾂｼﾝｷﾝ"                                 '銀行名カナ
        bankList(2) = "上越信金"                                   '銀行名漢字
        bankList(3) = "001"                                        '支店コード
        bankList(4) = "ﾎﾝﾃﾝ"                                       '支店名カナ
        bankList(5) = "本店"                                       '支店名漢字
        bankList(6) = "002"                                        '支店コード
        bankList(7) = "ﾌﾙｼﾛ"                                       '支店名カナ
        bankList(8) = "古城"                                       '支店名漢字
        bankList(9) = "003"                                        '支店コード
        bankList(10) = "ｶｷｻﾞｷ"                                     '支店名カナ
        bankList(11) = "柿崎"                                      '支店名漢字
        bankList(12) = "004"                                       '支店コード
        bankList(13) = "ｵｵｶﾞﾀ"                                     '支店名カナ
        bankList(14) = "大潟"                                      '支店名漢字
        bankList(15) = "005"                                       '支店コード
        bankList(16) = "ｶｽｶﾞ"                                      '支店名カナ
        bankList(17) = "春日"                                      '支店名漢字
        bankList(18) = "006"                                       '支店コード
        bankList(19) = "ﾅﾀﾞﾁ"                                      '支店名カナ
        bankList(20) = "名立"                                      '支店名漢字
        bankList(21) = "007"                                       '支店コード
        bankList(22) = "ｳﾗｶﾞﾜﾗ"                                    '支店名カナ
        bankList(23) = "浦川原"                                    '支店名漢字
        bankList(24) = "008"                                       '支店コード
        bankList(25) = "ｱﾘﾀ"                                       '支店名カナ
        bankList(26) = "有田"                                      '支店名漢字
        bankList(27) = "009"                                       '支店コード
        bankList(28) = "ｺﾞﾁ"                                       '支店名カナ
        bankList(29) = "五智"                                      '支店名漢字
        bankList(30) = "010"                                       '支店コード
        bankList(31) = "ﾉｳ"                                        '支店名カナ
        bankList(32) = "能生"                                      '支店名漢字
        bankList(33) = "011"                                       '支店コード
        bankList(34) = "ｼﾖｳﾜﾏﾁ"                                    '支店名カナ
        bankList(35) = "昭和町"                                    '支店名漢字
        ' Code 012 is absent: the list goes from 011 to 013. This is the first of three gaps in
        ' this table, so rows after it sit earlier than their code numbers suggest.
        bankList(36) = "013"                                       '支店コード
        bankList(37) = "ﾏﾂﾀﾞｲ"                                     '支店名カナ
        bankList(38) = "松代"                                      '支店名漢字
        bankList(39) = "014"                                       '支店コード
        bankList(40) = "ﾀｶﾀﾞﾁﾕｳｵｳ"                                 '支店名カナ
        bankList(41) = "高田中央"                                  '支店名漢字
        bankList(42) = "015"                                       '支店コード
        bankList(43) = "ｲﾅﾀﾞ"                                      '支店名カナ
        bankList(44) = "稲田"                                      '支店名漢字
        bankList(45) = "016"                                       '支店コード
        bankList(46) = "ｼﾞﾖｳﾎｸ"                                    '支店名カナ
        bankList(47) = "城北"                                      '支店名漢字
        bankList(48) = "017"                                       '支店コード
        bankList(49) = "ﾐﾅﾐ"                                       '支店名カナ
        bankList(50) = "南"                                        '支店名漢字
        ' Code 018 is also absent; 017 is followed directly by 019.
        bankList(51) = "019"                                       '支店コード
        bankList(52) = "ｲﾄｲｶﾞﾜ"                                    '支店名カナ
        bankList(53) = "糸魚川"                                    '支店名漢字
        ' Code 020 is absent as well, so the final row, 021, is k = 17 at slots 54 to 56 rather
        ' than k = 20.
        bankList(54) = "021"                                       '支店コード
        bankList(55) = "ﾀﾞｲｶﾞｸﾏｴ"                                  '支店名カナ
        bankList(56) = "大学前"                                    '支店名漢字
        ' Returns bankSub's result unchanged.
        Return bankSub(prmCd, bankList)
    End Function

    ''' <summary>
    ''' Builds the 12-branch table for bank code 1377. Codes 001 to 012 run without gaps.
    ''' </summary>
    Private Function bankListProc1377(i支店コード As String) As String
        Dim prmCd As String
        Dim bankList() As String

        prmCd = i支店コード
        ' Upper bound 38 gives 39 slots: 3 + 12 × 3 = 39. Code "012" is k = 11 at slots 36, 37 and
        ' 38.
        ReDim bankList(38)

        bankList(0) = "1377"                                       '銀行コード
        bankList(1) = "ｱﾗｲｼﾝｷﾝ"                                    '銀行名カナ
        bankList(2) = "新井信金"                                   '銀行名漢字
        bankList(3) = "001"                                        '支店コード
        bankList(4) = "ﾎﾝﾃﾝ"                                       '支店名カナ
        bankList(5) = "本店"                                       '支店名漢字
        bankList(6) = "002"                                        '支店コード
        bankList(7) = "ﾀｸﾞﾁ"                                       '支店名カナ
        bankList(8) = "田口"                                       '支店名漢字
        bankList(9) = "003"                                        '支店コード
        bankList(10) = "ｱｶｸﾗ"                                      '支店名カナ
        bankList(11) = "赤倉"                                      '支店名漢字
        bankList(12) = "004"                                       '支店コード
        bankList(13) = "ｸﾛﾋﾒ"                                      '支店名カナ
        bankList(14) = "黒姫"                                      '支店名漢字
        bankList(15) = "005"                                       '支店コード
        bankList(16) = "ｲﾄｲｶﾞﾜ"                                    '支店名カナ
        bankList(17) = "糸魚川"                                    '支店名漢字
        bankList(18) = "006"                                       '支店コード
        bankList(19) = "ﾜｷﾉﾀﾞ"                                     '支店名カナ
        bankList(20) = "脇野田"                                    '支店名漢字
        bankList(21) = "007"                                       '支店コード
        bankList(22) = "ﾅｶｺﾞｳ"                                     '支店名カナ
        bankList(23) = "中郷"                                      '支店名漢字
        bankList(24) = "008"                                       '支店コード
        bankList(25) = "ﾐﾅﾐ"                                       '支店名カナ
        bankList(26) = "南"                                        '支店名漢字
        bankList(27) = "009"                                       '支店コード
        bankList(28) = "ｾｷﾔﾏ"                                      '支店名カナ
        bankList(29) = "関山"                                      '支店名漢字
        bankList(30) = "010"                                       '支店コード
        bankList(31) = "ｲﾀｸﾗ"                                      '支店名カナ
        bankList(32) = "板倉"                                      '支店名漢字
        bankList(33) = "011"                                       '支店コード
        bankList(34) = "ｷﾀ"                                        '支店名カナ
        bankList(35) = "北"                                        '支店名漢字
        bankList(36) = "012"                                       '支店コード
        bankList(37) = "ｻﾝﾜ"                                       '支店名カナ
        bankList(38) = "三和"                                      '支店名漢字
        ' The result comes entirely from bankSub for this code and array.
        Return bankSub(prmCd, bankList)
    End Function

    ''' <summary>
    ''' Builds the 7-branch table for bank code 1379 with contiguous codes 001 to 007, in the same
    ''' layout as the other builders.
    ''' </summary>
    Private Function bankListProc1379(i支店コード As String) As String
        Dim prmCd As String
        Dim bankList() As String

        prmCd = i支店コード
        ' Upper bound 23 gives 24 slots: 3 + 7 × 3 = 24. The last row, "007", fills slots 21 to
        ' 23.
        ReDim bankList(23)

        bankList(0) = "1379"                                       '銀行コード
        bankList(1) = "ﾑﾗｶﾐｼﾝｷﾝ"                                   '銀行名カナ
        bankList(2) = "村上信金"                                   '銀行名漢字
        bankList(3) = "001"                                        '支店コード
        bankList(4) = "ﾎﾝﾃﾝ"                                       '支店名カナ
        bankList(5) = "本店"                                       '支店名漢字
        bankList(6) = "002"                                        '支店コード
        bankList(7) = "ｲﾜﾌﾈ"                                       '支店名カナ
        bankList(8) = "岩船"                                       '支店名漢字
        bankList(9) = "003"                                        '支店コード
        bankList(10) = "ｾｷｶﾜ"                                      '支店名カナ
        bankList(11) = "関川"                                      '支店名漢字
        bankList(12) = "004"                                       '支店コード
        bankList(13) = "ﾌﾔ"                                        '支店名カナ
        bankList(14) = "府屋"                                      '支店名漢字
        bankList(15) = "005"                                       '支店コード
        bankList(16) = "ｴｷﾏｴ"                                      '支店名カナ
        bankList(17) = "駅前"                                      '支店名漢字
        bankList(18) = "006"                                       '支店コード
        bankList(19) = "ｱﾗｶﾜ"                                      '支店名カナ
        bankList(20) = "荒川"                                      '支店名漢字
        bankList(21) = "007"                                       '支店コード
        bankList(22) = "ﾋｶﾞｼ"                                      '支店名カナ
        bankList(23) = "東"                                        '支店名漢字
        ' Returns whatever bankSub yields for the requested code and this array.
        Return bankSub(prmCd, bankList)
    End Function

    ''' <summary>
    ''' Builds the 9-branch table for bank code 1380 with contiguous codes 001 to 009 and forwards
    ''' it to bankSub.
    ''' </summary>
    Private Function bankListProc1380(i支店コード As String) As String
        Dim prmCd As String
        Dim bankList() As String

        prmCd = i支店コード
        ' Upper bound 29 gives 30 slots: 3 + 9 × 3 = 30. Code "009" is k = 8 at slots 27, 28 and
        ' 29.
        ReDim bankList(29)

        bankList(0) = "1380"                                       '銀行コード
        bankList(1) = "ｶﾓｼﾝｷﾝ"                                     '銀行名カナ
        bankList(2) = "加茂信金"                                   '銀行名漢字
        bankList(3) = "001"                                        '支店コード
        bankList(4) = "ﾎﾝﾃﾝ"                                       '支店名カナ
        bankList(5) = "本店"                                       '支店名漢字
        bankList(6) = "002"                                        '支店コード
        bankList(7) = "ｺﾞｾﾝ"                                       '支店名カナ
        bankList(8) = "五泉"                                       '支店名漢字
        bankList(9) = "003"                                        '支店コード
        bankList(10) = "ﾑﾗﾏﾂ"                                      '支店名カナ
        bankList(11) = "村松"                                      '支店名漢字
        bankList(12) = "004"                                       '支店コード
        bankList(13) = "ﾆｲﾂ"                                       '支店名カナ
        bankList(14) = "新津"                                      '支店名漢字
        bankList(15) = "005"                                       '支店コード
        bankList(16) = "ﾆｼｶﾓ"                                      '支店名カナ
        bankList(17) = "西加茂"                                    '支店名漢字
        bankList(18) = "006"                                       '支店コード
        bankList(19) = "ﾀｶﾞﾐ"                                      '支店名カナ
        bankList(20) = "田上"                                      '支店名漢字
        bankList(21) = "007"                                       '支店コード
        bankList(22) = "ｼﾞﾖｳｼﾞﾖｳ"                                   '支店名カナ
        bankList(23) = "上条"                                      '支店名漢字
        bankList(24) = "008"                                       '支店コード
        bankList(25) = "ｷﾀｶﾐ"                                      '支店名カナ
        bankList(26) = "北上"                                      '支店名漢字
        bankList(27) = "009"                                       '支店コード
        bankList(28) = "ｼﾛﾈ"                                       '支店名カナ
        bankList(29) = "白根"                                      '支店名漢字
        ' The value returned is bankSub's, unchanged.
        Return bankSub(prmCd, bankList)
    End Function

    ''' <summary>
    ''' Builds the 25-branch table for bank code 1385 and forwards it with the requested code to
    ''' bankSub. Unlike the other tables, its codes start at 011 and are sparse, clustered by tens.
    ''' </summary>
    Private Function bankListProc1385(i支店コード As String) As String
        Dim prmCd As String
        Dim bankList() As String

        prmCd = i支店コード
        ' Upper bound 77 gives 78 slots: 3 + 25 × 3 = 78. The last index, 77, is 5 + 3 × 24, the
        ' kanji of row k = 24.
        ReDim bankList(77)

        bankList(0) = "1385"                                       '銀行コード
        bankList(1) = "ｺｳﾌｼﾝｷﾝ"                                    '銀行名カナ
        bankList(2) = "甲府信金"                                   '銀行名漢字
        ' The first code here is 011, not 001, and the head-office names sit in this row, so this
        ' table holds no 001 to 010 rows at all.
        bankList(3) = "011"                                        '支店コード
        bankList(4) = "ﾎﾝﾃﾝ"                                       '支店名カナ
        bankList(5) = "本店"                                       '支店名漢字
        bankList(6) = "013"                                        '支店コード
        bankList(7) = "ﾕﾑﾗ"                                        '支店名カナ
        bankList(8) = "湯村"                                       '支店名漢字
        bankList(9) = "014"                                        '支店コード
        bankList(10) = "ﾐﾄﾞﾘﾏﾁ"                                    '支店名カナ
        bankList(11) = "緑町"                                      '支店名漢字
        bankList(12) = "015"                                       '支店コード
        bankList(13) = "ｷﾀ"                                        '支店名カナ
        bankList(14) = "北"                                        '支店名漢字
        bankList(15) = "016"                                       '支店コード
        bankList(16) = "ﾐﾅﾐ"                                       '支店名カナ
        bankList(17) = "南"                                        '支店名漢字
        bankList(18) = "017"                                       '支店コード
        bankList(19) = "ｺｸﾎﾞ"                                      '支店名カナ
        bankList(20) = "国母"                                      '支店名漢字
        bankList(21) = "018"                                       '支店コード
        bankList(22) = "ﾆｼ"                                        '支店名カナ
        bankList(23) = "西"                                        '支店名漢字
        bankList(24) = "019"                                       '支店コード
        bankList(25) = "ﾋｶﾞｼ"                                      '支店名カナ
        bankList(26) = "東"                                        '支店名漢字
        bankList(27) = "022"                                       '支店コード
        bankList(28) = "ｱｻｹ"                                       '支店名カナ
        bankList(29) = "朝気"                                      '支店名漢字
        bankList(30) = "023"                                       '支店コード
        bankList(31) = "ｵｵｻﾄ"                                      '支店名カナ
        bankList(32) = "大里"                                      '支店名漢字
        ' Because codes are sparse, position and code number differ widely here: "031" is only the
        ' eleventh row, k = 10, at slots 33 to 35 (3 + 3 × 10).
        bankList(33) = "031"                                       '支店コード
        bankList(34) = "ｴﾝｻﾞﾝ"                                     '支店名カナ
        bankList(35) = "塩山"                                      '支店名漢字
        bankList(36) = "041"                                       '支店コード
        bankList(37) = "ｶﾉｳｲﾜ"                                     '支店名カナ
        bankList(38) = "加納岩"                                    '支店名漢字
        bankList(39) = "042"                                       '支店コード
        bankList(40) = "ﾔﾏﾅｼﾐﾅﾐ"                                   '支店名カナ
        bankList(41) = "山梨南"                                    '支店名漢字
        bankList(42) = "051"                                       '支店コード
        bankList(43) = "ﾆﾗｻｷ"                                      '支店名カナ
        bankList(44) = "韮崎"                                      '支店名漢字
        bankList(45) = "052"                                       '支店コード
        bankList(46) = "ﾌｼﾞｲ"                                      '支店名カナ
        bankList(47) = "藤井"                                      '支店名漢字
        bankList(48) = "061"                                       '支店コード
        bankList(49) = "ﾅｶﾞｻｶ"                                     '支店名カナ
        bankList(50) = "長坂"                                      '支店名漢字
        bankList(51) = "071"                                       '支店コード
        bankList(52) = "ﾀﾄﾐ"                                       '支店名カナ
        bankList(53) = "田富"                                      '支店名漢字
        bankList(54) = "072"                                       '支店コード
        bankList(55) = "ﾘﾕｳｵｳ"                                     '支店名カナ
        bankList(56) = "竜王"                                      '支店名漢字
        bankList(57) = "073"                                       '支店コード
        bankList(58) = "ｼｷｼﾏ"                                      '支店名カナ
        bankList(59) = "敷島"                                      '支店名漢字
        ' Code 074 is skipped, and 078 and 080 are skipped further down. New codes must be
        ' inserted in ascending order and the ReDim raised by 3 for each added row.
        bankList(60) = "075"                                       '支店コード
        bankList(61) = "ﾘﾕｳｵｳﾐﾅﾐ"                                  '支店名カナ
        bankList(62) = "竜王南"                                    '支店名漢字
        bankList(63) = "076"                                       '支店コード
        bankList(64) = "ｸｼｶﾞﾀ"                                     '支店名カナ
        bankList(65) = "櫛形"                                      '支店名漢字
        bankList(66) = "077"                                       '支店コード
        bankList(67) = "ﾀﾏﾎ"                                       '支店名カナ
        bankList(68) = "玉穂"                                      '支店名漢字
        bankList(69) = "079"                                       '支店コード
        bankList(70) = "ｼﾗﾈ"                                       '支店名カナ
        bankList(71) = "白根"                                      '支店名漢字
        bankList(72) = "081"                                       '支店コード
        bankList(73) = "ﾌｴﾌｷ"                                      '支店名カナ
        bankList(74) = "笛吹"                                      '支店名漢字
        bankList(75) = "082"                                       '支店コード
        bankList(76) = "ｲｻﾜ"                                       '支店名カナ
        bankList(77) = "石和"                                      '支店名漢字
        ' Returns bankSub's result for the requested code and this sparse table, unchanged.
        Return bankSub(prmCd, bankList)
    End Function

End Class
