' Builds one branch table per four-digit bank code, for codes 1014 to 1028 here, and passes it
' with a branch code to bankSub. Each builder fills a local String array in a fixed flat layout.
' Element 0 is the bank code, and elements 1 and 2 are the bank's half-width kana name and kanji
' name. Every later group of three holds a three-digit branch code, its kana name and its kanji
' name. The caller's branch code and the filled array go to bankSub, and its result is returned
' unchanged, so every table must keep the layout bankSub reads. No state is kept between calls:
' each call rebuilds its array from scratch.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Table for bank 1014. The branch code argument is not checked or trimmed here, so a value
    ''' such as "9" instead of "009" reaches bankSub exactly as given.
    ''' </summary>
    Private Function bankListProc1014(ByVal i支店コード As String) As String
        ' In VB the number in Dim is the upper bound, not the length. The bound is 3 × (branches +
        ' 1) − 1; with 10 branches plus the header triple that is 3 × 11 − 1 = 32, or 33 elements.
        ' Adding a branch means raising this by 3. Writing index 33 without doing so throws
        ' IndexOutOfRangeException, and raising the bound without filling the new slots leaves
        ' Nothing at the end of the array.
        Dim bankListArray(32) As String
        ' The header triple's code matches the digits in the method name. The kanji name is the
        ' short form ending in 信金, not the full legal name.
        bankListArray(0) = "1014"
        bankListArray(1) = "ｴｻｼｼﾝｷﾝ"
        bankListArray(2) = "江差信金"

        ' Branch triples start at index 3, so the k-th branch (counting from 1) occupies indices
        ' 3k, 3k+1 and 3k+2. For example, "009" 函館 is the 8th branch and sits at 24, 25 and 26.
        bankListArray(3) = "001"
        bankListArray(4) = "ﾎﾝﾃﾝ"
        bankListArray(5) = "本店"

        bankListArray(6) = "002"
        bankListArray(7) = "ｶﾐﾉｸﾆ"
        bankListArray(8) = "上ノ国"

        bankListArray(9) = "003"
        bankListArray(10) = "ｸﾏｲｼ"
        bankListArray(11) = "熊石"

        bankListArray(12) = "004"
        bankListArray(13) = "ｵﾄﾍﾞ"
        bankListArray(14) = "乙部"

        bankListArray(15) = "005"
        bankListArray(16) = "ｱﾂｻﾌﾞ"
        bankListArray(17) = "厚沢部"

        bankListArray(18) = "006"
        bankListArray(19) = "ﾌｸｼﾏ"
        bankListArray(20) = "福島"

        bankListArray(21) = "007"
        bankListArray(22) = "ｵｸｼﾘ"
        bankListArray(23) = "奥尻"

        ' Codes rise but are not contiguous: 008 has no row, so the table goes straight from 007
        ' to 009. A missing code is just an absent triple, not an empty slot.
        bankListArray(24) = "009"
        bankListArray(25) = "ﾊｺﾀﾞﾃ"
        bankListArray(26) = "函館"

        bankListArray(27) = "010"
        bankListArray(28) = "ﾏﾂﾏｴ"
        bankListArray(29) = "松前"

        bankListArray(30) = "011"
        bankListArray(31) = "ﾅﾅｴﾊﾏ"
        bankListArray(32) = "七重浜"

        ' Returns whatever bankSub yields for this code and table, including its result for a code
        ' that has no triple above.
        Return bankSub(i支店コード, bankListArray)
    End Function

    ''' <summary>
    ''' Table for bank 1016. Its bound is 47 = 3 × 16 − 1, giving the header plus 15 branches.
    ''' </summary>
    Private Function bankListProc1016(ByVal i支店コード As String) As String
        Dim bankListArray(47) As String
        bankListArray(0) = "1016"
        bankListArray(1) = "ｵﾀﾙｼﾝｷﾝ"
        bankListArray(2) = "小樽信金"

        bankListArray(3) = "001"
        bankListArray(4) = "ﾎﾝﾃﾝ"
        bankListArray(5) = "本店"

        bankListArray(6) = "002"
        bankListArray(7) = "ﾀｶｼﾏ"
        bankListArray(8) = "高島"

        bankListArray(9) = "003"
        bankListArray(10) = "ﾃﾐﾔ"
        bankListArray(11) = "手宮"

        bankListArray(12) = "004"
        bankListArray(13) = "ﾅｶﾞﾊｼ"
        bankListArray(14) = "長橋"

        bankListArray(15) = "005"
        bankListArray(16) = "ﾐﾄﾞﾘ"
        bankListArray(17) = "緑"

        bankListArray(18) = "006"
        bankListArray(19) = "ｲﾘﾌﾈ"
        bankListArray(20) = "入船"

        bankListArray(21) = "007"
        bankListArray(22) = "ｾﾞﾆﾊﾞｺ"
        bankListArray(23) = "銭函"

        bankListArray(24) = "008"
        bankListArray(25) = "ﾃｲﾈ"
        bankListArray(26) = "手稲"

        ' No 009 row exists, so code 010 follows 008 directly. The triple index still advances by
        ' exactly 3.
        bankListArray(27) = "010"
        bankListArray(28) = "ｻﾂﾎﾟﾛ"
        bankListArray(29) = "札幌"

        bankListArray(30) = "011"
        bankListArray(31) = "ﾐｿﾉ"
        bankListArray(32) = "美園"

        bankListArray(33) = "012"
        bankListArray(34) = "ｵｶﾀﾞﾏ"
        bankListArray(35) = "丘珠"

        bankListArray(36) = "013"
        bankListArray(37) = "ｵｸｻﾜ"
        bankListArray(38) = "奥沢"

        bankListArray(39) = "014"
        bankListArray(40) = "ｱｻﾘ"
        bankListArray(41) = "朝里"

        ' Codes 015 and 016 are absent, and 018 is absent before 019. Only codes written as
        ' triples exist in this table.
        bankListArray(42) = "017"
        bankListArray(43) = "ｻｸﾗ"
        bankListArray(44) = "桜"

        bankListArray(45) = "019"
        bankListArray(46) = "ｲﾜﾅｲ"
        bankListArray(47) = "岩内"

        ' Hands the caller's code and this bank's array to bankSub, unchanged.
        Return bankSub(i支店コード, bankListArray)
    End Function

    ''' <summary>
    ''' Table for bank 1018. Its bound is 128 = 3 × 43 − 1, giving the header plus 42 branches, the
    ''' same size as the 1020 table.
    ''' </summary>
    Private Function bankListProc1018(ByVal i支店コード As String) As String
        Dim bankListArray(128) As String
        bankListArray(0) = "1018"
        bankListArray(1) = "ﾎﾂｶｲｼﾝｷﾝ"
        bankListArray(2) = "北海信金"

        bankListArray(3) = "001"
        bankListArray(4) = "ﾎﾝﾃﾝ"
        bankListArray(5) = "本店"

        bankListArray(6) = "002"
        bankListArray(7) = "ｻﾜﾏﾁ"
        bankListArray(8) = "沢町"

        bankListArray(9) = "003"
        bankListArray(10) = "ﾆｷ"
        bankListArray(11) = "仁木"

        bankListArray(12) = "004"
        bankListArray(13) = "ｸﾂﾁｱﾝ"
        bankListArray(14) = "倶知安"

        bankListArray(15) = "005"
        bankListArray(16) = "ｷﾓﾍﾞﾂ"
        bankListArray(17) = "喜茂別"

        bankListArray(18) = "006"
        bankListArray(19) = "ｽﾂﾂ"
        bankListArray(20) = "寿都"

        bankListArray(21) = "007"
        bankListArray(22) = "ｸﾛﾏﾂﾅｲ"
        bankListArray(23) = "黒松内"

        bankListArray(24) = "008"
        bankListArray(25) = "ﾆｾｺ"
        bankListArray(26) = "ニセコ"

        bankListArray(27) = "009"
        bankListArray(28) = "ﾗﾝｺｼ"
        bankListArray(29) = "蘭越"

        bankListArray(30) = "010"
        bankListArray(31) = "ﾏﾂｶﾘ"
        bankListArray(32) = "真狩"

        bankListArray(33) = "011"
        bankListArray(34) = "ｷﾖｳｺﾞｸ"
        bankListArray(35) = "京極"

        bankListArray(36) = "012"
        bankListArray(37) = "ｵﾀﾙ"
        bankListArray(38) = "小樽"

        ' The kana ｻﾂﾎﾟﾛ also appears in other banks' tables. Each method builds its own array, so
        ' a repeated name across banks never meets the same lookup.
        bankListArray(39) = "013"
        bankListArray(40) = "ｻﾂﾎﾟﾛ"
        bankListArray(41) = "札幌"

        bankListArray(42) = "014"
        bankListArray(43) = "ｱｻﾘ"
        bankListArray(44) = "朝里"

        bankListArray(45) = "015"
        bankListArray(46) = "ﾂｷｻﾑ"
        bankListArray(47) = "月寒"

        bankListArray(48) = "016"
        bankListArray(49) = "ﾆｼﾉ"
        bankListArray(50) = "西野"

        ' Kanji names here sometimes carry a suffix such as 代理店 or 出張所 that the kana name lacks.
        ' The two names in a triple are not one-for-one transcriptions, and neither should be
        ' derived from the other.
        bankListArray(51) = "017"
        bankListArray(52) = "ﾃｲﾈｱｹﾎﾞﾉ"
        bankListArray(53) = "手稲あけぼの代理店"

        bankListArray(54) = "018"
        bankListArray(55) = "ﾙｽﾂ"
        bankListArray(56) = "留寿都"

        bankListArray(57) = "019"
        bankListArray(58) = "ｼｵﾔ"
        bankListArray(59) = "塩谷代理店"

        bankListArray(60) = "020"
        bankListArray(61) = "ｻﾂﾎﾟﾛｷﾀ"
        bankListArray(62) = "札幌北"

        bankListArray(63) = "022"
        bankListArray(64) = "ｼﾏﾏｷ"
        bankListArray(65) = "島牧出張所"

        bankListArray(66) = "023"
        bankListArray(67) = "ｷﾖｳﾜ"
        bankListArray(68) = "共和出張所"

        bankListArray(69) = "026"
        bankListArray(70) = "ﾃｲﾈﾏｴﾀﾞ"
        bankListArray(71) = "手稲前田"

        bankListArray(72) = "027"
        bankListArray(73) = "ｵｼﾔﾏﾝﾍﾞ"
        bankListArray(74) = "長万部"

        bankListArray(75) = "028"
        bankListArray(76) = "ｺﾄﾆ"
        bankListArray(77) = "琴似"

        bankListArray(78) = "029"
        bankListArray(79) = "ｲﾜﾅｲ"
        bankListArray(80) = "岩内"

        bankListArray(81) = "030"
        bankListArray(82) = "ｲﾜﾅｲﾋｶﾞｼ"
        bankListArray(83) = "岩内東出張所"

        bankListArray(84) = "033"
        bankListArray(85) = "ﾋｶﾞｼﾅｴﾎﾞ"
        bankListArray(86) = "東苗穂"

        bankListArray(87) = "034"
        bankListArray(88) = "ﾋｶﾞｼｻﾂﾎﾟﾛ"
        bankListArray(89) = "東札幌"

        bankListArray(90) = "035"
        bankListArray(91) = "ｼﾛｲｼ"
        bankListArray(92) = "白石"

        bankListArray(93) = "036"
        bankListArray(94) = "ﾊｸﾖｳ"
        bankListArray(95) = "白楊"

        bankListArray(96) = "037"
        ' Kana names write contracted and doubled sounds with full-size half-width letters, as in
        ' ﾁﾕｳｵｳｼｼﾞﾖｳ with full-size ﾕ and ﾖ. Every kana string shown follows this form, so new
        ' rows written the same way stay consistent with the rest.
        bankListArray(97) = "ﾁﾕｳｵｳｼｼﾞﾖｳ"
        bankListArray(98) = "中央市場"

        bankListArray(99) = "038"
        bankListArray(100) = "ﾊﾅｶﾜ"
        bankListArray(101) = "花川"

        bankListArray(102) = "039"
        bankListArray(103) = "ｷﾖﾀ"
        bankListArray(104) = "清田"

        bankListArray(105) = "041"
        bankListArray(106) = "ﾄﾖﾋﾗ"
        bankListArray(107) = "豊平"

        bankListArray(108) = "042"
        bankListArray(109) = "ﾎﾝﾁﾖｳ"
        bankListArray(110) = "本町出張所"

        bankListArray(111) = "043"
        bankListArray(112) = "ﾕｳﾊﾞﾘﾁﾕｳｵｳ"
        bankListArray(113) = "夕張中央"

        bankListArray(114) = "045"
        bankListArray(115) = "ﾇﾏﾉｻﾜ"
        bankListArray(116) = "沼の沢代理店"

        bankListArray(117) = "046"
        bankListArray(118) = "ｵｸｻﾜ"
        bankListArray(119) = "奥沢"

        bankListArray(120) = "047"
        bankListArray(121) = "ﾊﾏﾁﾖｳ"
        bankListArray(122) = "浜町代理店"

        bankListArray(123) = "048"
        bankListArray(124) = "ﾌﾙﾋﾞﾗ"
        bankListArray(125) = "古平"

        ' The final triple fills indices 126 to 128, ending exactly at the declared bound. Any row
        ' added after it needs the bound raised first.
        bankListArray(126) = "049"
        bankListArray(127) = "ﾋﾞｸﾆ"
        bankListArray(128) = "美国代理店"

        ' Passes the 42-branch array and the caller's code to bankSub and returns its result
        ' unchanged.
        Return bankSub(i支店コード, bankListArray)
    End Function

    ''' <summary>
    ''' Table for bank 1020. It has the same bound, 128, as 1018, so it also holds 42 branches,
    ''' though the codes differ.
    ''' </summary>
    Private Function bankListProc1020(ByVal i支店コード As String) As String
        Dim bankListArray(128) As String
        bankListArray(0) = "1020"
        bankListArray(1) = "ｱｻﾋｶﾜｼﾝｷﾝ"
        bankListArray(2) = "旭川信金"

        bankListArray(3) = "001"
        bankListArray(4) = "ﾎﾝﾃﾝ"
        bankListArray(5) = "本店"

        bankListArray(6) = "002"
        bankListArray(7) = "ｷﾞﾝｻﾞ"
        bankListArray(8) = "銀座"

        bankListArray(9) = "003"
        bankListArray(10) = "ﾎｸｾｲ"
        bankListArray(11) = "北星"

        bankListArray(12) = "004"
        bankListArray(13) = "ｶｸﾞﾗ"
        bankListArray(14) = "神楽"

        bankListArray(15) = "005"
        bankListArray(16) = "ﾋｶﾞｼ"
        bankListArray(17) = "東"

        bankListArray(18) = "006"
        bankListArray(19) = "ｽｴﾋﾛ"
        bankListArray(20) = "末広"

        bankListArray(21) = "007"
        bankListArray(22) = "ｼﾝｱｻﾋｶﾜ"
        bankListArray(23) = "新旭川"

        bankListArray(24) = "008"
        bankListArray(25) = "ﾆｼ"
        bankListArray(26) = "西"

        bankListArray(27) = "009"
        bankListArray(28) = "ﾋｶﾞｼｱｻﾋｶﾜ"
        bankListArray(29) = "東旭川"

        bankListArray(30) = "010"
        bankListArray(31) = "ﾄﾖｵｶ"
        bankListArray(32) = "豊岡"

        bankListArray(33) = "011"
        bankListArray(34) = "ﾋﾟﾂﾌﾟ"
        bankListArray(35) = "比布"

        ' The kanji 西神楽特別 carries the suffix 特別, which its kana ﾆｼｶｸﾞﾗ lacks, showing again that
        ' the two name fields are stored independently.
        bankListArray(36) = "012"
        bankListArray(37) = "ﾆｼｶｸﾞﾗ"
        bankListArray(38) = "西神楽特別"

        bankListArray(39) = "013"
        bankListArray(40) = "ﾅｶﾞﾔﾏ"
        bankListArray(41) = "永山"

        bankListArray(42) = "014"
        bankListArray(43) = "ﾁｶﾌﾞﾐ"
        bankListArray(44) = "近文"

        bankListArray(45) = "015"
        bankListArray(46) = "ｱｲﾍﾞﾂ"
        bankListArray(47) = "愛別"

        bankListArray(48) = "016"
        bankListArray(49) = "ｶﾐｶﾜ"
        bankListArray(50) = "上川"

        bankListArray(51) = "017"
        bankListArray(52) = "ﾄｳﾏ"
        bankListArray(53) = "当麻"

        bankListArray(54) = "018"
        bankListArray(55) = "ｴｷﾏｴ"
        bankListArray(56) = "駅前"

        bankListArray(57) = "019"
        bankListArray(58) = "ｶﾑｲ"
        bankListArray(59) = "神居"

        bankListArray(60) = "020"
        bankListArray(61) = "ﾄｳｺｳ"
        bankListArray(62) = "東光"

        bankListArray(63) = "022"
        bankListArray(64) = "ｱﾀｺﾞ"
        bankListArray(65) = "あたご"

        bankListArray(66) = "023"
        bankListArray(67) = "ﾘﾕｳﾂｳﾀﾞﾝﾁ"
        bankListArray(68) = "流通団地"

        bankListArray(69) = "024"
        bankListArray(70) = "ﾐﾅﾐ"
        bankListArray(71) = "南出張所"

        bankListArray(72) = "025"
        bankListArray(73) = "ｻﾂﾎﾟﾛ"
        bankListArray(74) = "札幌"

        ' The kana ﾐﾄﾞﾘｶﾞｵｶ is written 緑が丘 here but 緑ヶ丘 in the 1026 table. Kanji text is not
        ' normalized across tables, so comparing kanji between banks can fail where the kana
        ' match.
        bankListArray(75) = "026"
        bankListArray(76) = "ﾐﾄﾞﾘｶﾞｵｶ"
        bankListArray(77) = "緑が丘"

        bankListArray(78) = "027"
        bankListArray(79) = "ﾁﾕｳﾜ"
        bankListArray(80) = "忠和"

        bankListArray(81) = "028"
        bankListArray(82) = "ﾋﾗｷﾞｼ"
        bankListArray(83) = "平岸"

        bankListArray(84) = "030"
        bankListArray(85) = "ﾐﾅﾐﾛｸｼﾞﾖｳ"
        bankListArray(86) = "南六条出張所"

        bankListArray(87) = "031"
        bankListArray(88) = "ﾄｳﾎｸﾄﾞｵﾘ"
        bankListArray(89) = "東北通"

        bankListArray(90) = "032"
        bankListArray(91) = "ﾄｳｺｳﾋｶﾞｼ"
        bankListArray(92) = "東光東"

        bankListArray(93) = "033"
        bankListArray(94) = "ｽｴﾋﾛｷﾀ"
        bankListArray(95) = "末広北"

        bankListArray(96) = "034"
        bankListArray(97) = "ｻｶｴﾏﾁ"
        bankListArray(98) = "栄町"

        bankListArray(99) = "035"
        bankListArray(100) = "ｼﾕﾝｺｳ"
        bankListArray(101) = "春光出張所"

        bankListArray(102) = "036"
        bankListArray(103) = "ﾅｶﾞﾔﾏﾐﾅﾐ"
        bankListArray(104) = "永山南"

        bankListArray(105) = "037"
        bankListArray(106) = "ｺﾄﾆ"
        bankListArray(107) = "琴似"

        bankListArray(108) = "038"
        bankListArray(109) = "ﾌﾗﾉ"
        bankListArray(110) = "富良野"

        bankListArray(111) = "039"
        bankListArray(112) = "ｶﾐﾌﾗﾉ"
        bankListArray(113) = "上富良野"

        bankListArray(114) = "040"
        bankListArray(115) = "ﾋﾞｴｲ"
        bankListArray(116) = "美瑛"

        bankListArray(117) = "043"
        bankListArray(118) = "ﾅｶﾌﾗﾉ"
        bankListArray(119) = "中富良野"

        bankListArray(120) = "044"
        bankListArray(121) = "ﾐﾅﾐﾌﾗﾉ"
        bankListArray(122) = "南富良野出張所"

        bankListArray(123) = "047"
        bankListArray(124) = "ｲﾁｼﾞﾖｳ"
        bankListArray(125) = "一条出張所"

        ' Codes jump from 047 to 054, and the last triple occupies indices 126 to 128, matching
        ' the bound of 128.
        bankListArray(126) = "054"
        bankListArray(127) = "ｼﾑｶﾂﾌﾟ"
        bankListArray(128) = "占冠出張所"

        ' Returns bankSub's result for this bank's table.
        Return bankSub(i支店コード, bankListArray)
    End Function

    ''' <summary>
    ''' Table for bank 1021. Its bound is 74 = 3 × 25 − 1, giving 24 branches, and the codes run 001
    ''' to 024 with no gaps. Here the k-th branch has code k, so "017" 旭川 sits at indices 51 to 53.
    ''' </summary>
    Private Function bankListProc1021(ByVal i支店コード As String) As String
        Dim bankListArray(74) As String
        bankListArray(0) = "1021"
        bankListArray(1) = "ﾜﾂｶﾅｲｼﾝｷﾝ"
        bankListArray(2) = "稚内信金"

        bankListArray(3) = "001"
        bankListArray(4) = "ﾎﾝﾃﾝ"
        bankListArray(5) = "本店"

        bankListArray(6) = "002"
        bankListArray(7) = "ﾐﾅﾐ"
        bankListArray(8) = "南"

        bankListArray(9) = "003"
        bankListArray(10) = "ｷﾀ"
        bankListArray(11) = "北"

        bankListArray(12) = "004"
        bankListArray(13) = "ﾋｶﾞｼ"
        bankListArray(14) = "東"

        bankListArray(15) = "005"
        bankListArray(16) = "ｵﾆｼﾍﾞﾂ"
        bankListArray(17) = "鬼志別"

        bankListArray(18) = "006"
        bankListArray(19) = "ﾊﾏﾄﾝﾍﾞﾂ"
        bankListArray(20) = "浜頓別"

        bankListArray(21) = "007"
        bankListArray(22) = "ｴｻｼ"
        bankListArray(23) = "枝幸"

        bankListArray(24) = "008"
        bankListArray(25) = "ﾅｶﾄﾝﾍﾞﾂ"
        bankListArray(26) = "中頓別"

        bankListArray(27) = "009"
        bankListArray(28) = "ｳﾀﾉﾎﾞﾘ"
        bankListArray(29) = "歌登"

        bankListArray(30) = "010"
        bankListArray(31) = "ﾄﾖﾄﾐ"
        bankListArray(32) = "豊富"

        bankListArray(33) = "011"
        bankListArray(34) = "ﾎﾛﾉﾍﾞ"
        bankListArray(35) = "幌延"

        bankListArray(36) = "012"
        bankListArray(37) = "ﾃｼｵ"
        bankListArray(38) = "天塩"

        bankListArray(39) = "013"
        bankListArray(40) = "ｴﾝﾍﾞﾂ"
        bankListArray(41) = "遠別"

        bankListArray(42) = "014"
        bankListArray(43) = "ﾘｼﾘﾌｼﾞ"
        bankListArray(44) = "利尻富士"

        bankListArray(45) = "015"
        bankListArray(46) = "ﾘｼﾘ"
        bankListArray(47) = "利尻"

        bankListArray(48) = "016"
        bankListArray(49) = "ﾚﾌﾞﾝ"
        bankListArray(50) = "礼文"

        bankListArray(51) = "017"
        bankListArray(52) = "ｱｻﾋｶﾜ"
        bankListArray(53) = "旭川"

        bankListArray(54) = "018"
        bankListArray(55) = "ｶﾑｲ"
        bankListArray(56) = "神居"

        bankListArray(57) = "019"
        bankListArray(58) = "ｽｴﾋﾛ"
        bankListArray(59) = "末広"

        bankListArray(60) = "020"
        bankListArray(61) = "ｵｵﾑ"
        bankListArray(62) = "雄武"

        bankListArray(63) = "021"
        bankListArray(64) = "ﾄﾐｵｶ"
        bankListArray(65) = "富岡"

        bankListArray(66) = "022"
        bankListArray(67) = "ｻﾂﾎﾟﾛ"
        bankListArray(68) = "札幌"

        bankListArray(69) = "023"
        bankListArray(70) = "ｷﾖﾀ"
        bankListArray(71) = "清田"

        bankListArray(72) = "024"
        bankListArray(73) = "ｺﾄﾆ"
        bankListArray(74) = "琴似"

        ' Same handoff to bankSub as the other tables.
        Return bankSub(i支店コード, bankListArray)
    End Function

    ''' <summary>
    ''' Table for bank 1022. Its bound is 56 = 3 × 19 − 1, giving 18 branches.
    ''' </summary>
    Private Function bankListProc1022(ByVal i支店コード As String) As String
        Dim bankListArray(56) As String
        bankListArray(0) = "1022"
        bankListArray(1) = "ﾙﾓｲｼﾝｷﾝ"
        bankListArray(2) = "留萌信金"

        ' The first branch code, 001, is 中央 rather than 本店, and code 002 has no row. No method
        ' here assumes that 001 is the head office.
        bankListArray(3) = "001"
        bankListArray(4) = "ﾁﾕｳｵｳ"
        bankListArray(5) = "中央"

        bankListArray(6) = "003"
        bankListArray(7) = "ﾏｼｹ"
        bankListArray(8) = "増毛"

        bankListArray(9) = "004"
        bankListArray(10) = "ｵﾋﾞﾗ"
        bankListArray(11) = "小平"

        bankListArray(12) = "005"
        bankListArray(13) = "ｵﾆｼｶ"
        bankListArray(14) = "鬼鹿"

        bankListArray(15) = "006"
        bankListArray(16) = "ｺﾀﾝﾍﾞﾂ"
        bankListArray(17) = "古丹別"

        bankListArray(18) = "007"
        bankListArray(19) = "ﾄﾏﾏｴ"
        bankListArray(20) = "苫前"

        bankListArray(21) = "008"
        bankListArray(22) = "ﾊﾎﾞﾛ"
        bankListArray(23) = "羽幌"

        bankListArray(24) = "009"
        bankListArray(25) = "ｱｻﾋｶﾜ"
        bankListArray(26) = "旭川"

        bankListArray(27) = "010"
        bankListArray(28) = "ｱｻﾋｶﾜｷﾀ"
        bankListArray(29) = "旭川北"

        bankListArray(30) = "011"
        bankListArray(31) = "ｱｻﾋｶﾜﾋｶﾞｼ"
        bankListArray(32) = "旭川東"

        bankListArray(33) = "012"
        bankListArray(34) = "ｼﾖｻﾝﾍﾞﾂ"
        bankListArray(35) = "初山別"

        bankListArray(36) = "013"
        bankListArray(37) = "ｵｷﾐ"
        bankListArray(38) = "沖見"

        bankListArray(39) = "014"
        bankListArray(40) = "ｱﾀｺﾞ"
        bankListArray(41) = "あたご"

        bankListArray(42) = "015"
        bankListArray(43) = "ｻﾂﾎﾟﾛ"
        bankListArray(44) = "札幌"

        bankListArray(45) = "016"
        bankListArray(46) = "ｼﾝｶﾜ"
        bankListArray(47) = "新川"

        bankListArray(48) = "017"
        bankListArray(49) = "ｻﾂﾎﾟﾛﾆｼ"
        bankListArray(50) = "札幌西"

        bankListArray(51) = "018"
        bankListArray(52) = "ﾂｷｻﾑ"
        bankListArray(53) = "月寒"

        ' 本店 has code 050 and comes last, keeping the rising code order. It fills indices 54 to
        ' 56, the end of the array.
        bankListArray(54) = "050"
        bankListArray(55) = "ﾎﾝﾃﾝ"
        bankListArray(56) = "本店"

        ' Returns bankSub's result for the caller's code against this 18-branch table.
        Return bankSub(i支店コード, bankListArray)
    End Function

    ''' <summary>
    ''' Table for bank 1024. Its bound is 62 = 3 × 21 − 1, giving 20 branches. Codes 007, 016 to 018
    ''' and 022 have no rows.
    ''' </summary>
    Private Function bankListProc1024(ByVal i支店コード As String) As String
        Dim bankListArray(62) As String
        bankListArray(0) = "1024"
        bankListArray(1) = "ﾎｸｾｲｼﾝｷﾝ"
        bankListArray(2) = "北星信金"

        bankListArray(3) = "001"
        bankListArray(4) = "ﾎﾝﾃﾝ"
        bankListArray(5) = "本店"

        bankListArray(6) = "002"
        bankListArray(7) = "ﾋﾞﾌｶ"
        bankListArray(8) = "美深"

        bankListArray(9) = "003"
        bankListArray(10) = "ｼﾓｶﾜ"
        bankListArray(11) = "下川"

        bankListArray(12) = "004"
        bankListArray(13) = "ﾌｳﾚﾝ"
        bankListArray(14) = "風連"

        bankListArray(15) = "005"
        bankListArray(16) = "ﾅｶｶﾞﾜ"
        bankListArray(17) = "中川"

        bankListArray(18) = "006"
        bankListArray(19) = "ｵﾄｲﾈﾂﾌﾟ"
        bankListArray(20) = "音威子府"

        bankListArray(21) = "008"
        bankListArray(22) = "ｱｻﾋｶﾜ"
        bankListArray(23) = "旭川"

        bankListArray(24) = "009"
        bankListArray(25) = "ｱｻﾋｶﾜｷﾀ"
        bankListArray(26) = "旭川北"

        bankListArray(27) = "010"
        bankListArray(28) = "ﾁﾕｳｵｳﾄﾞｵﾘ"
        bankListArray(29) = "中央通"

        bankListArray(30) = "011"
        bankListArray(31) = "ｺｳｴﾝﾄﾞｵﾘ"
        bankListArray(32) = "公園通"

        bankListArray(33) = "012"
        bankListArray(34) = "ﾌﾚｱｲ"
        bankListArray(35) = "ふれあい"

        bankListArray(36) = "013"
        bankListArray(37) = "ﾅｶﾞﾔﾏ"
        bankListArray(38) = "永山"

        ' The kanji 士別中央営業部 is the longest name in this table and has a suffix absent from its
        ' kana ﾌﾘｶﾞﾅ-style partner ｼﾍﾞﾂﾁﾕｳｵｳ.
        bankListArray(39) = "014"
        bankListArray(40) = "ｼﾍﾞﾂﾁﾕｳｵｳ"
        bankListArray(41) = "士別中央営業部"

        bankListArray(42) = "015"
        bankListArray(43) = "ｼﾍﾞﾂｷﾀ"
        bankListArray(44) = "士別北"

        bankListArray(45) = "019"
        bankListArray(46) = "ｱｻﾋ"
        bankListArray(47) = "朝日"

        bankListArray(48) = "020"
        bankListArray(49) = "ｹﾝﾌﾞﾁ"
        bankListArray(50) = "剣渕"

        bankListArray(51) = "021"
        bankListArray(52) = "ﾜﾂｻﾑ"
        bankListArray(53) = "和寒"

        bankListArray(54) = "023"
        bankListArray(55) = "ﾄｳｺｳ"
        bankListArray(56) = "東光"

        bankListArray(57) = "024"
        bankListArray(58) = "ｷﾝｾｲﾊﾞｼ"
        bankListArray(59) = "金星橋"

        bankListArray(60) = "025"
        bankListArray(61) = "ｻﾂﾎﾟﾛ"
        bankListArray(62) = "札幌"

        ' Passes this table to bankSub and returns its result unchanged.
        Return bankSub(i支店コード, bankListArray)
    End Function

    ''' <summary>
    ''' Table for bank 1026. Its bound is 98 = 3 × 33 − 1, giving 32 branches.
    ''' </summary>
    Private Function bankListProc1026(ByVal i支店コード As String) As String
        Dim bankListArray(98) As String
        bankListArray(0) = "1026"
        bankListArray(1) = "ｵﾋﾞﾋﾛｼﾝｷﾝ"
        bankListArray(2) = "帯広信金"

        bankListArray(3) = "001"
        bankListArray(4) = "ﾎﾝﾃﾝ"
        bankListArray(5) = "本店"

        bankListArray(6) = "002"
        bankListArray(7) = "ﾁﾕｳｵｳ"
        bankListArray(8) = "中央"

        bankListArray(9) = "003"
        bankListArray(10) = "ｵﾄﾌｹ"
        bankListArray(11) = "音更"

        bankListArray(12) = "004"
        bankListArray(13) = "ｶﾐｼﾎﾛ"
        bankListArray(14) = "上士幌"

        bankListArray(15) = "005"
        bankListArray(16) = "ﾒﾑﾛ"
        bankListArray(17) = "芽室"

        bankListArray(18) = "006"
        bankListArray(19) = "ｼｶｵｲ"
        bankListArray(20) = "鹿追"

        bankListArray(21) = "007"
        bankListArray(22) = "ｳﾗﾎﾛ"
        bankListArray(23) = "浦幌"

        bankListArray(24) = "008"
        bankListArray(25) = "ﾀｲｷ"
        bankListArray(26) = "大樹"

        bankListArray(27) = "009"
        bankListArray(28) = "ﾐｶｹﾞ"
        bankListArray(29) = "御影"

        bankListArray(30) = "010"
        bankListArray(31) = "ｱｼﾖﾛ"
        bankListArray(32) = "足寄"

        bankListArray(33) = "011"
        bankListArray(34) = "ﾀｲｼﾖｳ"
        bankListArray(35) = "大正"

        bankListArray(36) = "012"
        bankListArray(37) = "ｼﾎﾛ"
        bankListArray(38) = "士幌"

        bankListArray(39) = "013"
        bankListArray(40) = "ｼﾐｽﾞ"
        bankListArray(41) = "清水"

        bankListArray(42) = "014"
        bankListArray(43) = "ﾋｶﾞｼ"
        bankListArray(44) = "東"

        bankListArray(45) = "015"
        bankListArray(46) = "ﾄﾖｺﾛ"
        bankListArray(47) = "豊頃"

        bankListArray(48) = "016"
        bankListArray(49) = "ｼﾝﾄｸ"
        bankListArray(50) = "新得"

        ' Code 017 is absent, so 018 follows 016. The kanji 緑ヶ丘 uses ヶ, unlike the 緑が丘 spelling in
        ' the 1020 table for the same kana.
        bankListArray(51) = "018"
        bankListArray(52) = "ﾐﾄﾞﾘｶﾞｵｶ"
        bankListArray(53) = "緑ヶ丘"

        bankListArray(54) = "019"
        bankListArray(55) = "ﾘｸﾍﾞﾂ"
        bankListArray(56) = "陸別"

        bankListArray(57) = "020"
        bankListArray(58) = "ﾆｼ"
        bankListArray(59) = "西"

        bankListArray(60) = "021"
        bankListArray(61) = "ｷﾉ"
        bankListArray(62) = "木野"

        bankListArray(63) = "023"
        bankListArray(64) = "ｻﾂﾅｲ"
        bankListArray(65) = "札内"

        bankListArray(66) = "024"
        bankListArray(67) = "ﾊｸﾘﾝﾀﾞｲ"
        bankListArray(68) = "柏林台"

        bankListArray(69) = "025"
        bankListArray(70) = "ｲﾅﾀﾞ"
        bankListArray(71) = "稲田"

        bankListArray(72) = "026"
        bankListArray(73) = "ﾃﾞﾝｼﾝﾄﾞｵﾘ"
        bankListArray(74) = "電信通"

        bankListArray(75) = "027"
        bankListArray(76) = "ﾋﾛｵ"
        bankListArray(77) = "広尾"

        bankListArray(78) = "029"
        bankListArray(79) = "ｷﾀ"
        bankListArray(80) = "北"

        bankListArray(81) = "030"
        bankListArray(82) = "ﾘﾖｸｾｲ"
        bankListArray(83) = "緑西"

        bankListArray(84) = "031"
        bankListArray(85) = "ｶｲｾｲ"
        bankListArray(86) = "開西"

        bankListArray(87) = "032"
        bankListArray(88) = "ﾎﾝﾍﾞﾂ"
        bankListArray(89) = "本別"

        bankListArray(90) = "033"
        bankListArray(91) = "ﾅｶｻﾂﾅｲ"
        bankListArray(92) = "中札内"

        bankListArray(93) = "034"
        bankListArray(94) = "ﾂﾂｼﾞｶﾞｵｶ"
        bankListArray(95) = "つつじが丘"

        bankListArray(96) = "035"
        bankListArray(97) = "ﾊﾙｺﾏﾄﾞｵﾘ"
        bankListArray(98) = "春駒通"

        ' Returns bankSub's result for this bank's 32-branch table.
        Return bankSub(i支店コード, bankListArray)
    End Function

    ''' <summary>
    ''' Table for bank 1027. Its bound is 56, the same as 1022, so it holds 18 branches. Codes 005
    ''' and 007 have no rows.
    ''' </summary>
    Private Function bankListProc1027(ByVal i支店コード As String) As String
        Dim bankListArray(56) As String
        bankListArray(0) = "1027"
        bankListArray(1) = "ｸｼﾛｼﾝｷﾝ"
        bankListArray(2) = "釧路信金"

        bankListArray(3) = "001"
        bankListArray(4) = "ﾎﾝﾃﾝ"
        ' The last triple, "035" 春駒通, fills indices 96 to 98, matching the bound of 98.
        bankListArray(5) = "本店"

        bankListArray(6) = "002"
        bankListArray(7) = "ﾐﾅﾐ"
        bankListArray(8) = "南"

        bankListArray(9) = "003"
        bankListArray(10) = "ｼﾛﾔﾏ"
        bankListArray(11) = "城山"

        bankListArray(12) = "004"
        bankListArray(13) = "ｷﾖｳｴｲｵｵﾄﾞｵﾘ"
        bankListArray(14) = "共栄大通"

        bankListArray(15) = "006"
        bankListArray(16) = "ﾃｼｶｶﾞ"
        bankListArray(17) = "弟子屈"

        bankListArray(18) = "008"
        bankListArray(19) = "ｱｶﾝ"
        bankListArray(20) = "阿寒"

        bankListArray(21) = "009"
        bankListArray(22) = "ｱｶﾝｺﾊﾝ"
        bankListArray(23) = "阿寒湖畔"

        bankListArray(24) = "010"
        bankListArray(25) = "ｼﾗﾇｶ"
        bankListArray(26) = "白糠"

        bankListArray(27) = "011"
        bankListArray(28) = "ﾊﾙﾄﾘ"
        bankListArray(29) = "春採"

        bankListArray(30) = "012"
        bankListArray(31) = "ｱｲｺｸ"
        bankListArray(32) = "愛国"

        bankListArray(33) = "013"
        bankListArray(34) = "ﾆｼｺｳ"
        bankListArray(35) = "西港"

        bankListArray(36) = "014"
        bankListArray(37) = "ｻｸﾗｶﾞｵｶ"
        bankListArray(38) = "桜ヶ岡"

        bankListArray(39) = "015"
        bankListArray(40) = "ﾐﾊﾗ"
        bankListArray(41) = "美原"

        bankListArray(42) = "016"
        bankListArray(43) = "ﾑｻ"
        bankListArray(44) = "武佐"

        bankListArray(45) = "017"
        bankListArray(46) = "ｷﾊﾞ"
        bankListArray(47) = "木場"

        ' The branch name ｵﾋﾞﾋﾛ matches the kana of another bank's name. That is harmless, because
        ' this array holds only bank 1027's rows.
        bankListArray(48) = "018"
        bankListArray(49) = "ｵﾋﾞﾋﾛ"
        bankListArray(50) = "帯広"

        bankListArray(51) = "019"
        bankListArray(52) = "ｼﾖｳﾜ"
        bankListArray(53) = "昭和"

        bankListArray(54) = "020"
        bankListArray(55) = "ｵﾋﾞﾋﾛﾆｼ"
        bankListArray(56) = "帯広西"

        ' Hands the caller's code and this array to bankSub and returns the result unchanged.
        Return bankSub(i支店コード, bankListArray)
    End Function

    ''' <summary>
    ''' Table for bank 1028. Its bound is 65 = 3 × 22 − 1, giving 21 branches. Codes 010, 012, 021
    ''' and 023 have no rows.
    ''' </summary>
    Private Function bankListProc1028(ByVal i支店コード As String) As String
        Dim bankListArray(65) As String
        bankListArray(0) = "1028"
        bankListArray(1) = "ﾀﾞｲﾁﾐﾗｲｼﾝｷﾝ"
        bankListArray(2) = "大地みらい信金"

        bankListArray(3) = "001"
        bankListArray(4) = "ﾎﾝﾃﾝ"
        bankListArray(5) = "本店"

        bankListArray(6) = "002"
        bankListArray(7) = "ﾅｶｼﾍﾞﾂ"
        bankListArray(8) = "中標津"

        bankListArray(9) = "003"
        bankListArray(10) = "ﾗｳｽ"
        bankListArray(11) = "羅臼"

        bankListArray(12) = "004"
        bankListArray(13) = "ｼﾍﾞﾂ"
        bankListArray(14) = "標津"

        bankListArray(15) = "005"
        bankListArray(16) = "ﾍﾞﾂｶｲ"
        bankListArray(17) = "別海"

        bankListArray(18) = "006"
        bankListArray(19) = "ﾊﾎﾞﾏｲ"
        bankListArray(20) = "歯舞"

        bankListArray(21) = "007"
        bankListArray(22) = "ｸｼﾛ"
        bankListArray(23) = "釧路"

        bankListArray(24) = "008"
        bankListArray(25) = "ｸｼﾛｼﾝﾊﾞｼ"
        bankListArray(26) = "釧路新橋"

        bankListArray(27) = "009"
        bankListArray(28) = "ｴｷﾏｴ"
        bankListArray(29) = "駅前"

        bankListArray(30) = "011"
        bankListArray(31) = "ｸｼﾛﾋｶﾞｼ"
        bankListArray(32) = "釧路東"

        bankListArray(33) = "013"
        bankListArray(34) = "ｻｸﾗｶﾞｵｶ"
        bankListArray(35) = "桜ヶ岡"

        bankListArray(36) = "014"
        bankListArray(37) = "ｼﾗﾇｶ"
        bankListArray(38) = "白糠"

        bankListArray(39) = "015"
        bankListArray(40) = "ﾆｼｼﾕﾝﾍﾞﾂ"
        bankListArray(41) = "西春別"

        bankListArray(42) = "016"
        bankListArray(43) = "ｱｹﾎﾞﾉ"
        bankListArray(44) = "あけぼの"

        bankListArray(45) = "017"
        bankListArray(46) = "ｱﾂｹｼ"
        bankListArray(47) = "厚岸"

        bankListArray(48) = "018"
        bankListArray(49) = "ﾏﾂﾊﾞﾁﾖｳ"
        bankListArray(50) = "松葉町"

        bankListArray(51) = "019"
        bankListArray(52) = "ﾊﾏﾅｶ"
        bankListArray(53) = "浜中"

        bankListArray(54) = "020"
        bankListArray(55) = "ｼﾍﾞﾁﾔ"
        bankListArray(56) = "標茶"

        ' Code 022 reuses the kana ﾑｻ and kanji 武佐 also found in the 1027 table. They do not
        ' clash, because each bank's array is separate.
        bankListArray(57) = "022"
        bankListArray(58) = "ﾑｻ"
        bankListArray(59) = "武佐"

        ' In ﾄﾂﾄﾘﾆｼ, the doubled sound is written with a full-size ﾂ, following the same kana form
        ' as every other table here.
        bankListArray(60) = "024"
        bankListArray(61) = "ﾄﾂﾄﾘﾆｼ"
        bankListArray(62) = "鳥取西"

        bankListArray(63) = "025"
        bankListArray(64) = "ｵﾝﾍﾞﾂ"
        bankListArray(65) = "音別"

        ' Returns bankSub's result for the caller's code against this 21-branch table.
        Return bankSub(i支店コード, bankListArray)
    End Function

End Class
