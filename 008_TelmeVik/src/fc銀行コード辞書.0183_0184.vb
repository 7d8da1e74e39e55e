' Holds the branch tables for two four-digit bank codes, 0183 and 0184, as hard-coded data in one
' part of the partial class fc銀行コード辞書. Each function builds a flat string array of triples: a
' code, a half-width katakana reading and a kanji name. The first triple describes the bank
' itself, and each later triple describes one branch. The function then passes that array and the
' caller's branch code to bankSub and returns whatever bankSub returns. The two functions share no
' state, because each call allocates and fills its own local array, so they can be called
' repeatedly and in any order. Option Strict Off permits implicit narrowing conversions and late
' binding in this file, while Option Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On
Partial Public Class fc銀行コード辞書
	
    ''' <summary>
    ''' The branch code argument is not inspected or changed here. It goes unchanged to bankSub
    ''' together with the table for bank code 0183. Because the function is Private, it can only be
    ''' called from inside fc銀行コード辞書.
    ''' </summary>
    Private Function bankListProc0183(ByVal i支店コード As String) As String
        ' An upper bound of 311 gives 312 elements, exactly 104 triples: one header triple plus
        ' 103 branch triples. To add a branch, raise the bound by 3 and fill indexes 312, 313 and
        ' 314. Writing past the bound throws IndexOutOfRangeException, and a raised bound that is
        ' left unfilled leaves the trailing elements as Nothing.
        Dim bankList(311) As String
        ' Indexes 0, 1 and 2 hold the bank's own four-digit code, reading and name, not a branch,
        ' so branch triples start at index 3. For triple k, the code is at 3k, the reading at 3k+1
        ' and the name at 3k+2.
        bankList(0) = "0183" : bankList(1) = "ｵｵｲﾀ" : bankList(2) = "大分"
        ' Branch codes are stored as three-character, zero-padded strings ("001", not "1"), in
        ' ascending order and with no repeats. For example, branch "005" is triple 5, so its
        ' fields sit at indexes 15, 16 and 17.
        bankList(3) = "001" : bankList(4) = "ﾎﾝﾃﾝ" : bankList(5) = "本店"
        bankList(6) = "002" : bankList(7) = "ﾋｶﾞｼ" : bankList(8) = "東"
        bankList(9) = "003" : bankList(10) = "ﾆｼ" : bankList(11) = "西"
        bankList(12) = "004" : bankList(13) = "ﾐﾅﾐ" : bankList(14) = "南"
        bankList(15) = "005" : bankList(16) = "ﾆｼｼﾞﾝﾏﾁ" : bankList(17) = "西新町"
        bankList(18) = "006" : bankList(19) = "ｵｵｲﾀｴｷﾏｴ" : bankList(20) = "大分駅前"
        ' Readings write contracted sounds with full-size half-width kana (ﾁﾖｳ rather than ﾁｮｳ).
        ' Every reading in both tables follows this spelling.
        bankList(21) = "007" : bankList(22) = "ｹﾝﾁﾖｳﾅｲ" : bankList(23) = "県庁内"
        bankList(24) = "008" : bankList(25) = "ﾅｶｼﾞﾏ" : bankList(26) = "中島"
        bankList(27) = "009" : bankList(28) = "ﾂﾙ" : bankList(29) = "津留"
        bankList(30) = "010" : bankList(31) = "ﾋｵｶ" : bankList(32) = "日岡"
        bankList(33) = "011" : bankList(34) = "ﾍﾂｷﾞ" : bankList(35) = "戸次"
        bankList(36) = "012" : bankList(37) = "ｵﾉﾔ" : bankList(38) = "小野屋"
        bankList(39) = "013" : bankList(40) = "ﾂﾙｻｷ" : bankList(41) = "鶴崎"
        bankList(42) = "014" : bankList(43) = "ｵｵｻﾞｲ" : bankList(44) = "大在"
        bankList(45) = "015" : bankList(46) = "ｻｶﾉｲﾁ" : bankList(47) = "坂ノ市"
        bankList(48) = "016" : bankList(49) = "ｻｶﾞﾉｾｷ" : bankList(50) = "佐賀関"
        bankList(51) = "017" : bankList(52) = "ﾍﾞﾂﾌﾟ" : bankList(53) = "別府"
        bankList(54) = "018" : bankList(55) = "ﾍﾞﾂﾌﾟﾐﾅﾐ" : bankList(56) = "別府南"
        bankList(57) = "019" : bankList(58) = "ﾍﾞﾂﾌﾟｷﾀﾊﾏ" : bankList(59) = "別府北浜"
        ' Codes skip numbers: 020 and 021 do not appear after 019. Because of these gaps, an array
        ' index cannot be computed from a code value; the code has to be taken from the triple
        ' itself.
        bankList(60) = "022" : bankList(61) = "ｶﾝﾅﾜ" : bankList(62) = "鉄輪"
        bankList(63) = "023" : bankList(64) = "ｶﾒｶﾞﾜ" : bankList(65) = "亀川"
        bankList(66) = "024" : bankList(67) = "ﾋｼﾞ" : bankList(68) = "日出"
        bankList(69) = "025" : bankList(70) = "ｷﾂｷ" : bankList(71) = "杵築"
        bankList(72) = "026" : bankList(73) = "ｱｷ" : bankList(74) = "安岐"
        bankList(75) = "027" : bankList(76) = "ｸﾆｻｷ" : bankList(77) = "国東"
        bankList(78) = "028" : bankList(79) = "ｸﾆﾐ" : bankList(80) = "国見"
        bankList(81) = "029" : bankList(82) = "ﾅｶﾂ" : bankList(83) = "中津"
        bankList(84) = "030" : bankList(85) = "ﾌｸｻﾞﾜﾄﾞｵﾘ" : bankList(86) = "福沢通"
        bankList(87) = "032" : bankList(88) = "ﾄﾞｳﾓﾝ" : bankList(89) = "洞門"
        bankList(90) = "033" : bankList(91) = "ｳｻ" : bankList(92) = "宇佐"
        ' A name can carry a suffix such as 代理店 or 出張所 that its reading leaves out, so a reading
        ' is not always a full transliteration of its name.
        bankList(93) = "034" : bankList(94) = "ｼﾞﾝｸﾞｳﾏｴ" : bankList(95) = "神宮前代理店"
        bankList(96) = "035" : bankList(97) = "ﾅｶﾞｽ" : bankList(98) = "長洲"
        bankList(99) = "036" : bankList(100) = "ｱｼﾞﾑ" : bankList(101) = "安心院"
        bankList(102) = "037" : bankList(103) = "ﾀｶﾀ" : bankList(104) = "高田"
        bankList(105) = "038" : bankList(106) = "ﾋﾀ" : bankList(107) = "日田"
        bankList(108) = "039" : bankList(109) = "ﾏﾒﾀ" : bankList(110) = "豆田"
        bankList(111) = "041" : bankList(112) = "ｸｽ" : bankList(113) = "玖珠"
        bankList(114) = "042" : bankList(115) = "ｺｺﾉｴ" : bankList(116) = "ここのえ"
        bankList(117) = "043" : bankList(118) = "ﾀｹﾀ" : bankList(119) = "竹田"
        bankList(120) = "044" : bankList(121) = "ｵｵﾉ" : bankList(122) = "大野"
        bankList(123) = "045" : bankList(124) = "ﾐｴ" : bankList(125) = "三重"
        bankList(126) = "046" : bankList(127) = "ｵｶﾞﾀ" : bankList(128) = "緒方"
        bankList(129) = "047" : bankList(130) = "ｲﾇｶｲ" : bankList(131) = "犬飼"
        bankList(132) = "048" : bankList(133) = "ﾉﾂ" : bankList(134) = "野津"
        bankList(135) = "049" : bankList(136) = "ｳｽｷ" : bankList(137) = "臼杵"
        bankList(138) = "051" : bankList(139) = "ﾂｸﾐ" : bankList(140) = "津久見"
        bankList(141) = "052" : bankList(142) = "ｻｲｷ" : bankList(143) = "佐伯"
        bankList(144) = "053" : bankList(145) = "ｻｲｷｴｷﾏｴ" : bankList(146) = "佐伯駅前"
        bankList(147) = "054" : bankList(148) = "ﾀﾞｲｶﾞｸﾄﾞｵﾘ" : bankList(149) = "大学通"
        bankList(150) = "055" : bankList(151) = "ｳｴﾉ" : bankList(152) = "上野"
        bankList(153) = "056" : bankList(154) = "ﾃﾂｺｳﾋﾞﾙ" : bankList(155) = "鐵鋼ビル"
        bankList(156) = "057" : bankList(157) = "ﾌﾙｺﾞｳ" : bankList(158) = "古国府"
        bankList(159) = "058" : bankList(160) = "ﾜｻﾀﾞ" : bankList(161) = "わさだ"
        bankList(162) = "059" : bankList(163) = "ﾂﾙﾐ" : bankList(164) = "鶴見"
        bankList(165) = "060" : bankList(166) = "ｱｹﾉ" : bankList(167) = "明野"
        bankList(168) = "061" : bankList(169) = "ﾕﾌｲﾝ" : bankList(170) = "湯布院"
        bankList(171) = "062" : bankList(172) = "ﾔﾏｶﾞ" : bankList(173) = "山香"
        bankList(174) = "063" : bankList(175) = "ｶﾏｴ" : bankList(176) = "蒲江"
        bankList(177) = "064" : bankList(178) = "ｼｷﾄﾞﾀﾞﾝﾁ" : bankList(179) = "敷戸団地出張所"
        bankList(180) = "065" : bankList(181) = "ﾁﾕｳｵｳｲﾁﾊﾞ" : bankList(182) = "中央市場"
        bankList(183) = "066" : bankList(184) = "ｼﾓｺﾞｵﾘ" : bankList(185) = "下郡"
        bankList(186) = "067" : bankList(187) = "ｾｲｹ" : bankList(188) = "勢家"
        bankList(189) = "068" : bankList(190) = "ｶｽｶﾞ" : bankList(191) = "春日出張所"
        bankList(192) = "069" : bankList(193) = "ｿｳﾀﾞﾀﾞﾝﾁ" : bankList(194) = "寒田団地"
        bankList(195) = "070" : bankList(196) = "ﾂﾙｲ" : bankList(197) = "鶴居"
        bankList(198) = "071" : bankList(199) = "ﾔﾊﾞｹｲ" : bankList(200) = "耶馬渓出張所"
        bankList(201) = "072" : bankList(202) = "ﾑｻｼ" : bankList(203) = "武蔵代理店"
        bankList(204) = "074" : bankList(205) = "ｶｸ" : bankList(206) = "賀来"
        bankList(207) = "075" : bankList(208) = "ｲｼｶﾞｷ" : bankList(209) = "石垣"
        bankList(210) = "076" : bankList(211) = "ｴﾑﾀ" : bankList(212) = "江無田"
        bankList(213) = "077" : bankList(214) = "ﾀｲﾖｳﾉｲｴ" : bankList(215) = "太陽の家"
        bankList(216) = "078" : bankList(217) = "ﾊｻﾏ" : bankList(218) = "挾間"
        bankList(219) = "079" : bankList(220) = "ﾊｷﾞﾜﾗ" : bankList(221) = "萩原"
        bankList(222) = "080" : bankList(223) = "ｲｶﾀﾞｲｶﾞｸﾏｴ" : bankList(224) = "医科大学前"
        bankList(225) = "081" : bankList(226) = "ｻｲｷﾅｶﾞｼﾏ" : bankList(227) = "佐伯長島"
        bankList(228) = "082" : bankList(229) = "ﾓﾘ" : bankList(230) = "森"
        bankList(231) = "084" : bankList(232) = "ﾊﾝﾀﾞ" : bankList(233) = "判田"
        bankList(234) = "085" : bankList(235) = "ﾌｼﾞﾐｶﾞｵｶ" : bankList(236) = "富士見が丘出張所"
        bankList(237) = "086" : bankList(238) = "ﾂﾙｵｶ" : bankList(239) = "鶴岡"
        bankList(240) = "087" : bankList(241) = "ｿｳｴﾝ" : bankList(242) = "荘園"
        bankList(243) = "088" : bankList(244) = "ｵｵｻﾀﾞ" : bankList(245) = "大貞"
        bankList(246) = "089" : bankList(247) = "ﾄﾓﾀﾞ" : bankList(248) = "友田"
        bankList(249) = "090" : bankList(250) = "ﾆｼﾞｶﾞｵｶ" : bankList(251) = "にじが丘出張所"
        bankList(252) = "093" : bankList(253) = "ﾜｶﾐﾔ" : bankList(254) = "若宮"
        bankList(255) = "094" : bankList(256) = "ﾅｶﾂﾋｶﾞｼ" : bankList(257) = "中津東"
        bankList(258) = "095" : bankList(259) = "ﾀｷｵ" : bankList(260) = "滝尾"
        bankList(261) = "096" : bankList(262) = "ﾐﾂﾖｼ" : bankList(263) = "光吉"
        ' The code sequence jumps from 096 to 101 here and from 118 to 204 further down, and
        ' ascending order holds across both jumps.
        bankList(264) = "101" : bankList(265) = "ﾉﾍﾞｵｶ" : bankList(266) = "延岡"
        bankList(267) = "102" : bankList(268) = "ﾌﾞｾﾞﾝ" : bankList(269) = "豊前"
        bankList(270) = "103" : bankList(271) = "ｺｸﾗ" : bankList(272) = "小倉"
        bankList(273) = "105" : bankList(274) = "ﾓｼﾞｴｷﾏｴ" : bankList(275) = "門司駅前"
        bankList(276) = "106" : bankList(277) = "ﾄﾊﾞﾀ" : bankList(278) = "戸畑"
        bankList(279) = "109" : bankList(280) = "ﾌｸｵｶ" : bankList(281) = "福岡"
        bankList(282) = "111" : bankList(283) = "ｵｵｻｶ" : bankList(284) = "大阪"
        bankList(285) = "112" : bankList(286) = "ﾄｳｷﾖｳ" : bankList(287) = "東京"
        bankList(288) = "114" : bankList(289) = "ｸﾏﾓﾄ" : bankList(290) = "熊本"
        bankList(291) = "116" : bankList(292) = "ﾐﾔｻﾞｷ" : bankList(293) = "宮崎"
        bankList(294) = "118" : bankList(295) = "ﾊｶﾀ" : bankList(296) = "博多"
        bankList(297) = "204" : bankList(298) = "ﾄﾐｸ" : bankList(299) = "富来出張所"
        bankList(300) = "206" : bankList(301) = "ｲﾏﾂﾞﾀｼﾞﾘ" : bankList(302) = "今津田尻出張所"
        bankList(303) = "216" : bankList(304) = "ｵｵｲﾀｼﾔｸｼﾖ" : bankList(305) = "大分市役所出張所"
        ' This reading and the next use an ASCII hyphen-minus instead of a katakana long-vowel
        ' mark. The same character appears in one reading of the 0184 table.
        bankList(306) = "230" : bankList(307) = "ﾜｻﾀﾞﾀｳﾝ" : bankList(308) = "わさだタウン出張所"
        ' This last triple fills index 311, the array's upper bound, so no element of the table is
        ' left as Nothing.
        bankList(309) = "231" : bankList(310) = "ﾛ-ﾝﾌﾟﾗｻﾞ" : bankList(311) = "ローンプラザ"

        ' Assigning to the function name sets the value that End Function returns. That value is
        ' whatever bankSub produces for this branch code and table, including when the code is
        ' empty or not in the table.
        bankListProc0183 = bankSub(i支店コード, bankList)
    End Function

    ''' <summary>
    ''' This function follows the same pattern for bank code 0184, and its array has the same triple
    ''' layout. The only differences are the array's length and its contents.
    ''' </summary>
    Private Function bankListProc0184(ByVal i支店コード As String) As String
        ' An upper bound of 293 gives 294 elements, which is 98 triples: one header plus 97
        ' branches. The two tables have different lengths, so anything that walks them must use
        ' the array's length, not a fixed size.
        Dim bankList(293) As String
        ' The header's reading and name match those of branch "100" further down. Codes are unique
        ' within the table, but names are not, so a name alone cannot pick out a single triple.
        bankList(0) = "0184" : bankList(1) = "ﾐﾔｻﾞｷ" : bankList(2) = "宮崎"
        ' Codes in this table start at "020" and mostly step by 5 or 10, so the numbering is much
        ' sparser than in the 0183 table.
        bankList(3) = "020" : bankList(4) = "ﾎﾝﾃﾝ" : bankList(5) = "本店"
        bankList(6) = "030" : bankList(7) = "ｹﾝﾁﾖｳ" : bankList(8) = "県庁"
        bankList(9) = "040" : bankList(10) = "ﾐﾔｻﾞｷｴｷﾏｴ" : bankList(11) = "宮崎駅前出張所"
        bankList(12) = "050" : bankList(13) = "ﾀﾁﾊﾞﾅﾄﾞｵﾘ" : bankList(14) = "橘通"
        bankList(15) = "060" : bankList(16) = "ｴﾋﾗ" : bankList(17) = "江平"
        bankList(18) = "065" : bankList(19) = "ｵｵｼﾏ" : bankList(20) = "大島"
        bankList(21) = "070" : bankList(22) = "ｵｵﾖﾄﾞ" : bankList(23) = "大淀"
        bankList(24) = "072" : bankList(25) = "ﾐﾅﾐﾐﾔｻﾞｷ" : bankList(26) = "南宮崎"
        bankList(27) = "076" : bankList(28) = "ﾆｼｵｵﾖﾄﾞ" : bankList(29) = "西大淀出張所"
        bankList(30) = "080" : bankList(31) = "ｱｵﾊﾞﾁﾖｳ" : bankList(32) = "青葉町"
        bankList(33) = "083" : bankList(34) = "ﾔﾅｷﾞﾏﾙ" : bankList(35) = "柳丸"
        bankList(36) = "085" : bankList(37) = "ﾁﾕｳｵｳｲﾁﾊﾞ" : bankList(38) = "中央市場"
        bankList(39) = "090" : bankList(40) = "ﾀﾞｲｸﾏﾁ" : bankList(41) = "大工町"
        bankList(42) = "093" : bankList(43) = "ｵｵﾂｶﾁﾕｳｵｳ" : bankList(44) = "大塚中央"
        bankList(45) = "095" : bankList(46) = "ｵｵﾂｶﾀﾞｲ" : bankList(47) = "大塚台出張所"
        bankList(48) = "096" : bankList(49) = "ｺﾏﾂﾀﾞｲ" : bankList(50) = "小松台出張所"
        bankList(51) = "098" : bankList(52) = "ｲｷﾒﾀﾞｲ" : bankList(53) = "生目台出張所"
        bankList(54) = "100" : bankList(55) = "ﾐﾔｻﾞｷ" : bankList(56) = "宮崎"
        bankList(57) = "101" : bankList(58) = "ﾐﾔｻﾞｷｼﾔｸｼﾖ" : bankList(59) = "宮崎市役所出張所"
        bankList(60) = "110" : bankList(61) = "ｼﾖｳﾜﾏﾁ" : bankList(62) = "昭和町"
        bankList(63) = "115" : bankList(64) = "ｲﾁﾉﾐﾔ" : bankList(65) = "一の宮"
        bankList(66) = "120" : bankList(67) = "ｼﾞﾝｸﾞｳ" : bankList(68) = "神宮"
        bankList(69) = "125" : bankList(70) = "ﾊﾅｶﾞｼﾏ" : bankList(71) = "花ヶ島"
        bankList(72) = "130" : bankList(73) = "ﾍｲﾜﾀﾞｲ" : bankList(74) = "平和台"
        bankList(75) = "135" : bankList(76) = "ｷﾘｼﾏﾁﾖｳ" : bankList(77) = "霧島町"
        bankList(78) = "140" : bankList(79) = "ｱｶｴ" : bankList(80) = "赤江"
        bankList(81) = "142" : bankList(82) = "ｷﾎﾞｳｶﾞｵｶ" : bankList(83) = "希望ヶ丘"
        bankList(84) = "143" : bankList(85) = "ｷﾊﾞﾅ" : bankList(86) = "木花"
        bankList(87) = "145" : bankList(88) = "ｽﾐﾖｼ" : bankList(89) = "住吉"
        bankList(90) = "150" : bankList(91) = "ｷﾖﾀｹ" : bankList(92) = "清武"
        bankList(93) = "155" : bankList(94) = "ｶﾉｳ" : bankList(95) = "加納"
        bankList(96) = "160" : bankList(97) = "ｸﾆﾄﾐ" : bankList(98) = "国富"
        bankList(99) = "170" : bankList(100) = "ﾀﾉ" : bankList(101) = "田野"
        bankList(102) = "180" : bankList(103) = "ｱﾔ" : bankList(104) = "綾"
        bankList(105) = "190" : bankList(106) = "ﾀｶｵｶ" : bankList(107) = "高岡"
        bankList(108) = "200" : bankList(109) = "ｻｲﾄ" : bankList(110) = "西都"
        bankList(111) = "220" : bankList(112) = "ﾆｼｻﾄﾞﾜﾗ" : bankList(113) = "西佐土原出張所"
        bankList(114) = "230" : bankList(115) = "ｻﾄﾞﾜﾗ" : bankList(116) = "佐土原"
        bankList(117) = "240" : bankList(118) = "ﾀｶﾅﾍﾞ" : bankList(119) = "高鍋"
        bankList(120) = "250" : bankList(121) = "ｶﾜﾐﾅﾐ" : bankList(122) = "川南"
        bankList(123) = "260" : bankList(124) = "ﾂﾉ" : bankList(125) = "都農"
        bankList(126) = "270" : bankList(127) = "ｼﾝﾄﾐ" : bankList(128) = "新富"
        ' Names can end in 営業部 (here, and at codes 700 and 800) even though the reading has no
        ' matching part.
        bankList(129) = "300" : bankList(130) = "ﾐﾔｺﾉｼﾞﾖｳ" : bankList(131) = "都城営業部"
        bankList(132) = "301" : bankList(133) = "ﾐﾔｺﾉｼﾞﾖｳｼﾔｸｼﾖ" : bankList(134) = "都城市役所出張所"
        bankList(135) = "303" : bankList(136) = "ﾀｶｵ" : bankList(137) = "鷹尾"
        bankList(138) = "305" : bankList(139) = "ｶﾜﾋｶﾞｼ" : bankList(140) = "川東出張所"
        bankList(141) = "308" : bankList(142) = "ﾄﾎｸﾁﾖｳ" : bankList(143) = "都北町"
        bankList(144) = "310" : bankList(145) = "ﾐﾔｺﾉｼﾞﾖｳｷﾀ" : bankList(146) = "都城北"
        bankList(147) = "311" : bankList(148) = "ﾄｼﾐﾁﾖｳ" : bankList(149) = "年見町出張所"
        bankList(150) = "325" : bankList(151) = "ﾂﾏｶﾞｵｶ" : bankList(152) = "妻ヶ丘"
        bankList(153) = "328" : bankList(154) = "ｲﾁﾏﾝｼﾞﾖｳ" : bankList(155) = "一万城出張所"
        bankList(156) = "330" : bankList(157) = "ｼﾖｳﾅｲ" : bankList(158) = "庄内出張所"
        bankList(159) = "340" : bankList(160) = "ﾔﾏﾉｸﾁ" : bankList(161) = "山之口出張所"
        bankList(162) = "350" : bankList(163) = "ﾀｶｼﾞﾖｳ" : bankList(164) = "高城"
        bankList(165) = "360" : bankList(166) = "ﾀﾆｶﾞｼﾗ" : bankList(167) = "谷頭"
        bankList(168) = "370" : bankList(169) = "ﾀｶｻｷ" : bankList(170) = "高崎"
        bankList(171) = "380" : bankList(172) = "ﾐﾏﾀ" : bankList(173) = "三股"
        bankList(174) = "400" : bankList(175) = "ｺﾊﾞﾔｼ" : bankList(176) = "小林"
        bankList(177) = "401" : bankList(178) = "ﾉｼﾞﾘ" : bankList(179) = "野尻出張所"
        bankList(180) = "410" : bankList(181) = "ﾅｶﾏﾁ" : bankList(182) = "仲町出張所"
        bankList(183) = "430" : bankList(184) = "ﾀｶﾊﾙ" : bankList(185) = "高原"
        bankList(186) = "440" : bankList(187) = "ｲｲﾉ" : bankList(188) = "飯野"
        bankList(189) = "450" : bankList(190) = "ﾏｻｷ" : bankList(191) = "真幸出張所"
        bankList(192) = "500" : bankList(193) = "ｱﾌﾞﾗﾂ" : bankList(194) = "油津"
        bankList(195) = "510" : bankList(196) = "ｱｶﾞﾀ" : bankList(197) = "吾田"
        bankList(198) = "520" : bankList(199) = "ｵﾋﾞ" : bankList(200) = "飫肥出張所"
        bankList(201) = "540" : bankList(202) = "ｸｼﾏ" : bankList(203) = "串間"
        bankList(204) = "550" : bankList(205) = "ﾅﾝｺﾞｳ" : bankList(206) = "南郷出張所"
        bankList(207) = "600" : bankList(208) = "ﾋﾕｳｶﾞ" : bankList(209) = "日向"
        bankList(210) = "605" : bankList(211) = "ｻﾞｲｺｳｼﾞ" : bankList(212) = "財光寺"
        bankList(213) = "620" : bankList(214) = "ﾋﾕｳｶﾞﾋｶﾞｼ" : bankList(215) = "日向東"
        bankList(216) = "630" : bankList(217) = "ｿﾈ" : bankList(218) = "曽根出張所"
        bankList(219) = "640" : bankList(220) = "ｼｲﾊﾞ" : bankList(221) = "椎葉出張所"
        bankList(222) = "650" : bankList(223) = "ｶﾄﾞｶﾞﾜ" : bankList(224) = "門川"
        bankList(225) = "700" : bankList(226) = "ﾉﾍﾞｵｶ" : bankList(227) = "延岡営業部"
        bankList(228) = "701" : bankList(229) = "ﾉﾍﾞｵｶｼﾔｸｼﾖ" : bankList(230) = "延岡市役所出張所"
        bankList(231) = "710" : bankList(232) = "ﾂﾈﾄﾐ" : bankList(233) = "恒富"
        bankList(234) = "720" : bankList(235) = "ｷﾞｵﾝﾏﾁ" : bankList(236) = "祇園町"
        bankList(237) = "725" : bankList(238) = "ﾅｶｶﾞﾜﾗ" : bankList(239) = "中川原"
        bankList(240) = "730" : bankList(241) = "ﾄﾄﾛ" : bankList(242) = "土々呂"
        bankList(243) = "740" : bankList(244) = "ﾐﾅﾐﾉﾍﾞｵｶ" : bankList(245) = "南延岡"
        bankList(246) = "750" : bankList(247) = "ｲﾃﾞｷﾀ" : bankList(248) = "出北"
        bankList(249) = "760" : bankList(250) = "ﾀｶﾁﾎ" : bankList(251) = "高千穂"
        bankList(252) = "761" : bankList(253) = "ｺﾞｶｾ" : bankList(254) = "五ヶ瀬"
        bankList(255) = "770" : bankList(256) = "ﾋﾉｶｹﾞ" : bankList(257) = "日之影出張所"
        bankList(258) = "800" : bankList(259) = "ｶｺﾞｼﾏ" : bankList(260) = "鹿児島営業部"
        bankList(261) = "810" : bankList(262) = "ｶｺﾞｼﾏﾐﾅﾐ" : bankList(263) = "鹿児島南"
        bankList(264) = "830" : bankList(265) = "ｾﾝﾀﾞｲ" : bankList(266) = "川内"
        ' This reading uses the hyphen-minus twice, following the same convention as the 0183
        ' table.
        bankList(267) = "831" : bankList(268) = "ﾃｲｹｲｴ-ﾃｲ-ｴﾑ" : bankList(269) = "提携エーテイーエム"
        bankList(270) = "840" : bankList(271) = "ｶﾉﾔ" : bankList(272) = "鹿屋"
        bankList(273) = "850" : bankList(274) = "ｼﾌﾞｼ" : bankList(275) = "志布志"
        bankList(276) = "860" : bankList(277) = "ｺｸﾌﾞ" : bankList(278) = "国分"
        bankList(279) = "900" : bankList(280) = "ｵｵｲﾀ" : bankList(281) = "大分"
        bankList(282) = "910" : bankList(283) = "ｸﾏﾓﾄ" : bankList(284) = "熊本"
        bankList(285) = "930" : bankList(286) = "ﾌｸｵｶ" : bankList(287) = "福岡"
        bankList(288) = "940" : bankList(289) = "ｵｵｻｶ" : bankList(290) = "大阪"
        ' The final triple occupies indexes 291 to 293 and so fills the array up to its upper
        ' bound.
        bankList(291) = "950" : bankList(292) = "ﾄｳｷﾖｳ" : bankList(293) = "東京"

        ' The hand-off to bankSub is the same as in bankListProc0183. The array is local to this
        ' call, so nothing from an earlier call to either function carries over.
        bankListProc0184 = bankSub(i支店コード, bankList)
    End Function
End Class
