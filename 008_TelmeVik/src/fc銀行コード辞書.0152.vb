' Builds a fixed lookup table for the bank coded 0152 and hands it, together with the requested
' branch code, to bankSub, whose return value becomes this function's result. The table is one
' flat string array of three-element groups. The first group holds the bank code with its
' half-width katakana and kanji names, and each later group holds a three-digit branch code, its
' half-width kana reading and its kanji name. The array is local and rebuilt on every call, so
' nothing is kept between calls or shared with other members of the partial class.
Partial Public Class fc銀行コード辞書

    '****************************************
    '大垣共立銀行 支店ｺｰﾄﾞ辞書を返す
    '****************************************
    Private Function bankListProc0152(ByVal i支店コード As String) As String
        ' Upper bound 449 gives 450 slots, which is exactly 150 groups of three: one bank header
        ' plus 149 branches. Adding a branch means raising this bound by 3. Writing past index 449
        ' throws IndexOutOfRangeException at runtime, and any slot left unassigned stays Nothing.
        Dim tgtCode() As String = New String(449) {}

        ' Indices 0 to 2 describe the bank itself and carry a four-digit code, while every branch
        ' code is three digits. Group k occupies indices 3*k, 3*k+1 and 3*k+2, so branch "002" is
        ' group 2 at indices 6, 7 and 8.
        tgtCode(0) = "0152"
        tgtCode(1) = "ｵｵｶﾞｷｷﾖｳﾘﾂ"
        tgtCode(2) = "大垣共立"

        ' Branch codes are zero-padded three-character strings, so "001" and "1" are different
        ' values. This function passes the argument to bankSub unchanged, with no padding or
        ' trimming.
        tgtCode(3) = "001"
        tgtCode(4) = "ﾎﾝﾃﾝ"
        tgtCode(5) = "本店営業部"

        tgtCode(6) = "002"
        tgtCode(7) = "ｵｵｶﾞｷｴｷﾏｴ"
        tgtCode(8) = "大垣駅前"

        tgtCode(9) = "003"
        tgtCode(10) = "ﾌﾅﾏﾁ"
        tgtCode(11) = "船町出張所"

        tgtCode(12) = "004"
        tgtCode(13) = "ｸｾﾞｶﾞﾜ"
        tgtCode(14) = "久瀬川"

        tgtCode(15) = "005"
        tgtCode(16) = "ﾌｼﾞｴ"
        tgtCode(17) = "藤江"

        tgtCode(18) = "006"
        tgtCode(19) = "ｷﾞﾌ"
        tgtCode(20) = "岐阜"

        tgtCode(21) = "007"
        tgtCode(22) = "ｷﾞﾌｴｷﾏｴ"
        tgtCode(23) = "岐阜駅前"

        tgtCode(24) = "008"
        tgtCode(25) = "ｲﾏｺﾏﾁ"
        tgtCode(26) = "今小町"

        tgtCode(27) = "009"
        ' Small kana are written full size in the kana column, for example the ﾕ in ｾﾝｼﾞﾕﾄﾞｳ and
        ' the ﾖ in ｷｸｲﾁﾖｳ. Any kana comparison against this table has to use that form.
        tgtCode(28) = "ｾﾝｼﾞﾕﾄﾞｳ"
        tgtCode(29) = "千手堂"

        tgtCode(30) = "010"
        tgtCode(31) = "ﾀｼﾞﾐ"
        tgtCode(32) = "多治見"

        tgtCode(33) = "011"
        tgtCode(34) = "ｾｷ"
        tgtCode(35) = "関"

        tgtCode(36) = "012"
        tgtCode(37) = "ﾊｼﾏ"
        tgtCode(38) = "羽島"

        tgtCode(39) = "013"
        tgtCode(40) = "ﾐﾉｶﾓ"
        tgtCode(41) = "美濃加茂"

        tgtCode(42) = "014"
        tgtCode(43) = "ﾐﾉ"
        tgtCode(44) = "美濃"

        tgtCode(45) = "015"
        tgtCode(46) = "ｲﾋﾞ"
        tgtCode(47) = "揖斐"

        tgtCode(48) = "016"
        tgtCode(49) = "ﾋｺﾈ"
        tgtCode(50) = "彦根"

        tgtCode(51) = "017"
        tgtCode(52) = "ｲｹﾀﾞ"
        tgtCode(53) = "池田"

        tgtCode(54) = "018"
        tgtCode(55) = "ﾖｳﾛｳ"
        tgtCode(56) = "養老"

        tgtCode(57) = "019"
        tgtCode(58) = "ｱｶｻｶ"
        tgtCode(59) = "赤坂"

        tgtCode(60) = "020"
        ' Voiced marks are separate half-width characters, so ﾂﾞ in ﾎﾂﾞﾐ is two characters. That
        ' makes kana lengths differ from their full-width equivalents.
        tgtCode(61) = "ﾀﾙｲ"
        tgtCode(62) = "垂井"

        tgtCode(63) = "021"
        tgtCode(64) = "ｾｷｶﾞﾊﾗ"
        tgtCode(65) = "関ヶ原"

        tgtCode(66) = "022"
        tgtCode(67) = "ｽﾉﾏﾀ"
        tgtCode(68) = "墨俣"

        tgtCode(69) = "023"
        tgtCode(70) = "ｺﾞｳﾄﾞ"
        tgtCode(71) = "神戸"

        tgtCode(72) = "024"
        tgtCode(73) = "ﾀｶｽ"
        tgtCode(74) = "高須"

        tgtCode(75) = "025"
        tgtCode(76) = "ｲﾏｵ"
        tgtCode(77) = "今尾"

        tgtCode(78) = "026"
        tgtCode(79) = "ﾅﾝﾉｳ"
        tgtCode(80) = "南濃"

        tgtCode(81) = "027"
        tgtCode(82) = "ﾉﾃﾞﾗ"
        tgtCode(83) = "野寺"

        tgtCode(84) = "028"
        tgtCode(85) = "ｶｻﾏﾂ"
        tgtCode(86) = "笠松"

        tgtCode(87) = "029"
        tgtCode(88) = "ｷﾀｶﾞﾀ"
        tgtCode(89) = "北方"

        tgtCode(90) = "030"
        tgtCode(91) = "ﾎﾂﾞﾐ"
        tgtCode(92) = "穂積"

        tgtCode(93) = "031"
        tgtCode(94) = "ｶﾜﾍﾞ"
        tgtCode(95) = "川辺"

        tgtCode(96) = "032"
        tgtCode(97) = "ｼﾗｶﾜｸﾞﾁ"
        tgtCode(98) = "白川口"

        tgtCode(99) = "033"
        tgtCode(100) = "ｶｶﾐｶﾞﾊﾗ"
        tgtCode(101) = "各務原"

        tgtCode(102) = "034"
        tgtCode(103) = "ﾅｺﾞﾔ"
        tgtCode(104) = "名古屋"

        tgtCode(105) = "035"
        tgtCode(106) = "ｵｵｿﾞﾈ"
        tgtCode(107) = "大曽根"

        tgtCode(108) = "036"
        tgtCode(109) = "ｶﾁｶﾞﾜ"
        tgtCode(110) = "勝川"

        tgtCode(111) = "037"
        tgtCode(112) = "ｶｽｶﾞｲ"
        tgtCode(113) = "春日井"

        tgtCode(114) = "038"
        tgtCode(115) = "ｷｸｲﾁﾖｳ"
        tgtCode(116) = "菊井町"

        tgtCode(117) = "039"
        tgtCode(118) = "ｺﾏｷ"
        tgtCode(119) = "小牧"

        tgtCode(120) = "040"
        tgtCode(121) = "ｸﾜﾅ"
        tgtCode(122) = "桑名"

        tgtCode(123) = "041"
        ' The kana column writes the long-vowel mark as an ASCII hyphen, as in ﾆﾕ-ﾀｳﾝ, while the
        ' kanji column uses ー in ニュータウン.
        tgtCode(124) = "ﾀﾄﾞ"
        tgtCode(125) = "多度"

        tgtCode(126) = "042"
        tgtCode(127) = "ﾅｶﾞﾊﾏ"
        tgtCode(128) = "長浜"

        tgtCode(129) = "043"
        tgtCode(130) = "ﾁﾔﾔｶﾞｻｶ"
        tgtCode(131) = "茶屋坂"

        tgtCode(132) = "044"
        tgtCode(133) = "ﾋﾞｻｲ"
        tgtCode(134) = "尾西"

        tgtCode(135) = "045"
        tgtCode(136) = "ﾀｶﾂｼﾞ"
        tgtCode(137) = "高辻"

        tgtCode(138) = "046"
        tgtCode(139) = "ﾊﾞｲﾘﾝ"
        tgtCode(140) = "梅林"

        tgtCode(141) = "047"
        tgtCode(142) = "ｵｵｻｶ"
        ' Kanji names of smaller offices carry the suffix 出張所 or 特別出張所, while the kana reading
        ' leaves it out. The two name columns therefore do not always match in content or length.
        tgtCode(143) = "大阪"

        tgtCode(144) = "048"
        tgtCode(145) = "ｵﾄｳﾊﾞｼ"
        tgtCode(146) = "尾頭橋"

        tgtCode(147) = "049"
        tgtCode(148) = "ｶﾉｳ"
        tgtCode(149) = "加納"

        tgtCode(150) = "050"
        tgtCode(151) = "ﾄｳｷﾖｳ"
        tgtCode(152) = "東京"

        tgtCode(153) = "051"
        tgtCode(154) = "ﾄﾐﾀﾞ"
        tgtCode(155) = "富田"

        tgtCode(156) = "052"
        tgtCode(157) = "ｳﾁﾀﾞﾊﾞｼ"
        tgtCode(158) = "内田橋"

        tgtCode(159) = "053"
        tgtCode(160) = "ｸﾛｶﾜ"
        tgtCode(161) = "黒川"

        tgtCode(162) = "054"
        tgtCode(163) = "ｱﾝｼﾞﾖｳ"
        tgtCode(164) = "安城"

        tgtCode(165) = "055"
        tgtCode(166) = "ﾉﾘﾀｹ"
        tgtCode(167) = "則武"

        tgtCode(168) = "056"
        tgtCode(169) = "ｼﾞﾖｳﾄｳ"
        tgtCode(170) = "城東"

        tgtCode(171) = "057"
        tgtCode(172) = "ｲﾅｻﾞﾜ"
        tgtCode(173) = "稲沢"

        tgtCode(174) = "058"
        tgtCode(175) = "ﾆﾕ-ﾀｳﾝ"
        tgtCode(176) = "ニュータウン特別出張所"

        tgtCode(177) = "059"
        tgtCode(178) = "ｵｵﾌﾞ"
        tgtCode(179) = "大府"

        tgtCode(180) = "060"
        tgtCode(181) = "ｳﾇﾏ"
        tgtCode(182) = "鵜沼"

        tgtCode(183) = "061"
        tgtCode(184) = "ﾓﾘﾔﾏ"
        tgtCode(185) = "守山"

        tgtCode(186) = "062"
        tgtCode(187) = "ｺｳﾅﾝ"
        tgtCode(188) = "江南"

        ' Codes rise in order but are not contiguous. "063" is absent, so "064" sits at index 189
        ' (3×63), not 192 (3×64). Indices can't be computed from a code's numeric value, and the
        ' shift grows with each later gap.
        tgtCode(189) = "064"
        tgtCode(190) = "ｱﾘﾏﾂ"
        tgtCode(191) = "有松"

        tgtCode(192) = "065"
        tgtCode(193) = "ｷﾞﾅﾝ"
        tgtCode(194) = "岐南"

        tgtCode(195) = "066"
        tgtCode(196) = "ｶｶﾞｼﾏ"
        tgtCode(197) = "鏡島"

        tgtCode(198) = "067"
        tgtCode(199) = "ｾｲﾉｳｿｳｺﾞｳﾁﾖｳｼﾔ"
        tgtCode(200) = "西濃総合庁舎出張所"

        tgtCode(201) = "068"
        tgtCode(202) = "ﾅｶﾞﾗ"
        tgtCode(203) = "長良"

        tgtCode(204) = "069"
        tgtCode(205) = "ﾆｼﾔﾏ"
        tgtCode(206) = "西山"

        tgtCode(207) = "070"
        tgtCode(208) = "ｶｽｶﾞｲｼﾔｸｼﾖ"
        tgtCode(209) = "春日井市役所出張所"

        tgtCode(210) = "071"
        tgtCode(211) = "ｵｵｻﾄ"
        tgtCode(212) = "大里"

        tgtCode(213) = "072"
        tgtCode(214) = "ﾀｶﾞﾀ"
        tgtCode(215) = "田県"

        tgtCode(216) = "073"
        tgtCode(217) = "ﾋｶﾞｼﾅｶｼﾞﾏ"
        tgtCode(218) = "東中島"

        tgtCode(219) = "074"
        tgtCode(220) = "ｸﾛﾉ"
        tgtCode(221) = "黒野"

        tgtCode(222) = "075"
        tgtCode(223) = "ﾀｶﾄﾐ"
        tgtCode(224) = "高富"

        tgtCode(225) = "076"
        tgtCode(226) = "ｻｵﾘ"
        tgtCode(227) = "佐織"

        tgtCode(228) = "077"
        tgtCode(229) = "ｽﾅﾐ"
        tgtCode(230) = "巣南"

        tgtCode(231) = "078"
        tgtCode(232) = "ﾅｶﾞﾏﾂ"
        tgtCode(233) = "長松出張所"

        tgtCode(234) = "079"
        tgtCode(235) = "ｱｻﾞｲ"
        tgtCode(236) = "浅井"

        tgtCode(237) = "080"
        tgtCode(238) = "ﾕｳﾋｶﾞｵｶ"
        tgtCode(239) = "雄飛ヶ丘特別出張所"

        tgtCode(240) = "081"
        tgtCode(241) = "ｼﾞﾓｸｼﾞ"
        tgtCode(242) = "甚目寺"

        tgtCode(243) = "082"
        tgtCode(244) = "ﾅｶｶﾞﾜ"
        tgtCode(245) = "中川"

        tgtCode(246) = "083"
        tgtCode(247) = "ﾓﾄﾔﾏ"
        tgtCode(248) = "本山"

        ' "084" is skipped here, moving every later group one more step away from its code's
        ' numeric position.
        tgtCode(249) = "085"
        tgtCode(250) = "ｺﾏﾉ"
        tgtCode(251) = "駒野出張所"

        tgtCode(252) = "086"
        tgtCode(253) = "ﾊﾔｼﾏﾁ"
        tgtCode(254) = "林町出張所"

        tgtCode(255) = "087"
        tgtCode(256) = "ﾂﾙﾐ"
        tgtCode(257) = "鶴見出張所"

        tgtCode(258) = "088"
        tgtCode(259) = "ﾋｶﾞｼﾉ"
        tgtCode(260) = "東野"

        tgtCode(261) = "089"
        tgtCode(262) = "ｱﾝﾊﾟﾁ"
        tgtCode(263) = "安八"

        tgtCode(264) = "090"
        tgtCode(265) = "ｱﾗｵ"
        tgtCode(266) = "荒尾出張所"

        tgtCode(267) = "091"
        tgtCode(268) = "ﾘﾖｳｹﾞ"
        tgtCode(269) = "領下出張所"

        tgtCode(270) = "092"
        tgtCode(271) = "ﾏｻｷ"
        tgtCode(272) = "正木出張所"

        tgtCode(273) = "093"
        tgtCode(274) = "ｱｼﾞﾖｼ"
        tgtCode(275) = "味美"

        tgtCode(276) = "094"
        tgtCode(277) = "ｼﾕｸｼﾞ"
        tgtCode(278) = "宿地出張所"

        tgtCode(279) = "095"
        tgtCode(280) = "ｵｶﾞｾ"
        tgtCode(281) = "おがせ"

        tgtCode(282) = "096"
        tgtCode(283) = "ｶﾐｲｼﾂﾞ"
        tgtCode(284) = "上石津出張所"

        tgtCode(285) = "097"
        tgtCode(286) = "ｼｶﾂ"
        tgtCode(287) = "師勝"

        tgtCode(288) = "098"
        tgtCode(289) = "ｿﾌﾞｴ"
        tgtCode(290) = "祖父江"

        tgtCode(291) = "099"
        tgtCode(292) = "ｶﾝﾀﾞﾏﾁ"
        tgtCode(293) = "神田町出張所"

        tgtCode(294) = "100"
        tgtCode(295) = "ｹﾝﾁﾖｳﾏｴ"
        tgtCode(296) = "県庁前"

        tgtCode(297) = "101"
        tgtCode(298) = "ｲﾅﾊﾞ"
        tgtCode(299) = "稲葉出張所"

        tgtCode(300) = "102"
        tgtCode(301) = "ｲﾁﾉﾐﾔﾋｶﾞｼ"
        tgtCode(302) = "一宮東"

        tgtCode(303) = "103"
        tgtCode(304) = "ｵｵｶﾞｷｼﾔｸｼﾖ"
        tgtCode(305) = "大垣市役所出張所"

        tgtCode(306) = "104"
        tgtCode(307) = "ｶﾆ"
        tgtCode(308) = "可児"

        tgtCode(309) = "105"
        tgtCode(310) = "ﾄﾞﾀ"
        tgtCode(311) = "土田出張所"

        tgtCode(312) = "106"
        tgtCode(313) = "ﾌｿｳ"
        tgtCode(314) = "扶桑"

        tgtCode(315) = "107"
        tgtCode(316) = "ﾄｷ"
        tgtCode(317) = "土岐"

        ' "108" is absent, so "109" follows "107" directly.
        tgtCode(318) = "109"
        tgtCode(319) = "ﾎｼｶﾜ"
        tgtCode(320) = "星川出張所"

        tgtCode(321) = "110"
        tgtCode(322) = "ｼﾂﾎﾟｳ"
        tgtCode(323) = "七宝"

        tgtCode(324) = "111"
        tgtCode(325) = "ﾅｶﾞﾓﾘ"
        tgtCode(326) = "長森"

        tgtCode(327) = "112"
        tgtCode(328) = "ｵｵﾉ"
        tgtCode(329) = "大野"

        ' "113" is absent here, and "115" is absent before "116" below.
        tgtCode(330) = "114"
        tgtCode(331) = "ﾐｽﾞﾅﾐ"
        tgtCode(332) = "瑞浪"

        tgtCode(333) = "116"
        tgtCode(334) = "ｺｳｿﾞｳｼﾞ"
        tgtCode(335) = "高蔵寺"

        tgtCode(336) = "117"
        tgtCode(337) = "ｼﾝｾｲ"
        tgtCode(338) = "真正"

        tgtCode(339) = "118"
        tgtCode(340) = "ﾆﾖｲｻﾙ"
        tgtCode(341) = "如意申出張所"

        tgtCode(342) = "119"
        tgtCode(343) = "ｿﾊﾗ"
        tgtCode(344) = "蘇原"

        tgtCode(345) = "120"
        tgtCode(346) = "ｼﾏ"
        tgtCode(347) = "島"

        tgtCode(348) = "121"
        tgtCode(349) = "ｷｿｶﾞﾜ"
        tgtCode(350) = "木曽川"

        tgtCode(351) = "122"
        tgtCode(352) = "ｱｸﾀﾐ"
        tgtCode(353) = "芥見"

        tgtCode(354) = "123"
        tgtCode(355) = "ﾆｼｶﾆ"
        tgtCode(356) = "西可児出張所"

        tgtCode(357) = "124"
        tgtCode(358) = "ｵｼｺｼ"
        tgtCode(359) = "押越出張所"

        tgtCode(360) = "125"
        tgtCode(361) = "ｴﾅﾐ"
        tgtCode(362) = "江並"

        tgtCode(363) = "126"
        tgtCode(364) = "ｾｷｸﾞﾁ"
        tgtCode(365) = "関口出張所"

        tgtCode(366) = "127"
        tgtCode(367) = "ｶﾆｴ"
        tgtCode(368) = "蟹江"

        tgtCode(369) = "128"
        tgtCode(370) = "ｴﾅ"
        tgtCode(371) = "恵那"

        tgtCode(372) = "129"
        tgtCode(373) = "ﾄﾖﾀ"
        tgtCode(374) = "豊田"

        tgtCode(375) = "130"
        tgtCode(376) = "ｲﾁﾉﾐﾔﾐﾅﾐ"
        tgtCode(377) = "一宮南"

        tgtCode(378) = "131"
        tgtCode(379) = "ﾅｶﾂｶﾞﾜ"
        tgtCode(380) = "中津川"

        tgtCode(381) = "132"
        tgtCode(382) = "ﾄｳｶｲ"
        tgtCode(383) = "東海"

        tgtCode(384) = "133"
        tgtCode(385) = "ｾﾄ"
        tgtCode(386) = "瀬戸"

        ' "134" is absent, so "135" follows "133".
        tgtCode(387) = "135"
        tgtCode(388) = "ﾎﾂﾞﾐｷﾀ"
        tgtCode(389) = "穂積北出張所"

        tgtCode(390) = "136"
        tgtCode(391) = "ｵﾀｲ"
        tgtCode(392) = "小田井"

        tgtCode(393) = "137"
        tgtCode(394) = "ｴﾌﾞﾘﾃﾞ-ﾌﾟﾗｻﾞｷﾞﾌ"
        tgtCode(395) = "エブリデープラザ岐阜出張所"

        tgtCode(396) = "138"
        tgtCode(397) = "ﾅｶﾑﾗ"
        tgtCode(398) = "中村"

        tgtCode(399) = "139"
        tgtCode(400) = "ｲｵﾝｶｽｶﾞｲ"
        tgtCode(401) = "イオン春日井出張所"

        tgtCode(402) = "140"
        tgtCode(403) = "ﾀｶﾔﾏ"
        tgtCode(404) = "高山"

        tgtCode(405) = "141"
        tgtCode(406) = "ｴﾌﾞﾘﾃﾞ-ﾀｶﾔﾏ"
        tgtCode(407) = "エブリデープラザ高山出張所"

        tgtCode(408) = "142"
        tgtCode(409) = "ﾊﾁﾏﾝ"
        tgtCode(410) = "八幡"

        tgtCode(411) = "143"
        tgtCode(412) = "ｼﾛﾄﾘ"
        tgtCode(413) = "白鳥"

        tgtCode(414) = "144"
        tgtCode(415) = "ﾐﾅﾐ"
        tgtCode(416) = "美並出張所"

        ' "145" is absent, so "146" follows "144".
        tgtCode(417) = "146"
        tgtCode(418) = "ﾈﾂﾄﾌﾟﾗｻﾞ"
        tgtCode(419) = "ネットプラザ"

        tgtCode(420) = "147"
        tgtCode(421) = "ﾔﾅｲﾂﾞ"
        tgtCode(422) = "柳津"

        tgtCode(423) = "148"
        tgtCode(424) = "ﾀｼﾞﾐｷﾀ"
        tgtCode(425) = "多治見北"

        tgtCode(426) = "149"
        tgtCode(427) = "ｱｸｱｳｵ-ｸｵｵｶﾞｷ"
        tgtCode(428) = "アクアウォーク大垣出張所"

        tgtCode(429) = "150"
        tgtCode(430) = "ｵｶｻﾞｷ"
        tgtCode(431) = "岡崎"

        tgtCode(432) = "151"
        tgtCode(433) = "ﾊﾝﾀﾞ"
        tgtCode(434) = "半田"

        tgtCode(435) = "152"
        tgtCode(436) = "ﾒｲｴｷ"
        tgtCode(437) = "名駅"

        tgtCode(438) = "153"
        tgtCode(439) = "ﾍｲﾜﾄﾞｳﾅｶﾞｸﾃ"
        tgtCode(440) = "平和堂長久手出張所"

        tgtCode(441) = "154"
        tgtCode(442) = "ﾅｶﾞｸﾃ"
        tgtCode(443) = "ながくて"

        tgtCode(444) = "155"
        tgtCode(445) = "ﾄﾞﾗｲﾌﾞｽﾙ-ﾅｶﾞｸﾃ"
        tgtCode(446) = "ドライブスルーながくて出張所"

        ' This is the last group. Index 449 is the array's upper bound, so the bound on the
        ' declaration must grow before any group is added after this one.
        tgtCode(447) = "156"
        tgtCode(448) = "ｲｼｶﾜﾊﾞｼ"
        tgtCode(449) = "石川橋"

        ' The result comes entirely from bankSub, and this function adds no handling of its own
        ' for Nothing, an empty string or a code missing from the table, such as "063". Whatever
        ' bankSub returns in those cases is passed straight back to the caller.
        Return bankSub(i支店コード, tgtCode)
    End Function

End Class
