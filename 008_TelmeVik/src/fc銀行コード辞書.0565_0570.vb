' Builds fixed branch tables for four financial institution codes (0565, 0566, 0569 and 0570) as
' part of a partial class, one private function per institution. Each function fills a flat string
' array with the same layout. Index 0 holds the institution code, and indices 1 and 2 hold its
' half-width kana and kanji names. From index 3 on, the array holds repeated triples of branch
' code, kana name and kanji name. The caller's branch code and the filled array are passed to
' bankSub, and its result is returned unchanged. No state is shared between calls, since every
' call builds a fresh array.
Option Strict Off

Partial Public Class fc銀行コード辞書

#Region "支店コード辞書作成処理"


    ''' <summary>
    ''' Table for institution 0565 with 33 branch triples. It returns whatever bankSub produces for
    ''' the given branch code against this table.
    ''' </summary>
    Private Function bankListProc0565(ByVal i支店コード As String) As String
        ' The incoming branch code is copied as-is, with no trimming, padding or validation, so
        ' "1" and "001" reach bankSub as different strings, and Nothing is passed on as Nothing.
        Dim d As String = i支店コード
        ' The upper bound must equal 3 × branches + 2. Here 33 branches give 3 × 33 + 2 = 101.
        ' When adding or removing a branch, change this bound by 3. A bound that is too small
        ' throws IndexOutOfRangeException on the last assignment, and one that is too large leaves
        ' trailing Nothing slots that go to bankSub as they are.
        Dim bankList(0 To 101) As String '--------要設定

        ' Indices 0 to 2 form the institution header. They are not a branch triple, which is why
        ' branch data starts at index 3.
        bankList(0) = "0565" '金融機関コード--要設定
        bankList(1) = "ｼﾏﾈ" 'ｶﾝｼﾞ
        bankList(2) = "島根" '漢字
        ' Branch triples start here. For the k-th branch (counting from 0), the code is at 3 + 3k,
        ' the kana name at 4 + 3k and the kanji name at 5 + 3k. For example, branch "202" is k = 1
        ' and occupies indices 6 to 8.
        bankList(3) = "201"
        bankList(4) = "ﾎﾝﾃﾝ"
        bankList(5) = "本店営業部"

        bankList(6) = "202"
        bankList(7) = "ﾏﾂｴｴｷﾏｴ"
        bankList(8) = "松江駅前"


        bankList(9) = "203"
        bankList(10) = "ﾐﾅﾐ"
        bankList(11) = "南出張所"

        bankList(12) = "204"
        bankList(13) = "ｷﾀ"
        bankList(14) = "北出張所"

        bankList(15) = "205"
        bankList(16) = "ﾂﾀﾞ"
        bankList(17) = "津田"

        ' Branch codes are not contiguous. Code 206 has no entry, so the slot after "205" is
        ' "207". An absent code simply has no triple.
        bankList(18) = "207"
        bankList(19) = "ﾏﾂｴｵﾛｼﾀﾞﾝﾁ"
        bankList(20) = "松江卸団地"

        bankList(21) = "208"
        bankList(22) = "ﾔﾏｼﾛ"
        bankList(23) = "山代"


        bankList(24) = "209"
        bankList(25) = "ｸﾛﾀﾞ"
        bankList(26) = "黒田"

        bankList(27) = "210"
        bankList(28) = "ｱｹﾞﾉｷﾞ"
        bankList(29) = "上乃木"

        bankList(30) = "211"
        bankList(31) = "ｶﾞｸｴﾝﾄﾞｵﾘ"
        bankList(32) = "学園通"

        ' Codes in each table run in ascending order with jumps between number ranges, for example
        ' 211 to 301. Inserting a branch in the middle means renumbering every later index by 3.
        bankList(33) = "301"
        bankList(34) = "ｻｲｺﾞｳ"
        bankList(35) = "西郷"

        bankList(36) = "302"
        bankList(37) = "ﾔｽｷﾞ"
        bankList(38) = "安来"

        bankList(39) = "401"
        bankList(40) = "ﾀﾞｲﾄｳ"
        bankList(41) = "大東"

        bankList(42) = "403"
        bankList(43) = "ｳﾝﾅﾝ"
        bankList(44) = "雲南"

        bankList(45) = "501"
        bankList(46) = "ｲｽﾞﾓ"
        bankList(47) = "出雲"

        bankList(48) = "502"
        bankList(49) = "ﾀｲｼﾔ"
        bankList(50) = "大社"

        bankList(51) = "503"
        bankList(52) = "ﾋﾗﾀ"
        bankList(53) = "平田"

        bankList(54) = "504"
        bankList(55) = "ｲｽﾞﾓﾋｶﾞｼ"
        bankList(56) = "出雲東出張所"

        bankList(57) = "505"
        bankList(58) = "ｲｽﾞﾓﾁﾕｳｵｳ"
        bankList(59) = "出雲中央出張所"

        bankList(60) = "506"
        bankList(61) = "ﾋｶﾜ"
        bankList(62) = "斐川"

        bankList(63) = "601"
        ' The last triple ends at index 101, matching the declared bound: 3 + 3 × 32 = 99 for the
        ' code, and 101 for the kanji name.
        bankList(64) = "ｵｵﾀﾞ"
        bankList(65) = "大田"

        bankList(66) = "602"
        bankList(67) = "ｺﾞｳﾂ"
        bankList(68) = "江津"


        bankList(69) = "605"
        bankList(70) = "ﾊﾏﾀﾞ"
        bankList(71) = "浜田"


        bankList(72) = "606"
        bankList(73) = "ﾏｽﾀﾞ"
        bankList(74) = "益田"

        bankList(75) = "701"
        bankList(76) = "ｶｸﾊﾞﾝﾁﾖｳ"
        bankList(77) = "角盤町"

        bankList(78) = "702"
        bankList(79) = "ｻｶｲ"
        bankList(80) = "境"

        bankList(81) = "703"
        bankList(82) = "ﾈｳ"
        bankList(83) = "根雨出張所"

        bankList(84) = "704"
        bankList(85) = "ﾖﾅｺﾞｴｷﾏｴ"
        bankList(86) = "米子駅前出張所"

        bankList(87) = "705"
        bankList(88) = "ﾖﾅｺﾞ"
        bankList(89) = "米子"

        bankList(90) = "706"
        bankList(91) = "ﾖﾅｺﾞﾋｶﾞｼ"
        bankList(92) = "米子東出張所"

        bankList(93) = "802"
        bankList(94) = "ｸﾗﾖｼ"
        bankList(95) = "倉吉"

        bankList(96) = "803"
        bankList(97) = "ﾄﾂﾄﾘ"
        bankList(98) = "鳥取"

        bankList(99) = "804"
        bankList(100) = "ﾄﾂﾄﾘｴｷﾅﾝ"
        bankList(101) = "鳥取駅南出張所"

        ' The array is built again on every call and handed straight to bankSub. This function
        ' does no filtering or post-processing of its own.
        Return bankSub(d, bankList)
    End Function

    ''' <summary>
    ''' Table for institution 0566 with 60 branch triples, built in the same header-then-triples
    ''' layout as the other functions.
    ''' </summary>
    Private Function bankListProc0566(ByVal i支店コード As String) As String
        Dim d As String = i支店コード
        ' 60 branches give 3 × 60 + 2 = 182 for the upper bound.
        Dim bankList(0 To 182) As String '--------要設定

        bankList(0) = "0566" '金融機関コード--要設定
        bankList(1) = "ﾄﾏﾄ" 'ｶﾝｼﾞ
        bankList(2) = "トマト" '漢字
        bankList(3) = "001"
        bankList(4) = "ﾎﾝﾃﾝ"
        bankList(5) = "本店"

        bankList(6) = "002"
        bankList(7) = "ﾌｸﾜﾀﾘ"
        bankList(8) = "福渡"


        bankList(9) = "004"
        bankList(10) = "ﾀﾞｲｸ"
        bankList(11) = "大供"

        bankList(12) = "005"
        bankList(13) = "ﾎｳｶﾝﾁﾖｳ"
        bankList(14) = "奉還町"

        bankList(15) = "007"
        bankList(16) = "ｻｲﾀﾞｲｼﾞ"
        bankList(17) = "西大寺"

        bankList(18) = "009"
        bankList(19) = "ｶﾀｶﾐ"
        bankList(20) = "片上"

        bankList(21) = "011"
        bankList(22) = "ﾜｹ"
        bankList(23) = "和気"


        bankList(24) = "012"
        bankList(25) = "ﾖｼｲ"
        bankList(26) = "吉井"

        bankList(27) = "013"
        bankList(28) = "ｾﾄ"
        bankList(29) = "瀬戸"

        bankList(30) = "014"
        bankList(31) = "ﾂﾔﾏ"
        bankList(32) = "津山"

        bankList(33) = "015"
        bankList(34) = "ﾊﾔｼﾉ"
        bankList(35) = "林野"

        bankList(36) = "017"
        bankList(37) = "ｸｾ"
        bankList(38) = "久世"


        bankList(39) = "018"
        bankList(40) = "ﾆｲﾐ"
        bankList(41) = "新見"


        bankList(42) = "019"
        bankList(43) = "ﾀｶﾊｼ"
        bankList(44) = "高梁"

        bankList(45) = "021"
        bankList(46) = "ｶﾖｳ"
        bankList(47) = "賀陽"

        bankList(48) = "022"
        bankList(49) = "ﾅﾘﾜ"
        bankList(50) = "成羽"

        bankList(51) = "023"
        bankList(52) = "ｿｳｼﾞﾔ"
        bankList(53) = "総社"

        bankList(54) = "024"
        bankList(55) = "ｸﾗｼｷ"
        bankList(56) = "倉敷"

        bankList(57) = "025"
        bankList(58) = "ﾐｽﾞｼﾏ"
        bankList(59) = "水島"

        bankList(60) = "026"
        bankList(61) = "ｺｼﾞﾏ"
        bankList(62) = "児島"

        bankList(63) = "027"
        bankList(64) = "ﾀﾏｼﾏ"
        bankList(65) = "玉島"

        bankList(66) = "028"
        bankList(67) = "ﾁﾔﾔﾏﾁ"
        bankList(68) = "茶屋町"

        bankList(69) = "029"
        bankList(70) = "ﾀﾏﾉ"
        bankList(71) = "玉野"

        bankList(72) = "030"
        bankList(73) = "ｶｻｵｶ"
        bankList(74) = "笠岡"

        bankList(75) = "031"
        bankList(76) = "ｲﾊﾞﾗ"
        bankList(77) = "井原"


        bankList(78) = "032"
        bankList(79) = "ﾌｸﾔﾏ"
        bankList(80) = "福山"


        bankList(81) = "035"
        bankList(82) = "ﾋﾒｼﾞ"
        bankList(83) = "姫路"


        bankList(84) = "036"
        bankList(85) = "ｱｺｳ"
        bankList(86) = "赤穂"


        bankList(87) = "037"
        bankList(88) = "ﾀﾂﾉ"
        bankList(89) = "龍野"


        bankList(90) = "038"
        bankList(91) = "ｺｳﾍﾞ"
        bankList(92) = "神戸"


        bankList(93) = "039"
        bankList(94) = "ﾐｶﾄﾞ"
        bankList(95) = "三門"


        bankList(96) = "040"
        bankList(97) = "ｵｶﾔﾏﾐﾅﾐ"
        bankList(98) = "岡山南"

        bankList(99) = "042"
        bankList(100) = "ｿｳｹﾞﾝｼﾞ"
        bankList(101) = "曹源寺"


        bankList(102) = "043"
        bankList(103) = "ﾅｶｻﾝｹﾞ"
        bankList(104) = "中山下"


        bankList(105) = "045"
        bankList(106) = "ｵｵｻｶ"
        bankList(107) = "大阪"


        bankList(108) = "046"
        bankList(109) = "ﾉﾀﾞ"
        bankList(110) = "野田"


        bankList(111) = "047"
        bankList(112) = "ﾅｶｼﾏ"
        bankList(113) = "中島"


        bankList(114) = "048"
        bankList(115) = "ﾀｶｼﾏ"
        bankList(116) = "高島"


        bankList(117) = "049"
        bankList(118) = "ﾊﾗｵｼﾏ"
        bankList(119) = "原尾島"

        bankList(120) = "050"
        bankList(121) = "ｱｵｴ"
        bankList(122) = "青江"


        bankList(123) = "052"
        bankList(124) = "ｵｶﾔﾏｴｷﾏｴ"
        bankList(125) = "岡山駅前"


        bankList(126) = "053"
        bankList(127) = "ﾆｼｲﾁ"
        bankList(128) = "西市"


        bankList(129) = "054"
        bankList(130) = "ｾﾉｵ"
        bankList(131) = "妹尾"


        bankList(132) = "057"
        bankList(133) = "ﾆﾜｾ"
        bankList(134) = "庭瀬"


        bankList(135) = "058"
        bankList(136) = "ﾘﾕｳｿｳ"
        bankList(137) = "竜操"


        bankList(138) = "060"
        bankList(139) = "ﾅｶｼﾖｳ"
        bankList(140) = "中庄"


        bankList(141) = "062"
        bankList(142) = "ﾄｳｷﾖｳ"
        bankList(143) = "東京"

        bankList(144) = "063"
        bankList(145) = "ﾊﾁｵｳｼﾞ"
        bankList(146) = "八王寺"


        bankList(147) = "065"
        ' Kana names use only full-size kana (ﾘﾕｳ rather than small ﾕ) and an ASCII hyphen for the
        ' long vowel mark. New kana entries written the same way stay consistent with the rest of
        ' the tables.
        bankList(148) = "ｵｶﾔﾏﾘﾕｳﾂｳｾﾝﾀ-"
        bankList(149) = "岡山流通センター"


        bankList(150) = "066"
        bankList(151) = "ｵｶﾔﾏｹﾝﾁﾖｳ"
        bankList(152) = "岡山県庁"


        bankList(153) = "067"
        bankList(154) = "ｻｻｵｷ"
        bankList(155) = "笹沖"


        bankList(156) = "068"
        bankList(157) = "ﾋﾗｲ"
        bankList(158) = "平井"


        bankList(159) = "070"
        bankList(160) = "ﾊﾔｼﾏ"
        bankList(161) = "早島"


        bankList(162) = "071"
        bankList(163) = "ﾔｶｹﾞ"
        bankList(164) = "矢掛"


        bankList(165) = "072"
        bankList(166) = "ﾅﾀﾞｻｷ"
        bankList(167) = "灘崎"


        bankList(168) = "073"
        bankList(169) = "ｷﾋﾞﾂ"
        bankList(170) = "吉備津"


        bankList(171) = "074"
        bankList(172) = "ﾂﾀﾞｶ"
        bankList(173) = "津高"


        bankList(174) = "076"
        bankList(175) = "ﾋﾙｾﾞﾝ"
        bankList(176) = "蒜山"


        bankList(177) = "077"
        bankList(178) = "ｱｶｲﾜ"
        bankList(179) = "赤磐"


        ' Code "800" stands apart from the 001–077 run but still comes last, keeping the table in
        ' ascending code order. Its triple ends at index 182, the declared bound.
        bankList(180) = "800"
        bankList(181) = "ﾓﾓﾀﾛｳ"
        bankList(182) = "ももたろう"

        ' The 0566 array is passed to bankSub together with the unmodified branch code.
        Return bankSub(d, bankList)
    End Function

    ''' <summary>
    ''' Table for institution 0569, the largest of the four, with 103 branch triples.
    ''' </summary>
    Private Function bankListProc0569(ByVal i支店コード As String) As String
        Dim d As String = i支店コード
        ' 103 branches give 3 × 103 + 2 = 311. Any added or removed branch must change this bound
        ' by exactly 3.
        Dim bankList(0 To 311) As String '--------要設定

        bankList(0) = "0569" '金融機関コード--要設定
        bankList(1) = "ﾓﾐｼﾞ" 'ｶﾝｼﾞ
        bankList(2) = "もみじ" '漢字
        bankList(3) = "002"
        bankList(4) = "ﾎﾝﾃﾝ"
        bankList(5) = "本店営業部"

        bankList(6) = "003"
        bankList(7) = "ﾋﾛｼﾏｴｷﾏｴ"
        bankList(8) = "広島駅前"


        bankList(9) = "004"
        bankList(10) = "ｵｵｽﾞ"
        bankList(11) = "大州"

        bankList(12) = "005"
        bankList(13) = "ｼﾉﾉﾒ"
        bankList(14) = "東雲"

        bankList(15) = "006"
        bankList(16) = "ｼﾖｳﾜﾏﾁ"
        bankList(17) = "昭和町"

        bankList(18) = "007"
        bankList(19) = "ﾐﾄﾞﾘﾏﾁ"
        bankList(20) = "翠町"

        bankList(21) = "008"
        bankList(22) = "ｳｼﾞﾅ"
        bankList(23) = "宇品"


        bankList(24) = "009"
        bankList(25) = "ﾀｶﾉﾊﾞｼ"
        bankList(26) = "鷹野橋"

        bankList(27) = "011"
        bankList(28) = "ﾖｼｼﾞﾏ"
        bankList(29) = "吉島"

        bankList(30) = "012"
        bankList(31) = "ﾌﾅｲﾘ"
        bankList(32) = "舟入"

        bankList(33) = "013"
        bankList(34) = "ｻｶｲﾏﾁ"
        bankList(35) = "堺町"

        bankList(36) = "014"
        bankList(37) = "ﾃﾝﾏ"
        bankList(38) = "天満"

        bankList(39) = "016"
        bankList(40) = "ﾐｻｻ"
        bankList(41) = "三篠"

        bankList(42) = "017"
        bankList(43) = "ﾋﾛｼﾏﾁﾕｳｵｳ"
        bankList(44) = "広島中央"

        bankList(45) = "018"
        bankList(46) = "ｼﾝﾃﾝﾁ"
        bankList(47) = "新天地"

        bankList(48) = "019"
        bankList(49) = "ｺｲ"
        bankList(50) = "己斐"

        bankList(51) = "020"
        bankList(52) = "ｳｼﾀ"
        bankList(53) = "牛田"

        bankList(54) = "021"
        bankList(55) = "ｶﾝｵﾝ"
        bankList(56) = "観音"

        bankList(57) = "050"
        bankList(58) = "ﾋﾛｼﾏﾋｶﾘﾏﾁ"
        bankList(59) = "広島光町"


        bankList(60) = "051"
        bankList(61) = "ｼﾖｳｺｳｾﾝﾀ-"
        bankList(62) = "商工センター"


        bankList(63) = "053"
        bankList(64) = "ﾁﾕｳｵｳｲﾁﾊﾞ"
        bankList(65) = "中央市場"


        bankList(66) = "054"
        bankList(67) = "ﾑｶｲﾅﾀﾞ"
        bankList(68) = "向洋"


        bankList(69) = "060"
        bankList(70) = "ﾍｻｶ"
        bankList(71) = "戸坂"


        bankList(72) = "070"
        bankList(73) = "ﾌﾙｴ"
        bankList(74) = "古江"


        bankList(75) = "122"
        bankList(76) = "ｷﾞｵﾝ"
        bankList(77) = "祇園"


        bankList(78) = "123"
        bankList(79) = "ﾊﾂｶｲﾁ"
        bankList(80) = "廿日市"


        bankList(81) = "124"
        bankList(82) = "ｶｲﾀ"
        bankList(83) = "海田"


        bankList(84) = "125"
        bankList(85) = "ｲﾂｶｲﾁ"
        bankList(86) = "五日市"


        bankList(87) = "126"
        bankList(88) = "ﾌﾙｲﾁ"
        bankList(89) = "古市"

        bankList(90) = "127"
        bankList(91) = "ｱｷﾌﾁﾕｳ"
        bankList(92) = "安芸府中"

        bankList(93) = "128"
        bankList(94) = "ｶﾍﾞ"
        bankList(95) = "可部"

        bankList(96) = "130"
        bankList(97) = "ｾｲﾌｳｼﾝﾄ"
        bankList(98) = "西風新都"

        bankList(99) = "132"
        bankList(100) = "ｲﾂｶｲﾁｴｷﾏｴ"
        bankList(101) = "五日市駅前"

        bankList(102) = "155"
        bankList(103) = "ｺｳﾖｳ"
        bankList(104) = "高陽"

        bankList(105) = "156"
        bankList(106) = "ﾐﾄﾞﾘｲ"
        bankList(107) = "緑井"

        bankList(108) = "157"
        bankList(109) = "ｺｳﾖｳﾆﾕ-ﾀｳﾝ"
        bankList(110) = "高陽ニュータウン"

        bankList(111) = "158"
        bankList(112) = "ｾﾉｶﾞﾜ"
        bankList(113) = "瀬野川"

        bankList(114) = "159"
        bankList(115) = "ﾔｽ"
        bankList(116) = "安"

        bankList(117) = "162"
        bankList(118) = "ﾔﾉ"
        bankList(119) = "矢野"
        ' Some triples follow each other without blank lines. Blank lines do not affect the data,
        ' and only the index numbers define the layout.
        bankList(120) = "178"
        bankList(121) = "ﾐﾔｳﾁ"
        bankList(122) = "宮内"
        bankList(123) = "179"
        bankList(124) = "ｻｶ"
        bankList(125) = "坂"
        bankList(126) = "185"
        bankList(127) = "ｲﾂｶｲﾁｷﾀ"
        bankList(128) = "五日市北"
        bankList(129) = "186"
        bankList(130) = "ﾇｸｼﾅ"
        bankList(131) = "温品"
        bankList(132) = "187"
        bankList(133) = "ｶﾍﾞｷﾀ"
        bankList(134) = "可部北出張所"
        bankList(135) = "189"
        bankList(136) = "ｸﾏﾉ"
        bankList(137) = "熊野"
        bankList(138) = "191"
        bankList(139) = "ｵｵﾉ"
        bankList(140) = "大野出張所"
        bankList(141) = "192"
        bankList(142) = "ﾇﾏﾀ"
        bankList(143) = "沼田"

        bankList(144) = "230"
        bankList(145) = "ｸﾚﾁﾕｳｵｳ"
        bankList(146) = "呉中央"

        bankList(147) = "231"
        bankList(148) = "ﾋﾛﾁﾕｳｵｳ"
        bankList(149) = "広中央"
        bankList(150) = "344"
        bankList(151) = "ﾏﾂﾅｶﾞ"
        bankList(152) = "松永"

        bankList(153) = "345"
        bankList(154) = "ﾌｸﾔﾏ"
        bankList(155) = "福山"

        bankList(156) = "346"
        bankList(157) = "ﾌｸﾔﾏﾐﾌﾈ"
        bankList(158) = "福山御船出張所"

        bankList(159) = "347"
        bankList(160) = "ﾌｸﾔﾏﾐﾅﾐ"
        bankList(161) = "福山南"

        bankList(162) = "350"
        bankList(163) = "ｻﾞｵｳ"
        bankList(164) = "蔵王"

        bankList(165) = "355"
        bankList(166) = "ﾌｸﾔﾏｷﾀ"
        bankList(167) = "福山北"

        bankList(168) = "415"
        bankList(169) = "ｸﾛｾ"
        bankList(170) = "黒瀬"

        bankList(171) = "432"
        bankList(172) = "ｻｲｼﾞﾖｳ"
        bankList(173) = "西条"

        bankList(174) = "433"
        bankList(175) = "ﾀｹﾊﾗ"
        bankList(176) = "竹原"

        bankList(177) = "435"
        bankList(178) = "ﾐﾊﾗ"
        bankList(179) = "三原"

        bankList(180) = "436"
        bankList(181) = "ｵﾉﾐﾁ"
        bankList(182) = "尾道"

        bankList(183) = "437"
        bankList(184) = "ｺｳｻﾞﾝ"
        bankList(185) = "甲山"

        bankList(186) = "438"
        bankList(187) = "ｲﾝﾉｼﾏﾀｸﾏ"
        bankList(188) = "因島田熊"

        bankList(189) = "439"
        bankList(190) = "ﾖｼﾀﾞ"
        bankList(191) = "吉田"

        bankList(192) = "440"
        bankList(193) = "ﾐﾖｼ"
        bankList(194) = "三次"

        bankList(195) = "443"
        bankList(196) = "ﾌﾁﾕｳ"
        bankList(197) = "府中"

        bankList(198) = "445"
        bankList(199) = "ﾁﾖﾀﾞ"
        bankList(200) = "千代田"

        bankList(201) = "447"
        bankList(202) = "ｺｲﾝﾄﾞｵﾘ"
        bankList(203) = "コイン通り"

        bankList(204) = "460"
        bankList(205) = "ｶﾝﾅﾍﾞ"
        bankList(206) = "神辺"
        bankList(207) = "490"
        bankList(208) = "ｻｲｼﾞﾖｳﾐﾅﾐ"
        bankList(209) = "西条南"
        bankList(210) = "493"
        bankList(211) = "ﾀｶﾔ"
        bankList(212) = "高屋"
        bankList(213) = "494"
        bankList(214) = "ﾊﾁﾎﾝﾏﾂ"
        bankList(215) = "八本松"
        bankList(216) = "560"
        bankList(217) = "ｲﾜｸﾆ"
        bankList(218) = "岩国"

        bankList(219) = "564"
        bankList(220) = "ﾄｸﾔﾏ"
        bankList(221) = "徳山"

        bankList(222) = "565"
        bankList(223) = "ﾎｳﾌ"
        bankList(224) = "防府"

        bankList(225) = "566"
        bankList(226) = "ｳﾍﾞ"
        bankList(227) = "宇部"

        bankList(228) = "680"
        bankList(229) = "ｵｶﾔﾏ"
        bankList(230) = "岡山"


        bankList(231) = "682"
        bankList(232) = "ｸﾗｼｷ"
        bankList(233) = "倉敷"

        bankList(234) = "775"
        bankList(235) = "ｺｸﾗ"
        bankList(236) = "小倉"


        bankList(237) = "801"
        bankList(238) = "ｸﾚ"
        bankList(239) = "呉営業部"


        bankList(240) = "802"
        bankList(241) = "ｶﾐﾔﾁﾖｳ"
        bankList(242) = "紙屋町"


        bankList(243) = "803"
        bankList(244) = "ﾌｸﾔﾏﾁﾕｳｵｳ"
        bankList(245) = "福山中央"


        bankList(246) = "804"
        bankList(247) = "ｱｷﾂ"
        bankList(248) = "安芸津出張所"


        bankList(249) = "805"
        bankList(250) = "ｵﾝﾄﾞ"
        bankList(251) = "音戸"

        bankList(252) = "806"
        bankList(253) = "ﾋﾛ"
        bankList(254) = "広"


        bankList(255) = "809"
        bankList(256) = "ｵﾉﾐﾁﾁﾕｳｵｳ"
        bankList(257) = "尾道中央"


        bankList(258) = "811"
        bankList(259) = "ﾐﾊﾗﾁﾕｳｵｳ"
        bankList(260) = "三原中央出張所"

        bankList(261) = "812"
        bankList(262) = "ｵｵﾀｹ"
        bankList(263) = "大竹"

        bankList(264) = "814"
        bankList(265) = "ﾖｼｳﾗ"
        bankList(266) = "吉浦"

        bankList(267) = "815"
        bankList(268) = "ﾋﾛｼﾏﾋｶﾞｼ"
        bankList(269) = "広島東"

        bankList(270) = "817"
        bankList(271) = "ﾌﾁﾕｳﾁﾕｳｵｳ"
        bankList(272) = "府中中央出張所"

        bankList(273) = "819"
        bankList(274) = "ｸﾚｺｳｼﾞﾝ"
        bankList(275) = "呉荒神"

        bankList(276) = "823"
        bankList(277) = "ｲﾝﾉｼﾏ"
        bankList(278) = "因島"


        bankList(279) = "824"
        bankList(280) = "ｵｵｻｷ"
        bankList(281) = "大崎"


        bankList(282) = "826"
        bankList(283) = "ｴﾀｼﾞﾏ"
        bankList(284) = "江田島"


        bankList(285) = "827"
        bankList(286) = "ｱｶﾞ"
        bankList(287) = "阿賀"

        bankList(288) = "828"
        bankList(289) = "ﾌｸﾔﾏﾋｶﾞｼ"
        bankList(290) = "福山東"

        bankList(291) = "830"
        bankList(292) = "ｷﾞｵﾝﾁﾕｳｵｳ"
        bankList(293) = "祇園中央"

        bankList(294) = "835"
        bankList(295) = "ﾌｸﾔﾏﾆｼ"
        bankList(296) = "福山西"

        bankList(297) = "838"
        bankList(298) = "ｶｽｶﾞ"
        bankList(299) = "春日"

        bankList(300) = "840"
        bankList(301) = "ﾔｹﾔﾏ"
        bankList(302) = "焼山"

        bankList(303) = "841"
        bankList(304) = "ﾔｽﾁﾕｳｵｳ"
        bankList(305) = "安中央"

        bankList(306) = "858"
        bankList(307) = "ｵｵｶﾞｷ"
        bankList(308) = "大柿出張所"
        ' The final triple, for code "895", occupies indices 309 to 311. This fills the array
        ' exactly to its bound with no unused slots.
        bankList(309) = "895"
        bankList(310) = "ﾄｳｷﾖｳ"
        bankList(311) = "東京"

        ' The 0569 array goes to bankSub the same way as in the other functions.
        Return bankSub(d, bankList)
    End Function

    ''' <summary>
    ''' Table for institution 0570 with 61 branch triples.
    ''' </summary>
    Private Function bankListProc0570(ByVal i支店コード As String) As String
        Dim d As String = i支店コード
        ' 61 branches give 3 × 61 + 2 = 185.
        Dim bankList(0 To 185) As String '--------要設定

        bankList(0) = "0570" '金融機関コード--要設定
        bankList(1) = "ｻｲｷﾖｳ" 'ｶﾝｼﾞ
        bankList(2) = "西京" '漢字
        ' The first triple is not necessarily the head office. Here code "001" is 下関, and the main
        ' office (ﾎﾝﾃﾝ) comes second at "002", indices 6 to 8, because triples follow code order.
        bankList(3) = "001"
        bankList(4) = "ｼﾓﾉｾｷ"
        bankList(5) = "下関"

        bankList(6) = "002"
        bankList(7) = "ﾎﾝﾃﾝ"
        bankList(8) = "本店営業部"

        bankList(9) = "003"
        bankList(10) = "ｳﾍﾞ"
        bankList(11) = "宇部"

        bankList(12) = "004"
        bankList(13) = "ﾎｳﾌ"
        bankList(14) = "防府"


        bankList(15) = "005"
        bankList(16) = "ﾋｶﾘ"
        bankList(17) = "光"

        bankList(18) = "006"
        bankList(19) = "ﾊｷﾞ"
        bankList(20) = "萩"

        bankList(21) = "007"
        bankList(22) = "ﾔﾅｲ"
        bankList(23) = "柳井"

        bankList(24) = "008"
        bankList(25) = "ﾔﾏｸﾞﾁ"
        bankList(26) = "山口"

        bankList(27) = "009"
        bankList(28) = "ｾﾝｻﾞｷ"
        bankList(29) = "仙崎"

        bankList(30) = "010"
        bankList(31) = "ｲﾜｸﾆ"
        bankList(32) = "岩国"


        bankList(33) = "012"
        bankList(34) = "ｺｸﾗ"
        bankList(35) = "小倉"

        bankList(36) = "013"
        bankList(37) = "ｵﾉﾀﾞ"
        bankList(38) = "小野田"

        bankList(39) = "014"
        bankList(40) = "ｵｵｼﾏ"
        bankList(41) = "大島"

        bankList(42) = "016"
        bankList(43) = "ﾄﾝﾀﾞ"
        bankList(44) = "富田"


        bankList(45) = "017"
        bankList(46) = "ｶﾗﾄ"
        bankList(47) = "唐戸"

        bankList(48) = "018"
        bankList(49) = "ﾔﾊﾀ"
        bankList(50) = "八幡"

        bankList(51) = "019"
        bankList(52) = "ｵｺﾞｵﾘ"
        bankList(53) = "小郡"


        bankList(54) = "020"
        bankList(55) = "ﾅｶﾞﾄ"
        bankList(56) = "長門"

        bankList(57) = "021"
        bankList(58) = "ﾐﾈ"
        bankList(59) = "美祢"


        bankList(60) = "022"
        bankList(61) = "ﾄﾖｳﾗ"
        bankList(62) = "豊浦"


        bankList(63) = "023"
        bankList(64) = "ｱｻ"
        bankList(65) = "厚狭"


        bankList(66) = "024"
        bankList(67) = "ｵﾂﾞｷ"
        bankList(68) = "小月"


        bankList(69) = "025"
        bankList(70) = "ﾋﾛｼﾏ"
        bankList(71) = "広島"


        bankList(72) = "026"
        bankList(73) = "ﾋｺｼﾏ"
        bankList(74) = "彦島"


        bankList(75) = "027"
        bankList(76) = "ﾄﾊﾞﾀ"
        bankList(77) = "戸畑"

        bankList(78) = "028"
        bankList(79) = "ﾜｷ"
        bankList(80) = "和木"

        bankList(81) = "030"
        bankList(82) = "ｸｶﾞ"
        bankList(83) = "玖珂"

        bankList(84) = "031"
        bankList(85) = "ｸｼｶﾞﾊﾏ"
        bankList(86) = "櫛ケ浜"

        bankList(87) = "032"
        bankList(88) = "ｶｲﾀ"
        bankList(89) = "海田"

        bankList(90) = "033"
        bankList(91) = "ﾌｸｵｶ"
        bankList(92) = "福岡"

        bankList(93) = "034"
        bankList(94) = "ｷﾞﾝﾅﾝｶﾞｲ"
        bankList(95) = "銀南街"

        bankList(96) = "036"
        bankList(97) = "ｼﾝﾁ"
        bankList(98) = "新地"

        bankList(99) = "037"
        bankList(100) = "ﾐﾅﾐｲﾜｸﾆ"
        bankList(101) = "南岩国"

        bankList(102) = "038"
        bankList(103) = "ｱﾔﾗｷﾞ"
        bankList(104) = "綾羅木"

        bankList(105) = "039"
        bankList(106) = "ｼﾕｳﾅﾝ"
        bankList(107) = "周南"

        bankList(108) = "040"
        bankList(109) = "ｼﾝｼﾞﾕｸﾄﾞｵﾘ"
        bankList(110) = "新宿通"
        bankList(111) = "043"
        bankList(112) = "ｺｳﾅﾝ"
        bankList(113) = "厚南"
        bankList(114) = "044"
        bankList(115) = "ｳｴﾌﾞｲﾂﾁﾖｳﾒ"
        ' The kanji field may hold katakana or mixed text rather than only kanji. It is stored
        ' exactly as the display name is written.
        bankList(116) = "ウェブ一丁目"
        bankList(117) = "045"
        bankList(118) = "ｻｸﾗｷﾞ"
        bankList(119) = "桜木"
        bankList(120) = "046"
        bankList(121) = "ｸﾀﾞﾏﾂ"
        bankList(122) = "下松"
        bankList(123) = "048"
        bankList(124) = "ﾅｶﾉｾｷ"
        bankList(125) = "中関"
        bankList(126) = "049"
        bankList(127) = "ﾀﾌﾞｾ"
        bankList(128) = "田布施"
        bankList(129) = "051"
        bankList(130) = "ﾆｼﾞｶﾞﾊﾏ"
        bankList(131) = "虹ケ浜"
        bankList(132) = "052"
        bankList(133) = "ｹﾝﾁﾖｳ"
        bankList(134) = "県庁"
        bankList(135) = "053"
        bankList(136) = "ｵﾝﾀﾞ"
        bankList(137) = "恩田"
        bankList(138) = "054"
        bankList(139) = "ﾊﾀﾌﾞ"
        bankList(140) = "幡生"
        bankList(141) = "056"
        bankList(142) = "ﾁﾖｳﾌ"
        bankList(143) = "長府"
        bankList(144) = "057"
        ' Hyphens in the kana field stand for long vowel marks, matching the style used in the
        ' other tables.
        bankList(145) = "ｺ-ﾎﾟﾚ-ﾄ"
        bankList(146) = "コーポレート営業部"
        bankList(147) = "059"
        bankList(148) = "ｼﾝｼﾓﾉｾｷ"
        bankList(149) = "新下関"
        bankList(150) = "060"
        bankList(151) = "ﾕﾀﾞ"
        bankList(152) = "湯田"
        bankList(153) = "061"
        bankList(154) = "ｽｴﾀｹ"
        bankList(155) = "末武"
        bankList(156) = "062"
        bankList(157) = "ﾋﾉﾃﾞ"
        bankList(158) = "日の出"
        bankList(159) = "063"
        bankList(160) = "ﾌｸｶﾞﾜ"
        bankList(161) = "福川"
        bankList(162) = "064"
        bankList(163) = "ﾆｼｷﾜ"
        bankList(164) = "西岐波"
        bankList(165) = "065"
        bankList(166) = "ﾑﾚ"
        bankList(167) = "牟礼"
        bankList(168) = "066"
        bankList(169) = "ﾎｼﾌﾟﾗｻﾞ"
        bankList(170) = "星プラザ出張所"
        bankList(171) = "067"
        bankList(172) = "ﾋﾗｵ"
        bankList(173) = "平生出張所"
        bankList(174) = "068"
        bankList(175) = "ﾕﾒﾀｳﾝﾔﾏｸﾞﾁ"
        bankList(176) = "ゆめタウン山口出張所"
        bankList(177) = "070"
        bankList(178) = "ﾕｳ"
        bankList(179) = "由宇出張所"
        bankList(180) = "072"
        bankList(181) = "ｸﾏｹﾞ"
        bankList(182) = "熊毛出張所"
        bankList(183) = "073"
        bankList(184) = "ｱｼﾞｽ"
        ' The last triple ends at index 185, the declared bound, so no slot is left as Nothing.
        bankList(185) = "阿知須出張所"
        ' The completed 0570 table and the caller's branch code go to bankSub, and its result is
        ' returned directly.
        Return bankSub(d, bankList)
    End Function
#End Region

End Class
