' Looks up branch data for several four-digit bank codes, with one private function per code, by
' filling a flat string array and passing it, together with the caller's branch code, to bankSub,
' whose result is returned unchanged. Every array uses the same layout. Element 0 is the bank
' code, 1 the half-width katakana bank name and 2 the short kanji name. From element 3 on, each
' group of three holds a three-digit branch code, the branch's half-width katakana name and its
' display name. Each function builds its array as a fresh local on every call, so the functions
' share no state and can be called in any order.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Builds the table for bank code 1732. The upper bound 116 comes from 38 branches plus the
    ''' header: 39 groups of three make 117 elements, and a VB array declared with upper bound 116
    ''' has slots 0 through 116. Adding or removing a branch means changing this bound by 3.
    ''' Otherwise the new assignment throws IndexOutOfRangeException, or unused trailing slots stay
    ''' Nothing.
    ''' </summary>
    Private Function bankListProc1732(ByVal i支店コード As String) As String

        '  ***1732 (ｵｶﾔﾏｼﾝｷﾝ)
        '	001 ﾎﾝﾃﾝ
        '	003 ｵｵﾓﾄ
        '	004 ﾌｸｼﾏ
        '	006 ｷﾖｸﾄｳ
        '	007 ｶﾅｶﾞﾜ
        '	008 ｾﾄ
        '	009 ｱｵｴ
        '	010 ﾋｶﾞｼｵｶﾔﾏ
        '	011 ｳﾁｻﾝｹﾞ
        '	012 ｵｵﾌｸ
        '	013 ﾐｻｵﾔﾏ
        '	014 ﾅｶｼﾖｳ
        '	018 ｿｳﾅﾝ
        '	019 ﾏﾂｼﾝﾁﾖｳ
        '	020 ｳﾗﾔｽ
        '	021 ﾖｺｲ
        '	076 ATMﾄｳｶﾂﾎﾝﾌﾞ
        '	082 ﾐﾊﾏﾁﾖｳ
        '	084 ﾄｳｼﾝﾃﾞﾝ
        '	085 ﾌｼﾞﾜﾗ
        '	087 ﾉﾀﾞﾔﾁﾖｳ
        '	089 ﾆｼﾎｳｶﾝﾁﾖｳ
        '	091 ﾊﾅｼﾞﾘ
        '	092 ﾀｶﾔﾅｷﾞ
        '	096 ﾌｼﾞﾀ
        '	098 ﾄﾖﾅﾘ
        '	106 ﾋﾗｲ
        '	108 ｺﾄｳﾗ
        '	111 ｻｲﾀﾞｲｼﾞ
        '	170 ｾﾉｵ
        '	177 ﾀﾂﾐ
        '	178 ﾂｼﾏ
        '	179 ｷﾋﾞ
        '	186 ｼﾝﾎﾟ
        '	190 ﾜﾀﾞ
        '	191 ｼﾖｳﾅｲ
        '	192 ﾄｳｼﾞ
        '	197 ﾀﾏﾉ
        Dim brr(116) As String

        '	***1732 (ｵｶﾔﾏｼﾝｷﾝ)
        brr(0) = "1732"
        ' Index 1 holds the bank's half-width katakana name, and index 2 below holds its short
        ' kanji name. Together with the code at index 0 they form the header group that every
        ' table in this file starts with.
        brr(1) = "ｵｶﾔﾏｼﾝｷﾝ"
        brr(2) = "おかやま信金"

        '	001 ﾎﾝﾃﾝ
        brr(3) = "001"
        ' Branch groups follow the pattern 3k = branch code, 3k+1 = kana name and 3k+2 = display
        ' name, for k = 1, 2 and so on. This first branch has k = 1, so its three values sit at 3,
        ' 4 and 5.
        brr(4) = "ﾎﾝﾃﾝ"
        brr(5) = "本店"

        '	003 ｵｵﾓﾄ
        brr(6) = "003"
        brr(7) = "ｵｵﾓﾄ"
        brr(8) = "大元"

        '	004 ﾌｸｼﾏ
        brr(9) = "004"
        brr(10) = "ﾌｸｼﾏ"
        brr(11) = "福島"

        '	006 ｷﾖｸﾄｳ
        brr(12) = "006"
        brr(13) = "ｷﾖｸﾄｳ"
        brr(14) = "旭東"

        '	007 ｶﾅｶﾞﾜ
        brr(15) = "007"
        brr(16) = "ｶﾅｶﾞﾜ"
        brr(17) = "金川"

        '	008 ｾﾄ
        brr(18) = "008"
        brr(19) = "ｾﾄ"
        brr(20) = "瀬戸"

        '	009 ｱｵｴ
        brr(21) = "009"
        ' Worked example of the layout: 009 is the seventh branch listed in the comment block, so
        ' k = 7. Its code is therefore at 21, its kana at 22 and its display name at 23. Positions
        ' follow list order, not the numeric value of the code.
        brr(22) = "ｱｵｴ"
        brr(23) = "青江"

        '	010 ﾋｶﾞｼｵｶﾔﾏ
        brr(24) = "010"
        brr(25) = "ﾋｶﾞｼｵｶﾔﾏ"
        brr(26) = "東岡山"

        '	011 ｳﾁｻﾝｹﾞ
        brr(27) = "011"
        brr(28) = "ｳﾁｻﾝｹﾞ"
        brr(29) = "内山下"

        '	012 ｵｵﾌｸ
        brr(30) = "012"
        brr(31) = "ｵｵﾌｸ"
        brr(32) = "大福"

        '	013 ﾐｻｵﾔﾏ
        brr(33) = "013"
        brr(34) = "ﾐｻｵﾔﾏ"
        brr(35) = "操山"

        '	014 ﾅｶｼﾖｳ
        brr(36) = "014"
        brr(37) = "ﾅｶｼﾖｳ"
        brr(38) = "中庄"

        '	018 ｿｳﾅﾝ
        brr(39) = "018"
        brr(40) = "ｿｳﾅﾝ"
        brr(41) = "操南"

        '	019 ﾏﾂｼﾝﾁﾖｳ
        brr(42) = "019"
        brr(43) = "ﾏﾂｼﾝﾁﾖｳ"
        brr(44) = "松新町"

        '	020 ｳﾗﾔｽ
        brr(45) = "020"
        brr(46) = "ｳﾗﾔｽ"
        brr(47) = "浦安"

        '	021 ﾖｺｲ
        brr(48) = "021"
        brr(49) = "ﾖｺｲ"
        brr(50) = "横井"

        '	076 ATMﾄｳｶﾂﾎﾝﾌﾞ
        brr(51) = "076"
        ' The kana column uses half-width Latin letters here, while index 53 uses full-width
        ' letters for the same word. The two columns are therefore separate texts, not
        ' character-for-character conversions of each other.
        brr(52) = "ATMﾄｳｶﾂﾎﾝﾌﾞ"
        brr(53) = "ＡＴＭ統括本部"

        '	082 ﾐﾊﾏﾁﾖｳ
        brr(54) = "082"
        brr(55) = "ﾐﾊﾏﾁﾖｳ"
        brr(56) = "三浜町"

        '	084 ﾄｳｼﾝﾃﾞﾝ
        brr(57) = "084"
        brr(58) = "ﾄｳｼﾝﾃﾞﾝ"
        brr(59) = "当新田"

        '	085 ﾌｼﾞﾜﾗ
        brr(60) = "085"
        brr(61) = "ﾌｼﾞﾜﾗ"
        brr(62) = "藤原"

        '	087 ﾉﾀﾞﾔﾁﾖｳ
        brr(63) = "087"
        brr(64) = "ﾉﾀﾞﾔﾁﾖｳ"
        brr(65) = "野田屋町"

        '	089 ﾆｼﾎｳｶﾝﾁﾖｳ
        brr(66) = "089"
        brr(67) = "ﾆｼﾎｳｶﾝﾁﾖｳ"
        brr(68) = "西奉還町"

        '	091 ﾊﾅｼﾞﾘ
        brr(69) = "091"
        brr(70) = "ﾊﾅｼﾞﾘ"
        brr(71) = "花尻"

        '	092 ﾀｶﾔﾅｷﾞ
        brr(72) = "092"
        brr(73) = "ﾀｶﾔﾅｷﾞ"
        brr(74) = "高柳"

        '	096 ﾌｼﾞﾀ
        brr(75) = "096"
        brr(76) = "ﾌｼﾞﾀ"
        brr(77) = "藤田"

        '	098 ﾄﾖﾅﾘ
        brr(78) = "098"
        brr(79) = "ﾄﾖﾅﾘ"
        brr(80) = "豊成"

        '	106 ﾋﾗｲ
        brr(81) = "106"
        brr(82) = "ﾋﾗｲ"
        brr(83) = "平井"

        '	108 ｺﾄｳﾗ
        brr(84) = "108"
        brr(85) = "ｺﾄｳﾗ"
        brr(86) = "琴浦"

        '	111 ｻｲﾀﾞｲｼﾞ
        brr(87) = "111"
        brr(88) = "ｻｲﾀﾞｲｼﾞ"
        brr(89) = "西大寺"

        '	170 ｾﾉｵ
        brr(90) = "170"
        brr(91) = "ｾﾉｵ"
        brr(92) = "妹尾"

        '	177 ﾀﾂﾐ
        brr(93) = "177"
        brr(94) = "ﾀﾂﾐ"
        brr(95) = "辰巳"

        '	178 ﾂｼﾏ
        brr(96) = "178"
        brr(97) = "ﾂｼﾏ"
        brr(98) = "津島"

        '	179 ｷﾋﾞ
        brr(99) = "179"
        brr(100) = "ｷﾋﾞ"
        brr(101) = "吉備"

        '	186 ｼﾝﾎﾟ
        brr(102) = "186"
        brr(103) = "ｼﾝﾎﾟ"
        brr(104) = "新保"

        '	190 ﾜﾀﾞ
        brr(105) = "190"
        brr(106) = "ﾜﾀﾞ"
        brr(107) = "和田"

        '	191 ｼﾖｳﾅｲ
        brr(108) = "191"
        brr(109) = "ｼﾖｳﾅｲ"
        brr(110) = "荘内"

        '	192 ﾄｳｼﾞ
        brr(111) = "192"
        brr(112) = "ﾄｳｼﾞ"
        brr(113) = "東児"

        '	197 ﾀﾏﾉ
        brr(114) = "197"
        brr(115) = "ﾀﾏﾉ"
        ' Index 116 = 3 × 38 + 2, the display-name slot of the 38th branch and the last slot the
        ' Dim allows. The display name here carries a suffix that the kana at 239 lacks, so
        ' neither column can be derived from the other.
        brr(116) = "玉野営業部"

        ' The branch code is forwarded exactly as received. This function does no trimming,
        ' padding or validation of i支店コード, so any matching rule for empty, Nothing or unlisted
        ' codes is whatever bankSub applies.
        Return bankSub(i支店コード, brr)

    End Function
    ''' <summary>
    ''' Builds the table for bank code 1734: 16 branches plus the header make 17 groups, or 51
    ''' elements, hence the upper bound 50. The bound must stay equal to 3 × (branch count) + 2.
    ''' </summary>
    Private Function bankListProc1734(ByVal i支店コード As String) As String

        '  ***1734 (ﾐｽﾞｼﾏｼﾝｷﾝ)
        '	001 ﾎﾝﾃﾝ
        '	002 ﾂﾗｼﾞﾏ
        '	003 ﾌｸﾀﾞ
        '	004 ｺﾄﾌﾞｷﾁﾖｳ
        '	005 ﾅｶｼﾏ
        '	006 ﾂﾙﾉｳﾗ
        '	007 ｻｻｵｷ
        '	008 ﾌｼﾞﾄ
        '	009 ｸﾗｼｷｴｷﾏｴ
        '	010 ﾆｼｱﾁ
        '	011 ﾐｽﾞｼﾏﾐﾅﾐ
        '	013 ﾋﾛｴ
        '	014 ﾔｶﾞﾗ
        '	015 ｺｼﾞﾏﾐﾅﾐ
        '	016 ﾊｼﾏ
        '	017 ﾁﾔﾔﾏﾁ
        Dim brr(50) As String

        '	***1734 (ﾐｽﾞｼﾏｼﾝｷﾝ)
        brr(0) = "1734"
        ' Bank names at index 1 end in the same kana suffix across all tables in this file, so
        ' only index 0 distinguishes one bank from another reliably.
        brr(1) = "ﾐｽﾞｼﾏｼﾝｷﾝ"
        brr(2) = "水島信金"

        '	001 ﾎﾝﾃﾝ
        brr(3) = "001"
        brr(4) = "ﾎﾝﾃﾝ"
        brr(5) = "本店"

        '	002 ﾂﾗｼﾞﾏ
        brr(6) = "002"
        brr(7) = "ﾂﾗｼﾞﾏ"
        brr(8) = "連島"

        '	003 ﾌｸﾀﾞ
        brr(9) = "003"
        brr(10) = "ﾌｸﾀﾞ"
        brr(11) = "福田"

        '	004 ｺﾄﾌﾞｷﾁﾖｳ
        brr(12) = "004"
        ' In kana such as ﾁﾖｳ the full-size ﾖ stands where speech has a small one. Input written
        ' with the small ｮ is a different string from the one stored here.
        brr(13) = "ｺﾄﾌﾞｷﾁﾖｳ"
        brr(14) = "寿町"

        '	005 ﾅｶｼﾏ
        brr(15) = "005"
        brr(16) = "ﾅｶｼﾏ"
        brr(17) = "中島"

        '	006 ﾂﾙﾉｳﾗ
        brr(18) = "006"
        brr(19) = "ﾂﾙﾉｳﾗ"
        brr(20) = "鶴の浦"

        '	007 ｻｻｵｷ
        brr(21) = "007"
        brr(22) = "ｻｻｵｷ"
        brr(23) = "笹沖"

        '	008 ﾌｼﾞﾄ
        brr(24) = "008"
        brr(25) = "ﾌｼﾞﾄ"
        brr(26) = "藤戸"

        '	009 ｸﾗｼｷｴｷﾏｴ
        brr(27) = "009"
        brr(28) = "ｸﾗｼｷｴｷﾏｴ"
        brr(29) = "倉敷駅前"

        '	010 ﾆｼｱﾁ
        brr(30) = "010"
        brr(31) = "ﾆｼｱﾁ"
        brr(32) = "西阿知"

        '	011 ﾐｽﾞｼﾏﾐﾅﾐ
        brr(33) = "011"
        brr(34) = "ﾐｽﾞｼﾏﾐﾅﾐ"
        brr(35) = "水島南"

        '	013 ﾋﾛｴ
        brr(36) = "013"
        brr(37) = "ﾋﾛｴ"
        brr(38) = "広江"

        '	014 ﾔｶﾞﾗ
        brr(39) = "014"
        brr(40) = "ﾔｶﾞﾗ"
        brr(41) = "矢柄"

        '	015 ｺｼﾞﾏﾐﾅﾐ
        brr(42) = "015"
        brr(43) = "ｺｼﾞﾏﾐﾅﾐ"
        brr(44) = "児島南"

        '	016 ﾊｼﾏ
        brr(45) = "016"
        brr(46) = "ﾊｼﾏ"
        brr(47) = "羽島"

        '	017 ﾁﾔﾔﾏﾁ
        brr(48) = "017"
        brr(49) = "ﾁﾔﾔﾏﾁ"
        ' Index 50 = 3 × 16 + 2, the display-name slot of the sixteenth and last branch, which is
        ' why the Dim bound above is 50.
        brr(50) = "茶屋町"

        ' Same hand-off as in the other functions: the array and the untouched branch code go to
        ' bankSub, and its string is returned as is.
        Return bankSub(i支店コード, brr)

    End Function
    ''' <summary>
    ''' Builds the table for bank code 1735: 15 branches plus the header make 16 groups, or 48
    ''' elements, hence the upper bound 47. The branch codes here run 001 to 015 with no gaps, so
    ''' branch n sits at index 3n.
    ''' </summary>
    Private Function bankListProc1735(ByVal i支店コード As String) As String

        '	***1735 (ﾂﾔﾏｼﾝｷﾝ)
        '	001 ﾎﾝﾃﾝ
        '	002 ﾋｶﾞｼ
        '	003 ﾆｼ
        '	004 ﾆﾉﾐﾔ
        '	005 ｵﾁｱｲ
        '	006 ｸｾ
        '	007 ﾐﾏｻｶ
        '	008 ｶﾂﾔﾏ
        '	009 ﾁﾕｳｵｳ
        '	010 ｷﾀ
        '	011 ｶｶﾞﾐﾉ
        '	012 ﾀｶﾉ
        '	013 ﾊｲﾀﾞ
        '	014 ｶﾂﾏﾀﾞ
        '	015 ｲﾁﾉﾐﾔ
        Dim brr(47) As String

        '	***1735 (ﾂﾔﾏｼﾝｷﾝ)
        brr(0) = "1735"
        brr(1) = "ﾂﾔﾏｼﾝｷﾝ"
        brr(2) = "津山信金"

        '	001 ﾎﾝﾃﾝ
        brr(3) = "001"
        brr(4) = "ﾎﾝﾃﾝ"
        brr(5) = "本店"

        '	002 ﾋｶﾞｼ
        brr(6) = "002"
        brr(7) = "ﾋｶﾞｼ"
        ' One-character names such as this one also appear under other bank codes (bank 1738 uses
        ' the same pair at its code 002). A branch code or name is only meaningful together with
        ' the bank code at index 0.
        brr(8) = "東"

        '	003 ﾆｼ
        brr(9) = "003"
        brr(10) = "ﾆｼ"
        brr(11) = "西"

        '	004 ﾆﾉﾐﾔ
        brr(12) = "004"
        brr(13) = "ﾆﾉﾐﾔ"
        brr(14) = "二宮"

        '	005 ｵﾁｱｲ
        brr(15) = "005"
        brr(16) = "ｵﾁｱｲ"
        brr(17) = "落合"

        '	006 ｸｾ
        brr(18) = "006"
        brr(19) = "ｸｾ"
        brr(20) = "久世"

        '	007 ﾐﾏｻｶ
        brr(21) = "007"
        brr(22) = "ﾐﾏｻｶ"
        brr(23) = "美作"

        '	008 ｶﾂﾔﾏ
        brr(24) = "008"
        brr(25) = "ｶﾂﾔﾏ"
        brr(26) = "勝山"

        '	009 ﾁﾕｳｵｳ
        brr(27) = "009"
        ' The kana ﾁﾕｳｵｳ stores the full-size ﾕ and ﾖ forms. Text typed with small kana will not
        ' be equal to it.
        brr(28) = "ﾁﾕｳｵｳ"
        brr(29) = "中央"

        '	010 ｷﾀ
        brr(30) = "010"
        brr(31) = "ｷﾀ"
        brr(32) = "北"

        '	011 ｶｶﾞﾐﾉ
        brr(33) = "011"
        brr(34) = "ｶｶﾞﾐﾉ"
        brr(35) = "鏡野"

        '	012 ﾀｶﾉ
        brr(36) = "012"
        brr(37) = "ﾀｶﾉ"
        brr(38) = "高野"

        '	013 ﾊｲﾀﾞ
        brr(39) = "013"
        brr(40) = "ﾊｲﾀﾞ"
        brr(41) = "林田"

        '	014 ｶﾂﾏﾀﾞ
        brr(42) = "014"
        brr(43) = "ｶﾂﾏﾀﾞ"
        brr(44) = "勝間田"

        '	015 ｲﾁﾉﾐﾔ
        brr(45) = "015"
        brr(46) = "ｲﾁﾉﾐﾔ"
        ' Index 47 = 3 × 15 + 2, the last slot of the 48-element array.
        brr(47) = "一宮"

        ' The branch code reaches bankSub unchanged; no lookup happens in this function itself.
        Return bankSub(i支店コード, brr)

    End Function
    ''' <summary>
    ''' Builds the table for bank code 1738: 21 branches plus the header make 22 groups, or 66
    ''' elements, hence the upper bound 65. The codes jump from 015 to 114 and skip 009 and 115.
    ''' Gaps in the codes leave no empty slots, because groups are packed in list order.
    ''' </summary>
    Private Function bankListProc1738(ByVal i支店コード As String) As String

        '	***1738 (ﾀﾏｼﾏｼﾝｷﾝ)
        '	001 ﾎﾝﾃﾝ
        '	002 ﾋｶﾞｼ
        '	003 ﾅｶﾞｵ
        '	004 ｶｻｵｶ
        '	005 ｸﾗｼｷ
        '	006 ﾆｼ
        '	007 ﾐｽﾞｼﾏ
        '	008 ﾌﾅﾎ
        '	010 ﾅｶｼﾖｳ
        '	011 ﾆｼｱﾁ
        '	012 ｺﾝｺｳ
        '	013 ﾕｳｻﾞｷ
        '	014 ｶﾓｶﾞﾀ
        '	015 ﾄﾐﾀ
        '	114 ﾊﾔｼﾏ
        '	116 ﾂﾙｶﾞﾀ
        '	117 ｻｻｵｷ
        '	118 ｺﾐｿﾞ
        '	119 ﾊﾁｵｳｼﾞ
        '	120 ｺｼﾞﾖｳｲｹ
        '	121 ｺﾄﾌﾞｷ
        Dim brr(65) As String

        '	***1738 (ﾀﾏｼﾏｼﾝｷﾝ)
        brr(0) = "1738"
        brr(1) = "ﾀﾏｼﾏｼﾝｷﾝ"
        brr(2) = "玉島信金"

        '	001 ﾎﾝﾃﾝ
        brr(3) = "001"
        brr(4) = "ﾎﾝﾃﾝ"
        ' The display name may be longer than the kana suggests. For branch 001 this bank's
        ' display name adds a suffix that bank 1734's 001 does not.
        brr(5) = "本店営業部"

        '	002 ﾋｶﾞｼ
        brr(6) = "002"
        brr(7) = "ﾋｶﾞｼ"
        brr(8) = "東"

        '	003 ﾅｶﾞｵ
        brr(9) = "003"
        brr(10) = "ﾅｶﾞｵ"
        brr(11) = "長尾"

        '	004 ｶｻｵｶ
        brr(12) = "004"
        brr(13) = "ｶｻｵｶ"
        brr(14) = "笠岡"

        '	005 ｸﾗｼｷ
        brr(15) = "005"
        brr(16) = "ｸﾗｼｷ"
        brr(17) = "倉敷"

        '	006 ﾆｼ
        brr(18) = "006"
        brr(19) = "ﾆｼ"
        brr(20) = "西"

        '	007 ﾐｽﾞｼﾏ
        brr(21) = "007"
        brr(22) = "ﾐｽﾞｼﾏ"
        brr(23) = "水島"

        '	008 ﾌﾅﾎ
        brr(24) = "008"
        brr(25) = "ﾌﾅﾎ"
        brr(26) = "船穂"

        '	010 ﾅｶｼﾖｳ
        brr(27) = "010"
        brr(28) = "ﾅｶｼﾖｳ"
        brr(29) = "中庄"

        '	011 ﾆｼｱﾁ
        brr(30) = "011"
        brr(31) = "ﾆｼｱﾁ"
        brr(32) = "西阿知"

        '	012 ｺﾝｺｳ
        brr(33) = "012"
        brr(34) = "ｺﾝｺｳ"
        brr(35) = "金光"

        '	013 ﾕｳｻﾞｷ
        brr(36) = "013"
        brr(37) = "ﾕｳｻﾞｷ"
        brr(38) = "勇崎"

        '	014 ｶﾓｶﾞﾀ
        brr(39) = "014"
        brr(40) = "ｶﾓｶﾞﾀ"
        brr(41) = "鴨方"

        '	015 ﾄﾐﾀ
        brr(42) = "015"
        brr(43) = "ﾄﾐﾀ"
        brr(44) = "富田"

        '	114 ﾊﾔｼﾏ
        brr(45) = "114"
        ' Branch 114 is the fifteenth group, so its code sits at 45 and its display name at 47.
        ' The index is never 3 × 114, since positions come from list order, not from the code's
        ' value.
        brr(46) = "ﾊﾔｼﾏ"
        brr(47) = "早島"

        '	116 ﾂﾙｶﾞﾀ
        brr(48) = "116"
        brr(49) = "ﾂﾙｶﾞﾀ"
        brr(50) = "鶴形"

        '	117 ｻｻｵｷ
        brr(51) = "117"
        brr(52) = "ｻｻｵｷ"
        brr(53) = "笹沖"

        '	118 ｺﾐｿﾞ
        brr(54) = "118"
        brr(55) = "ｺﾐｿﾞ"
        brr(56) = "小溝"

        '	119 ﾊﾁｵｳｼﾞ
        brr(57) = "119"
        brr(58) = "ﾊﾁｵｳｼﾞ"
        brr(59) = "八王寺"

        '	120 ｺｼﾞﾖｳｲｹ
        brr(60) = "120"
        brr(61) = "ｺｼﾞﾖｳｲｹ"
        brr(62) = "古城池"

        '	121 ｺﾄﾌﾞｷ
        brr(63) = "121"
        brr(64) = "ｺﾄﾌﾞｷ"
        ' Index 65 = 3 × 21 + 2, matching the Dim bound. Adding a 122 branch would need the bound
        ' raised to 68.
        brr(65) = "寿"

        ' bankSub receives this bank's array. Nothing is cached between calls, so the array is
        ' built again each time.
        Return bankSub(i支店コード, brr)

    End Function
    ''' <summary>
    ''' Builds the table for bank code 1740: 10 branches plus the header make 11 groups, or 33
    ''' elements, hence the upper bound 32.
    ''' </summary>
    Private Function bankListProc1740(ByVal i支店コード As String) As String

        '	***1740 (ﾋﾞﾎｸｼﾝｷﾝ)
        '	001 ﾎﾝﾃﾝ
        '	002 ﾅﾘﾜ
        '	003 ｼﾓﾏﾁ
        '	004 ｶﾖｳ
        '	005 ﾎｸﾎﾞｳ
        '	007 ｵﾁｱｲ
        '	070 ﾁﾕｳｵｳ
        '	071 ﾆｲﾐ
        '	072 ｼﾖｳﾃﾞﾝ
        '	074 ｵｵｻ
        Dim brr(32) As String

        '	***1740 (ﾋﾞﾎｸｼﾝｷﾝ)
        brr(0) = "1740"
        brr(1) = "ﾋﾞﾎｸｼﾝｷﾝ"
        brr(2) = "備北信金"

        '	001 ﾎﾝﾃﾝ
        brr(3) = "001"
        brr(4) = "ﾎﾝﾃﾝ"
        brr(5) = "本店"

        '	002 ﾅﾘﾜ
        brr(6) = "002"
        brr(7) = "ﾅﾘﾜ"
        brr(8) = "成羽"

        '	003 ｼﾓﾏﾁ
        brr(9) = "003"
        brr(10) = "ｼﾓﾏﾁ"
        brr(11) = "下町"

        '	004 ｶﾖｳ
        brr(12) = "004"
        brr(13) = "ｶﾖｳ"
        brr(14) = "賀陽"

        '	005 ﾎｸﾎﾞｳ
        brr(15) = "005"
        brr(16) = "ﾎｸﾎﾞｳ"
        brr(17) = "北房"

        '	007 ｵﾁｱｲ
        brr(18) = "007"
        brr(19) = "ｵﾁｱｲ"
        brr(20) = "落合"

        '	070 ﾁﾕｳｵｳ
        brr(21) = "070"
        ' Codes jump from 007 to 070, yet this group is only the seventh, so it sits at indexes 21
        ' to 23.
        brr(22) = "ﾁﾕｳｵｳ"
        brr(23) = "中央"

        '	071 ﾆｲﾐ
        brr(24) = "071"
        brr(25) = "ﾆｲﾐ"
        ' The display name for 071 adds a suffix the kana lacks, so the two columns differ in
        ' content as well as script.
        brr(26) = "新見営業部"

        '	072 ｼﾖｳﾃﾞﾝ
        brr(27) = "072"
        brr(28) = "ｼﾖｳﾃﾞﾝ"
        brr(29) = "正田"

        '	074 ｵｵｻ
        brr(30) = "074"
        brr(31) = "ｵｵｻ"
        ' Index 32 = 3 × 10 + 2, the final slot.
        brr(32) = "大佐"

        ' The caller's branch code is passed through untouched along with the table.
        Return bankSub(i支店コード, brr)

    End Function
    ''' <summary>
    ''' Builds the table for bank code 1741: 12 branches plus the header make 13 groups, or 39
    ''' elements, hence the upper bound 38. Codes run 001 to 012 without gaps, so branch n is at
    ''' index 3n.
    ''' </summary>
    Private Function bankListProc1741(ByVal i支店コード As String) As String

        '	***1741 (ｷﾋﾞｼﾝｷﾝ)
        '	001 ﾎﾝﾃﾝ
        '	002 ﾏﾋﾞ
        '	003 ﾀｶﾏﾂ
        '	004 ｱｼﾓﾘ
        '	005 ﾐﾅｷﾞ
        '	006 ｿｳｼﾞﾔﾆｼ
        '	007 ｲﾁﾉﾐﾔ
        '	008 ｶﾜﾍﾞ
        '	009 ﾋｶﾞｼ
        '	010 ｸﾗｼｷｼﾖｳ
        '	011 ｾｲﾌﾞ
        '	012 ｷﾋﾞﾉｻﾄ
        Dim brr(38) As String

        '	***1741 (ｷﾋﾞｼﾝｷﾝ)
        brr(0) = "1741"
        brr(1) = "ｷﾋﾞｼﾝｷﾝ"
        brr(2) = "吉備信金"

        '	001 ﾎﾝﾃﾝ
        brr(3) = "001"
        brr(4) = "ﾎﾝﾃﾝ"
        brr(5) = "本店"

        '	002 ﾏﾋﾞ
        brr(6) = "002"
        brr(7) = "ﾏﾋﾞ"
        brr(8) = "真備"

        '	003 ﾀｶﾏﾂ
        brr(9) = "003"
        brr(10) = "ﾀｶﾏﾂ"
        brr(11) = "高松"

        '	004 ｱｼﾓﾘ
        brr(12) = "004"
        brr(13) = "ｱｼﾓﾘ"
        brr(14) = "足守"

        '	005 ﾐﾅｷﾞ
        brr(15) = "005"
        brr(16) = "ﾐﾅｷﾞ"
        brr(17) = "美袋"

        '	006 ｿｳｼﾞﾔﾆｼ
        brr(18) = "006"
        brr(19) = "ｿｳｼﾞﾔﾆｼ"
        ' The kana ｿｳｼﾞﾔﾆｼ uses full-size ﾔ where speech has a small one, the same convention as ﾖ
        ' and ﾕ elsewhere in the file.
        brr(20) = "総社西"

        '	007 ｲﾁﾉﾐﾔ
        brr(21) = "007"
        brr(22) = "ｲﾁﾉﾐﾔ"
        brr(23) = "一宮"

        '	008 ｶﾜﾍﾞ
        brr(24) = "008"
        brr(25) = "ｶﾜﾍﾞ"
        brr(26) = "川辺"

        '	009 ﾋｶﾞｼ
        brr(27) = "009"
        brr(28) = "ﾋｶﾞｼ"
        brr(29) = "東"

        '	010 ｸﾗｼｷｼﾖｳ
        brr(30) = "010"
        brr(31) = "ｸﾗｼｷｼﾖｳ"
        brr(32) = "倉敷庄"

        '	011 ｾｲﾌﾞ
        brr(33) = "011"
        brr(34) = "ｾｲﾌﾞ"
        brr(35) = "西部"

        '	012 ｷﾋﾞﾉｻﾄ
        brr(36) = "012"
        brr(37) = "ｷﾋﾞﾉｻﾄ"
        ' The third slot of a group is not limited to kanji. Here it holds hiragana, and at index
        ' 53 of bank 1732 it holds full-width Latin letters, so code reading it must accept any
        ' Unicode text.
        brr(38) = "きびの里"

        ' Index 38 was the last assignment, which fills all 39 slots before the hand-off to
        ' bankSub.
        Return bankSub(i支店コード, brr)

    End Function
    ''' <summary>
    ''' Builds the table for bank code 1742: 9 branches plus the header make 10 groups, or 30
    ''' elements, hence the upper bound 29. Codes 005 and 010 are absent, yet no slots are left
    ''' empty for them.
    ''' </summary>
    Private Function bankListProc1742(ByVal i支店コード As String) As String

        '	***1742 (ﾋﾅｾｼﾝｷﾝ)
        '	001 ﾎﾝﾃﾝ
        '	002 ﾐﾂｲｼ
        '	003 ｲﾘ
        '	004 ﾖｼﾅｶﾞ
        '	006 ｶﾀｶﾐ
        '	007 ﾜｹ
        '	008 ｱｺｳ
        '	009 ｻﾝﾖｳ
        '	011 ｵｻﾌﾈ
        Dim brr(29) As String

        '	***1742 (ﾋﾅｾｼﾝｷﾝ)
        brr(0) = "1742"
        brr(1) = "ﾋﾅｾｼﾝｷﾝ"
        brr(2) = "日生信金"

        '	001 ﾎﾝﾃﾝ
        brr(3) = "001"
        brr(4) = "ﾎﾝﾃﾝ"
        brr(5) = "本店"

        '	002 ﾐﾂｲｼ
        brr(6) = "002"
        brr(7) = "ﾐﾂｲｼ"
        brr(8) = "三石"

        '	003 ｲﾘ
        brr(9) = "003"
        brr(10) = "ｲﾘ"
        ' This kana and display name also appear in bank 1743 under code 002 rather than 003. A
        ' branch name alone does not identify a branch; the bank and branch codes together do.
        brr(11) = "伊里"

        '	004 ﾖｼﾅｶﾞ
        brr(12) = "004"
        brr(13) = "ﾖｼﾅｶﾞ"
        brr(14) = "吉永"

        '	006 ｶﾀｶﾐ
        brr(15) = "006"
        brr(16) = "ｶﾀｶﾐ"
        brr(17) = "片上"

        '	007 ﾜｹ
        brr(18) = "007"
        brr(19) = "ﾜｹ"
        brr(20) = "和気"

        '	008 ｱｺｳ
        brr(21) = "008"
        brr(22) = "ｱｺｳ"
        brr(23) = "赤穂"

        '	009 ｻﾝﾖｳ
        brr(24) = "009"
        brr(25) = "ｻﾝﾖｳ"
        brr(26) = "山陽"

        '	011 ｵｻﾌﾈ
        brr(27) = "011"
        brr(28) = "ｵｻﾌﾈ"
        ' Index 29 = 3 × 9 + 2, the last slot of the 30-element array.
        brr(29) = "長船"

        ' The branch code passes to bankSub unchanged.
        Return bankSub(i支店コード, brr)

    End Function
    ''' <summary>
    ''' Builds the table for bank code 1743: 13 branches plus the header make 14 groups, or 42
    ''' elements, hence the upper bound 41. Codes 003, 010 and 011 are skipped, yet groups stay
    ''' packed.
    ''' </summary>
    Private Function bankListProc1743(ByVal i支店コード As String) As String

        '	***1743 (ﾋﾞｾﾞﾝｼﾝｷﾝ)
        '	001 ﾎﾝﾃﾝ
        '	002 ｲﾘ
        '	004 ﾂﾙﾐ
        '	005 ﾜｹ
        '	006 ｻｴｷ
        '	007 ｳｼﾏﾄﾞ
        '	008 ｵｸ
        '	009 ﾑｼｱｹ
        '	012 ｶﾀｶﾐ
        '	013 ﾋﾗｼﾞﾏ
        '	014 ｻﾝﾖｳ
        '	015 ｵｻﾌﾈ
        '	016 ｼﾞﾖｳﾄｳ
        Dim brr(41) As String

        '	***1743 (ﾋﾞｾﾞﾝｼﾝｷﾝ)
        brr(0) = "1743"
        brr(1) = "ﾋﾞｾﾞﾝｼﾝｷﾝ"
        brr(2) = "備前信金"

        '	001 ﾎﾝﾃﾝ
        brr(3) = "001"
        brr(4) = "ﾎﾝﾃﾝ"
        brr(5) = "本店"

        '	002 ｲﾘ
        brr(6) = "002"
        brr(7) = "ｲﾘ"
        brr(8) = "伊里"

        '	004 ﾂﾙﾐ
        brr(9) = "004"
        brr(10) = "ﾂﾙﾐ"
        ' Branch 004 follows 002 directly in the array, so it is the third group at 9 to 11, not
        ' the fourth.
        brr(11) = "鶴海"

        '	005 ﾜｹ
        brr(12) = "005"
        brr(13) = "ﾜｹ"
        brr(14) = "和気"

        '	006 ｻｴｷ
        brr(15) = "006"
        brr(16) = "ｻｴｷ"
        brr(17) = "佐伯"

        '	007 ｳｼﾏﾄﾞ
        brr(18) = "007"
        brr(19) = "ｳｼﾏﾄﾞ"
        brr(20) = "牛窓"

        '	008 ｵｸ
        brr(21) = "008"
        brr(22) = "ｵｸ"
        brr(23) = "邑久"

        '	009 ﾑｼｱｹ
        brr(24) = "009"
        brr(25) = "ﾑｼｱｹ"
        brr(26) = "虫明"

        '	012 ｶﾀｶﾐ
        brr(27) = "012"
        brr(28) = "ｶﾀｶﾐ"
        brr(29) = "片上"

        '	013 ﾋﾗｼﾞﾏ
        brr(30) = "013"
        brr(31) = "ﾋﾗｼﾞﾏ"
        brr(32) = "平島"

        '	014 ｻﾝﾖｳ
        brr(33) = "014"
        brr(34) = "ｻﾝﾖｳ"
        brr(35) = "山陽"

        '	015 ｵｻﾌﾈ
        brr(36) = "015"
        brr(37) = "ｵｻﾌﾈ"
        brr(38) = "長船"

        '	016 ｼﾞﾖｳﾄｳ
        brr(39) = "016"
        brr(40) = "ｼﾞﾖｳﾄｳ"
        ' Index 41 = 3 × 13 + 2, the final slot.
        brr(41) = "上道"

        ' The table and the untouched branch code go to bankSub.
        Return bankSub(i支店コード, brr)

    End Function
    ''' <summary>
    ''' Builds the table for bank code 1750, the largest in this file: 70 branches plus the header
    ''' make 71 groups, or 213 elements, hence the upper bound 212. With this many groups, counting
    ''' by hand is error-prone. The bound and each index can be checked with code index = 3 ×
    ''' (position in the comment list).
    ''' </summary>
    Private Function bankListProc1750(ByVal i支店コード As String) As String

        '	***1750 (ﾋﾛｼﾏｼﾝｷﾝ)
        '	001 ﾎﾝﾃﾝ
        '	002 ﾋﾛｼﾏｴｷﾏｴ
        '	003 ﾊﾂﾁﾖｳﾎﾞﾘ
        '	004 ﾄﾞﾊﾞｼ
        '	005 ｳｼﾞﾅ
        '	006 ｳｼﾀ
        '	007 ｸｻﾂ
        '	008 ﾀｶﾉﾊﾞｼｾﾝﾀﾞ
        '	010 ﾐﾅﾐ
        '	011 ﾀﾞﾝﾊﾞﾗ
        '	012 ﾊﾂｶｲﾁ
        '	014 ｷﾞｵﾝ
        '	015 ｺｲ
        '	016 ﾊｸｼﾏ
        '	017 ﾑｶｲﾅﾀﾞ
        '	018 ｶﾍﾞ
        '	019 ｴﾊﾞ
        '	020 ｵｵｽﾞ
        '	021 ｶｲﾀ
        '	022 ｶﾝｵﾝ
        '	023 ﾖｼｼﾞﾏ
        '	024 ﾆﾎ
        '	025 ｲﾂｶｲﾁ
        '	026 ｱﾀｺﾞ
        '	027 ｱｻﾋﾏﾁ
        '	028 ﾖｺｶﾞﾜ
        '	029 ﾌﾅｲﾘ
        '	030 ｺｳｺﾞ
        '	031 ｱｷﾌﾁﾕｳ
        '	032 ﾌﾙｲﾁ
        '	033 ﾌｸﾔﾏ
        '	034 ｻｲｼﾞﾖｳ
        '	035 ｲﾂｶｲﾁﾁﾕｳｵｳ
        '	036 ｸﾚ
        '	037 ｺｳﾖｳ
        '	038 ﾔｽ
        '	039 ｾｲﾌﾞ
        '	040 ｶﾜｳﾁ
        '	041 ﾐｻｻ
        '	042 ｺｳﾖｳﾆﾕ-ﾀｳﾝ
        '	043 ﾇﾏﾀ
        '	044 ﾌｸﾔﾏｶｽｶﾞ
        '	045 ﾇｸｼﾅ
        '	046 ｶﾍﾞｷﾀ
        '	047 ﾐﾄﾞﾘｲ
        '	048 ﾅｶﾞﾂｶ
        '	049 ｱｷﾅｶﾉ
        '	050 ﾅｶﾋﾛ
        '	051 ｲﾂｶｲﾁｴｷﾏｴ
        '	052 ﾔﾉ
        '	053 ﾍｻｶ
        '	054 ｱｷﾌﾁﾕｳﾁﾕｳｵｳ
        '	055 ﾔｷﾞ
        '	056 ﾐﾔｼﾞﾏｸﾞﾁ
        '	058 ﾌｵﾚｵﾋﾛｼﾏﾋｶﾞｼ
        '	059 ｶﾐﾔﾁﾖｳ
        '	060 ﾀｶﾔ
        '	061 ｼﾉﾉﾒﾁﾕｳｵｳ
        '	062 ｲﾂｶｲﾁﾆｼ
        '	063 ﾊﾁﾎﾝﾏﾂ
        '	065 ﾐﾔｳﾁ
        '	066 ﾌｼﾞｸﾞﾗﾝﾋｶﾞｼﾋﾛｼﾏ
        '	068 ﾌｼﾞｸﾞﾗﾝﾋﾛｼﾏ
        '	071 ｵｵﾀｹ
        '	072 ｸﾊﾞ
        '	075 ｾｲﾌｳｼﾝﾄ
        '	081 ﾐﾔｼﾞﾏ
        '	082 ﾊﾂｶｲﾁﾁﾕｳｵｳ
        '	084 ｻｲｷ
        '	087 ｱｵﾊﾞﾀﾞｲ
        Dim brr(212) As String

        '	***1750 (ﾋﾛｼﾏｼﾝｷﾝ)
        brr(0) = "1750"
        brr(1) = "ﾋﾛｼﾏｼﾝｷﾝ"
        brr(2) = "広島信金"

        '	001 ﾎﾝﾃﾝ
        brr(3) = "001"
        brr(4) = "ﾎﾝﾃﾝ"
        brr(5) = "本店"

        '	002 ﾋﾛｼﾏｴｷﾏｴ
        brr(6) = "002"
        brr(7) = "ﾋﾛｼﾏｴｷﾏｴ"
        brr(8) = "広島駅前"

        '	003 ﾊﾂﾁﾖｳﾎﾞﾘ
        brr(9) = "003"
        brr(10) = "ﾊﾂﾁﾖｳﾎﾞﾘ"
        brr(11) = "八丁堀"

        '	004 ﾄﾞﾊﾞｼ
        brr(12) = "004"
        brr(13) = "ﾄﾞﾊﾞｼ"
        brr(14) = "土橋"

        '	005 ｳｼﾞﾅ
        brr(15) = "005"
        brr(16) = "ｳｼﾞﾅ"
        brr(17) = "宇品"

        '	006 ｳｼﾀ
        brr(18) = "006"
        brr(19) = "ｳｼﾀ"
        brr(20) = "牛田"

        '	007 ｸｻﾂ
        brr(21) = "007"
        brr(22) = "ｸｻﾂ"
        brr(23) = "草津"

        '	008 ﾀｶﾉﾊﾞｼｾﾝﾀﾞ
        brr(24) = "008"
        brr(25) = "ﾀｶﾉﾊﾞｼｾﾝﾀﾞ"
        brr(26) = "鷹野橋千田"

        '	010 ﾐﾅﾐ
        brr(27) = "010"
        brr(28) = "ﾐﾅﾐ"
        brr(29) = "皆実"

        '	011 ﾀﾞﾝﾊﾞﾗ
        brr(30) = "011"
        brr(31) = "ﾀﾞﾝﾊﾞﾗ"
        brr(32) = "段原"

        '	012 ﾊﾂｶｲﾁ
        brr(33) = "012"
        brr(34) = "ﾊﾂｶｲﾁ"
        brr(35) = "廿日市"

        '	014 ｷﾞｵﾝ
        brr(36) = "014"
        brr(37) = "ｷﾞｵﾝ"
        brr(38) = "祇園"

        '	015 ｺｲ
        brr(39) = "015"
        brr(40) = "ｺｲ"
        ' The kana name here is only two characters. Short kana such as this one also appear in
        ' other tables, so they do not identify a branch without the bank code.
        brr(41) = "己斐"

        '	016 ﾊｸｼﾏ
        brr(42) = "016"
        brr(43) = "ﾊｸｼﾏ"
        brr(44) = "白島"

        '	017 ﾑｶｲﾅﾀﾞ
        brr(45) = "017"
        brr(46) = "ﾑｶｲﾅﾀﾞ"
        brr(47) = "向洋"

        '	018 ｶﾍﾞ
        brr(48) = "018"
        brr(49) = "ｶﾍﾞ"
        brr(50) = "可部"

        '	019 ｴﾊﾞ
        brr(51) = "019"
        brr(52) = "ｴﾊﾞ"
        brr(53) = "江波"

        '	020 ｵｵｽﾞ
        brr(54) = "020"
        brr(55) = "ｵｵｽﾞ"
        brr(56) = "大州"

        '	021 ｶｲﾀ
        brr(57) = "021"
        brr(58) = "ｶｲﾀ"
        brr(59) = "海田"

        '	022 ｶﾝｵﾝ
        brr(60) = "022"
        brr(61) = "ｶﾝｵﾝ"
        brr(62) = "観音"

        '	023 ﾖｼｼﾞﾏ
        brr(63) = "023"
        brr(64) = "ﾖｼｼﾞﾏ"
        brr(65) = "吉島"

        '	024 ﾆﾎ
        brr(66) = "024"
        brr(67) = "ﾆﾎ"
        brr(68) = "仁保"

        '	025 ｲﾂｶｲﾁ
        brr(69) = "025"
        brr(70) = "ｲﾂｶｲﾁ"
        brr(71) = "五日市"

        '	026 ｱﾀｺﾞ
        brr(72) = "026"
        brr(73) = "ｱﾀｺﾞ"
        brr(74) = "愛宕"

        '	027 ｱｻﾋﾏﾁ
        brr(75) = "027"
        brr(76) = "ｱｻﾋﾏﾁ"
        brr(77) = "旭町"

        '	028 ﾖｺｶﾞﾜ
        brr(78) = "028"
        brr(79) = "ﾖｺｶﾞﾜ"
        brr(80) = "横川"

        '	029 ﾌﾅｲﾘ
        brr(81) = "029"
        brr(82) = "ﾌﾅｲﾘ"
        brr(83) = "舟入"

        '	030 ｺｳｺﾞ
        brr(84) = "030"
        brr(85) = "ｺｳｺﾞ"
        brr(86) = "庚午"

        '	031 ｱｷﾌﾁﾕｳ
        brr(87) = "031"
        brr(88) = "ｱｷﾌﾁﾕｳ"
        brr(89) = "安芸府中"

        '	032 ﾌﾙｲﾁ
        brr(90) = "032"
        brr(91) = "ﾌﾙｲﾁ"
        brr(92) = "古市"

        '	033 ﾌｸﾔﾏ
        brr(93) = "033"
        brr(94) = "ﾌｸﾔﾏ"
        brr(95) = "福山"

        '	034 ｻｲｼﾞﾖｳ
        brr(96) = "034"
        brr(97) = "ｻｲｼﾞﾖｳ"
        brr(98) = "西条"

        '	035 ｲﾂｶｲﾁﾁﾕｳｵｳ
        brr(99) = "035"
        brr(100) = "ｲﾂｶｲﾁﾁﾕｳｵｳ"
        brr(101) = "五日市中央"

        '	036 ｸﾚ
        brr(102) = "036"
        brr(103) = "ｸﾚ"
        brr(104) = "呉"

        '	037 ｺｳﾖｳ
        brr(105) = "037"
        brr(106) = "ｺｳﾖｳ"
        brr(107) = "高陽"

        '	038 ﾔｽ
        brr(108) = "038"
        brr(109) = "ﾔｽ"
        brr(110) = "安"

        '	039 ｾｲﾌﾞ
        brr(111) = "039"
        brr(112) = "ｾｲﾌﾞ"
        brr(113) = "西部"

        '	040 ｶﾜｳﾁ
        brr(114) = "040"
        brr(115) = "ｶﾜｳﾁ"
        brr(116) = "川内"

        '	041 ﾐｻｻ
        brr(117) = "041"
        brr(118) = "ﾐｻｻ"
        brr(119) = "三篠"

        '	042 ｺｳﾖｳﾆﾕ-ﾀｳﾝ
        brr(120) = "042"
        ' This kana contains an ASCII hyphen-minus between katakana characters, not a katakana
        ' long-vowel mark, and is stored exactly in that form.
        brr(121) = "ｺｳﾖｳﾆﾕ-ﾀｳﾝ"
        ' This display name adds a suffix absent from the kana, as at indexes 149, 167, 188 and
        ' 191. Column lengths therefore differ within a group.
        brr(122) = "高陽ニュータウン出張所"

        '	043 ﾇﾏﾀ
        brr(123) = "043"
        brr(124) = "ﾇﾏﾀ"
        brr(125) = "沼田"

        '	044 ﾌｸﾔﾏｶｽｶﾞ
        brr(126) = "044"
        brr(127) = "ﾌｸﾔﾏｶｽｶﾞ"
        brr(128) = "福山春日"

        '	045 ﾇｸｼﾅ
        brr(129) = "045"
        brr(130) = "ﾇｸｼﾅ"
        brr(131) = "温品"

        '	046 ｶﾍﾞｷﾀ
        brr(132) = "046"
        brr(133) = "ｶﾍﾞｷﾀ"
        brr(134) = "可部北"

        '	047 ﾐﾄﾞﾘｲ
        brr(135) = "047"
        brr(136) = "ﾐﾄﾞﾘｲ"
        brr(137) = "緑井"

        '	048 ﾅｶﾞﾂｶ
        brr(138) = "048"
        brr(139) = "ﾅｶﾞﾂｶ"
        brr(140) = "長束"

        '	049 ｱｷﾅｶﾉ
        brr(141) = "049"
        brr(142) = "ｱｷﾅｶﾉ"
        brr(143) = "安芸中野"

        '	050 ﾅｶﾋﾛ
        brr(144) = "050"
        brr(145) = "ﾅｶﾋﾛ"
        brr(146) = "中広"

        '	051 ｲﾂｶｲﾁｴｷﾏｴ
        brr(147) = "051"
        brr(148) = "ｲﾂｶｲﾁｴｷﾏｴ"
        brr(149) = "五日市駅前出張所"

        '	052 ﾔﾉ
        brr(150) = "052"
        brr(151) = "ﾔﾉ"
        brr(152) = "矢野"

        '	053 ﾍｻｶ
        brr(153) = "053"
        brr(154) = "ﾍｻｶ"
        brr(155) = "戸坂"

        '	054 ｱｷﾌﾁﾕｳﾁﾕｳｵｳ
        brr(156) = "054"
        brr(157) = "ｱｷﾌﾁﾕｳﾁﾕｳｵｳ"
        brr(158) = "安芸府中中央"

        '	055 ﾔｷﾞ
        brr(159) = "055"
        brr(160) = "ﾔｷﾞ"
        brr(161) = "八木"

        '	056 ﾐﾔｼﾞﾏｸﾞﾁ
        brr(162) = "056"
        brr(163) = "ﾐﾔｼﾞﾏｸﾞﾁ"
        brr(164) = "宮島口"

        '	058 ﾌｵﾚｵﾋﾛｼﾏﾋｶﾞｼ
        brr(165) = "058"
        brr(166) = "ﾌｵﾚｵﾋﾛｼﾏﾋｶﾞｼ"
        ' This display name is written in full-width katakana, while its kana counterpart at 1264
        ' is half-width. Display names are not restricted to kanji.
        brr(167) = "フォレオ広島東出張所"

        '	059 ｶﾐﾔﾁﾖｳ
        brr(168) = "059"
        brr(169) = "ｶﾐﾔﾁﾖｳ"
        brr(170) = "紙屋町"

        '	060 ﾀｶﾔ
        brr(171) = "060"
        brr(172) = "ﾀｶﾔ"
        brr(173) = "高屋"

        '	061 ｼﾉﾉﾒﾁﾕｳｵｳ
        brr(174) = "061"
        brr(175) = "ｼﾉﾉﾒﾁﾕｳｵｳ"
        brr(176) = "東雲中央"

        '	062 ｲﾂｶｲﾁﾆｼ
        brr(177) = "062"
        brr(178) = "ｲﾂｶｲﾁﾆｼ"
        brr(179) = "五日市西"

        '	063 ﾊﾁﾎﾝﾏﾂ
        brr(180) = "063"
        brr(181) = "ﾊﾁﾎﾝﾏﾂ"
        brr(182) = "八本松"

        '	065 ﾐﾔｳﾁ
        brr(183) = "065"
        brr(184) = "ﾐﾔｳﾁ"
        brr(185) = "宮内"

        '	066 ﾌｼﾞｸﾞﾗﾝﾋｶﾞｼﾋﾛｼﾏ
        brr(186) = "066"
        brr(187) = "ﾌｼﾞｸﾞﾗﾝﾋｶﾞｼﾋﾛｼﾏ"
        brr(188) = "フジグラン東広島出張所"

        '	068 ﾌｼﾞｸﾞﾗﾝﾋﾛｼﾏ
        brr(189) = "068"
        brr(190) = "ﾌｼﾞｸﾞﾗﾝﾋﾛｼﾏ"
        brr(191) = "フジグラン広島出張所"

        '	071 ｵｵﾀｹ
        brr(192) = "071"
        ' Codes jump from 068 to 071 and then on to 087. Groups remain consecutive, so 071 is the
        ' 65th branch at indexes 192 to 194.
        brr(193) = "ｵｵﾀｹ"
        brr(194) = "大竹"

        '	072 ｸﾊﾞ
        brr(195) = "072"
        brr(196) = "ｸﾊﾞ"
        brr(197) = "玖波"

        '	075 ｾｲﾌｳｼﾝﾄ
        brr(198) = "075"
        brr(199) = "ｾｲﾌｳｼﾝﾄ"
        brr(200) = "西風新都"

        '	081 ﾐﾔｼﾞﾏ
        brr(201) = "081"
        brr(202) = "ﾐﾔｼﾞﾏ"
        brr(203) = "宮島"

        '	082 ﾊﾂｶｲﾁﾁﾕｳｵｳ
        brr(204) = "082"
        brr(205) = "ﾊﾂｶｲﾁﾁﾕｳｵｳ"
        brr(206) = "廿日市中央"

        '	084 ｻｲｷ
        brr(207) = "084"
        brr(208) = "ｻｲｷ"
        brr(209) = "佐伯"

        '	087 ｱｵﾊﾞﾀﾞｲ
        brr(210) = "087"
        brr(211) = "ｱｵﾊﾞﾀﾞｲ"
        ' Index 212 = 3 × 70 + 2, the display-name slot of the 70th branch and the last slot of
        ' the array.
        brr(212) = "青葉台"

        ' The branch code is forwarded unchanged, and bankSub's result is returned.
        Return bankSub(i支店コード, brr)

    End Function
    ''' <summary>
    ''' Builds the table for bank code 1752: 44 branches plus the header make 45 groups, or 135
    ''' elements, hence the upper bound 134. Codes skip several numbers (012, 018, 031, 033 and
    ''' more), yet groups stay packed in list order.
    ''' </summary>
    Private Function bankListProc1752(ByVal i支店コード As String) As String

        '	***1752 (ｸﾚｼﾝｷﾝ)
        '	001 ﾎﾝﾃﾝ
        '	002 ﾅｶﾄﾞｵﾘ
        '	003 ﾎﾝﾄﾞｵﾘ
        '	004 ｺｳｼﾞﾝ
        '	005 ｻﾝｼﾞﾖｳ
        '	006 ｶｲｶﾞﾝ
        '	007 ﾖｼｳﾗ
        '	008 ﾐﾔﾊﾗ
        '	009 ｹｺﾞﾔ
        '	010 ｱｶﾞ
        '	011 ﾋﾛﾋｶﾞｼ
        '	013 ｸﾛｾ
        '	014 ﾔｽｳﾗ
        '	015 ﾀｹﾊﾗ
        '	016 ﾀﾀﾞﾉｳﾐ
        '	017 ｻｲｻﾞｷ
        '	019 ﾔｹﾔﾏ
        '	020 ﾋﾛｼﾏ
        '	021 ﾔﾉｴｷﾏｴ
        '	022 ｱｷ
        '	023 ｸﾗﾊｼ
        '	024 ｼﾉﾉﾒ
        '	025 ﾃﾝﾉｳ
        '	026 ﾋﾛｷﾀ
        '	027 ｸﾏﾉ
        '	028 ｻｲｼﾞﾖｳ
        '	029 ﾊﾀ
        '	030 ｴﾉｳ
        '	032 ﾔｹﾔﾏﾐﾅﾐ
        '	034 ｶﾜｼﾞﾘ
        '	037 ｸﾛｾﾆｼ
        '	038 ﾋﾛﾁﾕｳｵｳ
        '	040 ﾆｶﾞﾀ
        '	045 ｵﾝﾄﾞ
        '	054 ｺﾖｳ
        '	055 ﾀｶﾔ
        '	057 ｻｶ
        '	058 ﾉｳﾐ
        '	059 ｺﾞｳﾊﾗ
        '	061 ｱｷﾂ
        '	068 ｵｵｻｷ
        '	070 ｼﾓｶﾏｶﾞﾘ
        '	075 ﾕﾒﾀｳﾝｸﾚ
        '	076 ｶｲﾀ
        Dim brr(134) As String

        '	***1752 (ｸﾚｼﾝｷﾝ)
        brr(0) = "1752"
        brr(1) = "ｸﾚｼﾝｷﾝ"
        ' Index 2 holds the short kanji bank name, and the first branch group starts right after
        ' it at index 3.
        brr(2) = "呉信金"

        '	001 ﾎﾝﾃﾝ
        brr(3) = "001"
        brr(4) = "ﾎﾝﾃﾝ"
        brr(5) = "本店"

        '	002 ﾅｶﾄﾞｵﾘ
        brr(6) = "002"
        brr(7) = "ﾅｶﾄﾞｵﾘ"
        brr(8) = "中通"

        '	003 ﾎﾝﾄﾞｵﾘ
        brr(9) = "003"
        brr(10) = "ﾎﾝﾄﾞｵﾘ"
        brr(11) = "本通"

        '	004 ｺｳｼﾞﾝ
        brr(12) = "004"
        brr(13) = "ｺｳｼﾞﾝ"
        brr(14) = "荒神"

        '	005 ｻﾝｼﾞﾖｳ
        brr(15) = "005"
        brr(16) = "ｻﾝｼﾞﾖｳ"
        brr(17) = "三城"

        '	006 ｶｲｶﾞﾝ
        brr(18) = "006"
        brr(19) = "ｶｲｶﾞﾝ"
        brr(20) = "海岸"

        '	007 ﾖｼｳﾗ
        brr(21) = "007"
        brr(22) = "ﾖｼｳﾗ"
        brr(23) = "吉浦"

        '	008 ﾐﾔﾊﾗ
        brr(24) = "008"
        brr(25) = "ﾐﾔﾊﾗ"
        brr(26) = "宮原"

        '	009 ｹｺﾞﾔ
        brr(27) = "009"
        brr(28) = "ｹｺﾞﾔ"
        brr(29) = "警固屋"

        '	010 ｱｶﾞ
        brr(30) = "010"
        brr(31) = "ｱｶﾞ"
        brr(32) = "阿賀"

        '	011 ﾋﾛﾋｶﾞｼ
        brr(33) = "011"
        brr(34) = "ﾋﾛﾋｶﾞｼ"
        brr(35) = "広東"

        '	013 ｸﾛｾ
        brr(36) = "013"
        brr(37) = "ｸﾛｾ"
        brr(38) = "黒瀬"

        '	014 ﾔｽｳﾗ
        brr(39) = "014"
        brr(40) = "ﾔｽｳﾗ"
        brr(41) = "安浦"

        '	015 ﾀｹﾊﾗ
        brr(42) = "015"
        brr(43) = "ﾀｹﾊﾗ"
        brr(44) = "竹原"

        '	016 ﾀﾀﾞﾉｳﾐ
        brr(45) = "016"
        brr(46) = "ﾀﾀﾞﾉｳﾐ"
        brr(47) = "忠海"

        '	017 ｻｲｻﾞｷ
        brr(48) = "017"
        brr(49) = "ｻｲｻﾞｷ"
        brr(50) = "幸崎"

        '	019 ﾔｹﾔﾏ
        brr(51) = "019"
        brr(52) = "ﾔｹﾔﾏ"
        brr(53) = "焼山"

        '	020 ﾋﾛｼﾏ
        brr(54) = "020"
        brr(55) = "ﾋﾛｼﾏ"
        brr(56) = "広島"

        '	021 ﾔﾉｴｷﾏｴ
        brr(57) = "021"
        brr(58) = "ﾔﾉｴｷﾏｴ"
        brr(59) = "矢野駅前"

        '	022 ｱｷ
        brr(60) = "022"
        brr(61) = "ｱｷ"
        brr(62) = "安芸"

        '	023 ｸﾗﾊｼ
        brr(63) = "023"
        brr(64) = "ｸﾗﾊｼ"
        brr(65) = "倉橋"

        '	024 ｼﾉﾉﾒ
        brr(66) = "024"
        brr(67) = "ｼﾉﾉﾒ"
        brr(68) = "東雲"

        '	025 ﾃﾝﾉｳ
        brr(69) = "025"
        brr(70) = "ﾃﾝﾉｳ"
        brr(71) = "天応"

        '	026 ﾋﾛｷﾀ
        brr(72) = "026"
        brr(73) = "ﾋﾛｷﾀ"
        brr(74) = "広北"

        '	027 ｸﾏﾉ
        brr(75) = "027"
        brr(76) = "ｸﾏﾉ"
        brr(77) = "熊野"

        '	028 ｻｲｼﾞﾖｳ
        brr(78) = "028"
        brr(79) = "ｻｲｼﾞﾖｳ"
        ' This bank's 028 shares its kana with bank 1750's 034. The same branch name sits under
        ' different codes in different banks.
        brr(80) = "西条"

        '	029 ﾊﾀ
        brr(81) = "029"
        brr(82) = "ﾊﾀ"
        brr(83) = "畑"

        '	030 ｴﾉｳ
        brr(84) = "030"
        brr(85) = "ｴﾉｳ"
        brr(86) = "江能"

        '	032 ﾔｹﾔﾏﾐﾅﾐ
        brr(87) = "032"
        brr(88) = "ﾔｹﾔﾏﾐﾅﾐ"
        brr(89) = "焼山南"

        '	034 ｶﾜｼﾞﾘ
        brr(90) = "034"
        brr(91) = "ｶﾜｼﾞﾘ"
        brr(92) = "川尻"

        '	037 ｸﾛｾﾆｼ
        brr(93) = "037"
        brr(94) = "ｸﾛｾﾆｼ"
        brr(95) = "黒瀬西"

        '	038 ﾋﾛﾁﾕｳｵｳ
        brr(96) = "038"
        brr(97) = "ﾋﾛﾁﾕｳｵｳ"
        brr(98) = "広中央"

        '	040 ﾆｶﾞﾀ
        brr(99) = "040"
        brr(100) = "ﾆｶﾞﾀ"
        brr(101) = "仁方"

        '	045 ｵﾝﾄﾞ
        brr(102) = "045"
        brr(103) = "ｵﾝﾄﾞ"
        brr(104) = "音戸"

        '	054 ｺﾖｳ
        brr(105) = "054"
        brr(106) = "ｺﾖｳ"
        brr(107) = "小用"

        '	055 ﾀｶﾔ
        brr(108) = "055"
        brr(109) = "ﾀｶﾔ"
        brr(110) = "高屋"

        '	057 ｻｶ
        brr(111) = "057"
        brr(112) = "ｻｶ"
        brr(113) = "坂"

        '	058 ﾉｳﾐ
        brr(114) = "058"
        brr(115) = "ﾉｳﾐ"
        brr(116) = "能美"

        '	059 ｺﾞｳﾊﾗ
        brr(117) = "059"
        brr(118) = "ｺﾞｳﾊﾗ"
        brr(119) = "郷原"

        '	061 ｱｷﾂ
        brr(120) = "061"
        brr(121) = "ｱｷﾂ"
        brr(122) = "安芸津"

        '	068 ｵｵｻｷ
        brr(123) = "068"
        brr(124) = "ｵｵｻｷ"
        brr(125) = "大崎"

        '	070 ｼﾓｶﾏｶﾞﾘ
        brr(126) = "070"
        brr(127) = "ｼﾓｶﾏｶﾞﾘ"
        brr(128) = "下蒲刈"

        '	075 ﾕﾒﾀｳﾝｸﾚ
        brr(129) = "075"
        brr(130) = "ﾕﾒﾀｳﾝｸﾚ"
        ' This display name combines hiragana, katakana and kanji, and it adds a suffix the kana
        ' at 1611 lacks.
        brr(131) = "ゆめタウン呉出張所"

        '	076 ｶｲﾀ
        brr(132) = "076"
        brr(133) = "ｶｲﾀ"
        ' Index 134 = 3 × 44 + 2, the last slot. The kana at 1616 also appears in bank 1750 under
        ' code 021.
        brr(134) = "海田"

        ' As in every function here, bankSub receives the array and the branch code exactly as
        ' passed in.
        Return bankSub(i支店コード, brr)

    End Function

End Class
