' Holds fixed branch tables for two four-digit bank codes and hands a branch code, together with
' one of those tables, to bankSub. Each private function builds a new flat string array. In that
' array every three consecutive elements form one record: a code, a half-width katakana reading
' and a kanji name. The bank's own record always comes first. The array and the requested branch
' code go to bankSub, and its return value is passed back unchanged, so each call rebuilds its
' whole table.
Partial Public Class fc銀行コード辞書
    ''' <summary>
    ''' The branch code is not validated, trimmed or padded in this method; it is forwarded exactly
    ''' as received to bankSub along with the table built below.
    ''' </summary>
    Private Function bankListProc0164(ByVal i支店コード As String) As String
        Dim ary() As String

        ' The upper bound 230 gives 231 elements, exactly 77 records of three: the bank record
        ' plus 76 branches. Each added or removed branch changes this bound by 3. A bound that is
        ' too small makes the last assignments throw IndexOutOfRangeException. A bound that is too
        ' large leaves trailing Nothing elements that are still passed on.
        ReDim ary(230)
        ' Record 0 describes the bank itself rather than a branch. Its four-digit code matches the
        ' number in the method name, and the katakana and kanji names follow it.
        ary(0) = "0164"
        ary(1) = "ﾀｼﾞﾏ"
        ary(2) = "但馬"

        ' Branch records start here. Record k occupies indices 3k, 3k+1 and 3k+2. For example,
        ' code 312 is record 7, so its code is at 21, its reading at 22 and its name at 23.
        ary(3) = "304"
        ary(4) = "ﾊﾏｻｶ"
        ary(5) = "浜坂"

        ary(6) = "305"
        ary(7) = "ﾕﾑﾗ"
        ary(8) = "湯村"

        ary(9) = "306"
        ary(10) = "ｶｽﾐ"
        ary(11) = "香住"

        ary(12) = "307"
        ary(13) = "ﾑﾗｵｶ"
        ary(14) = "村岡"

        ary(15) = "310"
        ary(16) = "ﾀｹﾉ"
        ary(17) = "竹野"

        ary(18) = "311"
        ary(19) = "ｷﾉｻｷ"
        ary(20) = "城崎"

        ary(21) = "312"
        ary(22) = "ﾎﾝﾃﾝ"
        ary(23) = "本店営業部"

        ary(24) = "313"
        ary(25) = "ﾄﾖｵｶﾋｶﾞｼ"
        ary(26) = "豊岡東"

        ary(27) = "314"
        ary(28) = "ｲﾂﾞｼ"
        ary(29) = "出石"

        ary(30) = "315"
        ary(31) = "ﾋﾀﾞｶ"
        ary(32) = "日高"

        ary(33) = "316"
        ary(34) = "ﾖｳｶ"
        ary(35) = "八鹿"

        ary(36) = "317"
        ary(37) = "ﾋﾛﾀﾆ"
        ary(38) = "広谷"

        ary(39) = "319"
        ary(40) = "ｵｵﾔ"
        ary(41) = "大屋"

        ary(42) = "320"
        ary(43) = "ﾜﾀﾞﾔﾏ"
        ary(44) = "和田山"

        ary(45) = "321"
        ary(46) = "ｻﾝﾄｳ"
        ary(47) = "山東"

        ary(48) = "322"
        ary(49) = "ﾆｲ"
        ary(50) = "新井"

        ary(51) = "323"
        ary(52) = "ｲｸﾉ"
        ary(53) = "生野"

        ary(54) = "324"
        ary(55) = "ﾋﾒｼﾞ"
        ary(56) = "姫路"

        ary(57) = "325"
        ary(58) = "ﾋﾒｼﾞﾋｶﾞｼ"
        ary(59) = "姫路東"

        ary(60) = "326"
        ary(61) = "ｺｳﾍﾞ"
        ary(62) = "神戸"

        ary(63) = "327"
        ary(64) = "ｶｺｶﾞﾜ"
        ary(65) = "加古川"

        ary(66) = "328"
        ary(67) = "ｱｶｼ"
        ary(68) = "明石"

        ary(69) = "329"
        ary(70) = "ﾅｶﾞﾀ"
        ary(71) = "長田"

        ary(72) = "330"
        ary(73) = "ｵｵｻｶ"
        ary(74) = "大阪"

        ary(75) = "331"
        ary(76) = "ｷﾖｳﾄ"
        ary(77) = "京都"

        ary(78) = "332"
        ary(79) = "ﾂｶｸﾞﾁ"
        ary(80) = "塚口"

        ary(81) = "333"
        ary(82) = "ｺｳﾅﾝ"
        ary(83) = "甲南"

        ary(84) = "334"
        ary(85) = "ﾆｼﾉﾐﾔｷﾀｸﾞﾁ"
        ary(86) = "西宮北口"

        ary(87) = "335"
        ary(88) = "ｳｵｽﾞﾐ"
        ary(89) = "魚住"

        ary(90) = "336"
        ary(91) = "ﾀﾙﾐ"
        ary(92) = "垂水"

        ary(93) = "337"
        ary(94) = "ﾀｶﾗﾂﾞｶ"
        ary(95) = "宝塚"

        ary(96) = "338"
        ary(97) = "ｺｳﾖｳｴﾝ"
        ary(98) = "甲陽園"

        ary(99) = "339"
        ary(100) = "ｶﾐﾂﾂｲ"
        ary(101) = "上筒井"

        ary(102) = "340"
        ary(103) = "ｲﾀﾐ"
        ary(104) = "伊丹"

        ary(105) = "341"
        ary(106) = "ﾂｷﾐﾔﾏ"
        ary(107) = "月見山"

        ary(108) = "342"
        ary(109) = "ﾐｷ"
        ary(110) = "三木"

        ary(111) = "343"
        ary(112) = "ｵﾉ"
        ary(113) = "小野"

        ary(114) = "344"
        ary(115) = "ﾀｶｻｺﾞ"
        ary(116) = "高砂"

        ary(117) = "345"
        ary(118) = "ｲﾅﾐ"
        ary(119) = "稲美"

        ary(120) = "347"
        ary(121) = "ｶｻｲ"
        ary(122) = "加西"

        ary(123) = "348"
        ary(124) = "ﾆｼﾜｷ"
        ary(125) = "西脇"

        ary(126) = "349"
        ary(127) = "ﾐﾄﾞﾘｶﾞｵｶ"
        ary(128) = "緑が丘"

        ary(129) = "350"
        ary(130) = "ｻﾝﾀﾞ"
        ary(131) = "三田"

        ary(132) = "351"
        ary(133) = "ﾓﾓﾔﾏﾀﾞｲ"
        ary(134) = "桃山台"

        ary(135) = "352"
        ary(136) = "ｱｵﾔﾏ"
        ary(137) = "青山"

        ary(138) = "353"
        ary(139) = "ｱｸﾗ"
        ary(140) = "安倉"

        ' This katakana reading contains an ASCII hyphen among the half-width katakana. Any
        ' comparison on the reading sees that character as written.
        ary(141) = "354"
        ary(142) = "ﾆｼｱｶｼ"
        ary(143) = "西明石"

        ary(144) = "355"
        ary(145) = "ﾐﾉﾀﾆ"
        ary(146) = "箕谷"

        ary(147) = "356"
        ary(148) = "ﾊﾘﾏ"
        ary(149) = "播磨"

        ary(150) = "358"
        ary(151) = "ｶﾜﾆｼ"
        ary(152) = "川西"

        ary(153) = "359"
        ary(154) = "ｼﾖｳﾜﾁﾖｳ"
        ' Codes ascend through every record of this table, jumping here from 378 to 405. Inserting
        ' a new branch in code order keeps that pattern.
        ary(155) = "昭和町"

        ary(156) = "360"
        ary(157) = "ﾜﾀﾞﾔﾏﾋｶﾞｼ"
        ary(158) = "和田山東"

        ary(159) = "361"
        ary(160) = "ﾆｼﾉﾐﾔ"
        ary(161) = "西宮"

        ary(162) = "362"
        ary(163) = "ﾌｸﾁﾔﾏ"
        ary(164) = "福知山"

        ary(165) = "363"
        ' This is the last record, ending at index 230, which is the array's upper bound. A branch
        ' appended after it needs the ReDim bound raised to 233 first.
        ary(166) = "ｾｷﾉﾐﾔ"
        ary(167) = "関宮"

        ary(168) = "364"
        ary(169) = "ﾋｶﾞｼｶｺｶﾞﾜ"
        ary(170) = "東加古川"

        ary(171) = "365"
        ary(172) = "ﾌｸｻｷ"
        ary(173) = "福崎"

        ary(174) = "366"
        ary(175) = "ﾋﾖｳｺﾞ"
        ary(176) = "兵庫"

        ary(177) = "367"
        ary(178) = "ｻｻﾔﾏ"
        ary(179) = "篠山"

        ary(180) = "368"
        ary(181) = "ﾌｼﾞﾜﾗﾀﾞｲ"
        ary(182) = "藤原台"

        ary(183) = "369"
        ary(184) = "ｵｵｸﾎﾞ"
        ary(185) = "大久保"

        ary(186) = "370"
        ary(187) = "ﾛﾂｺｳﾐﾁ"
        ary(188) = "六甲道"

        ary(189) = "371"
        ary(190) = "ｶﾝｻﾞｷ"
        ary(191) = "神崎"

        ary(192) = "372"
        ary(193) = "ｶｲﾊﾞﾗ"
        ary(194) = "柏原"

        ary(195) = "373"
        ary(196) = "ｺ-ﾌﾟﾃﾞｲｽﾞﾄﾖｵｶ"
        ary(197) = "コープデイズ豊岡"

        ary(198) = "374"
        ary(199) = "ﾑｺﾉｿｳ"
        ary(200) = "武庫之荘"

        ary(201) = "375"
        ary(202) = "ｱｼﾔｷﾀ"
        ary(203) = "芦屋北"

        ary(204) = "376"
        ary(205) = "ｸﾗｸｴﾝ"
        ary(206) = "苦楽園"

        ary(207) = "377"
        ary(208) = "ﾅｶﾔﾏﾃﾞﾗ"
        ary(209) = "中山寺"

        ary(210) = "378"
        ary(211) = "ｾｲｼﾝﾁﾕｳｵｳ"
        ary(212) = "西神中央"

        ary(213) = "405"
        ary(214) = "ｼﾞﾕｳｺﾞ"
        ary(215) = "十戸"

        ary(216) = "411"
        ary(217) = "ﾐﾅﾄ"
        ary(218) = "港"

        ary(219) = "412"
        ary(220) = "ﾄｲﾔﾏﾁ"
        ary(221) = "問屋町"

        ary(222) = "420"
        ary(223) = "ﾀｹﾀﾞ"
        ary(224) = "竹田"

        ary(225) = "433"
        ary(226) = "ｳｽﾞｶﾞﾓﾘ"
        ary(227) = "渦ヶ森"

        ary(228) = "480"
        ary(229) = "ｱｷﾊﾞﾀﾞｲ"
        ary(230) = "秋葉台出張所"

        ' The whole array, header record included, goes to bankSub together with the requested
        ' code, and whatever it returns becomes this function's result.
        Return bankSub(i支店コード, ary)

    End Function
    ''' <summary>
    ''' Follows the same pattern as the table above, for bank code 0166: one header record followed
    ''' by branch records, then a hand-off to bankSub with the given branch code.
    ''' </summary>
    Private Function bankListProc0166(ByVal i支店コード As String) As String
        Dim ary() As String

        ' The upper bound 194 gives 195 elements, that is 65 records: the header and 64 branches.
        ' The bound must stay equal to three times the record count minus one.
        ReDim ary(194)
        ' As in the other table, index 0 holds the four-digit bank code from the method name, and
        ' indices 1 and 2 hold the bank's own names.
        ary(0) = "0166"
        ary(1) = "ﾄﾂﾄﾘ"
        ary(2) = "鳥取"

        ary(3) = "111"
        ary(4) = "ﾎﾝﾃﾝ"
        ary(5) = "本店営業部"

        ary(6) = "112"
        ary(7) = "ｹﾝﾁﾖｳﾏｴ"
        ary(8) = "県庁前出張所"

        ' Branch 113 repeats the bank's katakana and kanji names from indices 1 and 2, so the
        ' names alone do not tell this branch apart from the header record. Only the code and the
        ' position distinguish them.
        ary(9) = "113"
        ary(10) = "ﾄﾂﾄﾘ"
        ary(11) = "鳥取"

        ary(12) = "114"
        ary(13) = "ﾄﾂﾄﾘﾋｶﾞｼ"
        ary(14) = "鳥取東"

        ary(15) = "116"
        ary(16) = "ﾄﾂﾄﾘﾆｼ"
        ary(17) = "鳥取西"

        ary(18) = "117"
        ary(19) = "ｺﾔﾏ"
        ary(20) = "湖山"

        ary(21) = "118"
        ary(22) = "ﾄﾂﾄﾘｼﾔｸｼﾖ"
        ary(23) = "鳥取市役所"

        ary(24) = "119"
        ary(25) = "ﾄﾂﾄﾘﾐﾅﾐ"
        ary(26) = "鳥取南"

        ary(27) = "120"
        ary(28) = "ﾖｼﾅﾘ"
        ary(29) = "吉成"

        ary(30) = "121"
        ary(31) = "ｲﾜﾐ"
        ary(32) = "岩美"

        ary(33) = "122"
        ary(34) = "ﾄﾂﾄﾘｹﾝﾁﾖｳ"
        ary(35) = "鳥取県庁"

        ' The kanji name here carries a suffix that the katakana reading leaves out. The two name
        ' fields are stored as written and are not derived from each other, so both must be edited
        ' when a name changes.
        ary(36) = "123"
        ary(37) = "ｽｴﾂﾈ"
        ary(38) = "末恒出張所"

        ary(39) = "124"
        ary(40) = "ﾄﾂﾄﾘｷﾀ"
        ary(41) = "鳥取北"

        ary(42) = "126"
        ary(43) = "ﾃﾞﾝｴﾝﾁﾖｳ"
        ary(44) = "田園町出張所"

        ary(45) = "127"
        ary(46) = "ｻﾝｷﾞﾖｳｶｲｶﾝ"
        ary(47) = "産業会館"

        ary(48) = "131"
        ary(49) = "ﾁｽﾞ"
        ary(50) = "智頭"

        ary(51) = "132"
        ary(52) = "ﾜｶｻ"
        ary(53) = "若桜"

        ary(54) = "133"
        ary(55) = "ｶﾜﾊﾞﾗ"
        ary(56) = "河原"

        ary(57) = "134"
        ary(58) = "ｺｵｹﾞ"
        ary(59) = "郡家"

        ary(60) = "141"
        ary(61) = "ｻｶｲﾁﾕｳｵｳ"
        ary(62) = "境中央"

        ary(63) = "143"
        ary(64) = "ｸﾗﾖｼﾋｶﾞｼ"
        ary(65) = "倉吉東出張所"

        ary(66) = "144"
        ary(67) = "ﾄﾂﾄﾘｴｷﾅﾝ"
        ary(68) = "鳥取駅南"

        ary(69) = "148"
        ary(70) = "ﾐｻｻ"
        ary(71) = "三朝出張所"

        ary(72) = "149"
        ary(73) = "ｾｷｶﾞﾈ"
        ary(74) = "関金出張所"

        ary(75) = "150"
        ary(76) = "ｸﾗﾖｼ"
        ary(77) = "倉吉"

        ary(78) = "151"
        ary(79) = "ｸﾗﾖｼﾁﾕｳｵｳ"
        ary(80) = "倉吉中央"

        ary(81) = "152"
        ary(82) = "ﾄｳﾊｸ"
        ary(83) = "東伯"

        ary(84) = "153"
        ary(85) = "ｱｶｻｷ"
        ary(86) = "赤碕出張所"

        ary(87) = "154"
        ary(88) = "ｱｵﾔ"
        ary(89) = "青谷"

        ary(90) = "155"
        ary(91) = "ﾊﾏﾑﾗ"
        ary(92) = "浜村"

        ary(93) = "157"
        ary(94) = "ﾀﾞｲｴｲ"
        ary(95) = "大栄"

        ary(96) = "158"
        ary(97) = "ﾊﾜｲ"
        ary(98) = "羽合"

        ary(99) = "159"
        ary(100) = "ﾅｶﾔﾏ"
        ary(101) = "中山出張所"

        ary(102) = "160"
        ary(103) = "ﾖﾅｺﾞ"
        ary(104) = "米子"

        ary(105) = "162"
        ary(106) = "ﾖﾅｺﾞﾁﾕｳｵｳ"
        ary(107) = "米子中央"

        ary(108) = "163"
        ary(109) = "ﾖﾅｺﾞｴｷﾏｴ"
        ary(110) = "米子駅前"

        ary(111) = "164"
        ary(112) = "ｽﾐﾖｼ"
        ary(113) = "住吉"

        ary(114) = "166"
        ary(115) = "ｻｶｲﾐﾅﾄ"
        ary(116) = "境港"

        ary(117) = "167"
        ary(118) = "ﾖﾄﾞｴ"
        ary(119) = "淀江"

        ary(120) = "168"
        ary(121) = "ﾈｳ"
        ary(122) = "根雨"

        ary(123) = "169"
        ary(124) = "ｼﾖｳﾔﾏ"
        ary(125) = "生山"

        ary(126) = "170"
        ary(127) = "ｺﾞｾﾝｺﾞｸ"
        ary(128) = "五千石"

        ary(129) = "173"
        ary(130) = "ﾊﾀｶﾞｻｷ"
        ary(131) = "旗ヶ崎"

        ary(132) = "174"
        ary(133) = "ｾｲﾄﾞｳ"
        ary(134) = "誠道出張所"

        ary(135) = "176"
        ary(136) = "ﾖﾅｺﾞﾋｶﾞｼ"
        ary(137) = "米子東"

        ary(138) = "177"
        ary(139) = "ﾐﾂﾔﾅｷﾞ"
        ary(140) = "三柳"

        ary(141) = "180"
        ary(142) = "ﾐｿﾞｸﾞﾁ"
        ary(143) = "溝口出張所"

        ary(144) = "186"
        ary(145) = "ｶｲｹﾄﾞｵﾘ"
        ary(146) = "皆生通出張所"

        ary(147) = "187"
        ary(148) = "ﾖﾅｺﾞｼﾖｳｺｳｶｲｷﾞｼﾖ"
        ary(149) = "米子商工会議所"

        ary(150) = "190"
        ary(151) = "ﾅﾜ"
        ary(152) = "名和"

        ' Codes jump here from 190 to 271, and later to 375, 491 and 802. Ascending code order
        ' still holds through the end of this table.
        ary(153) = "271"
        ary(154) = "ﾏﾂｴ"
        ary(155) = "松江"

        ary(156) = "272"
        ary(157) = "ｲｽﾞﾓ"
        ary(158) = "出雲"

        ary(159) = "279"
        ary(160) = "ﾏﾂｴｷﾀ"
        ary(161) = "松江北"

        ary(162) = "284"
        ary(163) = "ｲｽﾞﾓｴｷﾏｴ"
        ary(164) = "出雲駅前"

        ary(165) = "285"
        ary(166) = "ﾔｽｷﾞ"
        ary(167) = "安来"

        ' Code 375 also appears in the first table under a different bank code with a different
        ' name. A branch code identifies a record only together with the table it is looked up in.
        ary(168) = "375"
        ary(169) = "ﾋﾛｼﾏ"
        ary(170) = "広島"

        ary(171) = "381"
        ary(172) = "ﾂﾔﾏ"
        ary(173) = "津山"

        ary(174) = "382"
        ary(175) = "ｵｶﾔﾏ"
        ary(176) = "岡山"

        ary(177) = "383"
        ary(178) = "ﾂﾔﾏﾋｶﾞｼ"
        ary(179) = "津山東"

        ary(180) = "389"
        ary(181) = "ﾂﾔﾏﾆｼ"
        ary(182) = "津山西"

        ary(183) = "491"
        ary(184) = "ｵｵｻｶ"
        ary(185) = "大阪"

        ary(186) = "802"
        ary(187) = "ｲｵﾝﾋｴﾂﾞ"
        ary(188) = "イオン日吉津"

        ary(189) = "803"
        ary(190) = "ｻｲﾊｸ"
        ary(191) = "西伯代理店"

        ' This is the last record, at indices 192 to 194, and 194 is the ReDim bound. A new branch
        ' appended below needs the bound raised to 197.
        ary(192) = "804"
        ary(193) = "ｲｵﾝﾄﾂﾄﾘｷﾀ"
        ary(194) = "イオン鳥取北"

        ' Performs the same hand-off as the first function: the full array and the unchanged
        ' branch code go to bankSub, and its result is returned directly.
        Return bankSub(i支店コード, ary)

    End Function
End Class
