' Supplies branch tables for two bank codes, 0188 and 0190. Each is a private function that takes
' a branch code string, fills a flat string array and returns whatever bankSub returns for that
' code and array. Every array is laid out in triples: slots 0 to 2 hold the bank's four-digit
' code, half-width kana name and kanji name, and each later triple holds a three-digit branch
' code, its kana reading and its display name. The two functions share no state and build a fresh
' local array on every call, so each lookup rebuilds its whole table. Option Strict Off permits
' implicit narrowing conversions and late binding in this file, while Option Explicit On still
' requires every variable to be declared.
Option Strict Off
Option Explicit On
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Builds the 0188 table and passes it to bankSub together with the branch code, which is
    ''' handed on unchanged. The stored branch codes are three-character strings with leading zeros,
    ''' such as "012", not numbers.
    ''' </summary>
    Private Function bankListProc0188(ByVal i支店コード As String) As String
        '---------------------------------------------------------------------
        '沖縄
        '---------------------------------------------------------------------
        Dim u支店コード As String = i支店コード

        ' The upper bound must equal three times the number of triples, minus one: the header plus
        ' 65 branches is 66 triples, and 66 × 3 = 198 slots, indexed 0 to 197. Adding a branch
        ' without raising the bound throws IndexOutOfRangeException on the new assignment, and
        ' raising it without filling the new slots leaves them as Nothing.
        Dim bdic(0 To 197) As String
        ' The header triple is the only one with a four-digit code, and that code matches the
        ' suffix of the function name. Counting the header as position 0, the triple at position n
        ' starts at index 3n; for example, "308" コザ is at position 44 and fills indices 132, 133
        ' and 134.
        bdic(0) = "0188" : bdic(1) = "ｵｷﾅﾜ" : bdic(2) = "沖縄"
        '
        bdic(3) = "012" : bdic(4) = "ｹﾝﾁﾖｳ" : bdic(5) = "県庁出張所"
        ' Branch codes are kept in strictly ascending order. The bare comment lines only split the
        ' list by leading digit, with 012 grouped alongside the 1xx codes, and they have no effect
        ' on the array.
        bdic(6) = "101" : bdic(7) = "ﾎﾝﾃﾝ" : bdic(8) = "本店営業部"
        bdic(9) = "102" : bdic(10) = "ﾀｶﾊｼ" : bdic(11) = "高橋"
        bdic(12) = "104" : bdic(13) = "ﾜｶﾏﾂ" : bdic(14) = "若松"
        bdic(15) = "105" : bdic(16) = "ﾅﾐﾉｳｴ" : bdic(17) = "波之上"
        ' No branch code repeats within this table, since the codes strictly ascend, so any code
        ' matches at most one triple.
        bdic(18) = "107" : bdic(19) = "ｺﾊｸﾞﾗ" : bdic(20) = "古波蔵"
        bdic(21) = "108" : bdic(22) = "ｺｸﾊﾞ" : bdic(23) = "国場"
        bdic(24) = "109" : bdic(25) = "ﾖｷﾞ" : bdic(26) = "与儀"
        ' Kana readings leave out the 出張所 suffix that the kanji names carry, here and at 県庁出張所,
        ' とよみ出張所 and 石垣出張所. The two columns are therefore not letter-for-letter transliterations
        ' of each other.
        bdic(27) = "110" : bdic(28) = "ﾆﾁﾕｳﾏｴ" : bdic(29) = "二中前出張所"
        bdic(30) = "113" : bdic(31) = "ﾂﾎﾞﾔ" : bdic(32) = "壷屋"
        bdic(33) = "114" : bdic(34) = "ｼｷﾅ" : bdic(35) = "識名"
        bdic(36) = "117" : bdic(37) = "ﾏｷｼ" : bdic(38) = "牧志"
        bdic(39) = "121" : bdic(40) = "ﾀﾞｲﾄﾞｳ" : bdic(41) = "大道"
        bdic(42) = "125" : bdic(43) = "ﾏﾂｼﾛ" : bdic(44) = "松城"
        bdic(45) = "127" : bdic(46) = "ｼﾕﾘ" : bdic(47) = "首里"
        bdic(48) = "128" : bdic(49) = "ｿｳｹﾞﾝｼﾞ" : bdic(50) = "崇元寺"
        ' None of the readings here uses small kana: ﾁﾖｳ is written with a full-size ﾖ, as are
        ' ﾆﾁﾕｳﾏｴ and ｼﾕﾘ above. New readings should follow the same full-size spelling.
        bdic(51) = "131" : bdic(52) = "ｱｹﾎﾞﾉﾁﾖｳ" : bdic(53) = "曙町"
        bdic(54) = "132" : bdic(55) = "ｼﾝﾄｼﾝ" : bdic(56) = "新都心"
        bdic(57) = "135" : bdic(58) = "ﾏｷﾐﾅﾄ" : bdic(59) = "牧港"
        bdic(60) = "136" : bdic(61) = "ｵﾛｸ" : bdic(62) = "小禄"
        bdic(63) = "137" : bdic(64) = "ﾀﾊﾞﾙ" : bdic(65) = "田原"
        bdic(66) = "140" : bdic(67) = "ｵｵﾋﾗ" : bdic(68) = "大平"
        bdic(69) = "141" : bdic(70) = "ﾄﾘﾎﾘ" : bdic(71) = "鳥堀"
        bdic(72) = "142" : bdic(73) = "ｳﾁﾏ" : bdic(74) = "内間"
        bdic(75) = "143" : bdic(76) = "ｲｼﾐﾈ" : bdic(77) = "石嶺"
        bdic(78) = "145" : bdic(79) = "ｽｴﾖｼ" : bdic(80) = "末吉"
        bdic(81) = "146" : bdic(82) = "ｸﾞｽｸﾏ" : bdic(83) = "城間"
        bdic(84) = "147" : bdic(85) = "ｷﾖｳﾂﾞｶ" : bdic(86) = "経塚"
        ' String.Length counts each half-width voiced mark ﾞ as a separate character, so
        ' ｼﾖｳｷﾞﾖｳﾀﾞﾝﾁ has a length of 11 even though it reads as nine kana.
        bdic(87) = "148" : bdic(88) = "ｼﾖｳｷﾞﾖｳﾀﾞﾝﾁ" : bdic(89) = "商業団地"
        '
        bdic(90) = "201" : bdic(91) = "ｲﾄﾏﾝ" : bdic(92) = "糸満"
        ' Slots are assigned by literal index rather than by a running counter. Inserting a branch
        ' in code order means shifting every later index by 3 and raising the bound by 3, while
        ' appending after 705 only needs three new indices and the larger bound.
        bdic(93) = "202" : bdic(94) = "ﾖﾅﾊﾞﾙ" : bdic(95) = "与那原"
        bdic(96) = "203" : bdic(97) = "ﾆｼﾊﾗ" : bdic(98) = "西原"
        bdic(99) = "205" : bdic(100) = "ﾆｼｻﾞｷ" : bdic(101) = "西崎"
        bdic(102) = "206" : bdic(103) = "ﾊｴﾊﾞﾙ" : bdic(104) = "南風原"
        bdic(105) = "207" : bdic(106) = "ﾄﾐｼﾛ" : bdic(107) = "豊見城"
        bdic(108) = "208" : bdic(109) = "ｻｶﾀ" : bdic(110) = "坂田"
        bdic(111) = "209" : bdic(112) = "ﾄﾖﾐ" : bdic(113) = "とよみ出張所"
        bdic(114) = "210" : bdic(115) = "ﾔｴｾ" : bdic(116) = "八重瀬"
        '
        bdic(117) = "302" : bdic(118) = "ｵｵｼﾞﾔﾅ" : bdic(119) = "大謝名"
        bdic(120) = "303" : bdic(121) = "ﾌﾃﾝﾏ" : bdic(122) = "普天間"
        bdic(123) = "304" : bdic(124) = "ﾁﾔﾀﾝ" : bdic(125) = "北谷"
        bdic(126) = "305" : bdic(127) = "ﾓﾛﾐ" : bdic(128) = "諸見"
        bdic(129) = "307" : bdic(130) = "ｶﾞﾈｺ" : bdic(131) = "我如古"
        ' The name column may use full-width katakana, as in コザ, while the reading column uses
        ' half-width kana, as in ｺｻﾞ. The two columns use different character widths throughout.
        bdic(132) = "308" : bdic(133) = "ｺｻﾞ" : bdic(134) = "コザ"
        bdic(135) = "310" : bdic(136) = "ｱﾜｾ" : bdic(137) = "泡瀬"
        bdic(138) = "311" : bdic(139) = "ﾐｻﾄ" : bdic(140) = "美里"
        bdic(141) = "312" : bdic(142) = "ｶﾃﾞﾅ" : bdic(143) = "嘉手納"
        bdic(144) = "313" : bdic(145) = "ｱｶﾐﾁ" : bdic(146) = "赤道"
        bdic(147) = "314" : bdic(148) = "ｱｹﾞﾅ" : bdic(149) = "安慶名"
        bdic(150) = "315" : bdic(151) = "ｲｼｶﾜ" : bdic(152) = "石川"
        bdic(153) = "316" : bdic(154) = "ﾖｶﾂ" : bdic(155) = "与勝"
        bdic(156) = "317" : bdic(157) = "ｷﾀﾅｶｸﾞｽｸ" : bdic(158) = "北中城"
        bdic(159) = "318" : bdic(160) = "ｷﾞﾉﾜﾝ" : bdic(161) = "宜野湾"
        bdic(162) = "319" : bdic(163) = "ﾖﾐﾀﾝ" : bdic(164) = "読谷"
        bdic(165) = "320" : bdic(166) = "ｵﾝﾅ" : bdic(167) = "恩納"
        ' Display names are stored exactly as written, whether in hiragana, as in なかぐすく and
        ' とよみ出張所, or in kanji, with no normalisation between scripts.
        bdic(168) = "323" : bdic(169) = "ﾅｶｸﾞｽｸ" : bdic(170) = "なかぐすく"
        '
        bdic(171) = "401" : bdic(172) = "ｷﾝ" : bdic(173) = "金武"
        bdic(174) = "402" : bdic(175) = "ﾅｺﾞ" : bdic(176) = "名護"
        bdic(177) = "403" : bdic(178) = "ﾓﾄﾌﾞ" : bdic(179) = "本部"
        bdic(180) = "404" : bdic(181) = "ｵｵﾐﾔ" : bdic(182) = "大宮"
        '
        bdic(183) = "501" : bdic(184) = "ﾐﾔｺ" : bdic(185) = "宮古"
        '
        bdic(186) = "601" : bdic(187) = "ﾔｴﾔﾏ" : bdic(188) = "八重山"
        bdic(189) = "602" : bdic(190) = "ｲｼｶﾞｷ" : bdic(191) = "石垣出張所"
        '
        bdic(192) = "701" : bdic(193) = "ﾄｳｷﾖｳ" : bdic(194) = "東京"
        ' This last triple fills indices 195 to 197, and its name lands in slot 197, the highest
        ' index the declared bound allows.
        bdic(195) = "705" : bdic(196) = "ﾁﾕﾗｼﾏ" : bdic(197) = "美ら島"
        '
        Return bankSub(u支店コード, bdic)
    End Function

    ''' <summary>
    ''' Builds the 0190 table in the same way as the 0188 one and passes it to bankSub. Only the
    ''' array contents differ, so both arrays present bankSub with the same triple layout.
    ''' </summary>
    Private Function bankListProc0190(ByVal i支店コード As String) As String
        '---------------------------------------------------------------------
        '西日本シティ
        '---------------------------------------------------------------------
        Dim u支店コード As String = i支店コード

        ' 570 slots make 190 triples: the header plus 189 branches. The final entry, "901" 宮崎営業部,
        ' fills indices 567 to 569, so adding a branch means raising 569 by 3. Unlike in the 0188
        ' table, every entry here is followed by a bare comment line, which has no effect on the
        ' array.
        Dim bdic(0 To 569) As String
        ' The kana spelling follows the same full-size convention as the 0188 table, with ﾂ and ｲ
        ' written full-size in ﾆﾂﾎﾟﾝ and ﾃｲ. Later entries use a hyphen-minus for the long-vowel
        ' mark, as in ﾌｸｵｶﾘﾕｳﾂｳｾﾝﾀ- and ﾛ-ｿﾝﾃﾝ.
        bdic(0) = "0190" : bdic(1) = "ﾆｼﾆﾂﾎﾟﾝｼﾃｲ" : bdic(2) = "西日本シティ"

        ' Branch codes run in strictly ascending order from 001 to 901, and 本店営業部 sits at 010
        ' rather than first. The same three-digit code can name different branches in different
        ' banks: 101 is 本店営業部 in 0188 but 鹿児島 here, so a branch code only identifies a branch
        ' together with the bank code in slot 0. The kana column does not always hold kana; for
        ' code 762 it stores the ASCII text "AIM" at index 553.
        bdic(3) = "001" : bdic(4) = "ﾃﾝｼﾞﾝ" : bdic(5) = "天神"
        '
        bdic(6) = "003" : bdic(7) = "ｶｽｶﾞﾊﾞﾙ" : bdic(8) = "春日原"
        '
        bdic(9) = "004" : bdic(10) = "ﾊｶﾀﾐﾅﾐ" : bdic(11) = "博多南"
        '
        bdic(12) = "006" : bdic(13) = "ｼﾓｵｵﾘ" : bdic(14) = "下大利"
        '
        bdic(15) = "010" : bdic(16) = "ﾎﾝﾃﾝ" : bdic(17) = "本店営業部"
        '
        bdic(18) = "011" : bdic(19) = "ﾆｼｼﾞﾝﾁﾕｳｵｳ" : bdic(20) = "西新中央"
        '
        bdic(21) = "013" : bdic(22) = "ﾜﾀﾅﾍﾞﾄﾞｵﾘ" : bdic(23) = "渡辺通"
        '
        bdic(24) = "018" : bdic(25) = "ｺｶﾞ" : bdic(26) = "古賀"
        '
        bdic(27) = "019" : bdic(28) = "ﾀﾞｲﾐﾖｳ" : bdic(29) = "大名"
        '
        bdic(30) = "021" : bdic(31) = "ｲｼﾞﾘ" : bdic(32) = "井尻"
        '
        bdic(33) = "022" : bdic(34) = "ｵｵﾊｼ" : bdic(35) = "大橋"
        '
        bdic(36) = "025" : bdic(37) = "ﾂﾂﾐ" : bdic(38) = "堤"
        '
        bdic(39) = "026" : bdic(40) = "ﾁﾊﾔ" : bdic(41) = "千早"
        '
        bdic(42) = "030" : bdic(43) = "ｺｸﾗ" : bdic(44) = "小倉"
        '
        bdic(45) = "032" : bdic(46) = "ﾐﾊｷﾞﾉ" : bdic(47) = "三萩野"
        '
        bdic(48) = "034" : bdic(49) = "ﾔﾊﾀ" : bdic(50) = "八幡"
        '
        bdic(51) = "037" : bdic(52) = "ﾋｱｶﾞﾘ" : bdic(53) = "日明"
        '
        bdic(54) = "038" : bdic(55) = "ｼﾄｸ" : bdic(56) = "志徳出張所"
        '
        bdic(57) = "039" : bdic(58) = "ｺｸﾗｶﾅﾀﾞ" : bdic(59) = "小倉金田"
        '
        bdic(60) = "040" : bdic(61) = "ｵﾘｵ" : bdic(62) = "折尾"
        '
        bdic(63) = "042" : bdic(64) = "ﾎﾝｼﾞﾖｳ" : bdic(65) = "本城"
        '
        bdic(66) = "044" : bdic(67) = "ｼﾓｿﾈｴｷﾏｴ" : bdic(68) = "下曽根駅前出張所"
        '
        bdic(69) = "045" : bdic(70) = "ｳｻﾏﾁ" : bdic(71) = "宇佐町"
        '
        bdic(72) = "051" : bdic(73) = "ｵｵﾑﾀ" : bdic(74) = "大牟田"
        '
        bdic(75) = "053" : bdic(76) = "ﾋﾀ" : bdic(77) = "日田"
        '
        bdic(78) = "054" : bdic(79) = "ｱﾏｷﾞ" : bdic(80) = "甘木"
        '
        bdic(81) = "058" : bdic(82) = "ｵｺﾞｵﾘ" : bdic(83) = "小郡"
        '
        bdic(84) = "060" : bdic(85) = "ｲｲﾂﾞｶ" : bdic(86) = "飯塚"
        '
        bdic(87) = "061" : bdic(88) = "ﾉｵｶﾞﾀ" : bdic(89) = "直方"
        '
        bdic(90) = "073" : bdic(91) = "ｶﾗﾂ" : bdic(92) = "唐津"
        '
        bdic(93) = "082" : bdic(94) = "ﾕｸﾊｼ" : bdic(95) = "行橋"
        '
        bdic(96) = "090" : bdic(97) = "ｵｵｲﾀ" : bdic(98) = "大分"
        '
        bdic(99) = "100" : bdic(100) = "ｸﾏﾓﾄ" : bdic(101) = "熊本"
        '
        bdic(102) = "101" : bdic(103) = "ｶｺﾞｼﾏ" : bdic(104) = "鹿児島"
        '
        bdic(105) = "111" : bdic(106) = "ｼﾓﾉｾｷ" : bdic(107) = "下関"
        '
        bdic(108) = "200" : bdic(109) = "ﾌｸｵｶ" : bdic(110) = "福岡"
        '
        bdic(111) = "204" : bdic(112) = "ﾆｼｼﾞﾝﾏﾁ" : bdic(113) = "西新町"
        '
        bdic(114) = "206" : bdic(115) = "ﾊｺｻﾞｷ" : bdic(116) = "箱崎"
        '
        bdic(117) = "207" : bdic(118) = "ｻﾞﾂｼﾖﾉｸﾏ" : bdic(119) = "雑餉隈"
        '
        bdic(120) = "208" : bdic(121) = "ｱｶｻｶﾓﾝ" : bdic(122) = "赤坂門"
        '
        bdic(123) = "209" : bdic(124) = "ﾀｶﾐﾔ" : bdic(125) = "高宮"
        '
        bdic(126) = "210" : bdic(127) = "ﾛﾂﾎﾟﾝﾏﾂ" : bdic(128) = "六本松"
        '
        bdic(129) = "211" : bdic(130) = "ﾋｴ" : bdic(131) = "比恵"
        '
        bdic(132) = "212" : bdic(133) = "ﾌﾂｶｲﾁ" : bdic(134) = "二日市"
        '
        bdic(135) = "213" : bdic(136) = "ﾏｴﾊﾞﾙ" : bdic(137) = "前原"
        '
        bdic(138) = "214" : bdic(139) = "ﾌｸﾏ" : bdic(140) = "福間"
        '
        bdic(141) = "215" : bdic(142) = "ｽﾐﾖｼ" : bdic(143) = "住吉"
        '
        bdic(144) = "216" : bdic(145) = "ﾐﾅﾄﾏﾁ" : bdic(146) = "港町"
        '
        bdic(147) = "217" : bdic(148) = "ﾊｶﾀ" : bdic(149) = "博多"
        '
        bdic(150) = "219" : bdic(151) = "ﾅﾉｶﾜ" : bdic(152) = "那の川"
        '
        bdic(153) = "220" : bdic(154) = "ﾖｼﾂﾞｶ" : bdic(155) = "吉塚"
        '
        bdic(156) = "222" : bdic(157) = "ｵｻﾞｻ" : bdic(158) = "小笹"
        '
        bdic(159) = "225" : bdic(160) = "ｱﾗｴ" : bdic(161) = "荒江"
        '
        bdic(162) = "226" : bdic(163) = "ｶｼｲ" : bdic(164) = "香椎"
        '
        bdic(165) = "227" : bdic(166) = "ﾛｳｼﾞ" : bdic(167) = "老司"
        '
        bdic(168) = "228" : bdic(169) = "ｼﾗｷﾊﾞﾙ" : bdic(170) = "白木原"
        '
        bdic(171) = "230" : bdic(172) = "ﾀﾞｻﾞｲﾌ" : bdic(173) = "太宰府"
        '
        bdic(174) = "233" : bdic(175) = "ﾐﾅﾐｶﾞｵｶ" : bdic(176) = "南ケ丘"
        '
        bdic(177) = "234" : bdic(178) = "ﾒｲﾉﾊﾏｴｷﾏｴ" : bdic(179) = "姪浜駅前"
        '
        bdic(180) = "235" : bdic(181) = "ﾂｷｸﾞﾏ" : bdic(182) = "月隈"
        '
        bdic(183) = "236" : bdic(184) = "ﾊｶﾀｴｷﾋｶﾞｼ" : bdic(185) = "博多駅東"
        '
        bdic(186) = "238" : bdic(187) = "ﾌｸｵｶﾘﾕｳﾂｳｾﾝﾀ-" : bdic(188) = "福岡流通センター"
        '
        bdic(189) = "240" : bdic(190) = "ﾑﾛﾏﾁ" : bdic(191) = "室町"
        '
        bdic(192) = "242" : bdic(193) = "ﾓｼﾞ" : bdic(194) = "門司"
        '
        bdic(195) = "243" : bdic(196) = "ﾓｼﾞｴｷﾏｴ" : bdic(197) = "門司駅前"
        '
        bdic(198) = "244" : bdic(199) = "ﾔﾊﾀｴｷﾏｴ" : bdic(200) = "八幡駅前"
        '
        bdic(201) = "245" : bdic(202) = "ｸﾛｻｷ" : bdic(203) = "黒崎"
        '
        bdic(204) = "246" : bdic(205) = "ｱﾛｳﾀﾞ" : bdic(206) = "荒生田"
        '
        bdic(207) = "247" : bdic(208) = "ﾄﾊﾞﾀ" : bdic(209) = "戸畑"
        '
        bdic(210) = "248" : bdic(211) = "ﾜｶﾏﾂ" : bdic(212) = "若松"
        '
        bdic(213) = "250" : bdic(214) = "ﾌﾞｾﾞﾝ" : bdic(215) = "豊前"
        '
        bdic(216) = "251" : bdic(217) = "ﾐﾅﾐｺｸﾗ" : bdic(218) = "南小倉"
        '
        bdic(219) = "252" : bdic(220) = "ｼﾞﾖｳﾉ" : bdic(221) = "城野"
        '
        bdic(222) = "254" : bdic(223) = "ｻﾝｶﾞﾓﾘ" : bdic(224) = "三ケ森"
        '
        bdic(225) = "255" : bdic(226) = "ｷﾀｷﾕｳｼﾕｳ" : bdic(227) = "北九州営業部"
        '
        bdic(228) = "256" : bdic(229) = "ﾄｸﾘｷ" : bdic(230) = "徳力"
        '
        bdic(231) = "257" : bdic(232) = "ｶﾝﾀﾞ" : bdic(233) = "苅田"
        '
        bdic(234) = "258" : bdic(235) = "ｿﾈ" : bdic(236) = "曽根"
        '
        bdic(237) = "259" : bdic(238) = "ｴﾋﾞﾂ" : bdic(239) = "海老津"
        '
        bdic(240) = "260" : bdic(241) = "ｺﾐﾈ" : bdic(242) = "小嶺"
        '
        bdic(243) = "261" : bdic(244) = "ﾌﾀｼﾞﾏ" : bdic(245) = "二島"
        '
        bdic(246) = "262" : bdic(247) = "ﾇｷ" : bdic(248) = "貫出張所"
        '
        bdic(249) = "265" : bdic(250) = "ｱｲｵｲ" : bdic(251) = "相生"
        '
        bdic(252) = "270" : bdic(253) = "ｸﾙﾒ" : bdic(254) = "久留米営業部"
        '
        bdic(255) = "271" : bdic(256) = "ﾋｶﾞｼｸﾙﾒ" : bdic(257) = "東久留米"
        '
        bdic(258) = "273" : bdic(259) = "ﾔﾅｶﾞﾜ" : bdic(260) = "柳川"
        '
        bdic(261) = "274" : bdic(262) = "ｵｵｶﾜ" : bdic(263) = "大川"
        '
        bdic(264) = "275" : bdic(265) = "ﾔﾒ" : bdic(266) = "八女"
        '
        bdic(267) = "276" : bdic(268) = "ﾁｸｺﾞ" : bdic(269) = "筑後"
        '
        bdic(270) = "277" : bdic(271) = "ｾﾀｶ" : bdic(272) = "瀬高"
        '
        bdic(273) = "278" : bdic(274) = "ｸﾛｷ" : bdic(275) = "黒木"
        '
        bdic(276) = "279" : bdic(277) = "ﾖｼｲ" : bdic(278) = "吉井"
        '
        bdic(279) = "281" : bdic(280) = "ﾊｷ" : bdic(281) = "杷木"
        '
        bdic(282) = "287" : bdic(283) = "ﾀｶﾞﾜ" : bdic(284) = "田川"
        '
        bdic(285) = "288" : bdic(286) = "ﾋｶﾞｼﾀｶﾞﾜ" : bdic(287) = "東田川"
        '
        bdic(288) = "289" : bdic(289) = "ﾔﾏﾀﾞ" : bdic(290) = "山田"
        '
        bdic(291) = "290" : bdic(292) = "ﾐﾔﾀ" : bdic(293) = "宮田"
        '
        bdic(294) = "291" : bdic(295) = "ｶﾅﾀﾞ" : bdic(296) = "金田"
        '
        bdic(297) = "292" : bdic(298) = "ﾅｶﾏ" : bdic(299) = "中間"
        '
        bdic(300) = "293" : bdic(301) = "ｱｼﾔ" : bdic(302) = "芦屋"
        '
        bdic(303) = "294" : bdic(304) = "ｲﾄﾀﾞ" : bdic(305) = "糸田"
        '
        bdic(306) = "297" : bdic(307) = "ｶﾜｻｷ" : bdic(308) = "川崎"
        '
        bdic(309) = "299" : bdic(310) = "ﾅｶﾏｼﾔｸｼﾖ" : bdic(311) = "中間市役所出張所"
        '
        bdic(312) = "302" : bdic(313) = "ﾔﾂｼﾛ" : bdic(314) = "八代"
        '
        bdic(315) = "304" : bdic(316) = "ｼｶﾀ" : bdic(317) = "四箇田出張所"
        '
        bdic(318) = "305" : bdic(319) = "ｺﾞｼﾞﾖｳ" : bdic(320) = "五条"
        '
        bdic(321) = "306" : bdic(322) = "ﾋﾉｻﾄ" : bdic(323) = "日の里"
        '
        bdic(324) = "308" : bdic(325) = "ﾋﾗｵ" : bdic(326) = "平尾"
        '
        bdic(327) = "309" : bdic(328) = "ﾔｸｲﾝ" : bdic(329) = "薬院"
        '
        bdic(330) = "311" : bdic(331) = "ﾍﾞﾂﾌﾟ" : bdic(332) = "別府"
        '
        bdic(333) = "312" : bdic(334) = "ﾅｶﾂ" : bdic(335) = "中津"
        '
        bdic(336) = "318" : bdic(337) = "ｳｻ" : bdic(338) = "宇佐"
        '
        bdic(339) = "322" : bdic(340) = "ｱｶﾏ" : bdic(341) = "赤間"
        '
        bdic(342) = "328" : bdic(343) = "ﾌｼﾞｻｷ" : bdic(344) = "藤崎"
        '
        bdic(345) = "330" : bdic(346) = "ﾊﾗ" : bdic(347) = "原"
        '
        bdic(348) = "332" : bdic(349) = "ﾉﾍﾞｵｶ" : bdic(350) = "延岡"
        '
        bdic(351) = "334" : bdic(352) = "ﾐﾔｺﾉｼﾞﾖｳ" : bdic(353) = "都城"
        '
        bdic(354) = "338" : bdic(355) = "ｲﾏｼﾞﾕｸ" : bdic(356) = "今宿"
        '
        bdic(357) = "344" : bdic(358) = "ﾉｶﾀ" : bdic(359) = "野方"
        '
        bdic(360) = "346" : bdic(361) = "ｷﾔﾅﾙｼﾃｲﾊｶﾀ" : bdic(362) = "キャナルシティ博多"
        '
        bdic(363) = "350" : bdic(364) = "ｻｶﾞ" : bdic(365) = "佐賀"
        '
        bdic(366) = "351" : bdic(367) = "ﾐﾂｻﾜ" : bdic(368) = "三沢"
        '
        bdic(369) = "353" : bdic(370) = "ﾄｽ" : bdic(371) = "鳥栖"
        '
        bdic(372) = "356" : bdic(373) = "ｲﾏﾘ" : bdic(374) = "伊万里"
        '
        bdic(375) = "370" : bdic(376) = "ﾅｶﾞｻｷ" : bdic(377) = "長崎"
        '
        bdic(378) = "371" : bdic(379) = "ﾎﾅﾐ" : bdic(380) = "穂波"
        '
        bdic(381) = "372" : bdic(382) = "ｻｾﾎ" : bdic(383) = "佐世保"
        '
        bdic(384) = "373" : bdic(385) = "ｲｻﾊﾔ" : bdic(386) = "諫早"
        '
        bdic(387) = "402" : bdic(388) = "ｳﾍﾞ" : bdic(389) = "宇部"
        '
        bdic(390) = "420" : bdic(391) = "ﾋﾛｼﾏ" : bdic(392) = "広島"
        '
        bdic(393) = "424" : bdic(394) = "ﾌｸﾔﾏ" : bdic(395) = "福山"
        '
        bdic(396) = "430" : bdic(397) = "ｵｶﾔﾏ" : bdic(398) = "岡山"
        '
        bdic(399) = "451" : bdic(400) = "ﾔｶﾀﾊﾞﾙ" : bdic(401) = "屋形原"
        '
        bdic(402) = "453" : bdic(403) = "ﾀｼﾞﾏ" : bdic(404) = "田島"
        '
        bdic(405) = "454" : bdic(406) = "ﾓﾘﾂﾈﾁﾕｳｵｳ" : bdic(407) = "守恒中央"
        '
        bdic(408) = "455" : bdic(409) = "ｼﾝｸﾞｳ" : bdic(410) = "新宮"
        '
        bdic(411) = "457" : bdic(412) = "ﾕｶﾞﾜ" : bdic(413) = "湯川"
        '
        bdic(414) = "458" : bdic(415) = "ｶｽﾔ" : bdic(416) = "粕屋"
        '
        bdic(417) = "461" : bdic(418) = "ｱｻｸﾗｶﾞｲﾄﾞｳ" : bdic(419) = "朝倉街道"
        '
        bdic(420) = "463" : bdic(421) = "ｼﾒ" : bdic(422) = "志免"
        '
        bdic(423) = "464" : bdic(424) = "ｻｻｸﾞﾘ" : bdic(425) = "篠栗"
        '
        bdic(426) = "468" : bdic(427) = "ﾜｶﾐﾔ" : bdic(428) = "若宮"
        '
        bdic(429) = "476" : bdic(430) = "ｶｽｶﾞﾐﾅﾐ" : bdic(431) = "春日南"
        '
        bdic(432) = "479" : bdic(433) = "ｳﾐ" : bdic(434) = "宇美"
        '
        bdic(435) = "482" : bdic(436) = "ｻﾜﾗ" : bdic(437) = "早良"
        '
        bdic(438) = "483" : bdic(439) = "ﾉｹ" : bdic(440) = "野芥"
        '
        bdic(441) = "497" : bdic(442) = "ｶｽｶﾞ" : bdic(443) = "春日出張所"
        '
        bdic(444) = "500" : bdic(445) = "ｵｵｻｶ" : bdic(446) = "大阪"
        '
        bdic(447) = "600" : bdic(448) = "ﾄｳｷﾖｳ" : bdic(449) = "東京"
        '
        bdic(450) = "702" : bdic(451) = "ｼﾓﾔﾏﾄ" : bdic(452) = "下山門"
        '
        bdic(453) = "704" : bdic(454) = "ｼﾞﾕｳｶﾞｵｶ" : bdic(455) = "自由ケ丘"
        '
        bdic(456) = "706" : bdic(457) = "ﾅｶﾞｽﾞﾐ" : bdic(458) = "長住"
        '
        bdic(459) = "707" : bdic(460) = "ﾄﾞｲ" : bdic(461) = "土井"
        '
        bdic(462) = "709" : bdic(463) = "ｶｽｶﾞﾆｼ" : bdic(464) = "春日西"
        '
        bdic(465) = "710" : bdic(466) = "ﾜｼﾞﾛ" : bdic(467) = "和白"
        '
        bdic(468) = "711" : bdic(469) = "ﾅﾅｸﾏ" : bdic(470) = "七隈"
        '
        bdic(471) = "712" : bdic(472) = "ﾅｶﾞｵ" : bdic(473) = "長尾"
        '
        bdic(474) = "713" : bdic(475) = "ｽｴ" : bdic(476) = "須恵"
        '
        bdic(477) = "714" : bdic(478) = "ﾁｸｼﾄﾞｵﾘ" : bdic(479) = "筑紫通"
        '
        bdic(480) = "717" : bdic(481) = "ﾄｳｼﾞﾝﾏﾁ" : bdic(482) = "唐人町"
        '
        bdic(483) = "718" : bdic(484) = "ﾑﾛﾐ" : bdic(485) = "室見"
        '
        bdic(486) = "719" : bdic(487) = "ｼﾒﾆｼ" : bdic(488) = "志免西"
        '
        bdic(489) = "720" : bdic(490) = "ﾅｶｵ" : bdic(491) = "中尾出張所"
        '
        bdic(492) = "722" : bdic(493) = "ﾅｶｶﾞﾜ" : bdic(494) = "那珂川"
        '
        bdic(495) = "723" : bdic(496) = "ｽｾﾝｼﾞ" : bdic(497) = "周船寺"
        '
        bdic(498) = "724" : bdic(499) = "ﾅﾀ" : bdic(500) = "奈多出張所"
        '
        bdic(501) = "727" : bdic(502) = "ｼ-ｻｲﾄﾞﾓﾓﾁ" : bdic(503) = "シーサイドももち出張所"
        '
        bdic(504) = "728" : bdic(505) = "ｵｵﾉﾋｶﾞｼ" : bdic(506) = "大野東"
        '
        bdic(507) = "730" : bdic(508) = "ｱｶﾏｴｷﾏｴ" : bdic(509) = "赤間駅前"
        '
        bdic(510) = "731" : bdic(511) = "ｹﾝﾁﾖｳﾏｴ" : bdic(512) = "県庁前出張所"
        '
        bdic(513) = "733" : bdic(514) = "ﾃﾝｼﾞﾝｷﾀ" : bdic(515) = "天神北"
        '
        bdic(516) = "735" : bdic(517) = "ｵｵﾊｼｴｷﾏｴ" : bdic(518) = "大橋駅前"
        '
        bdic(519) = "736" : bdic(520) = "ﾁﾖﾏﾁ" : bdic(521) = "千代町"
        '
        bdic(522) = "737" : bdic(523) = "ﾄﾌﾛｳ" : bdic(524) = "都府楼出張所"
        '
        bdic(525) = "738" : bdic(526) = "ｿｳﾘ" : bdic(527) = "惣利"
        '
        bdic(528) = "739" : bdic(529) = "ﾋｻﾔﾏ" : bdic(530) = "久山"
        '
        bdic(531) = "740" : bdic(532) = "ｳﾂｸｼｶﾞｵｶ" : bdic(533) = "美しが丘出張所"
        '
        bdic(534) = "741" : bdic(535) = "ﾌｸｵｶｸｳｺｳ" : bdic(536) = "福岡空港"
        '
        bdic(537) = "743" : bdic(538) = "ﾊｶﾀｴｷﾏｴ" : bdic(539) = "博多駅前"
        '
        bdic(540) = "746" : bdic(541) = "ｻﾝﾉｳ" : bdic(542) = "山王"
        '
        bdic(543) = "747" : bdic(544) = "ｻﾝｷﾞﾖｳｲﾀﾞｲ" : bdic(545) = "産業医大出張所"
        '
        bdic(546) = "751" : bdic(547) = "ｶﾐﾂ" : bdic(548) = "上津"
        '
        bdic(549) = "760" : bdic(550) = "ﾀｶｽ" : bdic(551) = "高須"
        '
        bdic(552) = "762" : bdic(553) = "AIM" : bdic(554) = "ＡＩＭ出張所"
        '
        bdic(555) = "780" : bdic(556) = "ｸﾗﾃ" : bdic(557) = "鞍手"
        '
        bdic(558) = "822" : bdic(559) = "ﾛ-ｿﾝﾃﾝ" : bdic(560) = "ローソン店"
        '
        bdic(561) = "823" : bdic(562) = "ｲ-ﾈﾂﾄﾃﾝ" : bdic(563) = "イーネット店"
        '
        bdic(564) = "851" : bdic(565) = "ｲｷｲｷ" : bdic(566) = "いきいき"
        '
        bdic(567) = "901" : bdic(568) = "ﾐﾔｻﾞｷ" : bdic(569) = "宮崎営業部"
        '
        Return bankSub(u支店コード, bdic)
    End Function

End Class
