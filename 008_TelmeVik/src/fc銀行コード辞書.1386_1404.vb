' Returns, for one financial institution code per method, whatever bankSub yields when given a
' requested branch code and a hard-coded table of branch codes with their half-width kana and
' kanji names. On every call, each method builds a fresh flat String array laid out as consecutive
' triples of code, kana and kanji. The first triple describes the institution itself under its
' four-digit code, and each later triple describes one branch under a three-digit code. Nothing is
' stored in fields or shared between calls, so the methods can run in any order and repeat calls
' rebuild the same table. The methods differ only in the data they hold.
Partial Public Class fc銀行コード辞書
    ''' <summary>
    ''' Institution 1386: builds 34 triples, the institution plus 33 branches, and returns bankSub's
    ''' result unchanged. i支店コード is neither checked nor normalised here, so whatever is passed,
    ''' including Nothing or an unpadded value, reaches bankSub exactly as given.
    ''' </summary>
    Private Function bankListProc1386(i支店コード As String) As String
        Dim COD As String = i支店コード
        Dim CODlist As String()
        'コード, カナ, 漢字
        ReDim CODlist(101)
        ' The ReDim bound must equal three times the row count minus one. Here 34 rows × 3 = 102
        ' elements, indices 0 to 101. Adding a row without raising the bound throws
        ' IndexOutOfRangeException at the new assignment. Raising the bound without adding a row
        ' leaves trailing Nothing elements in the array that bankSub receives.
        CODlist(0) = "1386" : CODlist(1) = "ﾔﾏﾅｼｼﾝｷﾝ" : CODlist(2) = "山梨信金"
        ' Row k occupies indices 3k, 3k+1 and 3k+2, so this row 1 sits at 3, 4 and 5. Branch codes
        ' are zero-padded three-character strings such as "021", not numbers, and are kept in
        ' ascending order.
        CODlist(3) = "021" : CODlist(4) = "ﾎﾝﾃﾝ" : CODlist(5) = "本店"
        CODlist(6) = "024" : CODlist(7) = "ﾐﾅﾐ" : CODlist(8) = "南"
        CODlist(9) = "025" : CODlist(10) = "ｾﾞﾝｺｳｼﾞ" : CODlist(11) = "善光寺"
        CODlist(12) = "026" : CODlist(13) = "ｵｶﾞｻﾊﾗ" : CODlist(14) = "小笠原"
        CODlist(15) = "027" : CODlist(16) = "ｲｻﾜ" : CODlist(17) = "石和"
        CODlist(18) = "028" : CODlist(19) = "ｲﾁｶﾜ" : CODlist(20) = "市川"
        CODlist(21) = "029" : CODlist(22) = "ﾄｸｷﾞﾖｳ" : CODlist(23) = "徳行"
        ' Kana names use half-width katakana with small kana written full-size, as in ｼﾖｳﾜ. A
        ' full-width spelling, or one with a small ｮ, is therefore a different string from the one
        ' stored.
        CODlist(24) = "030" : CODlist(25) = "ｼﾖｳﾜ" : CODlist(26) = "昭和"
        CODlist(27) = "031" : CODlist(28) = "ｲｹﾀﾞ" : CODlist(29) = "池田"
        CODlist(30) = "033" : CODlist(31) = "ﾏｽﾎ" : CODlist(32) = "増穂"
        CODlist(33) = "034" : CODlist(34) = "ｴﾝｻﾞﾝ" : CODlist(35) = "塩山"
        CODlist(36) = "035" : CODlist(37) = "ﾅﾝｾｲ" : CODlist(38) = "南西"
        CODlist(39) = "036" : CODlist(40) = "ﾔﾏﾅｼ" : CODlist(41) = "山梨"
        CODlist(42) = "038" : CODlist(43) = "ﾆﾗｻｷ" : CODlist(44) = "韮崎"
        CODlist(45) = "039" : CODlist(46) = "ｼｷｼﾏ" : CODlist(47) = "敷島"
        CODlist(48) = "040" : CODlist(49) = "ﾀﾏﾊﾀ" : CODlist(50) = "玉幡"
        CODlist(51) = "042" : CODlist(52) = "ｺｸﾎﾞ" : CODlist(53) = "国母"
        CODlist(54) = "044" : CODlist(55) = "ｲｻﾜﾐﾅﾐ" : CODlist(56) = "石和南"
        CODlist(57) = "045" : CODlist(58) = "ﾕﾑﾗ" : CODlist(59) = "湯村"
        CODlist(60) = "048" : CODlist(61) = "ﾀﾄﾐ" : CODlist(62) = "田富"
        ' Codes jump from 048 to 202 here, and 022, 023 and 032 are also absent. Because the
        ' numbering has gaps, a row's position cannot be computed from its code.
        CODlist(63) = "202" : CODlist(64) = "ｵｵﾂｷ" : CODlist(65) = "大月"
        CODlist(66) = "203" : CODlist(67) = "ｻﾙﾊｼ" : CODlist(68) = "猿橋"
        CODlist(69) = "205" : CODlist(70) = "ｳｴﾉﾊﾗ" : CODlist(71) = "上野原"
        CODlist(72) = "206" : CODlist(73) = "ﾔﾑﾗ" : CODlist(74) = "谷村"
        CODlist(75) = "207" : CODlist(76) = "ﾌｼﾞﾖｼﾀﾞ" : CODlist(77) = "富士吉田"
        CODlist(78) = "208" : CODlist(79) = "ｶﾜｸﾞﾁｺ" : CODlist(80) = "河口湖"
        CODlist(81) = "209" : CODlist(82) = "ｻｶﾞﾐｺ" : CODlist(83) = "相模湖"
        CODlist(84) = "210" : CODlist(85) = "ﾂｸｲ" : CODlist(86) = "津久井"
        CODlist(87) = "215" : CODlist(88) = "ﾊｼﾓﾄ" : CODlist(89) = "橋本"
        CODlist(90) = "219" : CODlist(91) = "ｻｶﾞﾐﾊﾗﾁﾕｳｵｳ" : CODlist(92) = "相模原中央"
        CODlist(93) = "220" : CODlist(94) = "ﾏﾂﾔﾏ" : CODlist(95) = "松山"
        CODlist(96) = "222" : CODlist(97) = "ｼﾛﾔﾏ" : CODlist(98) = "城山"
        CODlist(99) = "223" : CODlist(100) = "ﾌｼﾞﾉ" : CODlist(101) = "藤野"
        ' The whole array, institution row included, goes to bankSub together with the requested
        ' code. No separate handling for an unknown code happens in this method.
        Return Me.bankSub(COD, CODlist)
    End Function
    ''' <summary>
    ''' Institution 1390: 42 rows, so the bound is 125 (126 = 42 × 3 elements). The result comes
    ''' from bankSub in the same way as for 1386.
    ''' </summary>
    Private Function bankListProc1390(i支店コード As String) As String
        Dim COD As String = i支店コード
        Dim CODlist As String()
        'コード, カナ, 漢字
        ReDim CODlist(125)
        CODlist(0) = "1390" : CODlist(1) = "ﾅｶﾞﾉｼﾝｷﾝ" : CODlist(2) = "長野信金"
        CODlist(3) = "001" : CODlist(4) = "ﾀﾞｲﾓﾝﾁﾖｳ" : CODlist(5) = "大門町"
        CODlist(6) = "002" : CODlist(7) = "ﾅｶﾉ" : CODlist(8) = "中野"
        CODlist(9) = "003" : CODlist(10) = "ｲｼﾄﾞｳ" : CODlist(11) = "石堂"
        CODlist(12) = "004" : CODlist(13) = "ｻｸﾗｴﾁﾖｳ" : CODlist(14) = "桜枝町"
        CODlist(15) = "005" : CODlist(16) = "ﾖｼﾀﾞ" : CODlist(17) = "吉田"
        CODlist(18) = "006" : CODlist(19) = "ｺﾞﾝﾄﾞｳ" : CODlist(20) = "権堂"
        CODlist(21) = "007" : CODlist(22) = "ﾅﾅｾ" : CODlist(23) = "七瀬"
        CODlist(24) = "008" : CODlist(25) = "ｾﾞﾝｺｳｼﾞｼﾀ" : CODlist(26) = "善光寺下"
        CODlist(27) = "009" : CODlist(28) = "ｽｻﾞｶ" : CODlist(29) = "須坂"
        CODlist(30) = "010" : CODlist(31) = "ｵﾌﾞｾ" : CODlist(32) = "小布施"
        CODlist(33) = "011" : CODlist(34) = "ｼﾉﾉｲ" : CODlist(35) = "篠ノ井"
        CODlist(36) = "012" : CODlist(37) = "ｶﾐﾔﾏﾀﾞ" : CODlist(38) = "上山田"
        CODlist(39) = "013" : CODlist(40) = "ｲﾅﾘﾔﾏ" : CODlist(41) = "稲荷山"
        CODlist(42) = "014" : CODlist(43) = "ﾔｼﾛ" : CODlist(44) = "屋代"
        CODlist(45) = "015" : CODlist(46) = "ﾏﾂｼﾛ" : CODlist(47) = "松代"
        CODlist(48) = "016" : CODlist(49) = "ﾄﾖﾉ" : CODlist(50) = "豊野"
        CODlist(51) = "017" : CODlist(52) = "ﾔﾏﾉｳﾁ" : CODlist(53) = "山ノ内"
        CODlist(54) = "018" : CODlist(55) = "ｲｲﾔﾏ" : CODlist(56) = "飯山"
        CODlist(57) = "019" : CODlist(58) = "ﾐﾅﾐ" : CODlist(59) = "南"
        CODlist(60) = "020" : CODlist(61) = "ｼﾞﾖｳﾎｸ" : CODlist(62) = "城北"
        ' Code 021 here is 更北, while in the 1386 table it is 本店. A branch code means something
        ' only inside one institution's table, so the right method must be chosen by institution
        ' before any branch code is looked up.
        CODlist(63) = "021" : CODlist(64) = "ｺｳﾎｸ" : CODlist(65) = "更北"
        CODlist(66) = "022" : CODlist(67) = "ﾋｶﾞｼﾅｶﾞﾉ" : CODlist(68) = "東長野"
        CODlist(69) = "023" : CODlist(70) = "ｲｾﾐﾔ" : CODlist(71) = "伊勢宮"
        CODlist(72) = "024" : CODlist(73) = "ｲｲﾂﾞﾅ" : CODlist(74) = "飯綱"
        CODlist(75) = "025" : CODlist(76) = "ﾜｶﾎ" : CODlist(77) = "若穂"
        CODlist(78) = "027" : CODlist(79) = "ｶﾜﾅｶｼﾞﾏ" : CODlist(80) = "川中島"
        CODlist(81) = "028" : CODlist(82) = "ﾏﾒｼﾞﾏ" : CODlist(83) = "大豆島"
        CODlist(84) = "029" : CODlist(85) = "ｽﾐｻｶ" : CODlist(86) = "墨坂"
        CODlist(87) = "030" : CODlist(88) = "ｾﾝﾘﾕｳ" : CODlist(89) = "川柳"
        CODlist(90) = "031" : CODlist(91) = "ﾜｶﾂｷ" : CODlist(92) = "若槻"
        CODlist(93) = "032" : CODlist(94) = "ﾄｸﾞﾗ" : CODlist(95) = "戸倉"
        CODlist(96) = "033" : CODlist(97) = "ﾔﾅｷﾞﾊﾗ" : CODlist(98) = "柳原"
        CODlist(99) = "034" : CODlist(100) = "ｻｶｷ" : CODlist(101) = "坂城"
        CODlist(102) = "035" : CODlist(103) = "ﾄｶﾞｸｼ" : CODlist(104) = "戸隠"
        CODlist(105) = "036" : CODlist(106) = "ﾌﾙｻﾄ" : CODlist(107) = "古里"
        ' The kanji form carries the suffix 出張所, which the kana form ｲﾁﾊﾞ lacks. The two names in
        ' a row need not correspond character for character.
        CODlist(108) = "037" : CODlist(109) = "ｲﾁﾊﾞ" : CODlist(110) = "市場出張所"
        CODlist(111) = "039" : CODlist(112) = "ｶﾜﾅｶｼﾞﾏｴｷﾏｴ" : CODlist(113) = "川中島駅前"
        CODlist(114) = "040" : CODlist(115) = "ﾅｶﾞｲｹ" : CODlist(116) = "長池"
        CODlist(117) = "041" : CODlist(118) = "ﾀｲｼﾏﾁ" : CODlist(119) = "太子町"
        CODlist(120) = "043" : CODlist(121) = "ﾊﾆﾕｳ" : CODlist(122) = "埴生"
        ' The head office 本店 has code 088 and is the last row, after 043. The table stays in
        ' ascending code order instead of placing the head office first, as the 1386 table happens
        ' to do.
        CODlist(123) = "088" : CODlist(124) = "ﾎﾝﾃﾝ" : CODlist(125) = "本店"
        Return Me.bankSub(COD, CODlist)
    End Function
    ''' <summary>
    ''' Institution 1391: 29 rows, so the bound is 86 (87 elements). Codes run 001 to 028 without
    ''' gaps, and bankSub's result is returned unchanged.
    ''' </summary>
    Private Function bankListProc1391(i支店コード As String) As String
        Dim COD As String = i支店コード
        Dim CODlist As String()
        'コード, カナ, 漢字
        ReDim CODlist(86)
        CODlist(0) = "1391" : CODlist(1) = "ﾏﾂﾓﾄｼﾝｷﾝ" : CODlist(2) = "松本信金"
        CODlist(3) = "001" : CODlist(4) = "ﾎﾝﾃﾝ" : CODlist(5) = "本店"
        CODlist(6) = "002" : CODlist(7) = "ﾎﾝﾏﾁ" : CODlist(8) = "本町"
        CODlist(9) = "003" : CODlist(10) = "ｱｻﾏｵﾝｾﾝ" : CODlist(11) = "浅間温泉"
        CODlist(12) = "004" : CODlist(13) = "ﾆｼ" : CODlist(14) = "西"
        CODlist(15) = "005" : CODlist(16) = "ｲｹﾀﾞ" : CODlist(17) = "池田"
        CODlist(18) = "006" : CODlist(19) = "ﾅｶﾏﾁ" : CODlist(20) = "中町"
        CODlist(21) = "007" : CODlist(22) = "ﾎﾀｶ" : CODlist(23) = "穂高"
        CODlist(24) = "008" : CODlist(25) = "ｵｵﾏﾁ" : CODlist(26) = "大町"
        CODlist(27) = "009" : CODlist(28) = "ｼｵｼﾞﾘ" : CODlist(29) = "塩尻"
        CODlist(30) = "010" : CODlist(31) = "ｱｶｼﾅ" : CODlist(32) = "明科"
        CODlist(33) = "011" : CODlist(34) = "ﾊﾀ" : CODlist(35) = "波田"
        CODlist(36) = "012" : CODlist(37) = "ｷｿﾌｸｼﾏ" : CODlist(38) = "木曽福島"
        CODlist(39) = "013" : CODlist(40) = "ﾐﾅﾐ" : CODlist(41) = "南"
        CODlist(42) = "014" : CODlist(43) = "ﾑﾗｲ" : CODlist(44) = "村井"
        CODlist(45) = "015" : CODlist(46) = "ｱｽﾞｻﾊﾞｼ" : CODlist(47) = "梓橋"
        CODlist(48) = "016" : CODlist(49) = "ｷﾀ" : CODlist(50) = "北"
        CODlist(51) = "017" : CODlist(52) = "ﾊｸﾊﾞ" : CODlist(53) = "白馬"
        CODlist(54) = "018" : CODlist(55) = "ﾁｸﾎｸ" : CODlist(56) = "筑北"
        CODlist(57) = "019" : CODlist(58) = "ﾌﾀｺﾞ" : CODlist(59) = "二子"
        CODlist(60) = "020" : CODlist(61) = "ｼﾏｳﾁ" : CODlist(62) = "島内"
        CODlist(63) = "021" : CODlist(64) = "ﾋﾛｵｶ" : CODlist(65) = "広丘"
        CODlist(66) = "022" : CODlist(67) = "ｼﾐｽﾞ" : CODlist(68) = "清水"
        ' The kanji column may hold plain hiragana, as つかま does here, so it is not guaranteed to
        ' contain kanji at all.
        CODlist(69) = "023" : CODlist(70) = "ﾂｶﾏ" : CODlist(71) = "つかま"
        ' As with 1390's 市場, the kanji name adds 出張所 while the kana gives only the place name ｼｶﾞ.
        ' The same pattern appears again at 027 山形出張所.
        CODlist(72) = "024" : CODlist(73) = "ｼｶﾞ" : CODlist(74) = "四賀出張所"
        CODlist(75) = "025" : CODlist(76) = "ﾏﾂｶﾜ" : CODlist(77) = "松川"
        CODlist(78) = "026" : CODlist(79) = "ﾄﾖｼﾅ" : CODlist(80) = "豊科"
        CODlist(81) = "027" : CODlist(82) = "ﾔﾏｶﾞﾀ" : CODlist(83) = "山形出張所"
        CODlist(84) = "028" : CODlist(85) = "ｱｽﾞｻｶﾞﾜ" : CODlist(86) = "梓川"
        ' The array passed here has 87 elements; a mismatch with the bound would show up as
        ' Nothing entries or an exception before this call.
        Return Me.bankSub(COD, CODlist)
    End Function
    ''' <summary>
    ''' Institution 1392: 24 rows, so the bound is 71 (72 elements). Codes fall in two runs, 001–015
    ''' and 051–058.
    ''' </summary>
    Private Function bankListProc1392(i支店コード As String) As String
        Dim COD As String = i支店コード
        Dim CODlist As String()
        'コード, カナ, 漢字
        ReDim CODlist(71)
        CODlist(0) = "1392" : CODlist(1) = "ｳｴﾀﾞｼﾝｷﾝ" : CODlist(2) = "上田信金"
        ' The kanji name 本店営業店 is longer than the kana ﾎﾝﾃﾝ, so the kana alone does not determine
        ' the kanji text.
        CODlist(3) = "001" : CODlist(4) = "ﾎﾝﾃﾝ" : CODlist(5) = "本店営業店"
        CODlist(6) = "002" : CODlist(7) = "ｴｷﾏｴ" : CODlist(8) = "駅前"
        CODlist(9) = "003" : CODlist(10) = "ｶﾜﾗﾔﾅｷﾞ" : CODlist(11) = "川原柳"
        CODlist(12) = "004" : CODlist(13) = "ｵｵﾔ" : CODlist(14) = "大屋"
        CODlist(15) = "005" : CODlist(16) = "ﾏﾙｺ" : CODlist(17) = "丸子"
        CODlist(18) = "006" : CODlist(19) = "ﾄｷﾜｷﾞ" : CODlist(20) = "常磐城"
        CODlist(21) = "007" : CODlist(22) = "ﾄｷﾀﾞ" : CODlist(23) = "常田"
        CODlist(24) = "008" : CODlist(25) = "ｼｵﾀﾞ" : CODlist(26) = "塩田"
        CODlist(27) = "009" : CODlist(28) = "ﾄｳﾌﾞﾏﾁ" : CODlist(29) = "東部町"
        CODlist(30) = "010" : CODlist(31) = "ｶﾐｼﾅ" : CODlist(32) = "神科"
        CODlist(33) = "011" : CODlist(34) = "ｼﾞﾖｳﾅﾝ" : CODlist(35) = "城南"
        CODlist(36) = "012" : CODlist(37) = "ｻﾅﾀﾞ" : CODlist(38) = "真田"
        CODlist(39) = "013" : CODlist(40) = "ｶﾜﾆｼ" : CODlist(41) = "川西"
        ' The kanji column holds hiragana よだくぼ here, mirroring the kana column rather than giving
        ' a kanji spelling.
        CODlist(42) = "014" : CODlist(43) = "ﾖﾀﾞｸﾎﾞ" : CODlist(44) = "よだくぼ"
        CODlist(45) = "015" : CODlist(46) = "ﾊﾗﾏﾁ" : CODlist(47) = "原町"
        ' Codes jump from 015 to 051. This is consistent with the ascending order, but 016–050 do
        ' not exist in this table.
        CODlist(48) = "051" : CODlist(49) = "ｺﾓﾛ" : CODlist(50) = "小諸"
        CODlist(51) = "052" : CODlist(52) = "ｲﾜﾑﾗﾀﾞ" : CODlist(53) = "岩村田"
        CODlist(54) = "053" : CODlist(55) = "ﾉｻﾞﾜ" : CODlist(56) = "野沢"
        CODlist(57) = "054" : CODlist(58) = "ﾐﾖﾀ" : CODlist(59) = "御代田"
        CODlist(60) = "055" : CODlist(61) = "ﾅｶｺﾞﾐﾊﾗ" : CODlist(62) = "中込原"
        CODlist(63) = "056" : CODlist(64) = "ｶﾙｲｻﾞﾜ" : CODlist(65) = "軽井沢"
        CODlist(66) = "057" : CODlist(67) = "ｳｽﾀﾞ" : CODlist(68) = "臼田"
        CODlist(69) = "058" : CODlist(70) = "ﾜﾀﾞﾓﾘ" : CODlist(71) = "和田森"
        Return Me.bankSub(COD, CODlist)
    End Function
    ''' <summary>
    ''' Institution 1393: 23 rows, so the bound is 68 (69 elements). Codes run 001 to 022 with no
    ''' gaps.
    ''' </summary>
    Private Function bankListProc1393(i支店コード As String) As String
        Dim COD As String = i支店コード
        Dim CODlist As String()
        'コード, カナ, 漢字
        ReDim CODlist(68)
        CODlist(0) = "1393" : CODlist(1) = "ｽﾜｼﾝｷﾝ" : CODlist(2) = "諏訪信金"
        CODlist(3) = "001" : CODlist(4) = "ﾎﾝﾃﾝ" : CODlist(5) = "本店"
        CODlist(6) = "002" : CODlist(7) = "ｶﾜｷﾞｼ" : CODlist(8) = "川岸"
        CODlist(9) = "003" : CODlist(10) = "ｼﾓｽﾜ" : CODlist(11) = "下諏訪"
        CODlist(12) = "004" : CODlist(13) = "ｶﾐｽﾜ" : CODlist(14) = "上諏訪"
        CODlist(15) = "005" : CODlist(16) = "ﾁﾉ" : CODlist(17) = "茅野"
        CODlist(18) = "006" : CODlist(19) = "ﾌｼﾞﾐ" : CODlist(20) = "富士見"
        CODlist(21) = "007" : CODlist(22) = "ｵｻﾁ" : CODlist(23) = "長地"
        CODlist(24) = "008" : CODlist(25) = "ﾛｸﾄﾊﾞｼ" : CODlist(26) = "六斗橋"
        CODlist(27) = "009" : CODlist(28) = "ｺﾊﾏ" : CODlist(29) = "湖浜"
        CODlist(30) = "010" : CODlist(31) = "ﾁﾉﾎﾝﾏﾁ" : CODlist(32) = "茅野本町"
        CODlist(33) = "011" : CODlist(34) = "ｲﾏｲ" : CODlist(35) = "今井"
        CODlist(36) = "012" : CODlist(37) = "ｼﾐｽﾞﾏﾁ" : CODlist(38) = "清水町"
        CODlist(39) = "013" : CODlist(40) = "ﾊﾗ" : CODlist(41) = "原"
        CODlist(42) = "014" : CODlist(43) = "ﾀﾅｶﾁﾖｳ" : CODlist(44) = "田中町"
        CODlist(45) = "015" : CODlist(46) = "ﾐﾔｶﾞﾜ" : CODlist(47) = "宮川"
        CODlist(48) = "016" : CODlist(49) = "ﾐﾀﾏﾁ" : CODlist(50) = "御田町"
        CODlist(51) = "017" : CODlist(52) = "ｲｲｼﾞﾏ" : CODlist(53) = "飯島"
        CODlist(54) = "018" : CODlist(55) = "ｺｶﾞﾝﾄﾞｵﾘ" : CODlist(56) = "湖岸通"
        CODlist(57) = "019" : CODlist(58) = "ｷﾀﾔﾏ" : CODlist(59) = "北山"
        ' ﾄﾞｳｶﾞｶﾝﾄﾞｵﾘ is among the longest kana values; half-width voiced marks such as ﾞ count as
        ' separate characters. No length limit is enforced at this point.
        CODlist(60) = "020" : CODlist(61) = "ﾄﾞｳｶﾞｶﾝﾄﾞｵﾘ" : CODlist(62) = "童画館通"
        CODlist(63) = "021" : CODlist(64) = "ｶﾐｼﾔﾏｴ" : CODlist(65) = "上社前"
        CODlist(66) = "022" : CODlist(67) = "ﾌｼﾞﾐﾋｶﾞｼ" : CODlist(68) = "富士見東"
        ' Returns bankSub's result for the requested code against this 69-element array.
        Return Me.bankSub(COD, CODlist)
    End Function
    ''' <summary>
    ''' Institution 1394: 25 rows, so the bound is 74 (75 elements). Codes run 001 to 024
    ''' contiguously.
    ''' </summary>
    Private Function bankListProc1394(i支店コード As String) As String
        Dim COD As String = i支店コード
        Dim CODlist As String()
        'コード, カナ, 漢字
        ReDim CODlist(74)
        CODlist(0) = "1394" : CODlist(1) = "ｲｲﾀﾞｼﾝｷﾝ" : CODlist(2) = "飯田信金"
        CODlist(3) = "001" : CODlist(4) = "ﾎﾝﾃﾝ" : CODlist(5) = "本店"
        ' The kanji name is the single character 鼎. Names have no minimum length, although every
        ' row fills all three fields.
        CODlist(6) = "002" : CODlist(7) = "ｶﾅｴ" : CODlist(8) = "鼎"
        CODlist(9) = "003" : CODlist(10) = "ﾆｼ" : CODlist(11) = "西"
        CODlist(12) = "004" : CODlist(13) = "ﾀｶｷﾞ" : CODlist(14) = "喬木"
        CODlist(15) = "005" : CODlist(16) = "ｱﾅﾝ" : CODlist(17) = "阿南"
        CODlist(18) = "006" : CODlist(19) = "ｷﾖｳﾎｸ" : CODlist(20) = "橋北"
        CODlist(21) = "007" : CODlist(22) = "ｺﾏﾊﾞ" : CODlist(23) = "駒場"
        CODlist(24) = "008" : CODlist(25) = "ｲｶﾞﾗ" : CODlist(26) = "伊賀良"
        CODlist(27) = "009" : CODlist(28) = "ﾆｲﾉ" : CODlist(29) = "新野"
        CODlist(30) = "010" : CODlist(31) = "ｵｵｼﾞﾏ" : CODlist(32) = "大島"
        CODlist(33) = "011" : CODlist(34) = "ﾄｷﾏﾀ" : CODlist(35) = "時又"
        CODlist(36) = "012" : CODlist(37) = "ﾃﾝﾘﾕｳ" : CODlist(38) = "天龍"
        CODlist(39) = "013" : CODlist(40) = "ﾀｶﾓﾘ" : CODlist(41) = "高森"
        CODlist(42) = "014" : CODlist(43) = "ｶﾐｻﾄ" : CODlist(44) = "上郷"
        CODlist(45) = "015" : CODlist(46) = "ｶﾐｲｲﾀﾞ" : CODlist(47) = "上飯田"
        CODlist(48) = "016" : CODlist(49) = "ｼﾞﾖｳﾄｳ" : CODlist(50) = "城東"
        CODlist(51) = "017" : CODlist(52) = "ﾐﾅﾐｼﾅﾉ" : CODlist(53) = "南信濃"
        CODlist(54) = "018" : CODlist(55) = "ﾏﾂｵ" : CODlist(56) = "松尾"
        CODlist(57) = "019" : CODlist(58) = "ﾔﾏﾓﾄ" : CODlist(59) = "山本"
        CODlist(60) = "020" : CODlist(61) = "ｷﾘﾊﾞﾔｼ" : CODlist(62) = "桐林"
        CODlist(63) = "021" : CODlist(64) = "ｷﾘｲｼ" : CODlist(65) = "切石"
        CODlist(66) = "022" : CODlist(67) = "ﾄﾖｵｶ" : CODlist(68) = "豊丘"
        CODlist(69) = "023" : CODlist(70) = "ﾋｶﾞｼﾉ" : CODlist(71) = "東野"
        CODlist(72) = "024" : CODlist(73) = "ﾅｺﾞｸﾏ" : CODlist(74) = "名古熊"
        ' Returns bankSub's result for the requested code against this 75-element array.
        Return Me.bankSub(COD, CODlist)
    End Function
    ''' <summary>
    ''' Institution 1396: 24 rows, so the bound is 71 (72 elements). Codes fall in two runs, 001–009
    ''' and 051–064.
    ''' </summary>
    Private Function bankListProc1396(i支店コード As String) As String
        Dim COD As String = i支店コード
        Dim CODlist As String()
        'コード, カナ, 漢字
        ReDim CODlist(71)
        ' The institution's name column here is written in full-width katakana rather than kanji,
        ' so that column is not restricted to kanji.
        CODlist(0) = "1396" : CODlist(1) = "ｱﾙﾌﾟｽﾁﾕｳｵｳｼﾝｷﾝ" : CODlist(2) = "アルプス中央信金"
        ' Code 001 is 赤穂営業部, while the row labelled 本店 has code 051. A low code does not imply the
        ' head office in this table.
        CODlist(3) = "001" : CODlist(4) = "ｱｶﾎ" : CODlist(5) = "赤穂営業部"
        CODlist(6) = "002" : CODlist(7) = "ﾐﾔﾀﾞ" : CODlist(8) = "宮田"
        CODlist(9) = "003" : CODlist(10) = "ｲｲｼﾞﾏ" : CODlist(11) = "飯島"
        CODlist(12) = "004" : CODlist(13) = "ｶﾐｶﾀｷﾞﾘ" : CODlist(14) = "上片桐"
        CODlist(15) = "005" : CODlist(16) = "ｱｶﾎﾋｶﾞｼ" : CODlist(17) = "赤穂東"
        CODlist(18) = "006" : CODlist(19) = "ﾌｸｵｶ" : CODlist(20) = "福岡"
        CODlist(21) = "007" : CODlist(22) = "ﾅｶｶﾞﾜ" : CODlist(23) = "中川"
        CODlist(24) = "008" : CODlist(25) = "ﾐﾅﾐ" : CODlist(26) = "南"
        CODlist(27) = "009" : CODlist(28) = "ｱﾙﾌﾟｽ" : CODlist(29) = "アルプス"
        CODlist(30) = "051" : CODlist(31) = "ﾎﾝﾃﾝ" : CODlist(32) = "本店"
        CODlist(33) = "052" : CODlist(34) = "ｲﾅｷﾀ" : CODlist(35) = "伊那北"
        CODlist(36) = "053" : CODlist(37) = "ﾀﾂﾉ" : CODlist(38) = "辰野"
        CODlist(39) = "054" : CODlist(40) = "ﾐﾉﾜ" : CODlist(41) = "箕輪"
        CODlist(42) = "055" : CODlist(43) = "ﾀｶﾄｳ" : CODlist(44) = "高遠"
        CODlist(45) = "056" : CODlist(46) = "ｵﾉ" : CODlist(47) = "小野"
        CODlist(48) = "057" : CODlist(49) = "ｲﾅﾋｶﾞｼ" : CODlist(50) = "伊那東"
        CODlist(51) = "058" : CODlist(52) = "ﾐﾔｷ" : CODlist(53) = "宮木"
        CODlist(54) = "059" : CODlist(55) = "ﾊﾙﾁｶ" : CODlist(56) = "春近"
        CODlist(57) = "060" : CODlist(58) = "ﾘﾕｳﾄｳ" : CODlist(59) = "竜東"
        CODlist(60) = "061" : CODlist(61) = "ﾐﾅﾐﾐﾉﾜ" : CODlist(62) = "南箕輪"
        CODlist(63) = "062" : CODlist(64) = "ｼﾝﾀﾞｲﾏｴ" : CODlist(65) = "信大前"
        CODlist(66) = "063" : CODlist(67) = "ｲﾎｸ" : CODlist(68) = "いほく"
        ' The kana uses an ASCII hyphen-minus as the long-vowel mark, while the kanji column uses
        ' the katakana prolonged-sound mark ー. The two characters are not interchangeable strings.
        CODlist(69) = "064" : CODlist(70) = "ﾅｲｽﾛ-ﾄﾞ" : CODlist(71) = "ナイスロード"
        Return Me.bankSub(COD, CODlist)
    End Function
    ''' <summary>
    ''' Institution 1401: 31 rows, so the bound is 92 (93 elements). The codes have several gaps.
    ''' </summary>
    Private Function bankListProc1401(i支店コード As String) As String
        Dim COD As String = i支店コード
        Dim CODlist As String()
        'コード, カナ, 漢字
        ReDim CODlist(92)
        CODlist(0) = "1401" : CODlist(1) = "ﾄﾔﾏｼﾝｷﾝ" : CODlist(2) = "富山信金"
        CODlist(3) = "001" : CODlist(4) = "ﾎﾝﾃﾝ" : CODlist(5) = "本店"
        ' Code 002 is absent; the table goes from 001 straight to 003. Codes 008 and 015 are
        ' missing further down as well.
        CODlist(6) = "003" : CODlist(7) = "ｲﾜｾ" : CODlist(8) = "岩瀬"
        CODlist(9) = "004" : CODlist(10) = "ﾔﾂｵ" : CODlist(11) = "八尾"
        CODlist(12) = "005" : CODlist(13) = "ﾓﾄﾏﾁ" : CODlist(14) = "元町"
        CODlist(15) = "006" : CODlist(16) = "ｷﾖｳﾎｸ" : CODlist(17) = "橋北"
        CODlist(18) = "007" : CODlist(19) = "ﾑｺｳｶﾞﾜﾗﾏﾁ" : CODlist(20) = "向川原町"
        CODlist(21) = "009" : CODlist(22) = "ｵｵｻﾜﾉ" : CODlist(23) = "大沢野"
        CODlist(24) = "010" : CODlist(25) = "ﾏﾙﾉｳﾁ" : CODlist(26) = "丸の内"
        CODlist(27) = "011" : CODlist(28) = "ﾖｶﾀ" : CODlist(29) = "四方"
        CODlist(30) = "012" : CODlist(31) = "ｵｸﾀﾞ" : CODlist(32) = "奥田"
        CODlist(33) = "013" : CODlist(34) = "ｿｳﾀﾞｲﾏﾁ" : CODlist(35) = "双代町"
        CODlist(36) = "014" : CODlist(37) = "ｸﾚﾊ" : CODlist(38) = "呉羽"
        CODlist(39) = "016" : CODlist(40) = "ﾀｶﾊﾗﾏﾁ" : CODlist(41) = "高原町"
        CODlist(42) = "017" : CODlist(43) = "ﾐﾅﾐﾄﾔﾏ" : CODlist(44) = "南富山"
        CODlist(45) = "018" : CODlist(46) = "ﾀｶｵｶ" : CODlist(47) = "高岡"
        CODlist(48) = "019" : CODlist(49) = "ﾄﾖﾀ" : CODlist(50) = "豊田"
        CODlist(51) = "020" : CODlist(52) = "ﾌｼﾞﾉｷ" : CODlist(53) = "藤の木"
        CODlist(54) = "021" : CODlist(55) = "ﾌﾁﾕｳ" : CODlist(56) = "婦中"
        CODlist(57) = "022" : CODlist(58) = "ﾎﾘ" : CODlist(59) = "堀"
        CODlist(60) = "023" : CODlist(61) = "ｺﾞﾌｸ" : CODlist(62) = "五福"
        CODlist(63) = "024" : CODlist(64) = "ﾋｶﾞｼﾄﾔﾏ" : CODlist(65) = "東富山"
        ' Codes jump from 024 to 032, and this kanji name adds 営業部 to the place name. The same
        ' suffix appears on 041 上市営業部.
        CODlist(66) = "032" : CODlist(67) = "ｲﾐｽﾞ" : CODlist(68) = "射水営業部"
        CODlist(69) = "033" : CODlist(70) = "ｼﾔﾎｸ" : CODlist(71) = "射北"
        CODlist(72) = "035" : CODlist(73) = "ﾀｲｺｳﾔﾏ" : CODlist(74) = "太閤山"
        CODlist(75) = "036" : CODlist(76) = "ｵｵｼﾏ" : CODlist(77) = "大島"
        CODlist(78) = "041" : CODlist(79) = "ｶﾐｲﾁ" : CODlist(80) = "上市営業部"
        CODlist(81) = "042" : CODlist(82) = "ﾀﾃﾔﾏ" : CODlist(83) = "立山"
        CODlist(84) = "043" : CODlist(85) = "ｵｵﾔﾏ" : CODlist(86) = "大山"
        CODlist(87) = "044" : CODlist(88) = "ｵｵｲｽﾞﾐ" : CODlist(89) = "大泉"
        CODlist(90) = "045" : CODlist(91) = "ｱｶｴ" : CODlist(92) = "赤江"
        ' Returns bankSub's result for the requested code against this 93-element array.
        Return Me.bankSub(COD, CODlist)
    End Function
    ''' <summary>
    ''' Institution 1402: 28 rows, so the bound is 83 (84 elements). Codes 004 and 020 are absent.
    ''' </summary>
    Private Function bankListProc1402(i支店コード As String) As String
        Dim COD As String = i支店コード
        Dim CODlist As String()
        'コード, カナ, 漢字
        ReDim CODlist(83)
        CODlist(0) = "1402" : CODlist(1) = "ﾀｶｵｶｼﾝｷﾝ" : CODlist(2) = "高岡信金"
        CODlist(3) = "001" : CODlist(4) = "ﾎﾝﾃﾝ" : CODlist(5) = "本店"
        CODlist(6) = "002" : CODlist(7) = "ﾄｳﾌﾞ" : CODlist(8) = "東部"
        CODlist(9) = "003" : CODlist(10) = "ｾｲﾌﾞ" : CODlist(11) = "西部"
        CODlist(12) = "005" : CODlist(13) = "ﾌｸｵｶ" : CODlist(14) = "福岡"
        CODlist(15) = "006" : CODlist(16) = "ﾜﾀﾞ" : CODlist(17) = "和田"
        CODlist(18) = "007" : CODlist(19) = "ﾀﾃﾉ" : CODlist(20) = "立野"
        CODlist(21) = "008" : CODlist(22) = "ﾅﾝﾌﾞ" : CODlist(23) = "南部"
        CODlist(24) = "009" : CODlist(25) = "ﾋﾛｺｳｼﾞ" : CODlist(26) = "広小路"
        CODlist(27) = "010" : CODlist(28) = "ｼﾖｳﾜ" : CODlist(29) = "昭和"
        ' Here 市場 has no 出張所 suffix, unlike 1390's row with the same kana. Each table's names are
        ' independent of the others.
        CODlist(30) = "011" : CODlist(31) = "ｲﾁﾊﾞ" : CODlist(32) = "市場"
        CODlist(33) = "012" : CODlist(34) = "ﾉﾑﾗ" : CODlist(35) = "野村"
        CODlist(36) = "013" : CODlist(37) = "ｴｷﾏｴ" : CODlist(38) = "駅前"
        CODlist(39) = "014" : CODlist(40) = "ｵｵｼﾏ" : CODlist(41) = "大島"
        CODlist(42) = "015" : CODlist(43) = "ﾄｲﾔ" : CODlist(44) = "問屋"
        CODlist(45) = "016" : CODlist(46) = "ﾄﾔﾏ" : CODlist(47) = "富山"
        CODlist(48) = "017" : CODlist(49) = "ｴｷﾅﾝ" : CODlist(50) = "駅南"
        CODlist(51) = "018" : CODlist(52) = "ﾀﾁｲﾃﾞ" : CODlist(53) = "館出"
        CODlist(54) = "019" : CODlist(55) = "ﾐﾕｷ" : CODlist(56) = "美幸"
        CODlist(57) = "021" : CODlist(58) = "ﾄﾅﾐ" : CODlist(59) = "砺波"
        CODlist(60) = "022" : CODlist(61) = "ｻﾉ" : CODlist(62) = "佐野"
        CODlist(63) = "023" : CODlist(64) = "ｼﾝｾｲ" : CODlist(65) = "新成"
        CODlist(66) = "024" : CODlist(67) = "ﾄｲﾃﾞ" : CODlist(68) = "戸出"
        ' Code 025 keeps the 出張所 suffix in kanji only; its kana is the bare ｴｼﾞﾘ.
        CODlist(69) = "025" : CODlist(70) = "ｴｼﾞﾘ" : CODlist(71) = "江尻出張所"
        CODlist(72) = "026" : CODlist(73) = "ﾁﾖｳｹｲｼﾞ" : CODlist(74) = "長慶寺"
        CODlist(75) = "027" : CODlist(76) = "ﾐｽﾞﾎ" : CODlist(77) = "みずほ"
        CODlist(78) = "028" : CODlist(79) = "ｶﾈﾎﾞｳﾏﾁ" : CODlist(80) = "鐘紡町"
        CODlist(81) = "029" : CODlist(82) = "ｼﾓﾀﾞ" : CODlist(83) = "下田"
        ' Returns bankSub's result for the requested code against this 84-element array.
        Return Me.bankSub(COD, CODlist)
    End Function
    ''' <summary>
    ''' Institution 1404: 8 rows, so the bound is 23 (24 = 8 × 3 elements), the smallest table in
    ''' this part of the class.
    ''' </summary>
    Private Function bankListProc1404(i支店コード As String) As String
        Dim COD As String = i支店コード
        Dim CODlist As String()
        'コード, カナ, 漢字
        ReDim CODlist(23)
        CODlist(0) = "1404" : CODlist(1) = "ｼﾝﾐﾅﾄｼﾝｷﾝ" : CODlist(2) = "新湊信金"
        CODlist(3) = "001" : CODlist(4) = "ﾎﾝﾃﾝ" : CODlist(5) = "本店"
        CODlist(6) = "002" : CODlist(7) = "ｼﾝﾏﾁ" : CODlist(8) = "新町"
        CODlist(9) = "003" : CODlist(10) = "ｾｲﾌﾞ" : CODlist(11) = "西部"
        CODlist(12) = "004" : CODlist(13) = "ﾀｶｵｶ" : CODlist(14) = "高岡"
        CODlist(15) = "005" : CODlist(16) = "ﾄﾔﾏ" : CODlist(17) = "富山"
        ' Code 006 is absent; the table goes from 005 to 007. The row offsets still follow 3k, so
        ' this row 6 is at 18, 19 and 20.
        CODlist(18) = "007" : CODlist(19) = "ｳﾀﾉﾓﾘ" : CODlist(20) = "歌の森"
        CODlist(21) = "008" : CODlist(22) = "ﾀﾞｲﾓﾝ" : CODlist(23) = "大門"
        ' Returns bankSub's result for the requested code against this 24-element array, with no
        ' further processing here.
        Return Me.bankSub(COD, CODlist)
    End Function
End Class
