' Builds, for three bank codes, a fixed table of branch codes with half-width kana and kanji
' names. It resolves a caller's branch code by passing the code and the table to bankSub and
' returning bankSub's string unchanged. Each function fills a fresh local array on every call and
' calls bankSub once, as its last step, so the table is complete before it is handed on. The
' functions read and write no fields and do not call one another. Nothing here checks the branch
' code, so the handling of an empty, Nothing or unlisted code rests on bankSub.
Partial Public Class fc銀行コード辞書
    ''' <summary>
    ''' Builds the branch table for bank code 1610 and hands it to bankSub with the requested branch
    ''' code. The array is a flat run of triples: code, half-width kana name, kanji name. The first
    ''' triple describes the bank; every later triple describes one branch. Branch n (counting from
    ''' 1) sits at indexes 3n, 3n+1 and 3n+2. For example, the ninth branch, "010", starts at 27.
    ''' </summary>
    Private Function bankListProc1610(ByVal i支店コード As String) As String
        ' The local holds the same branch code argument and is read only once, in the final call
        ' to bankSub. Nothing in between inspects or trims it, so Nothing, an empty string or a
        ' code without leading zeros such as "1" reaches bankSub exactly as passed. In a plain
        ' string comparison, "1" would not equal the stored "001".
        Dim 支店コードより銀行名Sub = i支店コード
        ' The bound is the last index, not a count, so this array holds 261 elements: one header
        ' triple plus 86 branch triples. The rule is bound = 3 × (branches + 1) − 1, here 3 × 87 −
        ' 1 = 260. Adding a triple without raising the bound throws IndexOutOfRangeException when
        ' this method runs. Raising the bound without filling the new slots leaves trailing
        ' elements as Nothing.
        Dim banklist(260) As String
        ' The bank code in element 0 matches the suffix of this method's name. Both have to change
        ' together if the table is copied for another bank.
        banklist(0) = "1610"
        ' Kana names use full-size ﾖ, ﾕ and ﾂ where the spoken name has small ones, as in ｷﾖｳﾄ.
        ' New entries need the same spelling to match the rest of the table.
        banklist(1) = "ｷﾖｳﾄｼﾝｷﾝ"
        ' Element 1 holds the kana form and element 2 the kanji form, the same column order as
        ' each branch triple. So in every row, index mod 3 names the column: 0 is the code, 1 the
        ' kana and 2 the kanji. For example, index 4 gives 4 mod 3 = 1, the kana ﾎﾝﾃﾝ.
        banklist(2) = "京都信金"

        ' Branch codes are kept as three-digit strings with leading zeros. Stored as numbers,
        ' "001" would become 1 and lose that form.
        banklist(3) = "001"
        ' All three tables in this class put ﾎﾝﾃﾝ and 本店 at code 001 in the first branch triple,
        ' indexes 3 to 5, directly after the header.
        banklist(4) = "ﾎﾝﾃﾝ"
        banklist(5) = "本店"

        ' This is the second branch, so its code sits at 3 × 2 = 6, its kana at 7 and its kanji at
        ' 8.
        banklist(6) = "002"
        banklist(7) = "ｶﾜﾗﾏﾁ"
        banklist(8) = "河原町"

        banklist(9) = "003"
        banklist(10) = "ｻﾝｼﾞﾖｳ"
        banklist(11) = "三条"

        banklist(12) = "004"
        banklist(13) = "ｷﾞﾝｶｸｼﾞ"
        banklist(14) = "銀閣寺"

        banklist(15) = "005"
        banklist(16) = "ﾆｼｼﾞﾝ"
        banklist(17) = "西陣"

        banklist(18) = "006"
        banklist(19) = "ｷﾀｵｵｼﾞ"
        banklist(20) = "北大路"

        banklist(21) = "007"
        banklist(22) = "ｸﾗﾏｸﾞﾁ"
        banklist(23) = "鞍馬口"

        banklist(24) = "008"
        banklist(25) = "ｷﾀﾉ"
        banklist(26) = "北野"

        ' Codes run in ascending order but are not contiguous: 009 and 011 have no entry in this
        ' bank. A missing code has no row at all, rather than a blank one.
        banklist(27) = "010"
        banklist(28) = "ﾋｶﾞｼﾔﾏ"
        banklist(29) = "東山"

        ' With 009 and 011 skipped, this is the tenth branch, at 3 × 10 = 30, while its code is
        ' 012, two ahead of its position.
        banklist(30) = "012"
        banklist(31) = "ﾐﾌﾞ"
        banklist(32) = "壬生"

        banklist(33) = "013"
        banklist(34) = "ｸｼﾞﾖｳ"
        banklist(35) = "九条"

        ' 014 has no row either, so 013 at 33 is followed directly by 015 at 36, and the code now
        ' runs three ahead of the position.
        banklist(36) = "015"
        banklist(37) = "ｷﾂｼﾖｳｲﾝ"
        banklist(38) = "吉祥院"

        banklist(39) = "016"
        banklist(40) = "ﾆｼｵｵｼﾞ"
        banklist(41) = "西大路"

        banklist(42) = "017"
        banklist(43) = "ﾅｶﾞｵｶ"
        banklist(44) = "長岡"

        banklist(45) = "018"
        banklist(46) = "ｶﾒｵｶ"
        banklist(47) = "亀岡"

        banklist(48) = "019"
        banklist(49) = "ｿﾉﾍﾞ"
        banklist(50) = "園部"

        banklist(51) = "020"
        banklist(52) = "ﾔｷﾞ"
        banklist(53) = "八木"

        banklist(54) = "021"
        banklist(55) = "ｶﾂﾗ"
        banklist(56) = "桂"

        banklist(57) = "022"
        banklist(58) = "ﾌｼﾐ"
        banklist(59) = "伏見"

        banklist(60) = "023"
        banklist(61) = "ｳﾒﾂﾞ"
        banklist(62) = "梅津"

        banklist(63) = "024"
        banklist(64) = "ﾔﾏｼﾅ"
        banklist(65) = "山科"

        banklist(66) = "025"
        banklist(67) = "ｷﾀﾌｼﾐ"
        banklist(68) = "北伏見"

        banklist(69) = "026"
        banklist(70) = "ｼﾞﾖｳﾖｳ"
        banklist(71) = "城陽"

        banklist(72) = "027"
        banklist(73) = "ｼﾕｳｶﾞｸｲﾝ"
        banklist(74) = "修学院"

        banklist(75) = "028"
        banklist(76) = "ｴﾝﾏﾁ"
        banklist(77) = "円町"

        banklist(78) = "029"
        banklist(79) = "ﾋﾗｶﾀ"
        banklist(80) = "枚方"

        banklist(81) = "030"
        ' The kanji column holds hiragana for this branch. It is taken as given rather than
        ' converted.
        banklist(82) = "ﾀｶﾂｷ"
        banklist(83) = "高槻"

        banklist(84) = "031"
        banklist(85) = "ｷﾀﾔﾏ"
        banklist(86) = "北山"

        banklist(87) = "032"
        banklist(88) = "ｼｶﾞ"
        banklist(89) = "滋賀"

        banklist(90) = "033"
        banklist(91) = "ｾﾞｾﾞ"
        banklist(92) = "膳所"

        banklist(93) = "034"
        banklist(94) = "ｲｼﾔﾏ"
        banklist(95) = "石山"

        banklist(96) = "035"
        banklist(97) = "ｶﾀﾀ"
        banklist(98) = "堅田"

        banklist(99) = "036"
        banklist(100) = "ｸｻﾂ"
        banklist(101) = "草津"

        banklist(102) = "037"
        banklist(103) = "ｾﾀ"
        banklist(104) = "瀬田"

        banklist(105) = "038"
        banklist(106) = "ﾀﾅﾍﾞ"
        banklist(107) = "田辺"

        banklist(108) = "039"
        banklist(109) = "ﾛｸｼﾞｿﾞｳ"
        banklist(110) = "六地蔵"

        banklist(111) = "040"
        banklist(112) = "ﾆｼｵｵﾂ"
        banklist(113) = "西大津"

        ' 041 to 043 have no rows, so 040 at 111 is followed by 044 at 114, the 38th branch (3 ×
        ' 38 = 114).
        banklist(114) = "044"
        banklist(115) = "ｶﾝﾏｷ"
        banklist(116) = "上牧"

        banklist(117) = "045"
        banklist(118) = "ｸｽﾞﾊ"
        ' The same kana and display strings appear in the 1611 table under code 149, so a name
        ' match alone does not tell the two banks apart.
        banklist(119) = "くずは"

        banklist(120) = "046"
        banklist(121) = "ｶﾐﾄﾊﾞ"
        banklist(122) = "上鳥羽"

        banklist(123) = "047"
        banklist(124) = "ｶﾂﾗｶﾞﾜ"
        banklist(125) = "桂川"

        banklist(126) = "048"
        banklist(127) = "ﾐﾅﾐﾓﾓﾔﾏ"
        banklist(128) = "南桃山"

        banklist(129) = "049"
        banklist(130) = "ｻｶﾞ"
        banklist(131) = "嵯峨"

        banklist(132) = "050"
        banklist(133) = "ｽｻﾞｸ"
        banklist(134) = "朱雀"

        banklist(135) = "051"
        banklist(136) = "ﾋｶﾞｼｶﾒｵｶ"
        banklist(137) = "東亀岡"

        banklist(138) = "052"
        banklist(139) = "ｷﾀﾔﾏｼﾅ"
        banklist(140) = "北山科"

        banklist(141) = "053"
        banklist(142) = "ﾓﾓﾔﾏ"
        banklist(143) = "桃山"

        banklist(144) = "055"
        banklist(145) = "ﾆｼﾔﾏｼﾅ"
        banklist(146) = "西山科"

        banklist(147) = "056"
        banklist(148) = "ﾗｸｻｲ"
        banklist(149) = "洛西"

        banklist(150) = "057"
        banklist(151) = "ｲﾜｸﾗ"
        banklist(152) = "岩倉"

        banklist(153) = "058"
        banklist(154) = "ﾏﾙﾀﾏﾁ"
        banklist(155) = "丸太町"

        banklist(156) = "059"
        banklist(157) = "ｵﾉ"
        banklist(158) = "小野"

        banklist(159) = "060"
        banklist(160) = "ﾐﾔﾏｷﾞ"
        banklist(161) = "三山木"

        banklist(162) = "061"
        banklist(163) = "ﾅﾅｼﾞﾖｳ"
        ' The display column mixes kanji and full-width katakana here, while the kana column stays
        ' half-width, so the two columns use different character sets for the same name.
        banklist(164) = "七条"

        ' 062 has no row, so 061 at 162 is followed by 063 at 165.
        banklist(165) = "063"
        banklist(166) = "ｻｲｲﾝ"
        banklist(167) = "西院"

        banklist(168) = "064"
        banklist(169) = "ｼﾓｶﾞﾓ"
        banklist(170) = "下鴨"

        banklist(171) = "066"
        banklist(172) = "ﾆｼｳｼﾞ"
        banklist(173) = "西宇治"

        banklist(174) = "068"
        banklist(175) = "ﾄｷﾜ"
        banklist(176) = "常盤"

        banklist(177) = "069"
        banklist(178) = "ﾓｽﾞﾒ"
        banklist(179) = "物集女"

        banklist(180) = "070"
        banklist(181) = "ｴﾝﾐﾖｳｼﾞ"
        banklist(182) = "円明寺"

        banklist(183) = "071"
        banklist(184) = "ﾆｼｷﾖｳｺﾞｸ"
        banklist(185) = "西京極"

        banklist(186) = "072"
        banklist(187) = "ｼﾁｸ"
        banklist(188) = "紫竹"

        banklist(189) = "075"
        banklist(190) = "ｼﾞﾕｳｼﾞﾖｳ"
        banklist(191) = "十条"

        banklist(192) = "076"
        banklist(193) = "ﾀｷﾉﾁﾖｳ"
        banklist(194) = "滝ノ町"

        banklist(195) = "078"
        banklist(196) = "ｲﾅﾘ"
        banklist(197) = "稲荷"

        banklist(198) = "079"
        banklist(199) = "ｷﾞｵﾝ"
        banklist(200) = "祇園"

        banklist(201) = "080"
        banklist(202) = "ｳｼﾞ"
        banklist(203) = "宇治"

        banklist(204) = "082"
        banklist(205) = "ﾓﾘﾔﾏ"
        banklist(206) = "守山"

        banklist(207) = "083"
        ' The kana for 城陽駅前 runs ｼﾞﾖｳﾖｳ and ｴｷﾏｴ together with no separator, the same way as the
        ' other compound names in these tables.
        banklist(208) = "ｼﾞﾖｳﾖｳｴｷﾏｴ"
        banklist(209) = "城陽駅前"

        banklist(210) = "084"
        banklist(211) = "ｶﾀｷﾞﾊﾗ"
        banklist(212) = "樫原"

        banklist(213) = "086"
        banklist(214) = "ｲﾜｸﾗﾅｶﾏﾁ"
        banklist(215) = "岩倉中町"

        banklist(216) = "087"
        banklist(217) = "ｸﾐﾔﾏ"
        banklist(218) = "久御山"

        banklist(219) = "088"
        banklist(220) = "ｶﾀﾉ"
        banklist(221) = "交野"

        banklist(222) = "089"
        banklist(223) = "ﾆｼｶﾞﾓ"
        banklist(224) = "西賀茂"

        banklist(225) = "090"
        banklist(226) = "ﾋｶﾞｼｶﾂﾗ"
        banklist(227) = "東桂"

        banklist(228) = "091"
        banklist(229) = "ﾘﾂﾄｳ"
        banklist(230) = "栗東"

        banklist(231) = "092"
        banklist(232) = "ﾈﾔｶﾞﾜ"
        banklist(233) = "寝屋川"

        banklist(234) = "093"
        banklist(235) = "ﾋﾔｸﾏﾝﾍﾞﾝ"
        banklist(236) = "百万遍"

        banklist(237) = "094"
        banklist(238) = "ｸｻﾂﾆｼ"
        banklist(239) = "草津西"

        banklist(240) = "095"
        banklist(241) = "ｵﾑﾛ"
        banklist(242) = "御室"

        banklist(243) = "096"
        banklist(244) = "ﾕﾒﾈﾂﾄ"
        banklist(245) = "夢ネット"

        banklist(246) = "098"
        banklist(247) = "ﾐﾅﾐｸｻﾂ"
        banklist(248) = "南草津"

        ' The table goes from 098 to 100, with 099 absent. Because every code is padded to three
        ' digits, ordinal string order matches numeric order: "098" sorts before "100", whereas an
        ' unpadded "98" would sort after "100".
        banklist(249) = "100"
        banklist(250) = "ﾋﾗｶﾀﾋｶﾞｼ"
        banklist(251) = "枚方東"

        ' 101 has no row, so 100 at 249 is followed by 102 at 252.
        banklist(252) = "102"
        banklist(253) = "ｵｵﾂ"
        banklist(254) = "大津"

        banklist(255) = "103"
        banklist(256) = "ﾏﾂｲﾔﾏﾃ"
        banklist(257) = "松井山手"

        banklist(258) = "104"
        banklist(259) = "ｶﾄﾞﾏ"
        ' This is the last element, the kanji of the 86th branch at 3 × 86 + 2 = 260, equal to the
        ' declared bound. Any branch appended after it needs the bound raised to 263.
        banklist(260) = "門真"

        ' The whole array goes to bankSub, header triple included, so the triple layout is what
        ' bankSub receives. Reordering the columns, or dropping the header, changes its input for
        ' every bank.
        Return bankSub(支店コードより銀行名Sub, banklist)
    End Function

    ''' <summary>
    ''' Same layout as bankListProc1610, for bank code 1611. Several branch names also appear under
    ''' 1610 with a different code, such as 三条 (003 there, 006 here). A branch code only means
    ''' something together with its bank's table.
    ''' </summary>
    Private Function bankListProc1611(ByVal i支店コード As String) As String
        Dim 支店コードより銀行名Sub = i支店コード
        ' 128 branches plus the header triple: 3 × 129 − 1 = 386.
        Dim banklist(386) As String
        banklist(0) = "1611"
        banklist(1) = "ｷﾖｳﾄﾁﾕｳｵｳｼﾝｷﾝ"
        banklist(2) = "京都中央信金"

        banklist(3) = "001"
        banklist(4) = "ﾎﾝﾃﾝ"
        banklist(5) = "本店"

        banklist(6) = "002"
        banklist(7) = "ｲﾁﾊﾞ"
        banklist(8) = "市場"

        ' 003 is absent from this table, so 004 is the third branch, at 3 × 3 = 9.
        banklist(9) = "004"
        banklist(10) = "ﾎﾘｶﾜ"
        banklist(11) = "堀川"

        banklist(12) = "005"
        banklist(13) = "ｼｼﾞﾖｳ"
        banklist(14) = "四条"

        banklist(15) = "006"
        banklist(16) = "ｻﾝｼﾞﾖｳ"
        banklist(17) = "三条"

        banklist(18) = "007"
        ' 九条 is code 013 in the 1610 table and 007 here, with the same kana ｸｼﾞﾖｳ in both.
        banklist(19) = "ｸｼﾞﾖｳ"
        banklist(20) = "九条"

        banklist(21) = "008"
        banklist(22) = "ﾋｶﾞｼﾔﾏ"
        banklist(23) = "東山"

        banklist(24) = "009"
        banklist(25) = "ﾔﾏｼﾅ"
        banklist(26) = "山科"

        banklist(27) = "010"
        ' 百万遍 has code 010 here but 093 in the 1610 table, where 010 is 東山 instead. The same code
        ' names different branches in different tables.
        banklist(28) = "ﾋﾔｸﾏﾝﾍﾞﾝ"
        banklist(29) = "百万遍"

        banklist(30) = "011"
        banklist(31) = "ｴﾝﾏﾁ"
        banklist(32) = "円町"

        banklist(33) = "012"
        banklist(34) = "ﾆｼｼﾞﾝ"
        banklist(35) = "西陣"

        banklist(36) = "013"
        banklist(37) = "ｳｽﾞﾏｻ"
        banklist(38) = "太秦"

        banklist(39) = "014"
        banklist(40) = "ｼﾞﾕｳｼﾞﾖｳ"
        banklist(41) = "十条"

        banklist(42) = "015"
        banklist(43) = "ｷﾀｶﾗｽﾏ"
        banklist(44) = "北烏丸"

        banklist(45) = "016"
        banklist(46) = "ﾆｼｺﾞｼﾞﾖｳ"
        banklist(47) = "西五条"

        banklist(48) = "017"
        banklist(49) = "ｶﾐﾄﾊﾞ"
        banklist(50) = "上鳥羽"

        banklist(51) = "018"
        banklist(52) = "ﾑﾗｻｷﾉ"
        banklist(53) = "紫野"

        banklist(54) = "019"
        banklist(55) = "ｶﾂﾗ"
        banklist(56) = "桂"

        banklist(57) = "020"
        banklist(58) = "ﾌｼﾐ"
        banklist(59) = "伏見"

        banklist(60) = "021"
        banklist(61) = "ｻｲｲﾝ"
        banklist(62) = "西院"

        banklist(63) = "022"
        banklist(64) = "ｱﾗｼﾔﾏ"
        banklist(65) = "嵐山"

        banklist(66) = "023"
        banklist(67) = "ｵｲｹ"
        banklist(68) = "御池"

        banklist(69) = "024"
        banklist(70) = "ﾑｺｳﾏﾁ"
        banklist(71) = "向日町"

        banklist(72) = "025"
        banklist(73) = "ﾅｶﾞｵｶ"
        banklist(74) = "長岡"

        banklist(75) = "026"
        banklist(76) = "ﾊﾅｿﾞﾉ"
        banklist(77) = "花園"

        banklist(78) = "027"
        banklist(79) = "ﾆｼｷﾖｳｺﾞｸ"
        banklist(80) = "西京極"

        banklist(81) = "028"
        banklist(82) = "ﾋｶﾞｼｺﾞｼﾞﾖｳ"
        banklist(83) = "東五条"

        banklist(84) = "029"
        banklist(85) = "ｷﾝｶｸｼﾞ"
        banklist(86) = "金閣寺"

        banklist(87) = "030"
        ' Half-width kana writes each voiced mark as its own character, so ﾀﾞｲｺﾞ has a Length of 5
        ' while 醍醐 has 2. Any length check on the kana column counts these marks.
        banklist(88) = "ﾀﾞｲｺﾞ"
        banklist(89) = "醍醐"

        banklist(90) = "031"
        ' 高槻 is 031 here and 030 in the 1610 table. This table also lists 高槻駅前 separately, at 151.
        banklist(91) = "ﾀｶﾂｷ"
        banklist(92) = "高槻"

        banklist(93) = "032"
        banklist(94) = "ﾏﾙﾀﾏﾁ"
        banklist(95) = "丸太町"

        banklist(96) = "033"
        banklist(97) = "ｶﾓ"
        banklist(98) = "賀茂"

        banklist(99) = "034"
        banklist(100) = "ｳﾒﾂﾞ"
        banklist(101) = "梅津"

        banklist(102) = "035"
        banklist(103) = "ｴｷﾏｴ"
        banklist(104) = "駅前"

        banklist(105) = "036"
        banklist(106) = "ｶﾀｷﾞﾊﾗ"
        banklist(107) = "樫原"

        banklist(108) = "037"
        banklist(109) = "ﾔﾏｼﾅﾅｶ"
        banklist(110) = "山科中"

        banklist(111) = "038"
        banklist(112) = "ﾗｸｻｲ"
        banklist(113) = "洛西"

        banklist(114) = "039"
        banklist(115) = "ｲｼﾀﾞ"
        banklist(116) = "石田"

        banklist(117) = "040"
        banklist(118) = "ｲﾜｸﾗ"
        banklist(119) = "岩倉"

        ' Codes jump from 040 to 051 here, so the index of a branch cannot be worked out from its
        ' code. Only the position in the run of triples fixes it.
        banklist(120) = "051"
        ' 051 at 120 makes this the 40th branch (120 / 3 = 40): eleven codes on from 040, but only
        ' one position on.
        banklist(121) = "ﾀｹﾀﾞ"
        banklist(122) = "竹田"

        banklist(123) = "052"
        banklist(124) = "ｸｾﾞ"
        banklist(125) = "久世"

        banklist(126) = "053"
        banklist(127) = "ﾆｼｵｸﾞﾗ"
        banklist(128) = "西小倉"

        banklist(129) = "054"
        banklist(130) = "ﾐﾌﾞ"
        banklist(131) = "壬生"

        banklist(132) = "056"
        banklist(133) = "ｼﾓﾄﾊﾞ"
        banklist(134) = "下鳥羽"

        banklist(135) = "058"
        banklist(136) = "ｵｵﾃｽｼﾞ"
        banklist(137) = "大手筋"

        banklist(138) = "059"
        banklist(139) = "ｷﾂｼﾖｳｲﾝ"
        banklist(140) = "吉祥院"

        banklist(141) = "060"
        banklist(142) = "ﾀﾝﾊﾞｸﾞﾁ"
        ' The kanji column carries 出張所 for some rows while the kana column does not. The two
        ' columns are not character-for-character readings of each other, so each one has to be
        ' copied as the bank gives it.
        banklist(143) = "丹波口出張所"

        ' 061 has no row, so 060 at 141 is followed by 062 at 144.
        banklist(144) = "062"
        banklist(145) = "ｼﾞﾖｳﾖｳ"
        banklist(146) = "城陽"

        banklist(147) = "063"
        banklist(148) = "ｶﾒｵｶ"
        banklist(149) = "亀岡"

        banklist(150) = "064"
        banklist(151) = "ｲﾏｻﾞﾄ"
        banklist(152) = "今里"

        banklist(153) = "065"
        banklist(154) = "ｷﾀﾉ"
        banklist(155) = "北野"

        banklist(156) = "066"
        banklist(157) = "ｼﾕｳｶﾞｸｲﾝ"
        banklist(158) = "修学院"

        banklist(159) = "067"
        banklist(160) = "ｼﾓﾂﾊﾞﾔｼ"
        banklist(161) = "下津林"

        banklist(162) = "068"
        banklist(163) = "ﾆｼｵｲｹ"
        banklist(164) = "西御池"

        banklist(165) = "069"
        banklist(166) = "ﾆｼﾉﾔﾏ"
        banklist(167) = "西野山"

        banklist(168) = "070"
        banklist(169) = "ﾀﾅﾍﾞ"
        banklist(170) = "田辺"

        banklist(171) = "071"
        banklist(172) = "ﾔﾜﾀ"
        banklist(173) = "八幡"

        banklist(174) = "072"
        banklist(175) = "ｻｶﾞﾉ"
        banklist(176) = "嵯峨野"

        banklist(177) = "073"
        banklist(178) = "ﾊﾁｼﾞﾖｳｸﾞﾁ"
        banklist(179) = "八条口"

        banklist(180) = "074"
        banklist(181) = "ｾﾝﾏﾙ"
        banklist(182) = "千丸"

        banklist(183) = "075"
        banklist(184) = "ｵｵﾐﾔﾃﾗﾉｳﾁ"
        banklist(185) = "大宮寺ノ内"

        banklist(186) = "076"
        banklist(187) = "ｷﾂﾞ"
        banklist(188) = "木津"

        banklist(189) = "077"
        banklist(190) = "ｸﾐﾔﾏ"
        banklist(191) = "久御山"

        banklist(192) = "079"
        banklist(193) = "ｶﾒｵｶｴｷﾏｴ"
        banklist(194) = "亀岡駅前"

        banklist(195) = "080"
        banklist(196) = "ﾀｲｼﾖｳｸﾞﾝ"
        banklist(197) = "大将軍"

        banklist(198) = "082"
        banklist(199) = "ｶﾄﾞﾉ"
        banklist(200) = "葛野"

        banklist(201) = "083"
        banklist(202) = "ﾆｹﾝﾁﾔﾔ"
        banklist(203) = "二軒茶屋"

        banklist(204) = "084"
        banklist(205) = "ﾀｶｶﾞﾐﾈ"
        ' This is one of four rows in this table whose display name ends in 出張所, at codes 060,
        ' 084, 136 and 137. In each of them the kana column has no matching suffix.
        banklist(206) = "鷹峯出張所"

        banklist(207) = "086"
        banklist(208) = "ﾖﾄﾞ"
        banklist(209) = "淀"

        banklist(210) = "088"
        banklist(211) = "ｵｵｸﾎﾞ"
        banklist(212) = "大久保"

        banklist(213) = "090"
        banklist(214) = "ｸﾂｶﾜ"
        banklist(215) = "久津川"

        banklist(216) = "091"
        banklist(217) = "ｼﾓｶﾞﾓ"
        banklist(218) = "下鴨"

        banklist(219) = "092"
        banklist(220) = "ﾐﾅﾐﾔﾏｼﾅ"
        banklist(221) = "南山科"

        banklist(222) = "093"
        banklist(223) = "ﾄｷﾜ"
        banklist(224) = "常盤"

        banklist(225) = "094"
        banklist(226) = "ﾆｼﾉ"
        banklist(227) = "西野"

        banklist(228) = "095"
        banklist(229) = "ｺｶﾞ"
        banklist(230) = "久我"

        banklist(231) = "096"
        banklist(232) = "ｵｶｻﾞｷ"
        banklist(233) = "岡崎"

        banklist(234) = "097"
        banklist(235) = "ﾆｼﾊﾁｼﾞﾖｳ"
        banklist(236) = "西八条"

        banklist(237) = "098"
        banklist(238) = "ﾓﾓﾔﾏ"
        banklist(239) = "桃山"

        banklist(240) = "099"
        banklist(241) = "ｲｼﾔﾏ"
        banklist(242) = "石山"

        ' 100 has no row, so 099 at 240 is followed by 101 at 243. The 1610 table does the reverse
        ' around this point, listing 100 and skipping 099 and 101.
        banklist(243) = "101"
        banklist(244) = "ｾﾀ"
        banklist(245) = "瀬田"

        banklist(246) = "102"
        banklist(247) = "ｶﾂﾗｻﾞｶ"
        banklist(248) = "桂坂"

        banklist(249) = "104"
        banklist(250) = "ｲﾅﾘ"
        banklist(251) = "稲荷"

        banklist(252) = "105"
        banklist(253) = "ﾌｼﾞﾉﾓﾘ"
        banklist(254) = "藤森"

        banklist(255) = "106"
        banklist(256) = "ﾄｳｼﾞ"
        banklist(257) = "東寺"

        banklist(258) = "107"
        banklist(259) = "ﾃﾞﾏﾁ"
        banklist(260) = "出町"

        banklist(261) = "108"
        banklist(262) = "ｶﾂﾗｴｷﾏｴ"
        banklist(263) = "桂駅前"

        banklist(264) = "109"
        banklist(265) = "ﾀｹﾀﾞﾐﾅﾐ"
        banklist(266) = "竹田南"

        banklist(267) = "110"
        banklist(268) = "ﾐｻｻｷﾞ"
        banklist(269) = "御陵"

        banklist(270) = "111"
        banklist(271) = "ｲﾁｼﾞﾖｳｼﾞ"
        banklist(272) = "一乗寺"

        banklist(273) = "112"
        banklist(274) = "ﾛｸｼﾞｿﾞｳ"
        banklist(275) = "六地蔵"

        banklist(276) = "113"
        banklist(277) = "ﾋｶﾞｼﾑｺｳ"
        banklist(278) = "東向日"

        banklist(279) = "114"
        banklist(280) = "ﾄｷﾜﾋｶﾞｼ"
        banklist(281) = "常盤東"

        banklist(282) = "115"
        banklist(283) = "ﾑｶｲｼﾞﾏ"
        banklist(284) = "向島"

        banklist(285) = "116"
        banklist(286) = "ｶﾐﾎﾘｶﾜ"
        banklist(287) = "上堀川"

        banklist(288) = "117"
        banklist(289) = "ｸﾐﾔﾏﾁﾕｳｵｳ"
        banklist(290) = "久御山中央"

        banklist(291) = "118"
        banklist(292) = "ｶﾐｶﾂﾗ"
        banklist(293) = "上桂"

        banklist(294) = "119"
        banklist(295) = "ｷﾞﾝｶｸｼﾞ"
        banklist(296) = "銀閣寺"

        banklist(297) = "120"
        banklist(298) = "ﾀﾅﾍﾞｴｷﾏｴ"
        banklist(299) = "田辺駅前"

        banklist(300) = "121"
        banklist(301) = "ｺﾜﾀ"
        banklist(302) = "木幡"

        banklist(303) = "122"
        banklist(304) = "ｽﾐｿﾞﾒ"
        banklist(305) = "墨染"

        banklist(306) = "123"
        banklist(307) = "ﾄﾉｼﾖｳ"
        banklist(308) = "富野荘"

        banklist(309) = "124"
        banklist(310) = "ｾﾝﾆﾕｳｼﾞ"
        banklist(311) = "泉涌寺"

        banklist(312) = "125"
        banklist(313) = "ｳｼﾞ"
        banklist(314) = "宇治"

        banklist(315) = "126"
        banklist(316) = "ｶﾓﾁﾖｳ"
        banklist(317) = "加茂町"

        banklist(318) = "127"
        banklist(319) = "ｵｳﾊﾞｸ"
        banklist(320) = "黄檗"

        banklist(321) = "128"
        banklist(322) = "ｵｸﾞﾗ"
        banklist(323) = "小倉"

        banklist(324) = "129"
        banklist(325) = "ﾃﾗﾀﾞ"
        banklist(326) = "寺田"

        banklist(327) = "130"
        banklist(328) = "ｲﾃﾞ"
        banklist(329) = "井手"

        banklist(330) = "132"
        banklist(331) = "ﾐﾑﾛﾄﾞ"
        banklist(332) = "三室戸"

        banklist(333) = "133"
        banklist(334) = "ｾｲｶ"
        banklist(335) = "精華"

        banklist(336) = "134"
        banklist(337) = "ｳｼﾞﾀﾜﾗ"
        banklist(338) = "宇治田原"

        banklist(339) = "136"
        banklist(340) = "ﾜﾂﾞｶ"
        banklist(341) = "和束出張所"

        banklist(342) = "137"
        banklist(343) = "ﾀﾅｸﾗ"
        banklist(344) = "棚倉出張所"

        banklist(345) = "138"
        banklist(346) = "ﾊｼﾓﾄ"
        banklist(347) = "橋本"

        banklist(348) = "139"
        banklist(349) = "ﾔﾏﾀﾞｶﾞﾜ"
        banklist(350) = "山田川"

        banklist(351) = "140"
        banklist(352) = "ｼﾝﾒｲ"
        banklist(353) = "神明"

        banklist(354) = "141"
        banklist(355) = "ｵｵﾐﾔ"
        banklist(356) = "大宮"

        banklist(357) = "142"
        banklist(358) = "ｸｻﾂ"
        banklist(359) = "草津"

        banklist(360) = "143"
        banklist(361) = "ﾋﾗｶﾀ"
        banklist(362) = "枚方"

        banklist(363) = "144"
        banklist(364) = "ｲｵﾝﾅﾗﾄﾐｶﾞｵｶ"
        ' The kanji column here holds full-width katakana with no kanji. This column is the
        ' display form as given, not always kanji.
        banklist(365) = "イオン奈良登美ヶ丘"

        banklist(366) = "145"
        banklist(367) = "ﾏﾂｲﾔﾏﾃ"
        banklist(368) = "松井山手"

        banklist(369) = "146"
        banklist(370) = "ﾐﾅﾐｸｻﾂ"
        banklist(371) = "南草津"

        banklist(372) = "147"
        banklist(373) = "ｸｻﾂｴｷﾏｴ"
        banklist(374) = "草津駅前"

        banklist(375) = "148"
        banklist(376) = "ｶﾀﾀ"
        banklist(377) = "堅田"

        banklist(378) = "149"
        banklist(379) = "ｸｽﾞﾊ"
        banklist(380) = "くずは"

        banklist(381) = "150"
        banklist(382) = "ﾌﾁﾖｳﾏｴ"
        banklist(383) = "府庁前"

        banklist(384) = "151"
        banklist(385) = "ﾀｶﾂｷｴｷﾏｴ"
        ' This is the last element, the kanji of the 128th branch at 3 × 128 + 2 = 386, the
        ' declared bound.
        banklist(386) = "高槻駅前"

        ' The string from bankSub is returned as is. This function adds no fallback of its own
        ' when the code is not in the table.
        Return bankSub(支店コードより銀行名Sub, banklist)
    End Function

    ''' <summary>
    ''' Same layout as bankListProc1610, for bank code 1620.
    ''' </summary>
    Private Function bankListProc1620(ByVal i支店コード As String) As String
        Dim 支店コードより銀行名Sub = i支店コード
        ' 37 branches plus the header triple: 3 × 38 − 1 = 113.
        Dim banklist(113) As String
        banklist(0) = "1620"
        banklist(1) = "ｷﾖｳﾄﾎｸﾄｼﾝｷﾝ"
        banklist(2) = "京都北都信金"

        banklist(3) = "001"
        banklist(4) = "ﾎﾝﾃﾝ"
        banklist(5) = "本店"

        ' Codes 002 to 004 have no rows, so the second branch triple, at 6, already holds 005.
        banklist(6) = "005"
        banklist(7) = "ﾌﾁﾕｳ"
        banklist(8) = "府中"

        banklist(9) = "006"
        banklist(10) = "ｲﾜﾀｷﾁﾕｳｵｳ"
        banklist(11) = "岩滝中央"

        banklist(12) = "007"
        banklist(13) = "ﾉﾀﾞｶﾞﾜ"
        banklist(14) = "野田川"

        banklist(15) = "008"
        banklist(16) = "ｶﾔ"
        banklist(17) = "加悦"

        banklist(18) = "009"
        banklist(19) = "ｲﾈ"
        banklist(20) = "伊根"

        banklist(21) = "017"
        banklist(22) = "ｵｵﾐﾔ"
        banklist(23) = "大宮"

        banklist(24) = "021"
        banklist(25) = "ﾊﾏﾂﾞﾒ"
        banklist(26) = "浜詰"

        banklist(27) = "023"
        banklist(28) = "ﾀｲｻﾞ"
        ' The kana ﾀｲｻﾞ cannot be produced by reading these two kanji one at a time. Both columns
        ' are therefore stored, rather than one being generated from the other.
        banklist(29) = "間人"

        banklist(30) = "026"
        banklist(31) = "ﾐﾈﾔﾏﾁﾕｳｵｳ"
        banklist(32) = "峰山中央"

        banklist(33) = "028"
        banklist(34) = "ﾔｻｶ"
        banklist(35) = "弥栄"

        banklist(36) = "032"
        banklist(37) = "ｱﾐﾉ"
        banklist(38) = "網野"

        banklist(39) = "036"
        banklist(40) = "ｸﾐﾊﾏ"
        banklist(41) = "久美浜"

        banklist(42) = "041"
        banklist(43) = "ﾌｸﾁﾔﾏﾁﾕｳｵｳ"
        banklist(44) = "福知山中央"

        banklist(45) = "042"
        banklist(46) = "ｵｶﾉﾏﾁ"
        banklist(47) = "岡ノ町"

        banklist(48) = "045"
        banklist(49) = "ﾐﾜ"
        banklist(50) = "三和"

        banklist(51) = "046"
        banklist(52) = "ﾇｶﾀ"
        banklist(53) = "額田"

        banklist(54) = "047"
        banklist(55) = "ｵｵｴﾁﾖｳ"
        banklist(56) = "大江町"

        banklist(57) = "048"
        banklist(58) = "ﾑﾄﾍﾞ"
        banklist(59) = "六人部"

        banklist(60) = "052"
        ' 亀岡 appears in all three tables under three codes: 018 in 1610, 063 in 1611 and 052 here.
        banklist(61) = "ｶﾒｵｶ"
        banklist(62) = "亀岡"

        banklist(63) = "053"
        banklist(64) = "ﾏｴﾀﾞ"
        banklist(65) = "前田"

        banklist(66) = "054"
        banklist(67) = "ｳﾏﾎﾘ"
        banklist(68) = "馬堀"

        banklist(69) = "055"
        banklist(70) = "ｻｿｵ"
        banklist(71) = "篠尾"

        banklist(72) = "058"
        banklist(73) = "ｴｷﾅﾝ"
        banklist(74) = "駅南"

        banklist(75) = "061"
        ' Counting each voiced mark as a character, this kana has a Length of 14. Any width limit
        ' applied to the kana column must allow at least that much for this entry.
        banklist(76) = "ﾋｶﾞｼﾏｲﾂﾞﾙﾁﾕｳｵｳ"
        banklist(77) = "東舞鶴中央"

        banklist(78) = "062"
        banklist(79) = "ﾅｶﾏｲﾂﾞﾙ"
        banklist(80) = "中舞鶴"

        banklist(81) = "063"
        banklist(82) = "ｸﾗﾊｼ"
        banklist(83) = "倉梯"

        banklist(84) = "069"
        banklist(85) = "ﾀﾅｶ"
        banklist(86) = "田中"

        banklist(87) = "070"
        banklist(88) = "ﾀｶﾊﾏ"
        banklist(89) = "高浜"

        banklist(90) = "071"
        banklist(91) = "ﾏｲﾂﾞﾙﾁﾕｳｵｳ"
        banklist(92) = "舞鶴中央"

        banklist(93) = "072"
        banklist(94) = "ﾏｲﾂﾞﾙｺｳ"
        banklist(95) = "舞鶴港"

        banklist(96) = "077"
        banklist(97) = "ｱﾏｳﾁ"
        banklist(98) = "余内"

        banklist(99) = "081"
        banklist(100) = "ｱﾔﾍﾞﾁﾕｳｵｳ"
        banklist(101) = "綾部中央"

        banklist(102) = "082"
        banklist(103) = "ﾆｼﾏﾁ"
        banklist(104) = "西町"

        banklist(105) = "086"
        banklist(106) = "ﾜﾁ"
        banklist(107) = "和知"

        banklist(108) = "087"
        banklist(109) = "ﾐｽﾞﾎ"
        banklist(110) = "瑞穂"

        banklist(111) = "088"
        banklist(112) = "ﾅｶｽｼﾞ"
        ' This is the last element, the kanji of the 37th branch at 3 × 37 + 2 = 113, the declared
        ' bound.
        banklist(113) = "中筋"

        ' As in the other tables, the header triple stays at elements 0 to 2 when the array is
        ' passed on.
        Return bankSub(支店コードより銀行名Sub, banklist)
    End Function

End Class
