' Each of the two private functions holds one bank's branch list, for bank 0125 or 0126, as
' literal data. Each call builds a fresh local string array with the bank triple at indices 0 to 2
' and branch triples after it. It then passes the caller's branch code and the whole array to
' bankSub and returns bankSub's answer unchanged. Neither function touches a field of the class,
' so calls can come in any order. Nothing here checks which bank the caller meant, so the caller
' must pick the right function.
Imports TelmeVik.FcCommon, TelmeVik.FcConst
Imports System.Data.OleDb

Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Branch table for bank code 0125. The array is rebuilt on every call, and the result is
    ''' whatever bankSub returns for the given branch code.
    ''' </summary>
    Private Function bankListProc0125(ByVal i支店コード As String) As String
        ' The code is passed on exactly as received. No trimming or zero-padding happens here, so
        ' a value such as "1" is not turned into "001" before the lookup.
        Dim d取得支店コード As String = i支店コード
        ' Upper bound 428 gives 429 slots, which is 143 triples: one bank header and 142 branches.
        ' It must equal the last index assigned below. A smaller bound throws
        ' IndexOutOfRangeException at the first assignment past it. A larger one leaves trailing
        ' Nothing slots in the table handed to bankSub.
        Dim b_strBankCode(428) As String
        '***可能なら1行に1銀行！！***
        b_strBankCode(0) = "0125" : b_strBankCode(1) = "ｼﾁｼﾞﾕｳｼﾁ" : b_strBankCode(2) = "七十七"
        ' From here on the array repeats triples of branch code, half-width kana name and kanji
        ' name. Codes sit at indices 3n, kana at 3n+1 and kanji at 3n+2, the same pattern as the
        ' bank header at 0 to 2.
        b_strBankCode(3) = "100" : b_strBankCode(4) = "ﾎﾝﾃﾝ" : b_strBankCode(5) = "本店営業部"
        ' Index 6 divided by 3 gives 2, so this is triple 2, the second branch after the header.
        ' In general, slot k belongs to triple k \ 3. It holds the code when k Mod 3 is 0, the
        ' kana when it is 1 and the kanji when it is 2.
        b_strBankCode(6) = "125" : b_strBankCode(7) = "ｾｲｶﾌﾞﾂｼｼﾞﾖｳ" : b_strBankCode(8) = "青果物市場出張所"
        ' Long vowels in the kana names are written with an ASCII hyphen, as in ｼﾞｴ-ｱ-ﾙ. Small ya,
        ' yu, yo and tsu are written full-size, as in ﾁﾕｳｵｳ below, so the kana is not a plain copy
        ' of everyday spelling.
        b_strBankCode(9) = "190" : b_strBankCode(10) = "ｼﾞｴ-ｱ-ﾙｾﾝﾀﾞｲ" : b_strBankCode(11) = "ＪＲ仙台出張所"
        ' Codes 200 to 214 run without a gap over indices 12 to 56. (56 - 12 + 1) / 3 = 15
        ' triples, which matches the 15 codes, so this run has no skipped or doubled triple.
        b_strBankCode(12) = "200" : b_strBankCode(13) = "ﾐﾅﾐﾏﾁﾄﾞｵﾘ" : b_strBankCode(14) = "南町通"
        b_strBankCode(15) = "201" : b_strBankCode(16) = "ﾅｶｹﾁﾖｳ" : b_strBankCode(17) = "名掛丁"
        b_strBankCode(18) = "202" : b_strBankCode(19) = "ｾﾝﾀﾞｲｴｷﾏｴ" : b_strBankCode(20) = "仙台駅前"
        b_strBankCode(21) = "203" : b_strBankCode(22) = "ｼﾝﾃﾝﾏﾁ" : b_strBankCode(23) = "新伝馬町"
        ' Voiced marks are separate half-width characters. ﾊﾞｼﾖｳﾉﾂｼﾞ is 9 characters long but
        ' spells 7 kana, so any length limit on these names counts characters, not sounds.
        b_strBankCode(24) = "204" : b_strBankCode(25) = "ﾊﾞｼﾖｳﾉﾂｼﾞ" : b_strBankCode(26) = "芭蕉の辻"
        b_strBankCode(27) = "205" : b_strBankCode(28) = "ｲﾁﾊﾞﾝﾁﾖｳ" : b_strBankCode(29) = "一番町"
        b_strBankCode(30) = "206" : b_strBankCode(31) = "ｹﾝﾁﾖｳ" : b_strBankCode(32) = "県庁"
        b_strBankCode(33) = "207" : b_strBankCode(34) = "ｾﾝﾀﾞｲｼﾔｸｼﾖ" : b_strBankCode(35) = "仙台市役所"
        b_strBankCode(36) = "208" : b_strBankCode(37) = "ﾌﾂｶﾏﾁ" : b_strBankCode(38) = "二日町"
        b_strBankCode(39) = "209" : b_strBankCode(40) = "ｵﾛｼﾏﾁ" : b_strBankCode(41) = "卸町"
        b_strBankCode(42) = "210" : b_strBankCode(43) = "ﾁﾕｳｵｳｼｼﾞﾖｳ" : b_strBankCode(44) = "中央市場"
        b_strBankCode(45) = "211" : b_strBankCode(46) = "ﾋｶﾞｼｵﾛｼﾏﾁ" : b_strBankCode(47) = "東卸町"
        b_strBankCode(48) = "212" : b_strBankCode(49) = "ｶﾐｽｷﾞ" : b_strBankCode(50) = "上杉"
        b_strBankCode(51) = "213" : b_strBankCode(52) = "ﾂﾂｼﾞｶﾞｵｶ" : b_strBankCode(53) = "榴岡"
        b_strBankCode(54) = "214" : b_strBankCode(55) = "ｵｳｷﾞﾏﾁ" : b_strBankCode(56) = "扇町"
        ' Codes are not contiguous (214 jumps to 240), so a branch's slot cannot be worked out
        ' from its code. A new branch is inserted by value, and every later index shifts up by
        ' three along with the bound.
        b_strBankCode(57) = "240" : b_strBankCode(58) = "ﾄﾐｻﾞﾜ" : b_strBankCode(59) = "富沢"
        ' The run from 250 to 260 has 11 consecutive codes at indices 60 to 92, right after the
        ' lone 240 triple.
        b_strBankCode(60) = "250" : b_strBankCode(61) = "ﾅｶﾀﾞ" : b_strBankCode(62) = "中田"
        b_strBankCode(63) = "251" : b_strBankCode(64) = "ﾅｶﾞﾏﾁ" : b_strBankCode(65) = "長町"
        b_strBankCode(66) = "252" : b_strBankCode(67) = "ｶﾜﾗﾏﾁ" : b_strBankCode(68) = "河原町"
        b_strBankCode(69) = "253" : b_strBankCode(70) = "ｱﾗﾏﾁ" : b_strBankCode(71) = "荒町"
        b_strBankCode(72) = "254" : b_strBankCode(73) = "ﾐﾅﾐｺｲｽﾞﾐ" : b_strBankCode(74) = "南小泉"
        ' This triple pairs a 14-character kana field with a 5-character kanji field. Nothing in
        ' the table pads or cuts either field, so each length is exactly what is typed here.
        b_strBankCode(75) = "255" : b_strBankCode(76) = "ﾀﾞｲｶﾞｸﾋﾞﾖｳｲﾝﾏｴ" : b_strBankCode(77) = "大学病院前"
        b_strBankCode(78) = "256" : b_strBankCode(79) = "ﾊﾁﾏﾝﾏﾁ" : b_strBankCode(80) = "八幡町"
        b_strBankCode(81) = "257" : b_strBankCode(82) = "ｷﾀｾﾝﾀﾞｲ" : b_strBankCode(83) = "北仙台"
        b_strBankCode(84) = "258" : b_strBankCode(85) = "ｲｽﾞﾐ" : b_strBankCode(86) = "泉"
        b_strBankCode(87) = "259" : b_strBankCode(88) = "ﾐﾔﾏﾁ" : b_strBankCode(89) = "宮町"
        b_strBankCode(90) = "260" : b_strBankCode(91) = "ｺﾏﾂｼﾏ" : b_strBankCode(92) = "小松島"
        ' 261 has no entry, because the run goes from 260 straight to 262. A lookup for "261"
        ' meets no code at any index 3n in this table, and the result is whatever bankSub returns
        ' for a code it cannot find.
        b_strBankCode(93) = "262" : b_strBankCode(94) = "ｾﾝﾀﾞｲﾊﾗﾉﾏﾁ" : b_strBankCode(95) = "仙台原町"
        b_strBankCode(96) = "263" : b_strBankCode(97) = "ﾐﾔｷﾞﾉ" : b_strBankCode(98) = "宮城野"
        b_strBankCode(99) = "264" : b_strBankCode(100) = "ﾋｶﾞｼｾﾝﾀﾞｲ" : b_strBankCode(101) = "東仙台"
        b_strBankCode(102) = "265" : b_strBankCode(103) = "ｱﾗﾏｷ" : b_strBankCode(104) = "荒巻"
        b_strBankCode(105) = "266" : b_strBankCode(106) = "ﾆｼﾀｶﾞ" : b_strBankCode(107) = "西多賀"
        b_strBankCode(108) = "267" : b_strBankCode(109) = "ﾂﾙｶﾞﾔ" : b_strBankCode(110) = "鶴ヶ谷"
        b_strBankCode(111) = "268" : b_strBankCode(112) = "ｼﾖｳｹﾞﾝ" : b_strBankCode(113) = "将監"
        b_strBankCode(114) = "269" : b_strBankCode(115) = "ﾔｷﾞﾔﾏ" : b_strBankCode(116) = "八木山"
        b_strBankCode(117) = "270" : b_strBankCode(118) = "ﾅﾝｺｳﾀﾞｲ" : b_strBankCode(119) = "南光台"
        b_strBankCode(120) = "271" : b_strBankCode(121) = "ｻｲﾜｲﾁﾖｳ" : b_strBankCode(122) = "幸町"
        b_strBankCode(123) = "272" : b_strBankCode(124) = "ﾛｸﾁﾖｳﾉﾒ" : b_strBankCode(125) = "六丁目"
        b_strBankCode(126) = "273" : b_strBankCode(127) = "ｲｽﾞﾐｻﾞｷ" : b_strBankCode(128) = "泉崎"
        b_strBankCode(129) = "274" : b_strBankCode(130) = "ｸﾆﾐ" : b_strBankCode(131) = "国見"
        b_strBankCode(132) = "275" : b_strBankCode(133) = "ﾊﾁﾎﾝﾏﾂ" : b_strBankCode(134) = "八本松"
        b_strBankCode(135) = "276" : b_strBankCode(136) = "ﾁﾖｳﾒｲｶﾞｵｶ" : b_strBankCode(137) = "長命ヶ丘"
        b_strBankCode(138) = "277" : b_strBankCode(139) = "ｺｳﾖｳﾀﾞｲ" : b_strBankCode(140) = "向陽台"
        b_strBankCode(141) = "278" : b_strBankCode(142) = "ｾﾝﾀﾞｲﾋｶﾞｼｸﾞﾁ" : b_strBankCode(143) = "仙台東口"
        b_strBankCode(144) = "279" : b_strBankCode(145) = "ｵｷﾉ" : b_strBankCode(146) = "沖野"
        b_strBankCode(147) = "280" : b_strBankCode(148) = "ｱｻﾋｶﾞｵｶ" : b_strBankCode(149) = "旭ヶ丘"
        b_strBankCode(150) = "281" : b_strBankCode(151) = "ﾌｸﾛﾊﾞﾗ" : b_strBankCode(152) = "袋原"
        ' This name uses both spelling conventions at once: a separate ﾟ mark and an ASCII hyphen
        ' for the long vowel. That gives 11 characters for what reads as fewer kana.
        b_strBankCode(153) = "282" : b_strBankCode(154) = "ｲｽﾞﾐﾊﾟ-ｸﾀｳﾝ" : b_strBankCode(155) = "泉パークタウン"
        b_strBankCode(156) = "283" : b_strBankCode(157) = "ﾖｼﾅﾘ" : b_strBankCode(158) = "吉成"
        b_strBankCode(159) = "284" : b_strBankCode(160) = "ｲｽﾞﾐﾁﾕｳｵｳ" : b_strBankCode(161) = "泉中央"
        b_strBankCode(162) = "285" : b_strBankCode(163) = "ﾋｶﾞｼｶﾂﾔﾏ" : b_strBankCode(164) = "東勝山"
        b_strBankCode(165) = "286" : b_strBankCode(166) = "ﾅｶﾔﾏ" : b_strBankCode(167) = "中山"
        b_strBankCode(168) = "287" : b_strBankCode(169) = "ｲﾜｷﾘ" : b_strBankCode(170) = "岩切"
        b_strBankCode(171) = "288" : b_strBankCode(172) = "ﾄﾐﾔ" : b_strBankCode(173) = "富谷"
        b_strBankCode(174) = "289" : b_strBankCode(175) = "ｱｶｲｼﾀﾞｲ" : b_strBankCode(176) = "明石台"
        b_strBankCode(177) = "290" : b_strBankCode(178) = "ﾆｼﾅｶﾀﾞ" : b_strBankCode(179) = "西中田"
        ' The kana name drops the 出張所 suffix that the kanji name carries. The two names are not
        ' field-by-field transliterations of each other.
        b_strBankCode(180) = "291" : b_strBankCode(181) = "ﾅｶﾞﾏﾁﾐﾅﾐ" : b_strBankCode(182) = "長町南出張所"
        ' 292 is absent between 291 and 293, and 295 and 297 are absent further down. Gaps are
        ' normal in this table and do not mean a triple was dropped. The stretch from 262 to 291
        ' alone is 30 consecutive triples at indices 93 to 182.
        b_strBankCode(183) = "293" : b_strBankCode(184) = "ｶﾓ" : b_strBankCode(185) = "加茂出張所"
        b_strBankCode(186) = "294" : b_strBankCode(187) = "ｸﾘﾕｳ" : b_strBankCode(188) = "栗生"
        b_strBankCode(189) = "296" : b_strBankCode(190) = "ﾐﾔｷﾞﾏﾁ" : b_strBankCode(191) = "宮城町"
        b_strBankCode(192) = "298" : b_strBankCode(193) = "ﾀｶﾓﾘ" : b_strBankCode(194) = "高森"
        b_strBankCode(195) = "299" : b_strBankCode(196) = "ﾐﾅﾐﾔｷﾞﾔﾏ" : b_strBankCode(197) = "南八木山"
        ' A new hundred starts here. The 300 run covers 300 and 302 to 309, with 301 absent,
        ' giving 9 triples at indices 198 to 224.
        b_strBankCode(198) = "300" : b_strBankCode(199) = "ｼｵｶﾞﾏ" : b_strBankCode(200) = "塩釜"
        b_strBankCode(201) = "302" : b_strBankCode(202) = "ｷﾀﾊﾏ" : b_strBankCode(203) = "北浜"
        b_strBankCode(204) = "303" : b_strBankCode(205) = "ﾏﾂｼﾏ" : b_strBankCode(206) = "松島"
        b_strBankCode(207) = "304" : b_strBankCode(208) = "ﾀｶﾞｼﾞﾖｳ" : b_strBankCode(209) = "多賀城"
        b_strBankCode(210) = "305" : b_strBankCode(211) = "ｼｵｶﾞﾏﾆｼ" : b_strBankCode(212) = "塩釜西"
        b_strBankCode(213) = "306" : b_strBankCode(214) = "ﾀｶｻｺﾞ" : b_strBankCode(215) = "高砂"
        b_strBankCode(216) = "307" : b_strBankCode(217) = "ｹﾞﾊﾞ" : b_strBankCode(218) = "下馬"
        b_strBankCode(219) = "308" : b_strBankCode(220) = "ｼﾁｶﾞﾊﾏ" : b_strBankCode(221) = "七ヶ浜"
        b_strBankCode(222) = "309" : b_strBankCode(223) = "ﾘﾌ" : b_strBankCode(224) = "利府"
        ' The 400 run holds 400 to 412 without 405. That makes 12 triples at indices 225 to 260.
        b_strBankCode(225) = "400" : b_strBankCode(226) = "ｲｲﾉｶﾞﾜ" : b_strBankCode(227) = "飯野川"
        b_strBankCode(228) = "401" : b_strBankCode(229) = "ﾅｶﾂﾔﾏ" : b_strBankCode(230) = "中津山"
        b_strBankCode(231) = "402" : b_strBankCode(232) = "ﾔﾓﾄ" : b_strBankCode(233) = "矢本"
        b_strBankCode(234) = "403" : b_strBankCode(235) = "ｺｸﾁﾖｳ" : b_strBankCode(236) = "穀町"
        ' Index 238 Mod 3 is 1, so this is the kana slot of triple 238 \ 3 = 79. Its code sits at
        ' 237 and its kanji at 239.
        b_strBankCode(237) = "404" : b_strBankCode(238) = "ｲｼﾉﾏｷ" : b_strBankCode(239) = "石巻"
        b_strBankCode(240) = "406" : b_strBankCode(241) = "ﾐﾅﾄ" : b_strBankCode(242) = "湊"
        b_strBankCode(243) = "407" : b_strBankCode(244) = "ﾜﾀﾉﾊ" : b_strBankCode(245) = "渡波"
        b_strBankCode(246) = "408" : b_strBankCode(247) = "ｱﾕｶﾜ" : b_strBankCode(248) = "鮎川"
        b_strBankCode(249) = "409" : b_strBankCode(250) = "ｵﾅｶﾞﾜ" : b_strBankCode(251) = "女川"
        b_strBankCode(252) = "410" : b_strBankCode(253) = "ｼﾝﾅｶｻﾄ" : b_strBankCode(254) = "新中里"
        b_strBankCode(255) = "411" : b_strBankCode(256) = "ﾍﾋﾞﾀ" : b_strBankCode(257) = "蛇田"
        b_strBankCode(258) = "412" : b_strBankCode(259) = "ﾅﾙｾ" : b_strBankCode(260) = "鳴瀬出張所"
        ' The 500 run has only 3 triples, 500 to 502, at indices 261 to 269.
        b_strBankCode(261) = "500" : b_strBankCode(262) = "ｼﾂﾞｶﾞﾜ" : b_strBankCode(263) = "志津川"
        b_strBankCode(264) = "501" : b_strBankCode(265) = "ｹｾﾝﾇﾏ" : b_strBankCode(266) = "気仙沼"
        b_strBankCode(267) = "502" : b_strBankCode(268) = "ﾅｲﾉﾜｷ" : b_strBankCode(269) = "内脇"
        ' 600 to 611 is unbroken: 12 codes over indices 270 to 305. The lone 697 after it brings
        ' this hundred to 13 triples.
        b_strBankCode(270) = "600" : b_strBankCode(271) = "ﾖｼｵｶ" : b_strBankCode(272) = "吉岡"
        b_strBankCode(273) = "601" : b_strBankCode(274) = "ﾅｶﾆｲﾀﾞ" : b_strBankCode(275) = "中新田"
        b_strBankCode(276) = "602" : b_strBankCode(277) = "ｵﾉﾀﾞ" : b_strBankCode(278) = "小野田"
        b_strBankCode(279) = "603" : b_strBankCode(280) = "ﾌﾙｶﾜ" : b_strBankCode(281) = "古川"
        b_strBankCode(282) = "604" : b_strBankCode(283) = "ｶｼﾏﾀﾞｲ" : b_strBankCode(284) = "鹿島台"
        b_strBankCode(285) = "605" : b_strBankCode(286) = "ｲﾜﾃﾞﾔﾏ" : b_strBankCode(287) = "岩出山"
        b_strBankCode(288) = "606" : b_strBankCode(289) = "ﾅﾙｺﾞ" : b_strBankCode(290) = "鳴子"
        b_strBankCode(291) = "607" : b_strBankCode(292) = "ｺｺﾞﾀ" : b_strBankCode(293) = "小牛田"
        b_strBankCode(294) = "608" : b_strBankCode(295) = "ﾜｸﾔ" : b_strBankCode(296) = "涌谷"
        b_strBankCode(297) = "609" : b_strBankCode(298) = "ﾀｼﾞﾘ" : b_strBankCode(299) = "田尻"
        b_strBankCode(300) = "610" : b_strBankCode(301) = "ﾐﾅﾐﾌﾙｶﾜ" : b_strBankCode(302) = "南古川"
        b_strBankCode(303) = "611" : b_strBankCode(304) = "ﾌﾙｶﾜﾄｳｶﾏﾁ" : b_strBankCode(305) = "古川十日町"
        ' 697 falls between 611 and 700, keeping the ascending code order this table follows
        ' throughout.
        b_strBankCode(306) = "697" : b_strBankCode(307) = "ﾏﾂﾔﾏ" : b_strBankCode(308) = "松山出張所"
        ' In the 700 run, 704 and 706 are absent. So 700 to 708 gives 7 triples at indices 309 to
        ' 329.
        b_strBankCode(309) = "700" : b_strBankCode(310) = "ﾂｷﾀﾞﾃ" : b_strBankCode(311) = "築館"
        b_strBankCode(312) = "701" : b_strBankCode(313) = "ｲﾁﾊｻﾞﾏ" : b_strBankCode(314) = "一迫"
        b_strBankCode(315) = "702" : b_strBankCode(316) = "ﾜｶﾔﾅｷﾞ" : b_strBankCode(317) = "若柳"
        b_strBankCode(318) = "703" : b_strBankCode(319) = "ｲﾜｶﾞｻｷ" : b_strBankCode(320) = "岩ヶ崎"
        b_strBankCode(321) = "705" : b_strBankCode(322) = "ｻﾇﾏ" : b_strBankCode(323) = "佐沼"
        b_strBankCode(324) = "707" : b_strBankCode(325) = "ﾏｲﾔ" : b_strBankCode(326) = "米谷"
        b_strBankCode(327) = "708" : b_strBankCode(328) = "ﾄﾒ" : b_strBankCode(329) = "登米"
        ' The 800 run holds 800 to 818 except 810 and 816. That makes 17 triples at indices 330 to
        ' 380, and 895 adds one more before 900.
        b_strBankCode(330) = "800" : b_strBankCode(331) = "ｼﾛｲｼ" : b_strBankCode(332) = "白石"
        b_strBankCode(333) = "801" : b_strBankCode(334) = "ｻﾞｵｳ" : b_strBankCode(335) = "蔵王"
        b_strBankCode(336) = "802" : b_strBankCode(337) = "ｵｵｶﾞﾜﾗ" : b_strBankCode(338) = "大河原"
        b_strBankCode(339) = "803" : b_strBankCode(340) = "ﾌﾅｵｶ" : b_strBankCode(341) = "船岡"
        b_strBankCode(342) = "804" : b_strBankCode(343) = "ﾂｷﾉｷ" : b_strBankCode(344) = "槻木"
        b_strBankCode(345) = "805" : b_strBankCode(346) = "ﾑﾗﾀ" : b_strBankCode(347) = "村田"
        b_strBankCode(348) = "806" : b_strBankCode(349) = "ﾏﾙﾓﾘ" : b_strBankCode(350) = "丸森"
        b_strBankCode(351) = "807" : b_strBankCode(352) = "ｶｸﾀﾞ" : b_strBankCode(353) = "角田"
        b_strBankCode(354) = "808" : b_strBankCode(355) = "ﾜﾀﾘ" : b_strBankCode(356) = "亘理"
        b_strBankCode(357) = "809" : b_strBankCode(358) = "ﾔﾏｼﾀ" : b_strBankCode(359) = "山下"
        b_strBankCode(360) = "811" : b_strBankCode(361) = "ｲﾜﾇﾏ" : b_strBankCode(362) = "岩沼"
        b_strBankCode(363) = "812" : b_strBankCode(364) = "ﾏｽﾀﾞ" : b_strBankCode(365) = "増田"
        b_strBankCode(366) = "813" : b_strBankCode(367) = "ﾕﾘｱｹﾞ" : b_strBankCode(368) = "閖上"
        b_strBankCode(369) = "814" : b_strBankCode(370) = "ﾅﾄﾘﾆｼ" : b_strBankCode(371) = "名取西"
        b_strBankCode(372) = "815" : b_strBankCode(373) = "ｾﾝﾀﾞｲｸｳｺｳ" : b_strBankCode(374) = "仙台空港出張所"
        b_strBankCode(375) = "817" : b_strBankCode(376) = "ﾓﾘｾｷﾉｼﾀ" : b_strBankCode(377) = "杜せきのした"
        b_strBankCode(378) = "818" : b_strBankCode(379) = "ｲﾜﾇﾏﾆｼ" : b_strBankCode(380) = "岩沼西"
        ' Every code is a three-digit string, so text order and numeric order agree here. A code
        ' of another length, such as "95" or "1000", would sort differently as text than as a
        ' number.
        b_strBankCode(381) = "895" : b_strBankCode(382) = "ｶﾜｻｷ" : b_strBankCode(383) = "川崎"
        ' 東京 is 900 in this table but 701 in the 0126 table. Branch names repeat across banks
        ' under different codes.
        b_strBankCode(384) = "900" : b_strBankCode(385) = "ﾄｳｷﾖｳ" : b_strBankCode(386) = "東京"
        ' From 900 on, the codes run 900, 901, then 910 up to 960 in uneven steps. That is 15
        ' triples at indices 384 to 428.
        b_strBankCode(387) = "901" : b_strBankCode(388) = "ﾆﾎﾝﾊﾞｼ" : b_strBankCode(389) = "日本橋"
        b_strBankCode(390) = "910" : b_strBankCode(391) = "ﾌｸｼﾏ" : b_strBankCode(392) = "福島"
        b_strBankCode(393) = "911" : b_strBankCode(394) = "ﾀｲﾗ" : b_strBankCode(395) = "平"
        b_strBankCode(396) = "912" : b_strBankCode(397) = "ｵﾅﾊﾏ" : b_strBankCode(398) = "小名浜"
        b_strBankCode(399) = "915" : b_strBankCode(400) = "ﾊﾗﾏﾁ" : b_strBankCode(401) = "原町"
        b_strBankCode(402) = "916" : b_strBankCode(403) = "ｿｳﾏ" : b_strBankCode(404) = "相馬"
        b_strBankCode(405) = "917" : b_strBankCode(406) = "ｺｵﾘﾔﾏ" : b_strBankCode(407) = "郡山"
        b_strBankCode(408) = "930" : b_strBankCode(409) = "ﾓﾘｵｶ" : b_strBankCode(410) = "盛岡"
        b_strBankCode(411) = "931" : b_strBankCode(412) = "ｷﾀｶﾐ" : b_strBankCode(413) = "北上"
        b_strBankCode(414) = "935" : b_strBankCode(415) = "ﾔﾏｶﾞﾀ" : b_strBankCode(416) = "山形"
        b_strBankCode(417) = "940" : b_strBankCode(418) = "ｱｷﾀ" : b_strBankCode(419) = "秋田"
        ' Summing the hundred-runs gives 3 + 62 + 9 + 12 + 3 + 13 + 7 + 18 + 15 = 142 branches.
        ' With the header that makes 143 triples, which matches the 429 slots declared above.
        b_strBankCode(420) = "945" : b_strBankCode(421) = "ﾅｺﾞﾔ" : b_strBankCode(422) = "名古屋"
        b_strBankCode(423) = "950" : b_strBankCode(424) = "ｵｵｻｶ" : b_strBankCode(425) = "大阪"
        ' 426 is 3 x 142, so this triple is branch 142, and 428 is the last slot the bound allows.
        ' Appending one more branch needs indices 429 to 431 and a bound of 431.
        b_strBankCode(426) = "960" : b_strBankCode(427) = "ｻﾂﾎﾟﾛ" : b_strBankCode(428) = "札幌"
        ' The whole array goes to bankSub, header triple included. The bank code reaches bankSub
        ' only through index 0, not as a separate argument.
        Return bankSub(d取得支店コード, b_strBankCode)   '銀行検索
    End Function

    ''' <summary>
    ''' Branch table for bank code 0126, with the same header-then-triples layout as the 0125 table.
    ''' </summary>
    Private Function bankListProc0126(ByVal i支店コード As String) As String

        ' This copies the parameter unchanged, as in the 0125 function. A code such as "0101" or "
        ' 101" is not reduced to "101" before bankSub sees it.
        Dim d取得支店コード As String = i支店コード
        ' 345 slots make 115 triples: the header plus 114 branches. Appending one branch adds
        ' indices 345 to 347 and raises this bound to 347.
        Dim b_strBankCode(344) As String
        '***可能なら1行に1銀行！！***
        b_strBankCode(0) = "0126" : b_strBankCode(1) = "ﾄｳﾎｳ" : b_strBankCode(2) = "東邦"

        ' The first branch here is 101, and no triple carries "100". In the 0125 table, "100" is
        ' the first branch. The same input therefore hits in one table and misses in the other.
        b_strBankCode(3) = "101" : b_strBankCode(4) = "ﾎﾝﾃﾝ" : b_strBankCode(5) = "本店営業部"
        b_strBankCode(6) = "103" : b_strBankCode(7) = "ｹﾝﾁﾖｳ" : b_strBankCode(8) = "県庁"
        b_strBankCode(9) = "105" : b_strBankCode(10) = "ﾅｶﾏﾁ" : b_strBankCode(11) = "中町"
        b_strBankCode(12) = "106" : b_strBankCode(13) = "ｾﾉｳｴ" : b_strBankCode(14) = "瀬上"
        b_strBankCode(15) = "107" : b_strBankCode(16) = "ｲｲｻﾞｶ" : b_strBankCode(17) = "飯坂"
        b_strBankCode(18) = "108" : b_strBankCode(19) = "ｺｵﾘ" : b_strBankCode(20) = "桑折"
        b_strBankCode(21) = "109" : b_strBankCode(22) = "ﾎﾊﾞﾗ" : b_strBankCode(23) = "保原"
        b_strBankCode(24) = "110" : b_strBankCode(25) = "ﾔﾅｶﾞﾜ" : b_strBankCode(26) = "梁川"
        b_strBankCode(27) = "111" : b_strBankCode(28) = "ｶﾜﾏﾀ" : b_strBankCode(29) = "川俣"
        b_strBankCode(30) = "112" : b_strBankCode(31) = "ｲｲﾉ" : b_strBankCode(32) = "飯野"
        b_strBankCode(33) = "113" : b_strBankCode(34) = "ﾆﾎﾝﾏﾂ" : b_strBankCode(35) = "二本松"
        b_strBankCode(36) = "114" : b_strBankCode(37) = "ﾐﾅﾐﾌｸｼﾏ" : b_strBankCode(38) = "南福島"
        b_strBankCode(39) = "115" : b_strBankCode(40) = "ﾋｶﾞｼﾌｸｼﾏ" : b_strBankCode(41) = "東福島"
        b_strBankCode(42) = "116" : b_strBankCode(43) = "ｲｽﾞﾐ" : b_strBankCode(44) = "泉"
        b_strBankCode(45) = "117" : b_strBankCode(46) = "ｷﾀﾌｸｼﾏ" : b_strBankCode(47) = "北福島"
        b_strBankCode(48) = "118" : b_strBankCode(49) = "ﾌｸｼﾏｴｷﾏｴ" : b_strBankCode(50) = "福島駅前"
        b_strBankCode(51) = "119" : b_strBankCode(52) = "ﾎｳﾗｲ" : b_strBankCode(53) = "蓬莱"
        b_strBankCode(54) = "120" : b_strBankCode(55) = "ﾌｸｼﾏｼﾔｸｼﾖ" : b_strBankCode(56) = "福島市役所"
        ' 121 is absent, so 120 at index 54 is followed directly by 122 at index 57.
        b_strBankCode(57) = "122" : b_strBankCode(58) = "ｻｻﾔ" : b_strBankCode(59) = "笹谷"
        b_strBankCode(60) = "123" : b_strBankCode(61) = "ﾆｼﾌｸｼﾏ" : b_strBankCode(62) = "西福島"
        b_strBankCode(63) = "124" : b_strBankCode(64) = "ﾜﾀﾘ" : b_strBankCode(65) = "渡利"
        ' Code 125 is 松山 here, but in the 0125 table it is 青果物市場出張所. The same three-digit code
        ' names unrelated branches in different banks, so a code only has meaning together with
        ' the bank code at index 0.
        b_strBankCode(66) = "125" : b_strBankCode(67) = "ﾏﾂﾔﾏ" : b_strBankCode(68) = "松山"
        b_strBankCode(69) = "127" : b_strBankCode(70) = "ﾎｳｷﾀﾞ" : b_strBankCode(71) = "方木田"
        b_strBankCode(72) = "128" : b_strBankCode(73) = "ｵｵﾓﾘ" : b_strBankCode(74) = "大森"
        b_strBankCode(75) = "129" : b_strBankCode(76) = "ﾋﾗﾉ" : b_strBankCode(77) = "平野"
        ' 130 and 131 are followed by 133 at index 84, which skips 132. The 100 run ends at 133
        ' and holds 28 triples over indices 3 to 86.
        b_strBankCode(78) = "130" : b_strBankCode(79) = "ﾌｸｼﾏｲﾀﾞｲﾋﾞﾖｳｲﾝ" : b_strBankCode(80) = "福島医大病院"
        b_strBankCode(81) = "131" : b_strBankCode(82) = "ﾌｸｼﾏﾆｼﾁﾕｳｵｳ" : b_strBankCode(83) = "福島西中央"
        ' The semi-voiced mark in ﾌﾟ is also a separate character, and the long vowel again uses
        ' an ASCII hyphen.
        b_strBankCode(84) = "133" : b_strBankCode(85) = "ﾛ-ﾝﾌﾟﾗｻﾞﾌｸｼﾏ" : b_strBankCode(86) = "ローンプラザ福島"
        ' Kana ｺｵﾘﾔﾏ carries no 営業部 suffix, while the kanji name does; the kana alone does not
        ' tell a head-office-style branch from a plain one.
        b_strBankCode(87) = "200" : b_strBankCode(88) = "ｺｵﾘﾔﾏ" : b_strBankCode(89) = "郡山営業部"
        b_strBankCode(90) = "201" : b_strBankCode(91) = "ｺｵﾘﾔﾏﾅｶﾏﾁ" : b_strBankCode(92) = "郡山中町"
        b_strBankCode(93) = "202" : b_strBankCode(94) = "ｺｵﾘﾔﾏｵｵﾏﾁ" : b_strBankCode(95) = "郡山大町"
        b_strBankCode(96) = "203" : b_strBankCode(97) = "ｺｵﾘﾔﾏｴｷﾏｴ" : b_strBankCode(98) = "郡山駅前"
        b_strBankCode(99) = "204" : b_strBankCode(100) = "ｺｵﾘﾔﾏﾐﾅﾐ" : b_strBankCode(101) = "郡山南"
        b_strBankCode(102) = "205" : b_strBankCode(103) = "ﾓﾄﾐﾔ" : b_strBankCode(104) = "本宮"
        b_strBankCode(105) = "206" : b_strBankCode(106) = "ｽｶｶﾞﾜ" : b_strBankCode(107) = "須賀川"
        b_strBankCode(108) = "207" : b_strBankCode(109) = "ﾐﾊﾙ" : b_strBankCode(110) = "三春"
        b_strBankCode(111) = "208" : b_strBankCode(112) = "ﾌﾈﾋｷ" : b_strBankCode(113) = "船引"
        b_strBankCode(114) = "209" : b_strBankCode(115) = "ｵﾉ" : b_strBankCode(116) = "小野"
        b_strBankCode(117) = "211" : b_strBankCode(118) = "ｱｻｶ" : b_strBankCode(119) = "安積"
        b_strBankCode(120) = "212" : b_strBankCode(121) = "ｺｵﾘﾔﾏｵﾛｼﾏﾁ" : b_strBankCode(122) = "郡山卸町"
        b_strBankCode(123) = "213" : b_strBankCode(124) = "ｻｲｺﾝ" : b_strBankCode(125) = "菜根"
        b_strBankCode(126) = "214" : b_strBankCode(127) = "ｺｵﾘﾔﾏｼﾔｸｼﾖ" : b_strBankCode(128) = "郡山市役所"
        b_strBankCode(129) = "215" : b_strBankCode(130) = "ｸﾜﾉ" : b_strBankCode(131) = "桑野"
        ' 216 and 217 are absent, so 215 at index 129 is followed by 218 at index 132.
        b_strBankCode(132) = "218" : b_strBankCode(133) = "ｵｵﾂｷ" : b_strBankCode(134) = "大槻"
        b_strBankCode(135) = "219" : b_strBankCode(136) = "ｼﾝｻｸﾗﾄﾞｵﾘ" : b_strBankCode(137) = "新さくら通り"
        b_strBankCode(138) = "220" : b_strBankCode(139) = "ｺｵﾘﾔﾏｷﾀ" : b_strBankCode(140) = "郡山北"
        b_strBankCode(141) = "222" : b_strBankCode(142) = "ｺｵﾘﾔﾏﾋｶﾞｼ" : b_strBankCode(143) = "郡山東"
        b_strBankCode(144) = "223" : b_strBankCode(145) = "ｽｶｶﾞﾜﾋｶﾞｼ" : b_strBankCode(146) = "須賀川東"
        b_strBankCode(147) = "224" : b_strBankCode(148) = "ｶｶﾞﾐｲｼ" : b_strBankCode(149) = "鏡石"
        b_strBankCode(150) = "225" : b_strBankCode(151) = "ｺｵﾘﾔﾏｱﾗｲ" : b_strBankCode(152) = "郡山荒井"
        b_strBankCode(153) = "226" : b_strBankCode(154) = "ﾆｼﾉｳﾁ" : b_strBankCode(155) = "西ノ内"
        b_strBankCode(156) = "227" : b_strBankCode(157) = "ｷﾎﾞｳｶﾞｵｶ" : b_strBankCode(158) = "希望ヶ丘"
        b_strBankCode(159) = "228" : b_strBankCode(160) = "ﾄﾐﾀ" : b_strBankCode(161) = "富田"
        b_strBankCode(162) = "229" : b_strBankCode(163) = "ｺｵﾘﾔﾏｿｳｺﾞｳｵﾛｼ" : b_strBankCode(164) = "郡山総合卸市場"
        b_strBankCode(165) = "230" : b_strBankCode(166) = "ﾛ-ﾝﾌﾟﾗｻﾞｽｶｶﾞﾜ" : b_strBankCode(167) = "ローンプラザ須賀川"
        ' 232 ends the 200 run. Within the run, 210, 216, 217, 221 and 231 are absent. It covers
        ' indices 87 to 170, which is 28 triples.
        b_strBankCode(168) = "232" : b_strBankCode(169) = "ﾔﾂﾔﾏﾀﾞ" : b_strBankCode(170) = "八山田"
        ' The 300 run starts at 301 and has no 304. That gives 9 triples at indices 171 to 197.
        b_strBankCode(171) = "301" : b_strBankCode(172) = "ｼﾗｶﾜ" : b_strBankCode(173) = "白河"
        b_strBankCode(174) = "302" : b_strBankCode(175) = "ﾔﾌﾞｷ" : b_strBankCode(176) = "矢吹"
        b_strBankCode(177) = "303" : b_strBankCode(178) = "ｲｼｶﾜ" : b_strBankCode(179) = "石川"
        b_strBankCode(180) = "305" : b_strBankCode(181) = "ﾀﾅｸﾞﾗ" : b_strBankCode(182) = "棚倉"
        b_strBankCode(183) = "306" : b_strBankCode(184) = "ﾊﾅﾜ" : b_strBankCode(185) = "塙"
        b_strBankCode(186) = "307" : b_strBankCode(187) = "ｼﾗｶﾜｼﾔｸｼﾖ" : b_strBankCode(188) = "白河市役所"
        b_strBankCode(189) = "308" : b_strBankCode(190) = "ｼﾗｶﾜﾆｼ" : b_strBankCode(191) = "白河西"
        b_strBankCode(192) = "309" : b_strBankCode(193) = "ｱｻｶﾜ" : b_strBankCode(194) = "浅川"
        b_strBankCode(195) = "310" : b_strBankCode(196) = "ｼﾝｼﾗｶﾜ" : b_strBankCode(197) = "新白河"
        ' The 400 run spans 401 to 423, with 409, 415, 418 and 419 absent. That gives 19 triples
        ' at indices 198 to 254.
        b_strBankCode(198) = "401" : b_strBankCode(199) = "ｱｲﾂﾞ" : b_strBankCode(200) = "会津"
        b_strBankCode(201) = "402" : b_strBankCode(202) = "ｱｲﾂﾞｲﾁﾉﾏﾁ" : b_strBankCode(203) = "会津一之町"
        b_strBankCode(204) = "403" : b_strBankCode(205) = "ｱｲﾂﾞﾎﾝﾏﾁ" : b_strBankCode(206) = "会津本町"
        b_strBankCode(207) = "404" : b_strBankCode(208) = "ｲﾅﾜｼﾛ" : b_strBankCode(209) = "猪苗代"
        b_strBankCode(210) = "405" : b_strBankCode(211) = "ｼｵｶﾜ" : b_strBankCode(212) = "塩川"
        b_strBankCode(213) = "406" : b_strBankCode(214) = "ｷﾀｶﾀ" : b_strBankCode(215) = "喜多方"
        b_strBankCode(216) = "407" : b_strBankCode(217) = "ﾊﾞﾝｹﾞ" : b_strBankCode(218) = "坂下"
        b_strBankCode(219) = "408" : b_strBankCode(220) = "ﾀｶﾀﾞ" : b_strBankCode(221) = "高田"
        b_strBankCode(222) = "410" : b_strBankCode(223) = "ｱｲﾂﾞｼﾓｺﾞｳ" : b_strBankCode(224) = "会津下郷"
        b_strBankCode(225) = "411" : b_strBankCode(226) = "ﾀｼﾞﾏ" : b_strBankCode(227) = "田島"
        b_strBankCode(228) = "412" : b_strBankCode(229) = "ﾔﾏｸﾞﾁ" : b_strBankCode(230) = "山口"
        b_strBankCode(231) = "413" : b_strBankCode(232) = "ﾀﾀﾞﾐ" : b_strBankCode(233) = "只見"
        b_strBankCode(234) = "414" : b_strBankCode(235) = "ｶﾜｸﾞﾁ" : b_strBankCode(236) = "川口"
        ' 416 follows 414 directly, because 415 has no entry. 417 then keeps the one-step pattern
        ' before the jump to 420.
        b_strBankCode(237) = "416" : b_strBankCode(238) = "ｱｲﾂﾞﾜｶﾏﾂｼﾔｸｼﾖ" : b_strBankCode(239) = "会津若松市役所"
        b_strBankCode(240) = "417" : b_strBankCode(241) = "ﾀｹﾀﾞｿｳｺﾞｳﾋﾞﾖｳｲﾝ" : b_strBankCode(242) = "竹田綜合病院"
        b_strBankCode(243) = "420" : b_strBankCode(244) = "ﾓﾝﾃﾞﾝ" : b_strBankCode(245) = "門田"
        b_strBankCode(246) = "421" : b_strBankCode(247) = "ﾀｷｻﾞﾜ" : b_strBankCode(248) = "滝沢"
        b_strBankCode(249) = "422" : b_strBankCode(250) = "ｱｲﾂﾞｱﾋﾟｵ" : b_strBankCode(251) = "会津アピオ"
        b_strBankCode(252) = "423" : b_strBankCode(253) = "ﾛ-ﾝﾌﾟﾗｻﾞｱｲﾂﾞ" : b_strBankCode(254) = "ローンプラザ会津"
        ' 501 to 509 skips 508, giving 8 triples at indices 255 to 278.
        b_strBankCode(255) = "501" : b_strBankCode(256) = "ﾊﾗﾏﾁ" : b_strBankCode(257) = "原町"
        b_strBankCode(258) = "502" : b_strBankCode(259) = "ｿｳﾏ" : b_strBankCode(260) = "相馬"
        b_strBankCode(261) = "503" : b_strBankCode(262) = "ｵﾀﾞｶ" : b_strBankCode(263) = "小高"
        b_strBankCode(264) = "504" : b_strBankCode(265) = "ﾅﾐｴ" : b_strBankCode(266) = "浪江"
        b_strBankCode(267) = "505" : b_strBankCode(268) = "ﾄﾐｵｶ" : b_strBankCode(269) = "富岡"
        b_strBankCode(270) = "506" : b_strBankCode(271) = "ﾌﾀﾊﾞ" : b_strBankCode(272) = "双葉"
        b_strBankCode(273) = "507" : b_strBankCode(274) = "ﾅﾗﾊ" : b_strBankCode(275) = "楢葉"
        b_strBankCode(276) = "509" : b_strBankCode(277) = "ｵｵｸﾏ" : b_strBankCode(278) = "大熊"
        ' No 600 code exists here. The 600 run is 601 to 617 without 606, 610, 611 and 615, giving
        ' 13 triples at indices 279 to 317.
        b_strBankCode(279) = "601" : b_strBankCode(280) = "ｲﾜｷ" : b_strBankCode(281) = "いわき営業部"
        b_strBankCode(282) = "602" : b_strBankCode(283) = "ﾀｲﾗﾆｼ" : b_strBankCode(284) = "平西"
        b_strBankCode(285) = "603" : b_strBankCode(286) = "ｳﾁｺﾞｳ" : b_strBankCode(287) = "内郷"
        b_strBankCode(288) = "604" : b_strBankCode(289) = "ﾕﾓﾄ" : b_strBankCode(290) = "湯本"
        b_strBankCode(291) = "605" : b_strBankCode(292) = "ｵﾅﾊﾏ" : b_strBankCode(293) = "小名浜"
        b_strBankCode(294) = "607" : b_strBankCode(295) = "ｳｴﾀﾞ" : b_strBankCode(296) = "植田"
        b_strBankCode(297) = "608" : b_strBankCode(298) = "ﾅｺｿ" : b_strBankCode(299) = "勿来"
        b_strBankCode(300) = "609" : b_strBankCode(301) = "ｲﾜｷｼﾔｸｼﾖ" : b_strBankCode(302) = "いわき市役所"
        b_strBankCode(303) = "612" : b_strBankCode(304) = "ﾔｶﾞﾜｾ" : b_strBankCode(305) = "谷川瀬"
        b_strBankCode(306) = "613" : b_strBankCode(307) = "ﾖﾂｸﾗ" : b_strBankCode(308) = "四倉"
        b_strBankCode(309) = "614" : b_strBankCode(310) = "ｲﾜｷｲｽﾞﾐ" : b_strBankCode(311) = "いわき泉"
        b_strBankCode(312) = "616" : b_strBankCode(313) = "ｶﾍﾞﾔ" : b_strBankCode(314) = "神谷"
        b_strBankCode(315) = "617" : b_strBankCode(316) = "ｲﾜｷｶｼﾏ" : b_strBankCode(317) = "いわき鹿島"
        ' 701 to 708 are 8 consecutive codes at indices 318 to 341. Counting every run gives 1 +
        ' 28 + 28 + 9 + 19 + 8 + 13 + 8 + 1 = 115 triples, header and 730 included. That matches
        ' the 345 slots.
        b_strBankCode(318) = "701" : b_strBankCode(319) = "ﾄｳｷﾖｳ" : b_strBankCode(320) = "東京"
        b_strBankCode(321) = "702" : b_strBankCode(322) = "ｾﾝﾀﾞｲ" : b_strBankCode(323) = "仙台"
        b_strBankCode(324) = "703" : b_strBankCode(325) = "ﾋﾀﾁ" : b_strBankCode(326) = "日立"
        b_strBankCode(327) = "704" : b_strBankCode(328) = "ｳﾂﾉﾐﾔ" : b_strBankCode(329) = "宇都宮"
        b_strBankCode(330) = "705" : b_strBankCode(331) = "ﾐﾄ" : b_strBankCode(332) = "水戸"
        b_strBankCode(333) = "706" : b_strBankCode(334) = "ﾆｲｶﾞﾀ" : b_strBankCode(335) = "新潟"
        b_strBankCode(336) = "707" : b_strBankCode(337) = "ｼﾝｼﾞﾕｸ" : b_strBankCode(338) = "新宿"
        ' Putting a branch between 708 and 730 moves the 730 triple from 342 to 344 up to 345 to
        ' 347. To keep ascending order, only codes above 730 can simply be appended at the end.
        b_strBankCode(339) = "708" : b_strBankCode(340) = "ｾﾝﾀﾞｲﾋｶﾞｼ" : b_strBankCode(341) = "仙台東"
        ' 730 is the last triple. Its final index, 344, is the value the array bound has to match.
        b_strBankCode(342) = "730" : b_strBankCode(343) = "ｲﾝﾀ-ﾈﾂﾄ" : b_strBankCode(344) = "インターネット"

        ' As in the 0125 table, the header triple travels with the branches, so index 0 must stay
        ' "0126".
        Return bankSub(d取得支店コード, b_strBankCode)   '銀行検索


    End Function

End Class
