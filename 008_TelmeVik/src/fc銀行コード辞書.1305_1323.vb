' Seven private functions each hold the branch table of one bank, for the bank codes 1305, 1310,
' 1311, 1319, 1320, 1321 and 1323, as a flat string array of three-field rows. Each function
' copies its string argument, allocates and fills a fresh array, and returns whatever bankSub
' yields for that argument and that array, so bankSub alone decides how the table is read. The
' functions share no fields and keep nothing between calls, so they can be called in any order and
' as often as needed. Row 0 carries the bank's own code and names, and each later row carries one
' branch.
Option Strict Off
Option Explicit On
Partial Public Class fc銀行コード辞書

    '----------------------------------------------------------------------
    ' title  : bankListProc
    ' param  :
    '
    ' descr  : 各銀行の支店名一覧
    '
    ' create : 2012/02/17 .net対応
    '
    '----------------------------------------------------------------------
    Private Function bankListProc1305(ByVal i支店コード As String) As String
        ' The argument is copied into this local and handed to bankSub unchanged. Nothing in this
        ' function checks, trims or pads it, so an empty string or Nothing reaches bankSub as it
        ' is.
        Dim s銀行 As String
        s銀行 = i支店コード

        ' An upper bound of -1 gives a zero-length array. The ReDim below discards it and
        ' allocates a new one without Preserve, so this declaration only fixes the element type.
        Dim bank(-1) As String
        ' The bound works out to 1 + 32 * 2 = 65, which gives 66 slots, indices 0 through 65. That
        ' is exactly 22 rows of three: the bank row at 0 to 2 plus 21 branches, the last ending at
        ' 65. The bound must equal 3 * (branches + 1) - 1, so adding a branch means raising it by
        ' 3. A bound that is too small makes the assignments throw IndexOutOfRangeException, and
        ' one that is too large leaves trailing slots set to Nothing, which bankSub then receives.
        ReDim bank(1 + 32 * 2)
        ' Row 0 follows the same code, kana, kanji pattern as the branch rows: the four-digit bank
        ' code comes here, then the half-width katakana name, then the kanji name.
        bank(0) = "1305" '銀行コード
        ' The kana fields write contracted and doubled sounds with full-size letters and put
        ' voicing marks in as separate characters, as in ﾆﾝｷﾞﾖｳﾁﾖｳ below. New entries should be
        ' written in the same form as the rest.
        bank(1) = "ｺｳｻﾝｼﾝｷﾝ"
        bank(2) = "興産信金"
        ' From here each branch takes three consecutive slots: the three-digit code at index 3k,
        ' its kana at 3k+1 and its kanji at 3k+2, for k from 1 up. For example, "002" at index 6
        ' gives k = 2, so its names sit at 7 and 8. The codes are string literals, so leading
        ' zeros are kept exactly as written.
        bank(3) = "001" '支店コード
        bank(4) = "ﾎﾝﾃﾝ"
        bank(5) = "本店"
        bank(6) = "002" '支店コード
        bank(7) = "ｱｻｸｻ"
        bank(8) = "浅草"
        bank(9) = "003" '支店コード
        bank(10) = "ﾆﾝｷﾞﾖｳﾁﾖｳ"
        bank(11) = "人形町"
        bank(12) = "004" '支店コード
        bank(13) = "ｱｻｸｻﾊﾞｼ"
        bank(14) = "浅草橋"
        ' Codes run in ascending order, with gaps (here 004 is followed by 006), and no code
        ' repeats. That holds in every table here, so a new branch goes where its code falls
        ' rather than at the end.
        bank(15) = "006" '支店コード
        bank(16) = "ｼﾞﾝﾎﾞｳﾁﾖｳ"
        bank(17) = "神保町"
        bank(18) = "008" '支店コード
        bank(19) = "ﾖﾖｷﾞ"
        bank(20) = "代々木"
        bank(21) = "009" '支店コード
        bank(22) = "ｶﾅﾏﾁ"
        bank(23) = "金町"
        bank(24) = "010" '支店コード
        bank(25) = "ﾀﾃｲｼ"
        bank(26) = "立石"
        bank(27) = "011" '支店コード
        bank(28) = "ﾎﾘｷﾘ"
        bank(29) = "堀切"
        bank(30) = "013" '支店コード
        bank(31) = "ｼﾞﾖｳｻｲ"
        bank(32) = "城西"
        bank(33) = "014" '支店コード
        bank(34) = "ﾆｼｵｷﾞｸﾎﾞ"
        bank(35) = "西荻窪"
        bank(36) = "015" '支店コード
        bank(37) = "ｴﾄﾞｶﾞﾜ"
        bank(38) = "江戸川"
        bank(39) = "017" '支店コード
        bank(40) = "ﾐｽﾞｴ"
        ' The kanji field can hold hiragana, as here. It is stored exactly as written, with no
        ' conversion.
        bank(41) = "みずえ"
        bank(42) = "020" '支店コード
        bank(43) = "ｼﾌﾞﾔ"
        bank(44) = "渋谷"
        bank(45) = "031" '支店コード
        bank(46) = "ｵｵﾀｼｼﾞﾖｳ"
        bank(47) = "大田市場営業部"
        bank(48) = "032" '支店コード
        bank(49) = "ｱｷﾊﾊﾞﾗ"
        bank(50) = "秋葉原"
        bank(51) = "033" '支店コード
        bank(52) = "ｼﾝｼﾞﾕｸ"
        bank(53) = "新宿"
        bank(54) = "034" '支店コード
        bank(55) = "ﾅｶﾉ"
        bank(56) = "中野"
        bank(57) = "036" '支店コード
        bank(58) = "ｲｲﾀﾞﾊﾞｼ"
        bank(59) = "飯田橋"
        bank(60) = "038" '支店コード
        bank(61) = "ｲﾁｶﾞﾔ"
        bank(62) = "市ヶ谷"
        bank(63) = "040" '支店コード
        bank(64) = "ｺｳｴﾝｼﾞ"
        bank(65) = "高円寺"
        ' The result is bankSub's return value as is. This function adds no handling of its own
        ' for a code that is not in the table.
        Return bankSub(s銀行, bank)

    End Function

    '----------------------------------------------------------------------
    ' title  : bankListProc
    ' param  :
    '
    ' descr  : 各銀行の支店名一覧
    '
    ' create : 2012/02/17 .net対応
    '
    '----------------------------------------------------------------------
    Private Function bankListProc1310(ByVal i支店コード As String) As String
        Dim s銀行 As String
        s銀行 = i支店コード

        Dim bank(-1) As String
        ' A bound of 173 gives 174 slots, indices 0 through 173: the bank row plus 57 branches,
        ' since 3 * (57 + 1) - 1 = 173. Here the bound is written as the final index directly, not
        ' in the 1 + n * 2 form. Either way only the resulting number matters.
        ReDim bank(173)
        bank(0) = "1310" '銀行コード
        bank(1) = "ｻﾜﾔｶｼﾝｷﾝ"
        bank(2) = "さわやか信金"
        bank(3) = "002" '支店コード
        bank(4) = "ﾋｶﾞｼﾆﾎﾝﾊﾞｼ"
        bank(5) = "東日本橋"
        bank(6) = "003" '支店コード
        bank(7) = "ｷﾞﾝｻﾞ"
        bank(8) = "銀座"
        bank(9) = "004" '支店コード
        ' This kana uses an ASCII hyphen for the long vowel, so the string holds that character
        ' and not a katakana prolonged sound mark.
        bank(10) = "ｼﾝｼﾞﾕｸﾊﾟ-ｸﾀﾜ-"
        bank(11) = "新宿パークタワー"
        bank(12) = "005" '支店コード
        bank(13) = "ｼﾌﾞﾔ"
        bank(14) = "渋谷"
        bank(15) = "006" '支店コード
        bank(16) = "ﾖﾂﾔ"
        bank(17) = "四谷"
        bank(18) = "007" '支店コード
        bank(19) = "ｳｼｺﾞﾒ"
        bank(20) = "牛込"
        bank(21) = "008" '支店コード
        bank(22) = "ｱｻｸｻ"
        bank(23) = "浅草"
        bank(24) = "009" '支店コード
        bank(25) = "ﾄｳｷﾖｳｺｳ"
        bank(26) = "東京港"
        bank(27) = "010" '支店コード
        bank(28) = "ｶﾞｸﾀﾞｲﾏｴ"
        bank(29) = "学芸大学駅前"
        bank(30) = "012" '支店コード
        bank(31) = "ｱｻﾞﾌﾞ"
        bank(32) = "麻布"
        bank(33) = "013" '支店コード
        bank(34) = "ｴﾊﾞﾗ"
        bank(35) = "荏原"
        bank(36) = "014" '支店コード
        bank(37) = "ｾﾀｶﾞﾔ"
        bank(38) = "世田谷"
        bank(39) = "015" '支店コード
        bank(40) = "ﾁﾖｳﾌ"
        bank(41) = "調布"
        bank(42) = "016" '支店コード
        bank(43) = "ﾀﾏｶﾞﾜ"
        bank(44) = "多摩川"
        bank(45) = "017" '支店コード
        bank(46) = "ｲﾅｷﾞ"
        bank(47) = "稲城"
        bank(48) = "018" '支店コード
        bank(49) = "ｵｵﾓﾘﾁﾕｳｵｳ"
        bank(50) = "大森中央"
        bank(51) = "019" '支店コード
        bank(52) = "ｶﾜｻｷ"
        bank(53) = "川崎"
        bank(54) = "020" '支店コード
        bank(55) = "ﾋﾋﾞﾔ"
        bank(56) = "日比谷"
        bank(57) = "021" '支店コード
        bank(58) = "ｵｵｲ"
        bank(59) = "大井"
        bank(60) = "022" '支店コード
        bank(61) = "ﾀｶﾊﾀﾌﾄﾞｳ"
        bank(62) = "高幡不動"
        bank(63) = "027" '支店コード
        bank(64) = "ﾅｶﾒｸﾞﾛｴｷﾏｴ"
        bank(65) = "中目黒駅前"
        bank(66) = "028" '支店コード
        bank(67) = "ﾔﾉｸﾁ"
        bank(68) = "矢野口"
        bank(69) = "030" '支店コード
        bank(70) = "ｼﾓﾏﾙｺ"
        bank(71) = "下丸子"
        bank(72) = "031" '支店コード
        bank(73) = "ｷﾀﾐ"
        bank(74) = "喜多見"
        bank(75) = "032" '支店コード
        bank(76) = "ｱｶｻｶ"
        bank(77) = "赤坂"
        bank(78) = "036" '支店コード
        bank(79) = "ﾋﾛｵｼﾛｶﾈ"
        bank(80) = "広尾白金"
        bank(81) = "037" '支店コード
        bank(82) = "ﾄｺﾞｼｺｳｴﾝ"
        bank(83) = "戸越公園"
        bank(84) = "038" '支店コード
        bank(85) = "ﾕｷｶﾞﾔ"
        bank(86) = "雪谷"
        bank(87) = "039" '支店コード
        bank(88) = "ﾛﾂﾎﾟﾝｷﾞ"
        bank(89) = "六本木"
        ' The head office, 本店, has code 051, so it sits between 039 and 101 rather than first. Row
        ' position follows code order, not the kind of branch.
        bank(90) = "051" '支店コード
        bank(91) = "ﾎﾝﾃﾝ"
        bank(92) = "本店"
        bank(93) = "101" '支店コード
        bank(94) = "ｵｵﾓﾘ"
        bank(95) = "大森"
        bank(96) = "102" '支店コード
        bank(97) = "ﾐﾊﾗ"
        bank(98) = "美原"
        bank(99) = "103" '支店コード
        bank(100) = "ｼﾅｶﾞﾜ"
        bank(101) = "品川"
        bank(102) = "104" '支店コード
        bank(103) = "ﾄｺﾞｼｷﾞﾝｻﾞ"
        bank(104) = "戸越銀座"
        bank(105) = "105" '支店コード
        bank(106) = "ﾒｸﾞﾛ"
        bank(107) = "目黒"
        bank(108) = "106" '支店コード
        bank(109) = "ﾊﾈﾀﾞ"
        bank(110) = "羽田"
        bank(111) = "108" '支店コード
        bank(112) = "ｶﾏﾀ"
        bank(113) = "蒲田"
        bank(114) = "110" '支店コード
        bank(115) = "ﾆﾎﾝﾊﾞｼ"
        bank(116) = "日本橋"
        bank(117) = "111" '支店コード
        bank(118) = "ｶﾐﾉｹﾞ"
        bank(119) = "上野毛"
        bank(120) = "112" '支店コード
        bank(121) = "ｼﾝｼﾞﾕｸﾆｼ"
        bank(122) = "新宿西"
        bank(123) = "113" '支店コード
        bank(124) = "ｻｷﾞﾇﾏ"
        bank(125) = "鷺沼"
        bank(126) = "114" '支店コード
        bank(127) = "ｱﾅﾓﾘ"
        bank(128) = "穴守"
        bank(129) = "116" '支店コード
        bank(130) = "ﾋﾗﾏ"
        bank(131) = "平間"
        bank(132) = "117" '支店コード
        bank(133) = "ﾀﾁｱｲｶﾞﾜ"
        bank(134) = "立会川"
        bank(135) = "118" '支店コード
        bank(136) = "ﾋﾓﾝﾔ"
        bank(137) = "碑文谷"
        bank(138) = "119" '支店コード
        bank(139) = "ｵｵﾓﾘﾐﾅﾐ"
        bank(140) = "大森南"
        bank(141) = "120" '支店コード
        bank(142) = "ｺｳｼﾞﾔ"
        bank(143) = "糀谷"
        bank(144) = "121" '支店コード
        bank(145) = "ｵｵﾓﾘﾆｼ"
        bank(146) = "大森西"
        bank(147) = "122" '支店コード
        bank(148) = "ｹｲﾋﾝｼﾞﾏ"
        bank(149) = "京浜島"
        bank(150) = "129" '支店コード
        bank(151) = "ﾀｶﾀ"
        bank(152) = "高田"
        bank(153) = "130" '支店コード
        bank(154) = "ﾋｶﾞｼｺｳｼﾞﾔ"
        bank(155) = "東糀谷"
        bank(156) = "131" '支店コード
        bank(157) = "ﾛｸｺﾞｳ"
        bank(158) = "六郷"
        bank(159) = "132" '支店コード
        bank(160) = "ｷﾀﾏｺﾞﾒ"
        bank(161) = "北馬込"
        bank(162) = "134" '支店コード
        bank(163) = "ﾆﾂﾊﾟ"
        bank(164) = "新羽"
        bank(165) = "136" '支店コード
        bank(166) = "ｾﾀｶﾞﾔｲﾁﾊﾞ"
        bank(167) = "世田谷いちば"
        bank(168) = "137" '支店コード
        bank(169) = "ｴﾋﾞｽｴｷﾏｴ"
        bank(170) = "恵比寿駅前"
        bank(171) = "138" '支店コード
        bank(172) = "ｱｵﾔﾏ"
        bank(173) = "青山"
        ' The caller's argument and this 174-slot table go to bankSub, and its return value comes
        ' back unchanged.
        Return bankSub(s銀行, bank)

    End Function

    '----------------------------------------------------------------------
    ' title  : bankListProc
    ' param  :
    '
    ' descr  : 各銀行の支店名一覧
    '
    ' create : 2012/02/17 .net対応
    '
    '----------------------------------------------------------------------
    Private Function bankListProc1311(ByVal i支店コード As String) As String
        Dim s銀行 As String
        s銀行 = i支店コード

        Dim bank(-1) As String
        ' 1 + 44 * 2 = 89, so the indices run 0 through 89, giving 90 slots: the bank row plus 29
        ' branches, since 3 * (29 + 1) - 1 = 89. The numbers inside the expression do not give the
        ' branch count; only the final bound has to fit the rule.
        ReDim bank(1 + 44 * 2)
        ' The bank code in row 0 matches the number in this function's name. All seven functions
        ' share the same signature and are told apart only by that suffix.
        bank(0) = "1311" '銀行コード
        bank(1) = "ﾄｳｷﾖｳｼﾃｲｼﾝｷﾝ"
        bank(2) = "東京シティ信金"
        ' This table starts at branch 011, not 001. The first branch row simply holds the lowest
        ' code the table has.
        bank(3) = "011" '支店コード
        bank(4) = "ﾎﾝﾃﾝ"
        bank(5) = "本店"
        bank(6) = "012" '支店コード
        bank(7) = "ｸﾗﾏｴ"
        bank(8) = "蔵前"
        bank(9) = "013" '支店コード
        bank(10) = "ｱｷﾊﾊﾞﾗ"
        bank(11) = "秋葉原"
        bank(12) = "014" '支店コード
        bank(13) = "ｵｼｱｹﾞ"
        bank(14) = "押上"
        bank(15) = "015" '支店コード
        bank(16) = "ｺﾔﾏ"
        bank(17) = "小山"
        bank(18) = "016" '支店コード
        bank(19) = "ｼﾝｺｲﾜ"
        bank(20) = "新小岩"
        bank(21) = "017" '支店コード
        bank(22) = "ﾌｶｶﾞﾜ"
        bank(23) = "深川"
        bank(24) = "018" '支店コード
        bank(25) = "ﾎﾘｷﾘ"
        bank(26) = "堀切"
        bank(27) = "019" '支店コード
        bank(28) = "ﾉｶﾞﾀ"
        bank(29) = "野方"
        bank(30) = "020" '支店コード
        bank(31) = "ｱｶﾊﾞﾈ"
        bank(32) = "赤羽"
        bank(33) = "021" '支店コード
        bank(34) = "ｹｲｾｲｺｲﾜ"
        bank(35) = "京成小岩"
        bank(36) = "022" '支店コード
        bank(37) = "ﾋｶﾞｼｵｵｼﾞ"
        bank(38) = "東王子"
        bank(39) = "023" '支店コード
        bank(40) = "ｳﾗﾔｽ"
        bank(41) = "浦安"
        bank(42) = "024" '支店コード
        bank(43) = "ｶﾒｱﾘ"
        bank(44) = "亀有"
        bank(45) = "025" '支店コード
        bank(46) = "ｲｹﾌﾞｸﾛﾎﾝﾁﾖｳ"
        bank(47) = "池袋本町"
        bank(48) = "029" '支店コード
        bank(49) = "ﾋｶﾞｼﾖﾂｷﾞ"
        bank(50) = "東四つ木"
        bank(51) = "031" '支店コード
        bank(52) = "ｽﾅﾏﾁ"
        bank(53) = "砂町"
        bank(54) = "035" '支店コード
        bank(55) = "ﾆﾎﾝﾊﾞｼ"
        bank(56) = "日本橋"
        bank(57) = "036" '支店コード
        bank(58) = "ｷｸｶﾜ"
        bank(59) = "菊川"
        bank(60) = "042" '支店コード
        bank(61) = "ﾀｶﾀﾞﾉﾊﾞﾊﾞ"
        bank(62) = "高田馬場"
        bank(63) = "043" '支店コード
        bank(64) = "ｼﾔｸｼﾞｲ"
        bank(65) = "石神井"
        bank(66) = "045" '支店コード
        bank(67) = "ﾀﾏｶﾞﾜ"
        bank(68) = "玉川"
        bank(69) = "051" '支店コード
        bank(70) = "ｶｸﾞﾗｻﾞｶ"
        bank(71) = "神楽坂"
        bank(72) = "053" '支店コード
        bank(73) = "ｷﾖｳﾊﾞｼ"
        bank(74) = "京橋"
        bank(75) = "054" '支店コード
        bank(76) = "ｳｼｺﾞﾒﾔﾅｷﾞﾁﾖｳ"
        bank(77) = "牛込柳町"
        bank(78) = "056" '支店コード
        bank(79) = "ﾅｶﾉ"
        bank(80) = "中野"
        bank(81) = "058" '支店コード
        bank(82) = "ｺﾞｳﾄｸｼﾞ"
        bank(83) = "豪徳寺"
        bank(84) = "059" '支店コード
        bank(85) = "ｼﾑﾗ"
        bank(86) = "志村"
        bank(87) = "063" '支店コード
        bank(88) = "ｴﾄﾞｶﾞﾜﾊﾞｼ"
        bank(89) = "江戸川橋"
        ' The argument and the 90-slot table are passed on, and bankSub's result is returned
        ' without change.
        Return bankSub(s銀行, bank)

    End Function

    '----------------------------------------------------------------------
    ' title  : bankListProc
    ' param  :
    '
    ' descr  : 各銀行の支店名一覧
    '
    ' create : 2012/02/17 .net対応
    '
    '----------------------------------------------------------------------
    Private Function bankListProc1319(ByVal i支店コード As String) As String
        Dim s銀行 As String
        s銀行 = i支店コード

        Dim bank(-1) As String
        ' A bound of 152 gives 153 slots: the bank row plus 50 branches, since 3 * (50 + 1) - 1 =
        ' 152.
        ReDim bank(152)
        bank(0) = "1319" '銀行コード
        bank(1) = "ｼﾊﾞｼﾝｷﾝ"
        bank(2) = "芝信金"
        bank(3) = "001" '支店コード
        bank(4) = "ﾎﾝﾃﾝ"
        bank(5) = "本店"
        bank(6) = "002" '支店コード
        bank(7) = "ｼﾝﾊﾞｼ"
        bank(8) = "新橋"
        bank(9) = "004" '支店コード
        bank(10) = "ﾐﾀ"
        bank(11) = "三田"
        bank(12) = "005" '支店コード
        bank(13) = "ﾀｶﾅﾜ"
        bank(14) = "高輪"
        bank(15) = "006" '支店コード
        bank(16) = "ｶﾝﾀﾞ"
        bank(17) = "神田"
        bank(18) = "007" '支店コード
        bank(19) = "ﾆﾎﾝﾊﾞｼ"
        bank(20) = "日本橋"
        bank(21) = "008" '支店コード
        bank(22) = "ｴﾊﾞﾗﾏﾁ"
        bank(23) = "荏原町"
        bank(24) = "009" '支店コード
        bank(25) = "ﾆｼｺﾔﾏ"
        bank(26) = "西小山"
        bank(27) = "010" '支店コード
        bank(28) = "ﾌﾄﾞｳﾏｴ"
        bank(29) = "不動前"
        bank(30) = "012" '支店コード
        bank(31) = "ｻｸﾗｼﾝﾏﾁ"
        bank(32) = "桜新町"
        bank(33) = "013" '支店コード
        bank(34) = "ｵｵｲ"
        bank(35) = "大井"
        bank(36) = "014" '支店コード
        bank(37) = "ｳﾒﾔｼｷ"
        bank(38) = "梅屋敷"
        bank(39) = "015" '支店コード
        bank(40) = "ｵｵﾓﾘ"
        bank(41) = "大森"
        bank(42) = "016" '支店コード
        bank(43) = "ﾇﾏﾌﾞｸﾛ"
        bank(44) = "沼袋"
        bank(45) = "017" '支店コード
        bank(46) = "ｶﾐｲｸﾞｻ"
        bank(47) = "上井草"
        bank(48) = "018" '支店コード
        bank(49) = "ｿﾞｳｼｷ"
        bank(50) = "雑色"
        bank(51) = "019" '支店コード
        bank(52) = "ｾﾝｶﾞﾜ"
        bank(53) = "仙川"
        bank(54) = "020" '支店コード
        bank(55) = "ｼﾝｼﾞﾖｳ"
        bank(56) = "新城"
        bank(57) = "021" '支店コード
        bank(58) = "ｵﾔﾏﾀﾞｲ"
        bank(59) = "尾山台"
        bank(60) = "022" '支店コード
        bank(61) = "ﾀﾞｲｻﾞﾜ"
        bank(62) = "代沢"
        bank(63) = "023" '支店コード
        bank(64) = "ｻｲﾜｲ"
        bank(65) = "幸"
        bank(66) = "024" '支店コード
        bank(67) = "ｶﾜｻｷﾀﾞｲｼ"
        bank(68) = "川崎大師"
        bank(69) = "026" '支店コード
        bank(70) = "ｼﾛｶﾈ"
        bank(71) = "白金"
        bank(72) = "027" '支店コード
        bank(73) = "ﾍｲﾜｼﾞﾏ"
        bank(74) = "平和島"
        bank(75) = "028" '支店コード
        bank(76) = "ｼﾝｶﾏﾀ"
        bank(77) = "新蒲田"
        bank(78) = "029" '支店コード
        bank(79) = "ﾀｶﾞﾗ"
        bank(80) = "田柄"
        bank(81) = "030" '支店コード
        bank(82) = "ﾐｿﾞﾉｸﾁ"
        bank(83) = "溝ノ口"
        bank(84) = "032" '支店コード
        bank(85) = "ﾌﾟﾗｻﾞﾃﾝﾉｳｽﾞ"
        bank(86) = "プラザ天王洲"
        bank(87) = "050" '支店コード
        bank(88) = "ﾕｷｶﾞﾔ"
        bank(89) = "雪が谷"
        bank(90) = "051" '支店コード
        bank(91) = "ﾅｶﾞﾊﾗ"
        bank(92) = "長原"
        bank(93) = "052" '支店コード
        bank(94) = "ﾁﾄﾞﾘﾁﾖｳ"
        bank(95) = "千鳥町"
        bank(96) = "053" '支店コード
        bank(97) = "ｵｵﾓﾘｴｷﾏｴ"
        bank(98) = "大森駅前"
        bank(99) = "055" '支店コード
        bank(100) = "ﾋﾓﾝﾔ"
        bank(101) = "碑文谷"
        bank(102) = "056" '支店コード
        bank(103) = "ｺﾔﾏ"
        bank(104) = "小山"
        bank(105) = "057" '支店コード
        bank(106) = "ﾃﾞﾝｴﾝﾁﾖｳﾌ"
        bank(107) = "田園調布"
        bank(108) = "058" '支店コード
        bank(109) = "ｶﾏﾀ"
        bank(110) = "蒲田"
        bank(111) = "059" '支店コード
        bank(112) = "ﾑｻｼｺｽｷﾞ"
        bank(113) = "武蔵小杉"
        bank(114) = "060" '支店コード
        bank(115) = "ﾌｼﾞｶﾞｵｶ"
        bank(116) = "藤が丘"
        bank(117) = "061" '支店コード
        bank(118) = "ｷｸﾅ"
        bank(119) = "菊名"
        bank(120) = "062" '支店コード
        bank(121) = "ｶﾓｲ"
        bank(122) = "鴨居"
        bank(123) = "063" '支店コード
        bank(124) = "ﾅｶｲｹｶﾞﾐ"
        bank(125) = "仲池上"
        bank(126) = "065" '支店コード
        bank(127) = "ｼﾂﾃｴｷﾏｴ"
        bank(128) = "尻手駅前"
        bank(129) = "066" '支店コード
        bank(130) = "ﾂﾙｶﾜ"
        ' The two name fields need not match word for word. The kanji name here carries 出張所, while
        ' the kana name stops at ﾂﾙｶﾜ.
        bank(131) = "鶴川出張所"
        bank(132) = "067" '支店コード
        bank(133) = "ﾌｶｻﾜ"
        bank(134) = "深沢"
        bank(135) = "068" '支店コード
        bank(136) = "ｱｻﾞﾐﾉ"
        bank(137) = "あざみ野"
        bank(138) = "069" '支店コード
        bank(139) = "ｴﾀﾞ"
        bank(140) = "荏田"
        bank(141) = "070" '支店コード
        bank(142) = "ﾔｸﾞﾁ"
        bank(143) = "矢口"
        bank(144) = "071" '支店コード
        bank(145) = "ｵﾝﾀｹｻﾝ"
        bank(146) = "御岳山"
        bank(147) = "072" '支店コード
        bank(148) = "ﾊｽﾇﾏ"
        bank(149) = "蓮沼"
        bank(150) = "073" '支店コード
        bank(151) = "ｳﾉｷ"
        bank(152) = "鵜の木"
        ' The argument and the 153-slot table are passed on, and bankSub's result is returned as
        ' is.
        Return bankSub(s銀行, bank)

    End Function

    '----------------------------------------------------------------------
    ' title  : bankListProc
    ' param  :
    '
    ' descr  : 各銀行の支店名一覧
    '
    ' create : 2012/02/17 .net対応
    '
    '----------------------------------------------------------------------
    Private Function bankListProc1320(ByVal i支店コード As String) As String
        Dim s銀行 As String
        s銀行 = i支店コード

        Dim bank(-1) As String
        ' 206 = 3 * (68 + 1) - 1, so 207 slots hold the bank row and 68 branches. This is the
        ' largest table in this class.
        ReDim bank(206)
        bank(0) = "1320" '銀行コード
        bank(1) = "ﾄｳｷﾖｳﾋｶﾞｼｼﾝｷﾝ"
        bank(2) = "東京東信金"
        bank(3) = "001" '支店コード
        bank(4) = "ﾎﾝﾃﾝ"
        bank(5) = "本店"
        bank(6) = "003" '支店コード
        bank(7) = "ｽﾐﾀﾞ"
        bank(8) = "隅田"
        bank(9) = "004" '支店コード
        bank(10) = "ｱｽﾞﾏ"
        bank(11) = "吾嬬"
        bank(12) = "005" '支店コード
        bank(13) = "ｶﾒｲﾄﾞ"
        bank(14) = "亀戸"
        bank(15) = "006" '支店コード
        bank(16) = "ｶﾂｼｶ"
        bank(17) = "葛飾"
        bank(18) = "007" '支店コード
        bank(19) = "ﾎﾝｼﾞﾖ"
        bank(20) = "本所"
        bank(21) = "008" '支店コード
        bank(22) = "ｲﾘﾔ"
        bank(23) = "入谷"
        bank(24) = "009" '支店コード
        bank(25) = "ｴﾄﾞｶﾞﾜ"
        bank(26) = "江戸川"
        bank(27) = "010" '支店コード
        bank(28) = "ｱﾀﾞﾁ"
        bank(29) = "足立"
        bank(30) = "011" '支店コード
        bank(31) = "ｱﾔｾ"
        bank(32) = "綾瀬"
        bank(33) = "012" '支店コード
        bank(34) = "ﾀｷﾉｶﾞﾜ"
        bank(35) = "滝野川"
        bank(36) = "013" '支店コード
        bank(37) = "ｲﾀﾊﾞｼ"
        bank(38) = "板橋"
        bank(39) = "014" '支店コード
        bank(40) = "ｿｳｶ"
        bank(41) = "草加"
        bank(42) = "015" '支店コード
        bank(43) = "ﾏﾂﾄﾞ"
        bank(44) = "松戸"
        bank(45) = "016" '支店コード
        bank(46) = "ﾐﾅﾐｺｲﾜ"
        bank(47) = "南小岩"
        bank(48) = "017" '支店コード
        bank(49) = "ｵｵﾌﾞｸﾛ"
        bank(50) = "大袋"
        bank(51) = "018" '支店コード
        ' The kana ｶﾏﾀ goes with 鎌田 here, while the 1310 table pairs the same kana with 蒲田. A kana
        ' name alone therefore does not fix the kanji name across banks.
        bank(52) = "ｶﾏﾀ"
        bank(53) = "鎌田"
        bank(54) = "019" '支店コード
        bank(55) = "ｵｼｱｹﾞ"
        bank(56) = "押上"
        bank(57) = "020" '支店コード
        bank(58) = "ﾊﾅﾊﾀ"
        bank(59) = "花畑"
        bank(60) = "021" '支店コード
        bank(61) = "ｶﾅﾏﾁ"
        bank(62) = "金町"
        bank(63) = "023" '支店コード
        bank(64) = "ｱﾗｶﾜ"
        bank(65) = "荒川"
        bank(66) = "035" '支店コード
        bank(67) = "ｺﾞﾀﾝﾉ"
        bank(68) = "五反野"
        bank(69) = "039" '支店コード
        bank(70) = "ｵｵｼﾞﾏ"
        bank(71) = "大島"
        bank(72) = "041" '支店コード
        bank(73) = "ﾌﾅﾊﾞｼ"
        bank(74) = "船橋"
        bank(75) = "043" '支店コード
        bank(76) = "ﾂﾀﾞﾇﾏ"
        bank(77) = "津田沼"
        bank(78) = "045" '支店コード
        bank(79) = "ﾔﾁﾖ"
        bank(80) = "八千代"
        bank(81) = "046" '支店コード
        bank(82) = "ｶﾏｶﾞﾔ"
        bank(83) = "鎌ケ谷"
        bank(84) = "048" '支店コード
        bank(85) = "ｳｽｲ"
        bank(86) = "臼井"
        bank(87) = "049" '支店コード
        bank(88) = "ﾏｺﾞﾒ"
        bank(89) = "馬込"
        bank(90) = "051" '支店コード
        bank(91) = "ﾐｻｷ"
        bank(92) = "三咲"
        bank(93) = "062" '支店コード
        bank(94) = "ﾆｼｺｲﾜ"
        bank(95) = "西小岩"
        bank(96) = "063" '支店コード
        bank(97) = "ﾋｶﾞｼｺｲﾜ"
        bank(98) = "東小岩"
        bank(99) = "064" '支店コード
        bank(100) = "ｷﾀｺｲﾜ"
        bank(101) = "北小岩"
        bank(102) = "065" '支店コード
        bank(103) = "ｲﾁｶﾜ"
        bank(104) = "市川"
        bank(105) = "066" '支店コード
        bank(106) = "ｼｼﾎﾞﾈ"
        bank(107) = "鹿骨"
        bank(108) = "069" '支店コード
        bank(109) = "ｲﾁｶﾜﾐﾅﾐ"
        bank(110) = "市川南"
        bank(111) = "101" '支店コード
        bank(112) = "ﾘﾖｳｺﾞｸ"
        bank(113) = "両国"
        bank(114) = "103" '支店コード
        bank(115) = "ｶﾝﾀﾞ"
        bank(116) = "神田"
        bank(117) = "104" '支店コード
        bank(118) = "ﾌｶｶﾞﾜ"
        bank(119) = "深川"
        bank(120) = "105" '支店コード
        bank(121) = "ｶﾂﾊﾟﾊﾞｼ"
        bank(122) = "かっぱ橋"
        bank(123) = "106" '支店コード
        bank(124) = "ｺｲﾜ"
        bank(125) = "小岩"
        bank(126) = "107" '支店コード
        bank(127) = "ｱｻｸｻ"
        bank(128) = "浅草"
        bank(129) = "109" '支店コード
        bank(130) = "ｵｸﾞ"
        bank(131) = "尾久"
        bank(132) = "110" '支店コード
        bank(133) = "ｺﾏｶﾞﾀ"
        bank(134) = "駒形"
        bank(135) = "111" '支店コード
        bank(136) = "ﾔﾏﾄﾁﾖｳ"
        bank(137) = "大和町"
        bank(138) = "112" '支店コード
        bank(139) = "ｼﾉｻﾞｷ"
        bank(140) = "篠崎"
        bank(141) = "113" '支店コード
        bank(142) = "ﾖﾂﾔ"
        bank(143) = "四谷"
        bank(144) = "114" '支店コード
        bank(145) = "ﾀｹﾉﾂｶ"
        bank(146) = "竹の塚"
        bank(147) = "115" '支店コード
        bank(148) = "ｴｺﾀﾞ"
        bank(149) = "江古田"
        bank(150) = "117" '支店コード
        bank(151) = "ｼﾝｺｲﾜ"
        bank(152) = "新小岩"
        bank(153) = "118" '支店コード
        bank(154) = "ﾓﾄﾔﾜﾀ"
        bank(155) = "本八幡"
        bank(156) = "119" '支店コード
        bank(157) = "ﾀｶｻｺﾞ"
        bank(158) = "高砂"
        bank(159) = "120" '支店コード
        bank(160) = "ﾄｷﾜﾀﾞｲﾗ"
        bank(161) = "ときわ平"
        bank(162) = "122" '支店コード
        bank(163) = "ﾄｳﾜ"
        bank(164) = "東和"
        bank(165) = "123" '支店コード
        bank(166) = "ｷﾝｼﾁﾖｳ"
        bank(167) = "錦糸町"
        bank(168) = "125" '支店コード
        bank(169) = "ｽﾐﾖｼ"
        bank(170) = "住吉"
        bank(171) = "126" '支店コード
        bank(172) = "ﾔﾋﾛ"
        bank(173) = "八広"
        bank(174) = "128" '支店コード
        bank(175) = "ﾏﾁﾔ"
        bank(176) = "町屋"
        bank(177) = "136" '支店コード
        bank(178) = "ﾐｽｼﾞ"
        bank(179) = "三筋"
        bank(180) = "141" '支店コード
        bank(181) = "ｺｳﾄｳﾁﾕｳｵｳ"
        bank(182) = "江東中央"
        bank(183) = "143" '支店コード
        bank(184) = "ﾌｶｶﾞﾜｷﾀ"
        bank(185) = "深川北"
        bank(186) = "144" '支店コード
        bank(187) = "ｵﾊﾅﾁﾞﾔﾔ"
        bank(188) = "お花茶屋"
        bank(189) = "146" '支店コード
        bank(190) = "ｶｻｲｴｷﾏｴ"
        bank(191) = "葛西駅前"
        bank(192) = "149" '支店コード
        bank(193) = "ﾐﾅﾐｷﾞﾖｳﾄｸ"
        bank(194) = "南行徳"
        bank(195) = "150" '支店コード
        bank(196) = "ﾋｶﾞｼｽﾅ"
        bank(197) = "東砂"
        bank(198) = "162" '支店コード
        bank(199) = "ﾓﾘｼﾀｴｷﾏｴ"
        bank(200) = "森下駅前"
        bank(201) = "164" '支店コード
        bank(202) = "ﾆﾉｴ"
        bank(203) = "二之江"
        bank(204) = "169" '支店コード
        bank(205) = "ﾌﾅﾎﾞﾘ"
        bank(206) = "船堀"
        ' The argument and the 207-slot table go to bankSub, and its return value is passed back
        ' unchanged.
        Return bankSub(s銀行, bank)

    End Function

    '----------------------------------------------------------------------
    ' title  : bankListProc
    ' param  :
    '
    ' descr  : 各銀行の支店名一覧
    '
    ' create : 2012/02/17 .net対応
    '
    '----------------------------------------------------------------------
    Private Function bankListProc1321(ByVal i支店コード As String) As String
        Dim s銀行 As String
        s銀行 = i支店コード

        Dim bank(-1) As String
        ' 32 = 3 * (10 + 1) - 1, so the table holds the bank row plus branches 001 through 010.
        ' Along with 1323, it is one of two tables here whose codes run without a gap.
        ReDim bank(32)
        bank(0) = "1321" '銀行コード
        bank(1) = "ﾄｳｴｲｼﾝｷﾝ"
        bank(2) = "東栄信金"
        bank(3) = "001" '支店コード
        bank(4) = "ﾎﾝﾃﾝ"
        bank(5) = "本店"
        bank(6) = "002" '支店コード
        bank(7) = "ﾀﾃｲｼ"
        bank(8) = "立石"
        bank(9) = "003" '支店コード
        bank(10) = "ｶﾒｲﾄﾞ"
        bank(11) = "亀戸"
        bank(12) = "004" '支店コード
        bank(13) = "ｴﾄﾞｶﾞﾜ"
        bank(14) = "江戸川"
        bank(15) = "005" '支店コード
        bank(16) = "ｶｻｲ"
        bank(17) = "葛西"
        bank(18) = "006" '支店コード
        bank(19) = "ｼﾉｻﾞｷ"
        bank(20) = "篠崎"
        bank(21) = "007" '支店コード
        bank(22) = "ｳﾗﾔｽ"
        bank(23) = "浦安"
        bank(24) = "008" '支店コード
        bank(25) = "ﾆｲﾎﾘ"
        bank(26) = "新堀"
        bank(27) = "009" '支店コード
        bank(28) = "ｵｸﾄﾞ"
        bank(29) = "奥戸"
        bank(30) = "010" '支店コード
        bank(31) = "ﾎﾝｲﾂｼｷ"
        bank(32) = "本一色"
        ' The argument and the 33-slot table are passed on, and bankSub's result is returned as
        ' is.
        Return bankSub(s銀行, bank)

    End Function

    '----------------------------------------------------------------------
    ' title  : bankListProc
    ' param  :
    '
    ' descr  : 各銀行の支店名一覧
    '
    ' create : 2012/02/17 .net対応
    '
    '----------------------------------------------------------------------
    Private Function bankListProc1323(ByVal i支店コード As String) As String
        Dim s銀行 As String
        s銀行 = i支店コード

        Dim bank(-1) As String
        ' 1 + 35 * 2 = 71, and 71 = 3 * (23 + 1) - 1. So 72 slots hold the bank row and 23
        ' branches, with codes 001 through 023 and the last kanji name landing at index 71.
        ReDim bank(1 + 35 * 2)
        bank(0) = "1323" '銀行コード
        bank(1) = "ｶﾒｱﾘｼﾝｷﾝ"
        bank(2) = "亀有信金"
        bank(3) = "001" '支店コード
        bank(4) = "ﾎﾝﾃﾝ"
        bank(5) = "本店"
        bank(6) = "002" '支店コード
        bank(7) = "ﾎﾘｷﾘ"
        bank(8) = "堀切"
        bank(9) = "003" '支店コード
        bank(10) = "ｱｵﾄ"
        bank(11) = "青戸"
        bank(12) = "004" '支店コード
        bank(13) = "ｼﾊﾞﾏﾀ"
        bank(14) = "柴又"
        bank(15) = "005" '支店コード
        bank(16) = "ﾀｹﾉﾂﾞｶ"
        bank(17) = "竹之塚"
        bank(18) = "006" '支店コード
        bank(19) = "ﾐｽﾞﾓﾄ"
        bank(20) = "水元"
        bank(21) = "007" '支店コード
        bank(22) = "ﾐｻﾄ"
        bank(23) = "三郷"
        bank(24) = "008" '支店コード
        bank(25) = "ﾔﾊｼﾗ"
        bank(26) = "八柱"
        bank(27) = "009" '支店コード
        bank(28) = "ﾜｾﾀﾞ"
        bank(29) = "早稲田"
        bank(30) = "010" '支店コード
        bank(31) = "ﾔｼｵ"
        bank(32) = "八潮"
        bank(33) = "011" '支店コード
        bank(34) = "ﾏﾂﾄﾞ"
        bank(35) = "松戸"
        bank(36) = "012" '支店コード
        bank(37) = "ﾐｻﾄﾏｴﾔ"
        bank(38) = "三郷前谷"
        bank(39) = "013" '支店コード
        bank(40) = "ｲｲﾂﾞｶ"
        bank(41) = "飯塚"
        bank(42) = "014" '支店コード
        bank(43) = "ｻﾉ"
        bank(44) = "佐野"
        bank(45) = "015" '支店コード
        bank(46) = "ﾐｻﾄｴｷﾏｴ"
        bank(47) = "三郷駅前"
        bank(48) = "016" '支店コード
        bank(49) = "ﾎｿﾀﾞ"
        bank(50) = "細田"
        bank(51) = "017" '支店コード
        bank(52) = "ﾀｶｽ"
        bank(53) = "高州"
        bank(54) = "018" '支店コード
        bank(55) = "ﾋｶﾞｼﾔｼｵ"
        bank(56) = "東八潮"
        bank(57) = "019" '支店コード
        bank(58) = "ｱﾔｾ"
        bank(59) = "綾瀬"
        bank(60) = "020" '支店コード
        bank(61) = "ｶﾒｱﾘｴｷｷﾀｸﾞﾁ"
        bank(62) = "亀有駅北口"
        bank(63) = "021" '支店コード
        bank(64) = "ﾐﾅﾐﾔｼｵ"
        bank(65) = "南八潮"
        bank(66) = "022" '支店コード
        bank(67) = "ﾊﾁｼﾞﾖｳ"
        bank(68) = "八條"
        bank(69) = "023" '支店コード
        bank(70) = "ﾖｼｶﾜ"
        bank(71) = "吉川"
        ' The argument and the 72-slot table are passed on, and bankSub's result is returned
        ' without change.
        Return bankSub(s銀行, bank)

    End Function

End Class
