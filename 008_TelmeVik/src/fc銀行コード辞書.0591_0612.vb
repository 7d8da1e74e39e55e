' Holds one hard-coded branch table per bank code and hands it, with the requested branch code, to
' bankSub, whose String result each method returns unchanged. Every bankListProc method has the
' same shape: it copies the ByVal branch code into target, fills a fixed-size String array in
' triples, then makes one call to bankSub. Slots 0 to 2 of each array describe the bank itself:
' its four-digit code, half-width katakana name and display name. Each later triple at 3k, 3k+1
' and 3k+2 holds a three-digit branch code followed by the two forms of that branch's name. The
' methods share no state and build their array fresh on every call, so callers need no setup and
' no particular call order.
Option Strict Off
Option Explicit On

Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Branch table for bank code 0591, with 52 branches from "002" to "071" in ascending code
    ''' order and some numbers skipped, such as "001", "028" and "030". A code that is not listed is
    ''' still passed on, and bankSub alone decides what comes back for it.
    ''' </summary>
    Private Function bankListProc0591(ByVal i支店コード As String) As String
        ' target is a local copy of the ByVal argument and nothing here changes it, so bankSub
        ' sees exactly the value the caller passed, unvalidated and not trimmed or padded.
        Dim target As String = i支店コード
        ' VB declares an array by its upper bound, so (158) gives 159 slots, which is 53 triples:
        ' the bank header plus 52 branches. Each added branch raises the bound by 3. If the bound
        ' is too small, the first assignment past it throws IndexOutOfRangeException. If it is too
        ' large, the trailing slots stay Nothing inside the array that bankSub receives.
        Dim targetAry(158) As String


        ' Header triple: slot 0 repeats the bank code from the method name, slot 1 holds the
        ' half-width katakana name and slot 2 the display name. Branch triples start at slot 3, so
        ' every branch code sits at an index divisible by 3.
        targetAry(0) = "0591"
        targetAry(1) = "ﾐﾔｻﾞｷﾀｲﾖｳ"
        targetAry(2) = "宮崎太陽"

        ' Each branch is stored as code, kana, name in that order; here "002" is at slot 3 with
        ' its names at 4 and 5. Codes are fixed three-character strings with leading zeros, so
        ' "002" and "2" are different strings. The kana column writes small kana at full size, as
        ' in "ﾁﾕｳｵｳ" below.
        targetAry(3) = "002"
        targetAry(4) = "ﾎﾝﾃﾝ"
        targetAry(5) = "本店"

        targetAry(6) = "003"
        targetAry(7) = "ﾐﾅﾐ"
        targetAry(8) = "南"

        targetAry(9) = "004"
        targetAry(10) = "ｷﾀ"
        targetAry(11) = "北"

        targetAry(12) = "005"
        targetAry(13) = "ﾁﾕｳｵｳ"
        targetAry(14) = "中央"

        targetAry(15) = "006"
        targetAry(16) = "ﾀﾞｲｸﾏﾁ"
        targetAry(17) = "大工町"

        targetAry(18) = "007"
        targetAry(19) = "ﾊﾅｶﾞｼﾏ"
        targetAry(20) = "花ヶ島"

        targetAry(21) = "008"
        targetAry(22) = "ｱｵｼﾏ"
        targetAry(23) = "青島"

        targetAry(24) = "009"
        targetAry(25) = "ｸﾆﾄﾐ"
        targetAry(26) = "国富"

        targetAry(27) = "010"
        targetAry(28) = "ﾆｼｻﾄﾞﾜﾗ"
        targetAry(29) = "西佐土原"

        targetAry(30) = "011"
        targetAry(31) = "ｱｵﾊﾞﾁﾖｳ"
        targetAry(32) = "青葉町"

        targetAry(33) = "012"
        targetAry(34) = "ｷﾖｳﾂﾞｶ"
        targetAry(35) = "京塚"

        targetAry(36) = "013"
        targetAry(37) = "ﾍｲﾜﾀﾞｲ"
        targetAry(38) = "平和台"

        targetAry(39) = "014"
        targetAry(40) = "ﾐﾔｻﾞｷｲﾁﾊﾞ"
        targetAry(41) = "宮崎市場"

        targetAry(42) = "015"
        targetAry(43) = "ｼﾞﾖｳｶﾞｻｷ"
        targetAry(44) = "城ヶ崎"

        targetAry(45) = "016"
        targetAry(46) = "ﾎﾘｶﾜﾁﾖｳ"
        targetAry(47) = "堀川町"

        targetAry(48) = "017"
        targetAry(49) = "ｵｵﾂｶ"
        targetAry(50) = "大塚"

        targetAry(51) = "018"
        targetAry(52) = "ﾌﾅﾂｶ"
        targetAry(53) = "船塚"

        targetAry(54) = "019"
        targetAry(55) = "ｷﾖﾀｹ"
        targetAry(56) = "清武"

        targetAry(57) = "020"
        targetAry(58) = "ﾉﾍﾞｵｶﾁﾕｳｵｳ"
        targetAry(59) = "延岡中央"

        targetAry(60) = "021"
        targetAry(61) = "ﾀｶﾅﾍﾞ"
        targetAry(62) = "高鍋"

        targetAry(63) = "022"
        targetAry(64) = "ｻｲﾄ"
        targetAry(65) = "西都"

        targetAry(66) = "023"
        targetAry(67) = "ﾂﾉ"
        targetAry(68) = "都農"

        targetAry(69) = "024"
        targetAry(70) = "ｻﾄﾞﾜﾗ"
        targetAry(71) = "佐土原"

        targetAry(72) = "025"
        targetAry(73) = "ﾀﾉ"
        targetAry(74) = "田野"

        targetAry(75) = "026"
        targetAry(76) = "ｽﾐﾖｼ"
        targetAry(77) = "住吉"

        targetAry(78) = "027"
        targetAry(79) = "ｱｶｴ"
        targetAry(80) = "赤江"

        ' Code "028" is skipped between "027" and "029". The slot indices still count up by 3, so
        ' the gap exists only in the code values and not in the array layout.
        targetAry(81) = "029"
        targetAry(82) = "ｵｵﾂｶｷﾀ"
        targetAry(83) = "大塚北"

        targetAry(84) = "031"
        targetAry(85) = "ﾉﾍﾞｵｶ"
        targetAry(86) = "延岡"

        targetAry(87) = "032"
        targetAry(88) = "ﾐﾅﾐﾉﾍﾞｵｶ"
        targetAry(89) = "南延岡"

        targetAry(90) = "033"
        targetAry(91) = "ﾀｶﾁﾎ"
        targetAry(92) = "高千穂"

        targetAry(93) = "034"
        targetAry(94) = "ｶﾄﾞｶﾞﾜ"
        targetAry(95) = "門川"

        targetAry(96) = "035"
        targetAry(97) = "ﾋﾕｳｶﾞ"
        targetAry(98) = "日向"

        targetAry(99) = "036"
        targetAry(100) = "ｲﾃﾞｷﾀ"
        targetAry(101) = "出北"

        targetAry(102) = "037"
        targetAry(103) = "ｻﾞｲｺｳｼﾞ"
        targetAry(104) = "財光寺"

        targetAry(105) = "038"
        targetAry(106) = "ﾋﾕｳｶﾞｷﾀ"
        targetAry(107) = "日向北"

        targetAry(108) = "041"
        targetAry(109) = "ﾐﾔｺﾉｼﾞﾖｳ"
        targetAry(110) = "都城"

        targetAry(111) = "042"
        targetAry(112) = "ﾐﾔｺﾉｼﾞﾖｳｷﾀ"
        targetAry(113) = "都城北"

        targetAry(114) = "043"
        targetAry(115) = "ｺﾊﾞﾔｼ"
        targetAry(116) = "小林"

        targetAry(117) = "044"
        targetAry(118) = "ｱﾌﾞﾗﾂ"
        targetAry(119) = "油津"

        targetAry(120) = "045"
        targetAry(121) = "ｵﾋﾞ"
        targetAry(122) = "飫肥"

        targetAry(123) = "046"
        targetAry(124) = "ｸｼﾏ"
        targetAry(125) = "串間"

        targetAry(126) = "047"
        targetAry(127) = "ﾄﾎｸﾁﾖｳ"
        targetAry(128) = "都北町"

        targetAry(129) = "048"
        targetAry(130) = "ｱﾔﾒﾊﾞﾙ"
        targetAry(131) = "あやめ原"

        targetAry(132) = "049"
        targetAry(133) = "ﾐﾏﾀ"
        targetAry(134) = "三股"

        targetAry(135) = "050"
        targetAry(136) = "ﾀｶｵ"
        targetAry(137) = "鷹尾"

        targetAry(138) = "051"
        targetAry(139) = "ｶｺﾞｼﾏ"
        targetAry(140) = "鹿児島"

        targetAry(141) = "052"
        targetAry(142) = "ｶﾉﾔ"
        targetAry(143) = "鹿屋"

        targetAry(144) = "053"
        targetAry(145) = "ｾﾝﾀﾞｲ"
        targetAry(146) = "川内"

        targetAry(147) = "054"
        targetAry(148) = "ｺｸﾌﾞ"
        targetAry(149) = "国分"

        targetAry(150) = "055"
        targetAry(151) = "ﾐﾅﾐｶｺﾞｼﾏ"
        targetAry(152) = "南鹿児島"

        ' The last two branches jump to "063" and "071". Because every code has exactly three
        ' digits, text order and numeric order agree, so the list is ascending whichever way it is
        ' compared.
        targetAry(153) = "063"
        targetAry(154) = "ｻｲｷ"
        targetAry(155) = "佐伯"

        targetAry(156) = "071"
        targetAry(157) = "ﾌｸｵｶ"
        targetAry(158) = "福岡"

        ' The whole array, header included, goes to bankSub along with the code. Its String result
        ' is returned without any further check, so this method has no not-found handling of its
        ' own.
        Return bankSub(target, targetAry)
    End Function


    ''' <summary>
    ''' Branch table for bank code 0594, with 65 branches from "100" to "991" in ascending order.
    ''' The codes are spaced widely (100, 101, 110, 120 and so on), so neighbouring numbers such as
    ''' "102" have no entry.
    ''' </summary>
    Private Function bankListProc0594(ByVal i支店コード As String) As String
        Dim target As String = i支店コード
        ' 198 slots make 66 triples: the header plus 65 branches. The last branch, "991", fills
        ' slots 195 to 197, which matches this bound exactly.
        Dim targetAry(197) As String


        ' As in every table here, the header code matches the number in the method name. Slot 0 is
        ' the only place in the array that holds a four-digit code.
        targetAry(0) = "0594"
        targetAry(1) = "ﾐﾅﾐﾆﾂﾎﾟﾝ"
        targetAry(2) = "南日本"

        targetAry(3) = "100"
        targetAry(4) = "ﾎﾝﾃﾝ"
        targetAry(5) = "本店"

        targetAry(6) = "101"
        targetAry(7) = "ｹﾝﾁﾖｳ"
        targetAry(8) = "県庁"

        targetAry(9) = "110"
        targetAry(10) = "ﾃﾝﾓﾝｶﾝ"
        targetAry(11) = "天文館"

        targetAry(12) = "120"
        targetAry(13) = "ｱﾗﾀ"
        targetAry(14) = "荒田"

        targetAry(15) = "130"
        targetAry(16) = "ﾁﾕｳｵｳ"
        targetAry(17) = "中央"

        targetAry(18) = "140"
        targetAry(19) = "ｲｼｷ"
        targetAry(20) = "伊敷"

        targetAry(21) = "150"
        targetAry(22) = "ﾜｷﾀﾞ"
        targetAry(23) = "脇田"

        targetAry(24) = "151"
        targetAry(25) = "ﾎｼｶﾞﾐﾈ"
        targetAry(26) = "星ヶ峯"

        targetAry(27) = "160"
        targetAry(28) = "ｼﾞﾖｳﾅﾝ"
        targetAry(29) = "城南"

        targetAry(30) = "170"
        targetAry(31) = "ｼﾞﾖｳｾｲ"
        targetAry(32) = "城西"

        targetAry(33) = "180"
        targetAry(34) = "ｶﾓｲｹ"
        targetAry(35) = "鴨池"

        targetAry(36) = "190"
        targetAry(37) = "ｶﾝﾏﾁ"
        targetAry(38) = "上町"

        targetAry(39) = "191"
        targetAry(40) = "ﾖｼﾉ"
        targetAry(41) = "吉野"

        targetAry(42) = "192"
        targetAry(43) = "ﾒｲﾜ"
        targetAry(44) = "明和"

        targetAry(45) = "193"
        targetAry(46) = "ｹﾀﾞﾅ"
        targetAry(47) = "花棚"

        targetAry(48) = "199"
        targetAry(49) = "ﾆｼﾀﾆﾔﾏ"
        ' The display name for "199" carries the 出張所 suffix while the kana name does not. The two
        ' name columns are not letter-for-letter readings of each other, so neither can be rebuilt
        ' from the other.
        targetAry(50) = "西谷山出張所"

        targetAry(51) = "200"
        targetAry(52) = "ﾀﾆﾔﾏ"
        targetAry(53) = "谷山"

        targetAry(54) = "201"
        targetAry(55) = "ｵﾛｼﾎﾝﾏﾁ"
        targetAry(56) = "卸本町"

        targetAry(57) = "202"
        targetAry(58) = "ﾀﾏｻﾞﾄ"
        targetAry(59) = "玉里"

        targetAry(60) = "203"
        targetAry(61) = "ﾖｼﾞﾛｳｶﾞﾊﾏ"
        targetAry(62) = "与次郎ヶ浜"

        targetAry(63) = "204"
        targetAry(64) = "ﾑﾗｻｷﾊﾞﾙ"
        targetAry(65) = "紫原"

        targetAry(66) = "205"
        targetAry(67) = "ﾋｶﾞｼﾀﾆﾔﾏ"
        targetAry(68) = "東谷山"

        targetAry(69) = "206"
        targetAry(70) = "ｿｳﾑﾀ"
        targetAry(71) = "草牟田"

        targetAry(72) = "207"
        targetAry(73) = "ﾐﾔﾀﾄﾞｵﾘ"
        targetAry(74) = "宮田通"

        targetAry(75) = "209"
        targetAry(76) = "ｻｸﾗｶﾞｵｶ"
        targetAry(77) = "桜ヶ丘"

        targetAry(78) = "210"
        targetAry(79) = "ｲﾌﾞｽｷ"
        targetAry(80) = "指宿"

        targetAry(81) = "211"
        targetAry(82) = "ｷｲﾚ"
        targetAry(83) = "喜入"

        targetAry(84) = "220"
        targetAry(85) = "ｺｸﾌﾞ"
        targetAry(86) = "国分"

        targetAry(87) = "225"
        targetAry(88) = "ﾊﾔﾄ"
        targetAry(89) = "隼人"

        targetAry(90) = "230"
        targetAry(91) = "ｶｼﾞｷ"
        targetAry(92) = "加治木"

        targetAry(93) = "231"
        targetAry(94) = "ｱｲﾗ"
        targetAry(95) = "姶良"

        targetAry(96) = "240"
        targetAry(97) = "ﾀﾈｶﾞｼﾏ"
        targetAry(98) = "種子島"

        targetAry(99) = "250"
        targetAry(100) = "ﾔｸｼﾏ"
        targetAry(101) = "屋久島"

        targetAry(102) = "251"
        targetAry(103) = "ｱﾝﾎﾞｳ"
        targetAry(104) = "安房"

        targetAry(105) = "260"
        targetAry(106) = "ｵｵｼﾏ"
        targetAry(107) = "大島"

        targetAry(108) = "300"
        targetAry(109) = "ｾﾝﾀﾞｲ"
        targetAry(110) = "川内"

        targetAry(111) = "301"
        targetAry(112) = "ｶﾐｾﾝﾀﾞｲ"
        targetAry(113) = "上川内出張所"

        targetAry(114) = "310"
        targetAry(115) = "ｲｽﾞﾐ"
        targetAry(116) = "出水"

        targetAry(117) = "320"
        targetAry(118) = "ｱｸﾈ"
        targetAry(119) = "阿久根"

        targetAry(120) = "330"
        targetAry(121) = "ﾐﾔﾉｼﾞﾖｳ"
        targetAry(122) = "宮之城"

        targetAry(123) = "340"
        targetAry(124) = "ｵｵｸﾁ"
        targetAry(125) = "大口"

        targetAry(126) = "350"
        targetAry(127) = "ｸｼｷﾉ"
        targetAry(128) = "串木野"

        targetAry(129) = "360"
        targetAry(130) = "ｺｼｷｼﾞﾏ"
        targetAry(131) = "甑島"

        targetAry(132) = "361"
        targetAry(133) = "ｼﾓｺｼｷ"
        targetAry(134) = "下甑"

        ' The name slot for "373" holds full-width katakana rather than kanji, so the third column
        ' takes whatever display name the branch has.
        targetAry(135) = "373"
        targetAry(136) = "ﾐﾅﾐﾈﾂﾄ"
        targetAry(137) = "ミナミネット"

        targetAry(138) = "400"
        targetAry(139) = "ｶﾉﾔ"
        targetAry(140) = "鹿屋"

        targetAry(141) = "401"
        targetAry(142) = "ｶｻﾉﾊﾗ"
        targetAry(143) = "笠之原"

        targetAry(144) = "410"
        targetAry(145) = "ﾀﾙﾐｽﾞ"
        targetAry(146) = "垂水"

        targetAry(147) = "420"
        targetAry(148) = "ｼﾌﾞｼ"
        targetAry(149) = "志布志"

        targetAry(150) = "500"
        targetAry(151) = "ｶｾﾀﾞ"
        targetAry(152) = "加世田"

        targetAry(153) = "510"
        targetAry(154) = "ﾌｷｱｹﾞ"
        targetAry(155) = "吹上"

        targetAry(156) = "520"
        targetAry(157) = "ｲｼﾞﾕｳｲﾝ"
        targetAry(158) = "伊集院"

        targetAry(159) = "530"
        targetAry(160) = "ｶﾜﾅﾍﾞ"
        targetAry(161) = "川辺"

        targetAry(162) = "540"
        targetAry(163) = "ﾏｸﾗｻﾞｷ"
        targetAry(164) = "枕崎"

        targetAry(165) = "550"
        targetAry(166) = "ｴｲ"
        targetAry(167) = "頴娃"

        targetAry(168) = "600"
        targetAry(169) = "ﾐﾔｻﾞｷ"
        targetAry(170) = "宮崎"

        targetAry(171) = "630"
        targetAry(172) = "ﾐﾔｺﾉｼﾞﾖｳ"
        targetAry(173) = "都城"

        targetAry(174) = "650"
        targetAry(175) = "ｽｴﾖｼ"
        targetAry(176) = "末吉"

        targetAry(177) = "700"
        targetAry(178) = "ｸﾏﾓﾄ"
        targetAry(179) = "熊本営業部"

        targetAry(180) = "760"
        targetAry(181) = "ﾀﾏﾅ"
        targetAry(182) = "玉名"

        targetAry(183) = "800"
        targetAry(184) = "ﾔﾂｼﾛ"
        targetAry(185) = "八代"

        targetAry(186) = "820"
        targetAry(187) = "ﾋﾄﾖｼ"
        targetAry(188) = "人吉"

        targetAry(189) = "900"
        targetAry(190) = "ﾌｸｵｶ"
        targetAry(191) = "福岡"

        targetAry(192) = "960"
        targetAry(193) = "ｺｸﾗ"
        targetAry(194) = "小倉"

        targetAry(195) = "991"
        targetAry(196) = "ﾄｳｷﾖｳ"
        targetAry(197) = "東京"

        ' Same handoff as the other methods: target and the 198-slot array go to bankSub, and its
        ' result is returned as is.
        Return bankSub(target, targetAry)
    End Function


    ''' <summary>
    ''' Branch table for bank code 0596, with 48 branches. Codes are mostly consecutive from "016"
    ''' to "056", then jump to "060", "070", "080", "102" and "115", while staying in ascending
    ''' order.
    ''' </summary>
    Private Function bankListProc0596(ByVal i支店コード As String) As String
        Dim target As String = i支店コード
        ' 147 slots make 49 triples: the header plus 48 branches. "115" fills the last three
        ' slots, 144 to 146.
        Dim targetAry(146) As String


        targetAry(0) = "0596"
        targetAry(1) = "ｵｷﾅﾜｶｲﾎｳ"
        targetAry(2) = "沖縄海邦"

        targetAry(3) = "002"
        targetAry(4) = "ﾎﾝﾃﾝ"
        targetAry(5) = "本店"

        targetAry(6) = "010"
        targetAry(7) = "ﾏﾂｵ"
        targetAry(8) = "松尾"

        targetAry(9) = "016"
        targetAry(10) = "ﾂﾎﾞｶﾞﾜ"
        targetAry(11) = "壺川"

        targetAry(12) = "017"
        targetAry(13) = "ﾄﾏﾘ"
        targetAry(14) = "泊"

        targetAry(15) = "018"
        targetAry(16) = "ｱｼﾞﾔ"
        targetAry(17) = "安謝"

        ' As with "199" in 0594, the 出張所 suffix for "019" appears only in the display name, not in
        ' the kana.
        targetAry(18) = "019"
        targetAry(19) = "ﾏｶﾋﾞ"
        targetAry(20) = "真嘉比出張所"

        targetAry(21) = "021"
        targetAry(22) = "ﾂﾁﾞﾏﾁ"
        targetAry(23) = "辻町"

        targetAry(24) = "023"
        targetAry(25) = "ﾐﾊﾗ"
        targetAry(26) = "三原"

        targetAry(27) = "024"
        targetAry(28) = "ﾖｾﾐﾔ"
        targetAry(29) = "寄宮"

        targetAry(30) = "025"
        targetAry(31) = "ｼﾕﾘ"
        targetAry(32) = "首里"

        targetAry(33) = "026"
        targetAry(34) = "ｵﾛｸ"
        targetAry(35) = "小禄"

        targetAry(36) = "027"
        targetAry(37) = "ﾀｶﾗ"
        targetAry(38) = "高良"

        targetAry(39) = "028"
        targetAry(40) = "ﾃﾗ"
        targetAry(41) = "汀良"

        targetAry(42) = "029"
        targetAry(43) = "ﾏﾀﾞﾝﾊﾞｼ"
        targetAry(44) = "真玉橋"

        targetAry(45) = "030"
        targetAry(46) = "ﾄﾐｼﾛ"
        targetAry(47) = "豊見城"

        targetAry(48) = "031"
        targetAry(49) = "ﾊｴﾊﾞﾙ"
        targetAry(50) = "南風原"

        targetAry(51) = "032"
        targetAry(52) = "ｲﾄﾏﾝ"
        targetAry(53) = "糸満"

        targetAry(54) = "033"
        targetAry(55) = "ﾖﾅﾊﾞﾙ"
        targetAry(56) = "与那原"

        targetAry(57) = "034"
        targetAry(58) = "ｾﾘｷﾔｸ"
        targetAry(59) = "勢理客"

        targetAry(60) = "035"
        targetAry(61) = "ﾏｴﾊﾗ"
        targetAry(62) = "真栄原"

        targetAry(63) = "036"
        targetAry(64) = "ｳﾁﾏ"
        targetAry(65) = "内間"

        targetAry(66) = "037"
        targetAry(67) = "ﾆｼﾊﾗ"
        targetAry(68) = "西原"

        targetAry(69) = "038"
        targetAry(70) = "ﾐﾅﾄｶﾞﾜ"
        targetAry(71) = "港川"

        targetAry(72) = "039"
        targetAry(73) = "ｷﾞﾉﾜﾝ"
        targetAry(74) = "宜野湾"

        targetAry(75) = "040"
        targetAry(76) = "ｳﾗｿｴ"
        targetAry(77) = "浦添"

        targetAry(78) = "041"
        targetAry(79) = "ｵｵｼﾞﾔﾅ"
        targetAry(80) = "大謝名"

        targetAry(81) = "042"
        targetAry(82) = "ﾌﾃﾝﾏ"
        targetAry(83) = "普天間"

        targetAry(84) = "043"
        targetAry(85) = "ﾓﾛﾐ"
        targetAry(86) = "諸見"

        targetAry(87) = "044"
        targetAry(88) = "ｺｻﾞ"
        targetAry(89) = "コザ"

        targetAry(90) = "045"
        targetAry(91) = "ｼﾞﾕｳｼﾞﾛ"
        targetAry(92) = "十字路"

        targetAry(93) = "046"
        targetAry(94) = "ﾁﾔﾀﾝ"
        targetAry(95) = "北谷"

        targetAry(96) = "047"
        targetAry(97) = "ﾆｼｻﾞｷ"
        targetAry(98) = "西崎"

        targetAry(99) = "048"
        targetAry(100) = "ｱﾜｾ"
        targetAry(101) = "泡瀬"

        targetAry(102) = "049"
        targetAry(103) = "ｱｶﾐﾁ"
        targetAry(104) = "赤道"

        targetAry(105) = "050"
        targetAry(106) = "ｱｹﾞﾅ"
        targetAry(107) = "安慶名"

        targetAry(108) = "051"
        targetAry(109) = "ｲｼｶﾜ"
        targetAry(110) = "石川"

        targetAry(111) = "052"
        targetAry(112) = "ｶﾃﾞﾅ"
        targetAry(113) = "嘉手納"

        targetAry(114) = "053"
        targetAry(115) = "ﾖﾐﾀﾝ"
        targetAry(116) = "読谷"

        targetAry(117) = "054"
        targetAry(118) = "ﾂｶｻﾞﾝ"
        targetAry(119) = "津嘉山"

        targetAry(120) = "055"
        targetAry(121) = "ｼﾝﾄｼﾝ"
        targetAry(122) = "新都心"

        ' The display name for "056" is written in hiragana, as is the one for "061" further down.
        ' This is another case where the third column is not kanji.
        targetAry(123) = "056"
        targetAry(124) = "ﾔﾝﾊﾞﾙ"
        targetAry(125) = "やんばる"

        targetAry(126) = "060"
        targetAry(127) = "ﾅｺﾞ"
        targetAry(128) = "名護"

        targetAry(129) = "061"
        targetAry(130) = "ﾓﾄﾌﾞ"
        targetAry(131) = "もとぶ"

        targetAry(132) = "062"
        targetAry(133) = "ｸﾆｶﾞﾐ"
        targetAry(134) = "国頭"

        targetAry(135) = "070"
        targetAry(136) = "ﾐﾔｺ"
        targetAry(137) = "宮古"

        targetAry(138) = "080"
        targetAry(139) = "ﾔｴﾔﾏ"
        targetAry(140) = "八重山"

        targetAry(141) = "102"
        targetAry(142) = "ｹﾝﾁﾖｳﾅｲ"
        targetAry(143) = "県庁内出張所"

        targetAry(144) = "115"
        targetAry(145) = "ｶﾐﾊﾗ"
        targetAry(146) = "神原"

        ' The array and target are handed to bankSub exactly as for the other banks, and nothing
        ' is added to or checked in the result.
        Return bankSub(target, targetAry)
    End Function


    ''' <summary>
    ''' Branch table for bank code 0597, the longest in this part of the class, with 84 branches.
    ''' Codes "001" to "087" come first, followed by three outliers, "274", "284" and "285", and all
    ''' three carry 出張所 in their display names.
    ''' </summary>
    Private Function bankListProc0597(ByVal i支店コード As String) As String
        Dim target As String = i支店コード
        ' The bound must equal 3 × (branches + 1) − 1. With 84 branches that is 3 × 85 − 1 = 254,
        ' giving 255 slots.
        Dim targetAry(254) As String


        targetAry(0) = "0597"
        targetAry(1) = "ﾔﾁﾖ"
        targetAry(2) = "八千代"

        ' Branch numbering starts at "001" here, whereas 0591 and 0596 begin at "002". The header
        ' at slots 0 to 2 is unaffected because it holds the bank code, not a branch code.
        targetAry(3) = "001"
        targetAry(4) = "ﾎﾝﾃﾝ"
        targetAry(5) = "本店営業部"

        targetAry(6) = "002"
        targetAry(7) = "ﾖﾖｷﾞ"
        targetAry(8) = "代々木"

        targetAry(9) = "003"
        targetAry(10) = "ｼﾌﾞﾔ"
        targetAry(11) = "渋谷"

        targetAry(12) = "005"
        targetAry(13) = "ｻｻﾂﾞｶ"
        targetAry(14) = "笹塚"

        targetAry(15) = "006"
        targetAry(16) = "ｺｳｴﾝｼﾞ"
        targetAry(17) = "高円寺"

        targetAry(18) = "007"
        targetAry(19) = "ｶﾗｽﾔﾏ"
        targetAry(20) = "烏山"

        targetAry(21) = "008"
        targetAry(22) = "ｿｼｶﾞﾔ"
        targetAry(23) = "祖師谷"

        targetAry(24) = "009"
        targetAry(25) = "ﾆｼｲｹﾌﾞｸﾛ"
        targetAry(26) = "西池袋"

        targetAry(27) = "010"
        targetAry(28) = "ﾏﾁﾀﾞ"
        targetAry(29) = "町田"

        targetAry(30) = "011"
        targetAry(31) = "ﾌﾁﾕｳ"
        targetAry(32) = "府中"

        targetAry(33) = "012"
        targetAry(34) = "ﾔﾏﾄ"
        targetAry(35) = "大和"

        targetAry(36) = "013"
        targetAry(37) = "ﾌﾁﾉﾍﾞ"
        targetAry(38) = "淵野辺"

        targetAry(39) = "014"
        targetAry(40) = "ﾁﾖｳﾌ"
        targetAry(41) = "調布"

        targetAry(42) = "015"
        targetAry(43) = "ﾅｶﾞﾂﾀﾞ"
        targetAry(44) = "長津田"

        targetAry(45) = "016"
        targetAry(46) = "ｲﾀﾊﾞｼ"
        targetAry(47) = "板橋"

        targetAry(48) = "017"
        targetAry(49) = "ﾊｼﾓﾄ"
        targetAry(50) = "橋本"

        targetAry(51) = "018"
        targetAry(52) = "ﾋｶﾞｼｲｹﾌﾞｸﾛ"
        targetAry(53) = "東池袋"

        targetAry(54) = "019"
        targetAry(55) = "ﾀｷﾉｶﾞﾜ"
        targetAry(56) = "滝野川"

        targetAry(57) = "020"
        targetAry(58) = "ｼﾔｸｼﾞｲ"
        targetAry(59) = "石神井"

        targetAry(60) = "021"
        targetAry(61) = "ｱｶﾂｶ"
        targetAry(62) = "赤塚"

        targetAry(63) = "022"
        targetAry(64) = "ｸﾒｶﾞﾜ"
        targetAry(65) = "久米川"

        targetAry(66) = "023"
        targetAry(67) = "ﾅｶｲﾀﾊﾞｼ"
        targetAry(68) = "中板橋"

        targetAry(69) = "024"
        targetAry(70) = "ｻｶﾞﾐﾀﾞｲ"
        targetAry(71) = "相模台"

        targetAry(72) = "025"
        targetAry(73) = "ｷﾎﾞｳｶﾞｵｶ"
        targetAry(74) = "希望が丘"

        targetAry(75) = "026"
        targetAry(76) = "ﾐﾅﾐﾘﾝｶﾝ"
        targetAry(77) = "南林間"

        targetAry(78) = "027"
        targetAry(79) = "ﾉﾎﾞﾘﾄ"
        targetAry(80) = "登戸"

        targetAry(81) = "028"
        targetAry(82) = "ｻｶﾞﾐｵｵﾉ"
        targetAry(83) = "相模大野"

        targetAry(84) = "029"
        targetAry(85) = "ﾐﾅﾐﾏﾁﾀﾞ"
        targetAry(86) = "南町田"

        targetAry(87) = "030"
        targetAry(88) = "ｲｽﾞﾐﾀﾏｶﾞﾜ"
        targetAry(89) = "和泉多摩川"

        targetAry(90) = "031"
        targetAry(91) = "ｻｶﾞﾐﾊﾗ"
        targetAry(92) = "相模原"

        targetAry(93) = "032"
        targetAry(94) = "ﾏﾁﾀﾞｷｿ"
        targetAry(95) = "町田木曽"

        targetAry(96) = "033"
        targetAry(97) = "ｱｲﾊﾗ"
        targetAry(98) = "相原"

        targetAry(99) = "034"
        targetAry(100) = "ｾﾔ"
        targetAry(101) = "瀬谷"

        targetAry(102) = "035"
        targetAry(103) = "ﾅﾙｾ"
        targetAry(104) = "成瀬"

        targetAry(105) = "036"
        targetAry(106) = "ﾐﾅﾐﾌﾁﾉﾍﾞ"
        targetAry(107) = "南渕野辺"

        targetAry(108) = "037"
        targetAry(109) = "ｺｳｻﾞｼﾌﾞﾔ"
        targetAry(110) = "高座渋谷"

        targetAry(111) = "038"
        targetAry(112) = "ｿｳﾌﾞﾀﾞｲ"
        targetAry(113) = "相武台"

        targetAry(114) = "039"
        targetAry(115) = "ﾋｶﾞｼﾌﾁﾕｳ"
        targetAry(116) = "東府中"

        targetAry(117) = "040"
        targetAry(118) = "ﾓｸﾞｻｴﾝ"
        targetAry(119) = "百草園"

        targetAry(120) = "041"
        targetAry(121) = "ｵｵﾇﾏ"
        targetAry(122) = "大沼"

        targetAry(123) = "042"
        targetAry(124) = "ﾆﾎﾝﾏﾂ"
        targetAry(125) = "二本松"

        targetAry(126) = "043"
        targetAry(127) = "ｵｵｲｽﾞﾐ"
        targetAry(128) = "大泉"

        targetAry(129) = "044"
        targetAry(130) = "ｴﾋﾞﾅ"
        targetAry(131) = "海老名"

        targetAry(132) = "045"
        targetAry(133) = "ﾋｶﾞｼﾘﾝｶﾝ"
        targetAry(134) = "東林間"

        targetAry(135) = "046"
        targetAry(136) = "ﾅｶｶﾞﾜﾗ"
        targetAry(137) = "中河原"

        targetAry(138) = "047"
        targetAry(139) = "ｶﾐｼﾔｸｼﾞｲ"
        targetAry(140) = "上石神井"

        targetAry(141) = "048"
        targetAry(142) = "ｶﾐﾐｿﾞ"
        targetAry(143) = "上溝"

        targetAry(144) = "049"
        targetAry(145) = "ﾂﾙｶﾜ"
        targetAry(146) = "鶴川"

        targetAry(147) = "050"
        targetAry(148) = "ｲﾅｷﾞｺｳﾖｳﾀﾞｲ"
        targetAry(149) = "稲城向陽台"

        targetAry(150) = "051"
        targetAry(151) = "ﾊﾀｶﾞﾔ"
        targetAry(152) = "幡ヶ谷"

        targetAry(153) = "052"
        targetAry(154) = "ｼﾝﾕﾘｶﾞｵｶ"
        targetAry(155) = "新百合ヶ丘"

        targetAry(156) = "053"
        targetAry(157) = "ﾅｶﾔﾏ"
        targetAry(158) = "中山"

        targetAry(159) = "054"
        targetAry(160) = "ﾀﾅ"
        targetAry(161) = "田名"

        targetAry(162) = "055"
        targetAry(163) = "ｺﾌﾞﾁ"
        targetAry(164) = "古淵"

        targetAry(165) = "056"
        targetAry(166) = "ｲﾅﾀﾞﾂﾞﾂﾐ"
        targetAry(167) = "稲田堤"

        targetAry(168) = "057"
        targetAry(169) = "ｻｶﾞﾐﾉ"
        targetAry(170) = "さがみ野"

        targetAry(171) = "058"
        targetAry(172) = "ｼﾖｳﾅﾝﾀﾞｲ"
        targetAry(173) = "湘南台"

        targetAry(174) = "059"
        targetAry(175) = "ｱﾂｷﾞ"
        targetAry(176) = "厚木"

        ' The kana "ｻｶﾞﾐﾊﾗﾎｳｼﾞﾝ" leaves out the 営業部 part that the display name carries, so the two
        ' name columns can differ in length for the same branch.
        targetAry(177) = "060"
        targetAry(178) = "ｻｶﾞﾐﾊﾗﾎｳｼﾞﾝ"
        targetAry(179) = "相模原法人営業部"

        targetAry(180) = "061"
        targetAry(181) = "ｼﾛﾔﾏ"
        targetAry(182) = "城山"

        targetAry(183) = "062"
        targetAry(184) = "ﾋﾊﾞﾘｶﾞｵｶ"
        targetAry(185) = "ひばりが丘出張所"

        targetAry(186) = "063"
        targetAry(187) = "ﾁﾖﾀﾞ"
        targetAry(188) = "千代田出張所"

        targetAry(189) = "064"
        targetAry(190) = "ｶﾝﾀﾞ"
        targetAry(191) = "神田"

        targetAry(192) = "065"
        targetAry(193) = "ﾊﾁｵｳｼﾞ"
        targetAry(194) = "八王子"

        targetAry(195) = "068"
        targetAry(196) = "ｱｵﾔﾏﾄﾞｵﾘ"
        targetAry(197) = "青山通"

        targetAry(198) = "069"
        targetAry(199) = "ｼﾞﾕｳｶﾞｵｶ"
        targetAry(200) = "自由が丘"

        targetAry(201) = "071"
        targetAry(202) = "ｱﾂﾞﾏ"
        targetAry(203) = "吾嬬"

        targetAry(204) = "072"
        targetAry(205) = "ｼﾝｺｲﾜ"
        targetAry(206) = "新小岩"

        targetAry(207) = "073"
        targetAry(208) = "ｼｲﾅﾏﾁ"
        targetAry(209) = "椎名町"

        targetAry(210) = "074"
        targetAry(211) = "ﾊﾗｼﾞﾕｸ"
        targetAry(212) = "原宿"

        targetAry(213) = "075"
        targetAry(214) = "ｱｷｼﾏ"
        targetAry(215) = "昭島"

        targetAry(216) = "076"
        targetAry(217) = "ﾊﾄｶﾞﾔ"
        targetAry(218) = "鳩ヶ谷"

        targetAry(219) = "077"
        targetAry(220) = "ｲﾁｶﾞｵ"
        targetAry(221) = "市が尾"

        targetAry(222) = "079"
        targetAry(223) = "ﾆｼﾛｸｺﾞｳ"
        targetAry(224) = "西六郷"

        targetAry(225) = "080"
        targetAry(226) = "ｸｼﾞ"
        targetAry(227) = "久地"

        targetAry(228) = "081"
        targetAry(229) = "ｷﾀｱﾔｾ"
        targetAry(230) = "北綾瀬"

        targetAry(231) = "082"
        targetAry(232) = "ﾑｻｼｻｶｲﾐﾅﾐ"
        targetAry(233) = "武蔵境南"

        targetAry(234) = "083"
        targetAry(235) = "ﾄｼﾏｴﾝ"
        targetAry(236) = "豊島園"

        targetAry(237) = "084"
        targetAry(238) = "ﾊﾂﾁﾖｳﾎﾞﾘ"
        targetAry(239) = "八丁堀"

        targetAry(240) = "085"
        targetAry(241) = "ﾌｼﾞﾐｶﾞｵｶ"
        targetAry(242) = "富士見ケ丘"

        targetAry(243) = "087"
        targetAry(244) = "ﾒｸﾞﾛ"
        targetAry(245) = "目黒"

        ' After "087" the codes jump to "274" but stay ascending. Each table here lists its codes
        ' in ascending order, although nothing in these methods checks that order.
        targetAry(246) = "274"
        targetAry(247) = "ｶﾅﾓﾘ"
        targetAry(248) = "金森出張所"

        targetAry(249) = "284"
        targetAry(250) = "ﾖﾖｷﾞｳｴﾊﾗ"
        targetAry(251) = "代々木上原出張所"

        targetAry(252) = "285"
        targetAry(253) = "ｱｻﾋﾁﾖｳ"
        targetAry(254) = "旭町出張所"

        ' Each call rebuilds this 255-slot array before passing it to bankSub; nothing is kept
        ' between calls.
        Return bankSub(target, targetAry)
    End Function


    ''' <summary>
    ''' Branch table for bank code 0603, with only two branches, "001" and "002". Its bound of 8 (3
    ''' × 3 − 1) gives 9 slots: the header and both branch triples.
    ''' </summary>
    Private Function bankListProc0603(ByVal i支店コード As String) As String
        Dim target As String = i支店コード
        Dim targetAry(8) As String


        targetAry(0) = "0603"
        targetAry(1) = "ｶﾝｺｸｻﾝｷﾞﾖｳ"
        targetAry(2) = "韓国産業"

        targetAry(3) = "001"
        targetAry(4) = "ﾄｳｷﾖｳ"
        targetAry(5) = "東京"

        targetAry(6) = "002"
        targetAry(7) = "ｵｵｻｶ"
        ' The display name for "002" ends in 出張所 while the kana does not, matching the pattern of
        ' the larger tables.
        targetAry(8) = "大阪出張所"

        ' Only the three triples above reach bankSub. Any other branch code gets whatever bankSub
        ' yields when nothing in the array matches.
        Return bankSub(target, targetAry)
    End Function


    ''' <summary>
    ''' Single-branch table for bank code 0607. A bound of 5 gives 6 slots: the header triple and
    ''' one branch, "001". The methods for 0608, 0611 and 0612 below use this same two-triple
    ''' layout.
    ''' </summary>
    Private Function bankListProc0607(ByVal i支店コード As String) As String
        Dim target As String = i支店コード
        Dim targetAry(5) As String


        targetAry(0) = "0607"
        targetAry(1) = "ｼﾖｳｶｼﾖｳｷﾞﾖｳ"
        targetAry(2) = "彰化商業"

        targetAry(3) = "001"
        targetAry(4) = "ﾄｳｷﾖｳ"
        targetAry(5) = "東京"

        Return bankSub(target, targetAry)
    End Function


    ''' <summary>
    ''' Two-triple table for bank code 0608. The kana name at slot 1 contains a full stop and a
    ''' hyphen, so that column is not limited to katakana characters.
    ''' </summary>
    Private Function bankListProc0608(ByVal i支店コード As String) As String
        Dim target As String = i支店コード
        Dim targetAry(5) As String


        targetAry(0) = "0608"
        targetAry(1) = "ｳｴﾙｽﾞ.ﾌｱ-ｺﾞ"
        targetAry(2) = "ウェルズ・ファーゴ"

        ' The only branch is "001" at slots 3 to 5. Any other code reaches bankSub with no
        ' matching triple in this array.
        targetAry(3) = "001"
        targetAry(4) = "ﾄｳｷﾖｳ"
        targetAry(5) = "東京"

        Return bankSub(target, targetAry)
    End Function


    ''' <summary>
    ''' Two-triple table for bank code 0611, laid out like 0607: slots 0 to 2 describe the bank and
    ''' slots 3 to 5 describe branch "001".
    ''' </summary>
    Private Function bankListProc0611(ByVal i支店コード As String) As String
        Dim target As String = i支店コード
        Dim targetAry(5) As String


        targetAry(0) = "0611"
        targetAry(1) = "ﾀﾞｲｲﾁｼﾖｳｷﾞﾖｳ"
        targetAry(2) = "第一商業"

        targetAry(3) = "001"
        targetAry(4) = "ﾄｳｷﾖｳ"
        targetAry(5) = "東京"

        ' The six-slot array is built fresh on each call and handed to bankSub together with the
        ' unchanged code.
        Return bankSub(target, targetAry)
    End Function


    ''' <summary>
    ''' Two-triple table for bank code 0612, the highest bank code in this part of the class. Its
    ''' only branch is "001", with the same two name strings as the single branches of 0607, 0608
    ''' and 0611.
    ''' </summary>
    Private Function bankListProc0612(ByVal i支店コード As String) As String
        Dim target As String = i支店コード
        Dim targetAry(5) As String


        targetAry(0) = "0612"
        targetAry(1) = "ﾀｲﾜﾝ"
        targetAry(2) = "台湾"

        targetAry(3) = "001"
        targetAry(4) = "ﾄｳｷﾖｳ"
        targetAry(5) = "東京"

        ' As in every method above, the return value is whatever bankSub produces for target
        ' against this array.
        Return bankSub(target, targetAry)
    End Function


End Class
