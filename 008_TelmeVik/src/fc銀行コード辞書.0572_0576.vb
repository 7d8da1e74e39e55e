' Holds hard-coded branch tables for three banks, one private function per bank code, each
' function building a flat string array and handing it with the requested branch code to bankSub.
' The array is read in groups of three (code, half-width katakana name, kanji name). Group 0 is
' the bank itself with its four-character bank code, and every later group is a branch with a
' three-character code. No state is shared between calls: each call rebuilds its array from
' scratch, so the functions can be called in any order and any number of times.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Returns whatever bankSub produces for i支店コード against the 0572 table; nothing in this
    ''' function inspects or validates the code itself. The table has 74 groups: the bank header
    ''' plus 73 branches.
    ''' </summary>
    Private Function bankListProc0572(ByVal i支店コード As String) As String
        Dim arr() As String
        ' The upper bound is groups × 3 − 1, here 74 × 3 − 1 = 221, giving indices 0 to 221.
        ' Adding a branch means raising this by 3. Without that, the new assignment throws
        ' IndexOutOfRangeException, and an oversized bound leaves trailing elements as Nothing.
        ReDim arr(221)    'rows * cols -1
        ' Header group at indices 0–2 holds the bank code, not a branch code. Being four
        ' characters, it differs in length from every three-character branch code below.
        arr(0) = "0572" : arr(1) = "ﾄｸｼﾏ" : arr(2) = "徳島"
        ' Branch group k (counting the header as 0) sits at indices 3k, 3k+1 and 3k+2; this first
        ' branch is k = 1, so indices 3, 4 and 5.
        arr(3) = "001" : arr(4) = "ﾎﾝﾃﾝ" : arr(5) = "本店営業部"
        arr(6) = "002" : arr(7) = "ｱﾅﾝ" : arr(8) = "阿南"
        arr(9) = "003" : arr(10) = "ﾅﾙﾄ" : arr(11) = "鳴門"
        arr(12) = "004" : arr(13) = "ｲｹﾀﾞ" : arr(14) = "池田"
        arr(15) = "005" : arr(16) = "ﾑｷﾞ" : arr(17) = "牟岐"
        arr(18) = "006" : arr(19) = "ｺﾏﾂｼﾏ" : arr(20) = "小松島"
        arr(21) = "007" : arr(22) = "ｲﾁﾊﾞ" : arr(23) = "市場"
        arr(24) = "008" : arr(25) = "ﾅｶｼﾏ" : arr(26) = "中島"
        arr(27) = "009" : arr(28) = "ｶﾓｼﾞﾏ" : arr(29) = "鴨島"
        arr(30) = "010" : arr(31) = "ｱﾅﾌﾞｷ" : arr(32) = "穴吹"
        arr(33) = "011" : arr(34) = "ｲﾀﾉ" : arr(35) = "板野"
        ' Codes rise in order but are not contiguous: 012 is absent, so "013" directly follows
        ' "011". Position in the array therefore cannot be computed from the code value.
        arr(36) = "013" : arr(37) = "ｶﾂｳﾗ" : arr(38) = "勝浦"
        arr(39) = "014" : arr(40) = "ﾀｶﾏﾂ" : arr(41) = "高松"
        arr(42) = "015" : arr(43) = "ｺｳﾁ" : arr(44) = "高知"
        arr(45) = "016" : arr(46) = "ﾋﾜｻ" : arr(47) = "日和佐"
        arr(48) = "017" : arr(49) = "ｽﾓﾄ" : arr(50) = "洲本"
        arr(51) = "018" : arr(52) = "ｻｺ" : arr(53) = "佐古"
        arr(54) = "019" : arr(55) = "ﾏﾙｶﾞﾒ" : arr(56) = "丸亀"
        arr(57) = "021" : arr(58) = "ﾐﾉ" : arr(59) = "三野"
        arr(60) = "023" : arr(61) = "ﾜｼﾞｷ" : arr(62) = "鷲敷"
        arr(63) = "024" : arr(64) = "ｷﾀｼﾞﾏ" : arr(65) = "北島"
        arr(66) = "025" : arr(67) = "ｲｼｲ" : arr(68) = "石井"
        arr(69) = "026" : arr(70) = "ﾀﾁﾊﾞﾅ" : arr(71) = "橘"
        arr(72) = "029" : arr(73) = "ｲﾄｳ" : arr(74) = "渭東"
        arr(75) = "030" : arr(76) = "ﾐﾅﾐｱﾜｼﾞ" : arr(77) = "南あわじ"
        arr(78) = "031" : arr(79) = "ｶｲﾌ" : arr(80) = "海部"
        arr(81) = "032" : arr(82) = "ｲﾎｸ" : arr(83) = "渭北"
        arr(84) = "033" : arr(85) = "ｼﾖｳﾜﾁﾖｳ" : arr(86) = "昭和町"
        arr(87) = "034" : arr(88) = "ﾆｹﾝﾔ" : arr(89) = "二軒屋"
        arr(90) = "035" : arr(91) = "ﾏﾂﾔﾏ" : arr(92) = "松山"
        ' Worked index check: "036" is at arr(93), and 93 / 3 = 31, so it is group 31, with its
        ' kana at 94 and kanji at 95.
        arr(93) = "036" : arr(94) = "ﾄｸｼﾏｴｷﾏｴ" : arr(95) = "徳島駅前"
        arr(96) = "037" : arr(97) = "ｵｵｻｶ" : arr(98) = "大阪"
        arr(99) = "038" : arr(100) = "ｺｸﾌ" : arr(101) = "国府"
        arr(102) = "039" : arr(103) = "ｽｹﾄｳ" : arr(104) = "助任"
        arr(105) = "040" : arr(106) = "ﾂﾀﾞ" : arr(107) = "津田"
        arr(108) = "041" : arr(109) = "ﾊﾁﾏﾝ" : arr(110) = "八万"
        arr(111) = "042" : arr(112) = "ｶﾓﾅ" : arr(113) = "加茂名"
        arr(114) = "043" : arr(115) = "ｵｷﾉｽ" : arr(116) = "沖洲"
        arr(117) = "044" : arr(118) = "ｻｺﾋｶﾞｼ" : arr(119) = "佐古東"
        arr(120) = "045" : arr(121) = "ﾊﾉｳﾗﾀﾞﾝﾁ" : arr(122) = "羽ノ浦団地"
        arr(123) = "046" : arr(124) = "ﾐﾅﾐｼﾖｳﾜﾁﾖｳ" : arr(125) = "南昭和町"
        arr(126) = "047" : arr(127) = "ｱｲｽﾞﾐ" : arr(128) = "藍住"
        arr(129) = "048" : arr(130) = "ﾐﾅﾐｺﾏﾂｼﾏ" : arr(131) = "南小松島"
        arr(132) = "049" : arr(133) = "ｶﾜｳﾁ" : arr(134) = "川内"
        arr(135) = "050" : arr(136) = "ﾔｿ" : arr(137) = "矢三"
        arr(138) = "051" : arr(139) = "ｱﾎｸ" : arr(140) = "阿北"
        arr(141) = "052" : arr(142) = "ｻｶｲ" : arr(143) = "堺"
        arr(144) = "054" : arr(145) = "ﾜｷﾏﾁ" : arr(146) = "脇町"
        arr(147) = "055" : arr(148) = "ﾀｶﾗﾀﾞ" : arr(149) = "宝田"
        arr(150) = "056" : arr(151) = "ﾁﾞｿﾞｳﾊﾞｼ" : arr(152) = "地蔵橋"
        ' The kana column writes the long vowel with an ASCII hyphen and small kana as full-size
        ' letters (ﾘﾕｳ rather than a small ﾕ). New entries should follow the same form as their
        ' neighbours.
        arr(153) = "057" : arr(154) = "ﾘﾕｳﾂｳｾﾝﾀ-" : arr(155) = "流通センター"
        arr(156) = "058" : arr(157) = "ｲﾏﾊﾞﾘ" : arr(158) = "今治"
        arr(159) = "059" : arr(160) = "ﾅﾙﾄﾋｶﾞｼ" : arr(161) = "鳴門東"
        arr(162) = "060" : arr(163) = "ｵｵｱｻ" : arr(164) = "大麻"
        arr(165) = "061" : arr(166) = "ｶﾐｲﾀ" : arr(167) = "上板"
        arr(168) = "062" : arr(169) = "ｹﾝﾁﾖｳ" : arr(170) = "県庁"
        arr(171) = "063" : arr(172) = "ｻﾀﾞﾐﾂ" : arr(173) = "貞光"
        arr(174) = "064" : arr(175) = "ﾛﾝﾃﾞﾝ" : arr(176) = "論田"
        arr(177) = "065" : arr(178) = "ﾐｶﾓ" : arr(179) = "三加茂"
        arr(180) = "066" : arr(181) = "ﾄｳｷﾖｳ" : arr(182) = "東京"
        arr(183) = "067" : arr(184) = "ｸｳｺｳ" : arr(185) = "空港"
        arr(186) = "068" : arr(187) = "ｺｸﾌｷﾀ" : arr(188) = "国府北"
        arr(189) = "069" : arr(190) = "ﾍﾞﾝﾃﾝﾁﾖｳ" : arr(191) = "弁天町"
        arr(192) = "070" : arr(193) = "ｼﾖｳｽﾞｲ" : arr(194) = "勝瑞"
        arr(195) = "071" : arr(196) = "ﾔﾏｶﾜ" : arr(197) = "山川"
        arr(198) = "072" : arr(199) = "ｸﾜﾉ" : arr(200) = "桑野"
        arr(201) = "073" : arr(202) = "ﾏﾘﾝﾋﾟｱ" : arr(203) = "マリンピア"
        arr(204) = "074" : arr(205) = "ｺｳﾍﾞ" : arr(206) = "神戸"
        arr(207) = "075" : arr(208) = "ｱﾜﾁﾖｳ" : arr(209) = "阿波町"
        arr(210) = "076" : arr(211) = "ﾋｶﾞｼｵｵｻｶ" : arr(212) = "東大阪"
        arr(213) = "077" : arr(214) = "ｴｻｶ" : arr(215) = "江坂"
        arr(216) = "078" : arr(217) = "ﾐﾅﾐﾓﾘﾏﾁ" : arr(218) = "南森町"
        ' The final group fills 219–221, exactly the bound set by ReDim, so the array has no
        ' unused slots.
        arr(219) = "079" : arr(220) = "ｱﾏｶﾞｻｷ" : arr(221) = "尼崎"
        ' The lookup result depends entirely on bankSub; this function only supplies the code and
        ' the freshly built table.
        Return bankSub(i支店コード, arr)
    End Function


    ''' <summary>
    ''' Same layout as the 0572 function but for bank code 0573, with 87 groups: the header plus 86
    ''' branches.
    ''' </summary>
    Private Function bankListProc0573(ByVal i支店コード As String) As String
        Dim arr() As String
        ' 87 groups × 3 − 1 = 260, so indices run 0 to 260.
        ReDim arr(260)    'rows * cols -1
        ' Header group for bank 0573; the following branch codes start at 100 rather than 001.
        arr(0) = "0573" : arr(1) = "ｶｶﾞﾜ" : arr(2) = "香川"
        arr(3) = "100" : arr(4) = "ﾎﾝﾃﾝ" : arr(5) = "本店営業部"
        ' The kanji column can carry a 出張所 suffix that the kana column lacks, so the two name
        ' columns are not always literal readings of each other.
        arr(6) = "101" : arr(7) = "ﾐﾅﾐｼﾝﾏﾁ" : arr(8) = "南新町出張所"
        arr(9) = "102" : arr(10) = "ﾋﾖｳｺﾞﾏﾁ" : arr(11) = "兵庫町"
        arr(12) = "103" : arr(13) = "ﾘﾂﾘﾝ" : arr(14) = "栗林"
        arr(15) = "104" : arr(16) = "ﾋｶﾞｼ" : arr(17) = "東"
        arr(18) = "105" : arr(19) = "ﾄｵﾘﾏﾁ" : arr(20) = "通町"
        arr(21) = "106" : arr(22) = "ｺｳｻﾞｲ" : arr(23) = "香西"
        arr(24) = "107" : arr(25) = "ｻｲﾎｳﾁﾖｳ" : arr(26) = "西宝町"
        arr(27) = "108" : arr(28) = "ﾔｼﾏ" : arr(29) = "屋島"
        arr(30) = "109" : arr(31) = "ﾌﾞﾂｼﾖｳｻﾞﾝ" : arr(32) = "仏生山"
        arr(33) = "110" : arr(34) = "ｷﾀ" : arr(35) = "木太"
        arr(36) = "111" : arr(37) = "ﾀｶﾀ" : arr(38) = "高田"
        arr(39) = "112" : arr(40) = "ｲﾏｻﾞﾄ" : arr(41) = "今里"
        arr(42) = "113" : arr(43) = "ﾁﾕｳｵｳｲﾁﾊﾞ" : arr(44) = "中央市場"
        arr(45) = "114" : arr(46) = "ﾁﾖｸｼ" : arr(47) = "勅使"
        arr(48) = "115" : arr(49) = "ｻﾝｼﾞﾖｳ" : arr(50) = "三条"
        arr(51) = "117" : arr(52) = "ﾐｽﾞﾀ" : arr(53) = "水田"
        arr(54) = "118" : arr(55) = "ｺｸﾌﾞﾝｼﾞ" : arr(56) = "国分寺"
        arr(57) = "119" : arr(58) = "ｵｶﾓﾄ" : arr(59) = "岡本"
        arr(60) = "120" : arr(61) = "ｱｻﾉ" : arr(62) = "浅野"
        arr(63) = "123" : arr(64) = "ｶﾀﾓﾄ" : arr(65) = "潟元"
        arr(66) = "125" : arr(67) = "ｴﾝｻﾞ" : arr(68) = "円座"
        arr(69) = "126" : arr(70) = "ﾂﾙｲﾁ" : arr(71) = "鶴市出張所"
        arr(72) = "128" : arr(73) = "ｸｳｺｳｸﾞﾁ" : arr(74) = "空港口"
        arr(75) = "129" : arr(76) = "ﾐﾔﾜｷﾁﾖｳ" : arr(77) = "宮脇町出張所"
        arr(78) = "130" : arr(79) = "ｹﾞﾝﾍﾟｲﾄﾞｵﾘ" : arr(80) = "源平通出張所"
        arr(81) = "131" : arr(82) = "ﾌｸｵｶﾁﾖｳ" : arr(83) = "福岡町"
        arr(84) = "132" : arr(85) = "ﾌｾｲｼ" : arr(86) = "伏石"
        arr(87) = "133" : arr(88) = "ｶﾜｼﾏ" : arr(89) = "川島"
        arr(90) = "135" : arr(91) = "ｹﾝﾁﾖｳ" : arr(92) = "県庁"
        ' Codes jump from 135 to 201 here, and later to 301, 401 and so on up to 931. The table
        ' keeps them in ascending order with large gaps, and nothing here assumes contiguity.
        arr(93) = "201" : arr(94) = "ｻﾝﾎﾞﾝﾏﾂ" : arr(95) = "三本松"
        arr(96) = "202" : arr(97) = "ﾂﾀﾞ" : arr(98) = "津田"
        arr(99) = "203" : arr(100) = "ｼﾄﾞ" : arr(101) = "志度"
        arr(102) = "204" : arr(103) = "ﾅｶﾞｵ" : arr(104) = "長尾"
        arr(105) = "205" : arr(106) = "ﾀｷﾉﾐﾔ" : arr(107) = "滝宮"
        arr(108) = "206" : arr(109) = "ｼﾖｳﾄﾞｼﾏ" : arr(110) = "小豆島"
        arr(111) = "207" : arr(112) = "ｳﾁﾉﾐ" : arr(113) = "内海"
        arr(114) = "208" : arr(115) = "ｼﾛﾄﾘ" : arr(116) = "白鳥"
        arr(117) = "209" : arr(118) = "ﾐｷ" : arr(119) = "三木"
        arr(120) = "301" : arr(121) = "ｻｶｲﾃﾞ" : arr(122) = "坂出"
        arr(123) = "302" : arr(124) = "ｳﾀﾂﾞ" : arr(125) = "宇多津"
        arr(126) = "303" : arr(127) = "ﾏﾙｶﾞﾒ" : arr(128) = "丸亀"
        arr(129) = "304" : arr(130) = "ﾀﾄﾞﾂ" : arr(131) = "多度津"
        arr(132) = "305" : arr(133) = "ｾﾞﾝﾂｳｼﾞ" : arr(134) = "善通寺"
        arr(135) = "306" : arr(136) = "ｺﾄﾋﾗ" : arr(137) = "琴平"
        arr(138) = "307" : arr(139) = "ﾀｸﾏ" : arr(140) = "詫間"
        arr(141) = "309" : arr(142) = "ｶﾝｵﾝｼﾞ" : arr(143) = "観音寺"
        arr(144) = "310" : arr(145) = "ﾊﾝｻﾞﾝ" : arr(146) = "飯山"
        arr(147) = "311" : arr(148) = "ﾏﾙｶﾞﾒﾆｼ" : arr(149) = "丸亀西"
        arr(150) = "312" : arr(151) = "ｸﾞﾝｹﾞ" : arr(152) = "郡家"
        arr(153) = "313" : arr(154) = "ﾀｶｾ" : arr(155) = "高瀬"
        arr(156) = "314" : arr(157) = "ﾐﾅﾐ" : arr(158) = "南出張所"
        arr(159) = "315" : arr(160) = "ｻｶｲﾃﾞﾋｶﾞｼ" : arr(161) = "坂出東"
        arr(162) = "316" : arr(163) = "ﾏﾝﾉｳ" : arr(164) = "満濃"
        arr(165) = "317" : arr(166) = "ｶﾝｵﾝｼﾞﾋｶﾞｼ" : arr(167) = "観音寺東"
        arr(168) = "319" : arr(169) = "ﾄﾞｷﾁﾖｳ" : arr(170) = "土器町出張所"
        arr(171) = "320" : arr(172) = "ｱﾔｳﾀ" : arr(173) = "綾歌"
        arr(174) = "401" : arr(175) = "ｶﾜﾉｴ" : arr(176) = "川之江"
        arr(177) = "402" : arr(178) = "ﾐｼﾏ" : arr(179) = "三島"
        arr(180) = "403" : arr(181) = "ﾆｲﾊﾏ" : arr(182) = "新居浜"
        arr(183) = "404" : arr(184) = "ｻｲｼﾞﾖｳ" : arr(185) = "西条"
        arr(186) = "406" : arr(187) = "ｲﾏﾊﾞﾘ" : arr(188) = "今治"
        arr(189) = "501" : arr(190) = "ﾏﾂﾔﾏ" : arr(191) = "松山"
        arr(192) = "502" : arr(193) = "ﾏﾂﾔﾏﾆｼ" : arr(194) = "松山西"
        arr(195) = "504" : arr(196) = "ｵｵｽﾞ" : arr(197) = "大洲"
        arr(198) = "505" : arr(199) = "ﾔﾜﾀﾊﾏ" : arr(200) = "八幡浜"
        arr(201) = "506" : arr(202) = "ｳﾜｼﾞﾏ" : arr(203) = "宇和島"
        arr(204) = "507" : arr(205) = "ｲﾜﾏﾂ" : arr(206) = "岩松"
        arr(207) = "601" : arr(208) = "ﾄｸｼﾏ" : arr(209) = "徳島"
        arr(210) = "603" : arr(211) = "ﾅﾙﾄ" : arr(212) = "鳴門"
        arr(213) = "701" : arr(214) = "ｺｳﾁ" : arr(215) = "高知"
        arr(216) = "801" : arr(217) = "ｵｶﾔﾏ" : arr(218) = "岡山"
        arr(219) = "802" : arr(220) = "ｺﾄｳﾗ" : arr(221) = "琴浦"
        arr(222) = "803" : arr(223) = "ﾀﾏﾉ" : arr(224) = "玉野"
        arr(225) = "804" : arr(226) = "ｸﾗｼｷ" : arr(227) = "倉敷"
        arr(228) = "805" : arr(229) = "ｵｶﾔﾏﾐﾅﾐ" : arr(230) = "岡山南"
        arr(231) = "806" : arr(232) = "ｲﾏﾑﾗ" : arr(233) = "今村"
        arr(234) = "807" : arr(235) = "ﾌｸﾔﾏ" : arr(236) = "福山"
        arr(237) = "808" : arr(238) = "ｸﾗｼｷｺﾐｿﾞ" : arr(239) = "倉敷小溝"
        arr(240) = "809" : arr(241) = "ﾋﾗｲ" : arr(242) = "平井"
        arr(243) = "901" : arr(244) = "ｵｵｻｶ" : arr(245) = "大阪"
        arr(246) = "902" : arr(247) = "ﾍﾞﾝﾃﾝﾁﾖｳ" : arr(248) = "弁天町"
        arr(249) = "903" : arr(250) = "ｵｵｻｶｷﾀ" : arr(251) = "大阪北"
        arr(252) = "904" : arr(253) = "ｵｵｻｶﾐﾅﾐ" : arr(254) = "大阪南"
        arr(255) = "911" : arr(256) = "ﾄｳｷﾖｳ" : arr(257) = "東京"
        ' Within these groups, 405 is absent between 404 and 406, another gap that index
        ' arithmetic must not assume away.
        arr(258) = "931" : arr(259) = "ｾﾙﾌｳﾄﾞﾝ" : arr(260) = "セルフうどん"
        ' Returns bankSub's result for i支店コード against the 0573 table, with the last group
        ' occupying indices 258–260.
        Return bankSub(i支店コード, arr)
    End Function

    ''' <summary>
    ''' Same layout again for bank code 0576, with 105 groups: the header plus 104 branches, the
    ''' largest table in this file.
    ''' </summary>
    Private Function bankListProc0576(ByVal i支店コード As String) As String
        Dim arr() As String
        ' 105 groups × 3 − 1 = 314, so indices run 0 to 314.
        ReDim arr(314)    'rows * cols -1
        ' Header group for bank 0576; branch codes again start at 001.
        arr(0) = "0576" : arr(1) = "ｴﾋﾒ" : arr(2) = "愛媛"
        ' The head-office kanji name differs in form from the other two tables' head offices. Each
        ' table stores its own names verbatim rather than sharing a common label.
        arr(3) = "001" : arr(4) = "ﾎﾝﾃﾝ" : arr(5) = "本店"
        arr(6) = "002" : arr(7) = "ｽｴﾋﾛﾏﾁ" : arr(8) = "末広町"
        arr(9) = "003" : arr(10) = "ｵｵｶｲﾄﾞｳ" : arr(11) = "大街道"
        arr(12) = "004" : arr(13) = "ﾄﾞｳｺﾞ" : arr(14) = "道後"
        arr(15) = "005" : arr(16) = "ﾎﾝﾏﾁ" : arr(17) = "本町"
        arr(18) = "006" : arr(19) = "ﾐﾂﾊﾏ" : arr(20) = "三津浜"
        arr(21) = "007" : arr(22) = "ｸﾞﾝﾁﾕｳ" : arr(23) = "郡中"
        arr(24) = "008" : arr(25) = "ｸﾏ" : arr(26) = "久万"
        arr(27) = "009" : arr(28) = "ﾎｳｼﾞﾖｳ" : arr(29) = "北条"
        arr(30) = "010" : arr(31) = "ﾀﾁﾊﾞﾅ" : arr(32) = "立花"
        arr(33) = "011" : arr(34) = "ｸﾒ" : arr(35) = "久米"
        arr(36) = "012" : arr(37) = "ﾖｳｺﾞ" : arr(38) = "余戸"
        arr(39) = "013" : arr(40) = "ｶﾓｶﾞﾜ" : arr(41) = "鴨川"
        arr(42) = "014" : arr(43) = "ﾁﾕｳｵｳﾄﾞｵﾘ" : arr(44) = "中央通"
        arr(45) = "015" : arr(46) = "ﾏﾂﾔﾏﾁﾕｳｵｳｲﾁﾊﾞ" : arr(47) = "松山中央市場出張所"
        arr(48) = "016" : arr(49) = "ｼｹﾞﾉﾌﾞ" : arr(50) = "重信"
        arr(51) = "017" : arr(52) = "ﾌﾙｶﾜ" : arr(53) = "古川"
        arr(54) = "018" : arr(55) = "ｸﾜﾊﾞﾗ" : arr(56) = "桑原"
        arr(57) = "019" : arr(58) = "ｹﾝﾁﾖｳ" : arr(59) = "県庁"
        arr(60) = "020" : arr(61) = "ﾓﾘﾏﾂ" : arr(62) = "森松"
        arr(63) = "021" : arr(64) = "ｶﾜﾉｴ" : arr(65) = "川之江"
        arr(66) = "022" : arr(67) = "ﾐｼﾏ" : arr(68) = "三島"
        arr(69) = "023" : arr(70) = "ﾆｲﾊﾏ" : arr(71) = "新居浜"
        arr(72) = "024" : arr(73) = "ｲｽﾞﾐｶﾞﾜ" : arr(74) = "泉川"
        arr(75) = "025" : arr(76) = "ｻｲｼﾞﾖｳ" : arr(77) = "西条"
        arr(78) = "026" : arr(79) = "ﾋﾐ" : arr(80) = "氷見"
        arr(81) = "027" : arr(82) = "ﾆﾕｳｶﾞﾜ" : arr(83) = "壬生川"
        arr(84) = "028" : arr(85) = "ﾀﾝﾊﾞﾗ" : arr(86) = "丹原"
        arr(87) = "029" : arr(88) = "ｲﾏﾊﾞﾘ" : arr(89) = "今治"
        arr(90) = "030" : arr(91) = "ｱｻﾋﾏﾁ" : arr(92) = "旭町"
        arr(93) = "031" : arr(94) = "ﾊｼﾊﾏ" : arr(95) = "波止浜"
        arr(96) = "032" : arr(97) = "ﾊｶﾀ" : arr(98) = "伯方"
        arr(99) = "033" : arr(100) = "ﾕｹﾞ" : arr(101) = "弓削"
        arr(102) = "034" : arr(103) = "ｷｸﾏ" : arr(104) = "菊間"
        arr(105) = "035" : arr(106) = "ﾖｼｳﾐ" : arr(107) = "吉海"
        arr(108) = "036" : arr(109) = "ﾆｲﾊﾏﾋｶﾞｼ" : arr(110) = "新居浜東"
        arr(111) = "037" : arr(112) = "ﾅｶﾊｷﾞ" : arr(113) = "中萩"
        arr(114) = "038" : arr(115) = "ｲﾏﾊﾞﾘﾋｶﾞｼ" : arr(116) = "今治東"
        arr(117) = "039" : arr(118) = "ﾋﾀﾞｶ" : arr(119) = "日高"
        arr(120) = "040" : arr(121) = "ｲｲｵｶ" : arr(122) = "飯岡"
        arr(123) = "041" : arr(124) = "ﾅｶﾞﾊﾏ" : arr(125) = "長浜"
        arr(126) = "042" : arr(127) = "ｳﾁｺ" : arr(128) = "内子"
        arr(129) = "043" : arr(130) = "ｵｵｽﾞ" : arr(131) = "大洲"
        arr(132) = "044" : arr(133) = "ﾔﾜﾀﾊﾏ" : arr(134) = "八幡浜"
        arr(135) = "045" : arr(136) = "ﾐｶﾒ" : arr(137) = "三瓶"
        arr(138) = "046" : arr(139) = "ｳﾉﾏﾁ" : arr(140) = "卯之町"
        arr(141) = "047" : arr(142) = "ﾉﾑﾗ" : arr(143) = "野村"
        arr(144) = "048" : arr(145) = "ﾖｼﾀﾞ" : arr(146) = "吉田"
        arr(147) = "049" : arr(148) = "ｳﾜｼﾞﾏ" : arr(149) = "宇和島"
        arr(150) = "050" : arr(151) = "ﾁｶﾅｶﾞ" : arr(152) = "近永"
        ' The kanji column is not limited to kanji: here it holds hiragana, and later entries hold
        ' katakana and full-width Latin letters. It is stored exactly as written.
        arr(153) = "051" : arr(154) = "ｼﾛｶﾜ" : arr(155) = "しろかわ"
        arr(156) = "052" : arr(157) = "ｼﾞﾖｳﾍﾝ" : arr(158) = "城辺"
        arr(159) = "053" : arr(160) = "ｳﾜｼﾞﾏﾐﾅﾐ" : arr(161) = "宇和島南"
        arr(162) = "054" : arr(163) = "ｶﾜﾉｲｼ" : arr(164) = "川之石"
        arr(165) = "055" : arr(166) = "ｲﾜﾏﾂ" : arr(167) = "岩松"
        arr(168) = "056" : arr(169) = "ﾏﾂﾔﾏｼﾔｸｼﾖ" : arr(170) = "松山市役所"
        arr(171) = "057" : arr(172) = "ﾏﾂﾔﾏｽｲｻﾝｲﾁﾊﾞ" : arr(173) = "松山水産市場出張所"
        arr(174) = "058" : arr(175) = "ｸｳｺｳﾄﾞｵﾘ" : arr(176) = "空港通"
        arr(177) = "059" : arr(178) = "ｲｼｲ" : arr(179) = "石井"
        arr(180) = "060" : arr(181) = "ｹﾝﾘﾂﾁﾕｳｵｳﾋﾞﾖｳｲﾝ" : arr(182) = "県立中央病院出張所"
        arr(183) = "061" : arr(184) = "ｺｳﾁ" : arr(185) = "高知"
        arr(186) = "062" : arr(187) = "ｶﾐﾏﾁ" : arr(188) = "上町"
        arr(189) = "063" : arr(190) = "ﾔﾏﾀﾞ" : arr(191) = "山田"
        arr(192) = "064" : arr(193) = "ﾀｶｵｶ" : arr(194) = "高岡"
        arr(195) = "065" : arr(196) = "ｽｻｷ" : arr(197) = "須崎"
        arr(198) = "066" : arr(199) = "ﾅｶﾑﾗ" : arr(200) = "中村"
        arr(201) = "067" : arr(202) = "ﾋﾒﾊﾞﾗ" : arr(203) = "姫原"
        arr(204) = "068" : arr(205) = "ｽｸﾓ" : arr(206) = "宿毛"
        arr(207) = "069" : arr(208) = "ﾏｻｷ" : arr(209) = "松前"
        arr(210) = "070" : arr(211) = "ｻｸﾗｲ" : arr(212) = "桜井"
        arr(213) = "071" : arr(214) = "ﾀｶﾏﾂ" : arr(215) = "高松"
        arr(216) = "072" : arr(217) = "ｻｶｲﾃﾞ" : arr(218) = "坂出"
        arr(219) = "073" : arr(220) = "ﾏﾙｶﾞﾒ" : arr(221) = "丸亀"
        arr(222) = "074" : arr(223) = "ｶﾝｵﾝｼﾞ" : arr(224) = "観音寺"
        arr(225) = "075" : arr(226) = "ｶﾜｳﾁ" : arr(227) = "川内"
        ' 076 is missing between 075 and 077, and later 084 is missing between 083 and 085.
        arr(228) = "077" : arr(229) = "ﾄﾞｲ" : arr(230) = "土居"
        arr(231) = "078" : arr(232) = "ｳﾜｼﾞﾏｼﾝﾏﾁ" : arr(233) = "宇和島新町出張所"
        arr(234) = "079" : arr(235) = "ﾐﾌﾞ" : arr(236) = "味生"
        arr(237) = "080" : arr(238) = "ﾏﾂｽｴ" : arr(239) = "松末"
        arr(240) = "081" : arr(241) = "ﾄｸｼﾏ" : arr(242) = "徳島"
        arr(243) = "082" : arr(244) = "ﾄｳｷﾖｳ" : arr(245) = "東京"
        arr(246) = "083" : arr(247) = "ﾕｳｸﾞﾝ" : arr(248) = "雄郡"
        arr(249) = "085" : arr(250) = "ﾐﾅﾗ" : arr(251) = "見奈良"
        arr(252) = "086" : arr(253) = "ｵｵｲﾀ" : arr(254) = "大分"
        arr(255) = "087" : arr(256) = "ﾕﾂﾞｷ" : arr(257) = "湯築"
        arr(258) = "088" : arr(259) = "ﾏﾂﾔﾏｴｷﾏｴ" : arr(260) = "松山駅前"
        arr(261) = "089" : arr(262) = "ﾐﾂﾊﾏﾋｶﾞｼ" : arr(263) = "三津浜東"
        arr(264) = "090" : arr(265) = "ﾌｸﾔﾏ" : arr(266) = "福山"
        arr(267) = "091" : arr(268) = "ﾋﾛｼﾏ" : arr(269) = "広島"
        arr(270) = "092" : arr(271) = "ｵﾉﾐﾁ" : arr(272) = "尾道"
        arr(273) = "093" : arr(274) = "ｵｶﾔﾏ" : arr(275) = "岡山"
        arr(276) = "094" : arr(277) = "ｵｵｻｶ" : arr(278) = "大阪"
        arr(279) = "095" : arr(280) = "ｼﾝｵｵｻｶ" : arr(281) = "新大阪"
        arr(282) = "096" : arr(283) = "ｷﾝｾｲ" : arr(284) = "金生"
        arr(285) = "097" : arr(286) = "ﾅｶﾉｼﾖｳ" : arr(287) = "中之庄"
        ' After 097, the codes jump to 103, and then skip from 105 to 111 and from 114 to 118.
        ' Ordering is ascending but sparse.
        arr(288) = "103" : arr(289) = "ﾎﾞ-ﾁｴｼｹﾞﾉﾌﾞ" : arr(290) = "ボーチェ重信出張所"
        arr(291) = "104" : arr(292) = "ﾛ-ﾝｾﾝﾀ-ﾏﾂﾔﾏ" : arr(293) = "ローンセンター松山出張所"
        arr(294) = "105" : arr(295) = "ﾎﾞ-ﾁｴﾏｻｷ" : arr(296) = "ボーチェ松前出張所"
        arr(297) = "111" : arr(298) = "ﾄﾍﾞ" : arr(299) = "砥部"
        arr(300) = "112" : arr(301) = "ｷｼ" : arr(302) = "来住"
        arr(303) = "113" : arr(304) = "ﾃﾞｱｲ" : arr(305) = "であい出張所"
        arr(306) = "114" : arr(307) = "ｽﾐﾉ" : arr(308) = "角野"
        arr(309) = "118" : arr(310) = "ｼｺｸﾊﾁｼﾞﾕｳﾊﾁｶｼﾖ" : arr(311) = "四国八十八カ所"
        ' The last group fills indices 312–314, matching the ReDim bound; the kanji value uses
        ' full-width letters while the kana column stays half-width.
        arr(312) = "119" : arr(313) = "ｴｲﾃｲｴﾑﾄｳｶﾂ" : arr(314) = "ＡＴＭ統括"
        ' Returns bankSub's result for i支店コード against the 0576 table, exactly as the other two
        ' functions do with theirs.
        Return bankSub(i支店コード, arr)
    End Function

End Class
