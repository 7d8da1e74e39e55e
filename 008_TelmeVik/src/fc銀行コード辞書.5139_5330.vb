' Provides one private function per four-digit institution code. Each function builds a fixed
' table holding that institution's names and its branches, then hands the table, together with the
' requested branch code, to bankSub. Every table has the same layout: element 0 is the institution
' code, 1 is the half-width katakana name and 2 is the kanji name. After that come repeating
' triples of three-character branch code, half-width katakana branch name and kanji branch name.
' The functions share no state and rebuild their array on every call, so they can be called in any
' order. In every function shown, the numeric suffix of its name equals the code stored at element
' 0.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' The branch code parameter is passed through untouched. The stored codes it sits beside are
    ''' three-character, zero-padded strings such as "003", never bare numbers.
    ''' </summary>
    Private Function bankListProc5139(i支店コード As String) As String

        ' The upper bound follows from the branch count as 3 + 3 × branches − 1. Here 9 branches
        ' (001 to 009, no gaps) give 3 + 27 − 1 = 29, so the array holds 30 elements.
        Dim list(29) As String
        ' Slots 0 to 2 form the institution header. Branch triples therefore start at index 3, and
        ' the branch at zero-based position k occupies indexes 3 + 3k, 4 + 3k and 5 + 3k. For
        ' example, branch 009 here is the ninth entry (k = 8), so it lands at 27, 28 and 29.
        list(0) = "5139"
        list(1) = "ｲｾﾊﾗｼﾉｳｷﾖｳ"
        list(2) = "伊勢原市農協"
        list(3) = "001"
        list(4) = "ﾎﾝｼﾖ"
        list(5) = "本所"
        list(6) = "002"
        list(7) = "ｲｾﾊﾗ"
        list(8) = "伊勢原"
        list(9) = "003"
        list(10) = "ｵｵﾔﾏ"
        list(11) = "大山"
        list(12) = "004"
        list(13) = "ﾀｶﾍﾞﾔ"
        list(14) = "高部屋"
        list(15) = "005"
        list(16) = "ﾅﾙｾ"
        list(17) = "成瀬"
        list(18) = "006"
        list(19) = "ﾋﾋﾞﾀ"
        list(20) = "比々多"
        list(21) = "007"
        list(22) = "ｵｵﾀ"
        list(23) = "大田"
        list(24) = "008"
        list(25) = "ｲｼﾀﾞ"
        list(26) = "石田"
        list(27) = "009"
        list(28) = "ｴｷﾏｴ"
        list(29) = "駅前"

        ' The function's result is whatever bankSub returns for this branch code and table. No
        ' check on the branch code happens before the call, so a code absent from the table is
        ' left entirely to bankSub.
        Return bankSub(i支店コード, list)

    End Function

    Private Function bankListProc5140(i支店コード As String) As String

        ' Ten branches (001 to 010) give 3 + 30 = 33 elements and an upper bound of 32. Adding a
        ' branch means raising this bound by 3 before writing the new triple. Otherwise the first
        ' new assignment throws IndexOutOfRangeException.
        Dim list(32) As String
        list(0) = "5140"
        list(1) = "ﾊﾀﾞﾉｼﾉｳｷﾖｳ"
        list(2) = "秦野市農協"
        list(3) = "001"
        list(4) = "ﾎﾝｼﾖ"
        list(5) = "本所"
        list(6) = "002"
        list(7) = "ｵｵﾈ"
        list(8) = "大根"
        list(9) = "003"
        list(10) = "ﾂﾙﾏｷ"
        list(11) = "鶴巻"
        list(12) = "004"
        list(13) = "ﾎﾝﾁﾖｳ"
        list(14) = "本町"
        list(15) = "005"
        list(16) = "ﾋｶﾞｼ"
        list(17) = "東"
        list(18) = "006"
        list(19) = "ﾐﾅﾐ"
        list(20) = "南"
        list(21) = "007"
        list(22) = "ｷﾀ"
        list(23) = "北"
        list(24) = "008"
        list(25) = "ﾆｼ"
        list(26) = "西"
        list(27) = "009"
        list(28) = "ｶﾐ"
        list(29) = "上"
        ' The code "010" is kept as a three-character string, just as "001" to "009" are, so every
        ' branch code in the table has the same width.
        list(30) = "010"
        list(31) = "ﾊﾀﾞﾉｴｷﾏｴ"
        list(32) = "秦野駅前"

        Return bankSub(i支店コード, list)

    End Function

    ''' <summary>
    ''' Branch codes in this table are not contiguous: 004, 011, 014, 016, 019 and others are
    ''' absent. The array position of a branch therefore cannot be computed from its code; the
    ''' entries are only written in ascending code order.
    ''' </summary>
    Private Function bankListProc5147(i支店コード As String) As String

        ' There are 33 triples, from index 3 through 101: 99 elements, divided by 3, gives 33.
        ' That makes the upper bound 3 + 99 − 1 = 101.
        Dim list(101) As String
        list(0) = "5147"
        list(1) = "ｶﾅｶﾞﾜｾｲｼﾖｳﾉｳｷﾖｳ"
        list(2) = "かながわ西湘農協"
        list(3) = "001"
        list(4) = "ﾎﾝﾃﾝ"
        list(5) = "本店"
        list(6) = "002"
        list(7) = "ｸﾉ"
        list(8) = "久野"
        list(9) = "003"
        list(10) = "ｱｼｶﾞﾗ"
        list(11) = "足柄"
        list(12) = "005"
        list(13) = "ﾄﾐｽﾞ"
        list(14) = "富水"
        list(15) = "006"
        list(16) = "ｻｸﾗｲ"
        list(17) = "桜井"
        list(18) = "007"
        list(19) = "ﾄﾖｶﾜ"
        list(20) = "豊川"
        list(21) = "008"
        list(22) = "ｼﾓﾌﾅｶ"
        list(23) = "下府中"
        list(24) = "009"
        list(25) = "ｻｶﾜ"
        list(26) = "酒匂"
        list(27) = "010"
        list(28) = "ｶﾐﾌﾅｶ"
        list(29) = "上府中"
        list(30) = "012"
        list(31) = "ｼﾓｿｶﾞ"
        list(32) = "下曽我"
        list(33) = "013"
        list(34) = "ｿｶﾞ"
        list(35) = "曽我"
        list(36) = "015"
        list(37) = "ｼﾓﾅｶ"
        list(38) = "下中"
        list(39) = "017"
        list(40) = "ｶﾀｳﾗ"
        list(41) = "片浦"
        list(42) = "018"
        list(43) = "ｵｵｸﾎﾞ"
        list(44) = "大窪"
        list(45) = "020"
        list(46) = "ｺｳﾂﾞ"
        list(47) = "国府津"
        list(48) = "021"
        list(49) = "ﾊﾔｶﾜ"
        list(50) = "早川"
        list(51) = "022"
        list(52) = "ﾕｶﾞﾜﾗ"
        list(53) = "湯河原"
        list(54) = "026"
        list(55) = "ﾕｶﾞﾜﾗﾁﾕｳｵｳ"
        list(56) = "湯河原中央"
        list(57) = "032"
        list(58) = "ﾏﾅﾂﾞﾙｴｷﾏｴ"
        list(59) = "真鶴駅前"
        list(60) = "033"
        list(61) = "ﾊｺﾈ"
        list(62) = "箱根"
        list(63) = "035"
        list(64) = "ｾﾝｺﾞｸﾊﾗ"
        list(65) = "仙石原"
        list(66) = "036"
        ' The name ｵｵｲ/大井 also appears in the 5243 table under a different branch code. Each
        ' function builds its own array, so identical branch names under different institutions
        ' never share an entry.
        list(67) = "ｵｵｲ"
        list(68) = "大井"
        list(69) = "037"
        list(70) = "ｿｳﾜ"
        list(71) = "相和"
        list(72) = "038"
        list(73) = "ﾅｶｲ"
        list(74) = "中井"
        list(75) = "039"
        list(76) = "ｲﾉｸﾁ"
        list(77) = "井ノ口"
        list(78) = "040"
        list(79) = "ﾏﾂﾀﾞ"
        list(80) = "松田"
        list(81) = "041"
        list(82) = "ﾔﾏｷﾀ"
        list(83) = "山北"
        list(84) = "042"
        list(85) = "ｼﾐｽﾞ"
        list(86) = "清水"
        list(87) = "043"
        list(88) = "ﾐﾅﾐｱｼｶﾞﾗ"
        list(89) = "南足柄"
        list(90) = "044"
        list(91) = "ｵｶﾓﾄ"
        list(92) = "岡本"
        list(93) = "046"
        list(94) = "ｲﾜﾊﾗ"
        list(95) = "岩原"
        list(96) = "047"
        list(97) = "ﾌｸｻﾞﾜ"
        list(98) = "福沢"
        list(99) = "048"
        list(100) = "ｶｲｾｲ"
        list(101) = "開成"

        Return bankSub(i支店コード, list)

    End Function

    ''' <summary>
    ''' Codes run 001 to 010 and then 012 to 015, skipping 011. That gives 14 branches and an upper
    ''' bound of 3 + 42 − 1 = 44.
    ''' </summary>
    Private Function bankListProc5152(i支店コード As String) As String

        Dim list(44) As String
        list(0) = "5152"
        list(1) = "ｱﾂｷﾞｼﾉｳｷﾖｳ"
        list(2) = "厚木市農協"
        list(3) = "001"
        list(4) = "ﾎﾝｼﾖ"
        list(5) = "本所"
        list(6) = "002"
        list(7) = "ｴﾁ"
        list(8) = "依知"
        list(9) = "003"
        list(10) = "ｵｷﾞﾉ"
        list(11) = "荻野"
        list(12) = "004"
        list(13) = "ﾑﾂｱｲ"
        list(14) = "睦合"
        list(15) = "005"
        list(16) = "ｺｱﾕ"
        list(17) = "小鮎"
        list(18) = "006"
        list(19) = "ﾀﾏｶﾞﾜ"
        list(20) = "玉川"
        list(21) = "007"
        list(22) = "ﾅﾝﾓｳﾘ"
        list(23) = "南毛利"
        list(24) = "008"
        list(25) = "ｱｲｶﾜ"
        list(26) = "相川"
        list(27) = "009"
        list(28) = "ｷﾖｶﾜ"
        list(29) = "清川"
        list(30) = "010"
        list(31) = "ｱｲｺｳ"
        list(32) = "愛甲"
        list(33) = "012"
        list(34) = "ｴｷﾏｴ"
        list(35) = "駅前"
        list(36) = "013"
        list(37) = "ﾐﾔﾉｻﾄ"
        list(38) = "宮の里"
        list(39) = "014"
        ' A branch name can be as short as one kanji with a two-character kana form, as ｷﾀ/北 is
        ' here. The name slots carry no minimum length.
        list(40) = "ｷﾀ"
        list(41) = "北"
        list(42) = "015"
        list(43) = "ｴﾁﾐﾅﾐ"
        list(44) = "依知南"

        Return bankSub(i支店コード, list)

    End Function

    ''' <summary>
    ''' Six branches, 001 to 006, give an upper bound of 3 + 18 − 1 = 20.
    ''' </summary>
    Private Function bankListProc5153(i支店コード As String) As String

        Dim list(20) As String
        list(0) = "5153"
        list(1) = "ｹﾝｵｳｱｲｶﾜﾉｳｷﾖｳ"
        list(2) = "県央愛川農協"
        list(3) = "001"
        list(4) = "ﾎﾝｼﾖ"
        list(5) = "本所"
        list(6) = "002"
        list(7) = "ﾅｶﾂ"
        list(8) = "中津"
        list(9) = "003"
        list(10) = "ｶｽｶﾞﾀﾞｲ"
        ' The kanji name carries the suffix 出張所 while the katakana slot before it does not. The
        ' two name slots of a triple are therefore not always character-for-character equivalents
        ' of each other.
        list(11) = "春日台出張所"
        list(12) = "004"
        list(13) = "ﾀｶﾐﾈ"
        list(14) = "高峰"
        list(15) = "005"
        list(16) = "ﾊﾝﾊﾞﾗ"
        list(17) = "半原"
        list(18) = "006"
        list(19) = "ﾀｼﾛ"
        list(20) = "田代出張所"

        Return bankSub(i支店コード, list)

    End Function

    ''' <summary>
    ''' Seventeen consecutive branches, 001 to 017, give 3 + 51 − 1 = 53 as the upper bound.
    ''' </summary>
    Private Function bankListProc5159(i支店コード As String) As String

        Dim list(53) As String
        list(0) = "5159"
        list(1) = "ｻｶﾞﾐﾊﾗｼﾉｳｷﾖｳ"
        list(2) = "相模原市農協"
        list(3) = "001"
        list(4) = "ﾎﾝﾃﾝ"
        list(5) = "本店"
        list(6) = "002"
        list(7) = "ｱﾗｲｿ"
        list(8) = "新磯"
        list(9) = "003"
        list(10) = "ｱｻﾐｿﾞ"
        list(11) = "麻溝"
        list(12) = "004"
        list(13) = "ｶﾐﾐｿﾞ"
        list(14) = "上溝"
        list(15) = "005"
        list(16) = "ﾀﾅ"
        list(17) = "田名"
        list(18) = "006"
        list(19) = "ｵｵｻﾜ"
        list(20) = "大沢"
        list(21) = "007"
        list(22) = "ｱｻﾋ"
        list(23) = "旭"
        list(24) = "008"
        list(25) = "ｵｵﾉ"
        list(26) = "大野"
        list(27) = "009"
        list(28) = "ﾌﾁﾉﾍﾞ"
        list(29) = "渕野辺"
        list(30) = "010"
        list(31) = "ｱｲﾊﾗ"
        list(32) = "相原"
        list(33) = "011"
        list(34) = "ﾁﾕｳｵｳ"
        list(35) = "中央"
        list(36) = "012"
        list(37) = "ｱｻﾐｿﾞﾀﾞｲ"
        list(38) = "麻溝台"
        list(39) = "013"
        list(40) = "ｻｶﾞﾐｵｵﾉ"
        list(41) = "相模大野"
        list(42) = "014"
        list(43) = "ﾋｶﾞｼﾘﾝｶﾝ"
        list(44) = "東林間"
        list(45) = "015"
        list(46) = "ﾔﾍﾞｴｷﾏｴ"
        list(47) = "矢部駅前"
        list(48) = "016"
        ' The katakana name here runs to thirteen half-width characters, the longest in this
        ' table. Nothing in the array constrains name length.
        list(49) = "ｻｶﾞﾐﾕﾒｵｵﾄﾞｵﾘ"
        list(50) = "さがみ夢大通り"
        list(51) = "017"
        list(52) = "ﾊﾗﾀｲﾏｴｷﾏｴ"
        list(53) = "原当麻駅前"

        Return bankSub(i支店コード, list)

    End Function

    ''' <summary>
    ''' Only some codes between 001 and 019 are used (001, 003, 005, 007, 009, 010, 012, 015, 018,
    ''' 019). These ten branches need 3 + 30 − 1 = 32 as the upper bound.
    ''' </summary>
    Private Function bankListProc5162(i支店コード As String) As String

        Dim list(32) As String
        list(0) = "5162"
        list(1) = "ﾂｸｲｸﾞﾝﾉｳｷﾖｳ"
        list(2) = "津久井郡農協"
        list(3) = "001"
        list(4) = "ﾎﾝｼﾖ"
        list(5) = "本所"
        list(6) = "003"
        list(7) = "ﾅｶﾉ"
        list(8) = "中野"
        list(9) = "005"
        list(10) = "ｸｼｶﾜ"
        list(11) = "串川"
        list(12) = "007"
        list(13) = "ｱｵﾉﾊﾗ"
        list(14) = "青野原"
        list(15) = "009"
        list(16) = "ｳﾁｺﾞｳ"
        list(17) = "内郷"
        list(18) = "010"
        list(19) = "ｻｶﾞﾐｺ"
        list(20) = "相模湖"
        list(21) = "012"
        list(22) = "ﾌｼﾞﾉ"
        list(23) = "藤野"
        list(24) = "015"
        list(25) = "ﾏｷﾉ"
        list(26) = "牧野"
        list(27) = "018"
        list(28) = "ｶﾜｼﾘ"
        list(29) = "川尻"
        list(30) = "019"
        list(31) = "ﾊﾗｼﾞﾕｸ"
        list(32) = "原宿"

        Return bankSub(i支店コード, list)

    End Function

    ''' <summary>
    ''' Seven branches with widely spaced codes (001 to 023) fit in an array bounded at 3 + 21 − 1 =
    ''' 23.
    ''' </summary>
    Private Function bankListProc5169(i支店コード As String) As String

        Dim list(23) As String
        list(0) = "5169"
        ' The katakana name contains an ASCII hyphen where the kanji form has the long-vowel mark
        ' ー. The two strings are stored exactly as written here.
        list(1) = "ﾌﾙ-ﾂﾔﾏﾅｼﾉｳｷﾖｳ"
        list(2) = "フルーツ山梨農協"
        list(3) = "001"
        list(4) = "ﾎﾝｼﾖ"
        list(5) = "本所"
        list(6) = "003"
        list(7) = "ﾔﾏﾅｼ"
        list(8) = "山梨"
        list(9) = "005"
        list(10) = "ｶﾉｲﾜ"
        list(11) = "加納岩"
        list(12) = "008"
        list(13) = "ﾔﾊﾀ"
        list(14) = "八幡"
        list(15) = "011"
        list(16) = "ｴﾝｻﾞﾝ"
        list(17) = "塩山"
        list(18) = "019"
        list(19) = "ｽﾜ"
        list(20) = "諏訪"
        list(21) = "023"
        list(22) = "ｶﾂﾇﾏ"
        list(23) = "勝沼"

        Return bankSub(i支店コード, list)

    End Function

    ''' <summary>
    ''' Fourteen branches give an upper bound of 3 + 42 − 1 = 44. Code 001 belongs to an ordinary
    ''' branch, and the 本所 entry is stored last under code 100, so the head office is not always the
    ''' first triple.
    ''' </summary>
    Private Function bankListProc5199(i支店コード As String) As String

        Dim list(44) As String
        list(0) = "5199"
        list(1) = "ﾌｴﾌｷﾉｳｷﾖｳ"
        list(2) = "笛吹農協"
        list(3) = "001"
        list(4) = "ﾔﾂｼﾛ"
        list(5) = "八代"
        list(6) = "004"
        list(7) = "ｵｶﾍﾞ"
        list(8) = "岡部"
        list(9) = "005"
        list(10) = "ｲｻﾜ"
        list(11) = "石和"
        list(12) = "006"
        list(13) = "ｻｶｲｶﾞﾜ"
        list(14) = "境川"
        list(15) = "007"
        list(16) = "ﾅｶﾐﾁｷﾀ"
        list(17) = "中道北"
        list(18) = "008"
        list(19) = "ﾅｶﾐﾁﾐﾅﾐ"
        list(20) = "中道南"
        list(21) = "009"
        list(22) = "ﾄﾖﾄﾐ"
        list(23) = "豊富"
        list(24) = "010"
        list(25) = "ﾐｻｶﾆｼ"
        list(26) = "御坂西"
        list(27) = "011"
        list(28) = "ﾐｻｶﾋｶﾞｼ"
        list(29) = "御坂東"
        list(30) = "012"
        list(31) = "ｲﾁﾉﾐﾔﾆｼ"
        list(32) = "一宮西"
        list(33) = "013"
        list(34) = "ｲﾁﾉﾐﾔﾐﾅﾐ"
        list(35) = "一宮南"
        list(36) = "014"
        list(37) = "ｲﾁﾉﾐﾔｷﾀ"
        list(38) = "一宮北"
        list(39) = "015"
        list(40) = "ﾌｼﾞﾐ"
        list(41) = "富士見"
        ' This entry is kept at the end so that the codes stay in ascending order (015, then 100).
        ' A new branch with a code between 016 and 099 would go before it.
        list(42) = "100"
        list(43) = "ﾎﾝｼﾖ"
        list(44) = "本所"

        Return bankSub(i支店コード, list)

    End Function

    ''' <summary>
    ''' Ten branches, with codes between 001 and 018, give an upper bound of 3 + 30 − 1 = 32.
    ''' </summary>
    Private Function bankListProc5207(i支店コード As String) As String

        Dim list(32) As String
        list(0) = "5207"
        list(1) = "ﾆｼﾔﾂｼﾛｸﾞﾝﾉｳｷﾖｳ"
        list(2) = "西八代郡農協"
        list(3) = "001"
        list(4) = "ﾎﾝﾃﾝ"
        list(5) = "本店"
        list(6) = "002"
        list(7) = "ｲﾁｶﾜ"
        list(8) = "市川"
        list(9) = "003"
        list(10) = "ｶﾐｸｲｼｷ"
        list(11) = "上九一色"
        list(12) = "007"
        list(13) = "ｳｴﾉ"
        list(14) = "上野"
        list(15) = "008"
        list(16) = "ﾀｶﾀ"
        list(17) = "高田"
        list(18) = "009"
        list(19) = "ﾀﾞｲﾄﾞｳ"
        list(20) = "大同"
        list(21) = "012"
        list(22) = "ﾛｸｺﾞｳ"
        list(23) = "六郷"
        list(24) = "015"
        list(25) = "ｸﾅﾄﾞ"
        list(26) = "久那土"
        list(27) = "016"
        list(28) = "ｼﾓﾍﾞ"
        list(29) = "下部"
        list(30) = "018"
        list(31) = "ｵｵﾂｶ"
        list(32) = "大塚"

        Return bankSub(i支店コード, list)

    End Function

    ''' <summary>
    ''' Nine branches, with codes between 001 and 016, give an upper bound of 3 + 27 − 1 = 29.
    ''' </summary>
    Private Function bankListProc5209(i支店コード As String) As String

        Dim list(29) As String
        list(0) = "5209"
        list(1) = "ﾌｼﾞｶﾜﾉｳｷﾖｳ"
        list(2) = "ふじかわ農協"
        list(3) = "001"
        list(4) = "ﾎﾝﾃﾝ"
        list(5) = "本店"
        list(6) = "002"
        list(7) = "ﾏｽﾎ"
        list(8) = "増穂"
        list(9) = "003"
        list(10) = "ｱｵﾔｷﾞ"
        list(11) = "青柳"
        list(12) = "006"
        list(13) = "ｶｼﾞｶｻﾞﾜ"
        list(14) = "鰍沢"
        list(15) = "008"
        list(16) = "ﾅｶﾄﾐ"
        list(17) = "中富"
        list(18) = "011"
        list(19) = "ﾐﾉﾌﾞ"
        list(20) = "身延"
        list(21) = "012"
        list(22) = "ｻｶｴ"
        list(23) = "栄"
        list(24) = "013"
        list(25) = "ﾅﾝﾌﾞ"
        list(26) = "南部"
        list(27) = "016"
        list(28) = "ﾄﾐｻﾜ"
        list(29) = "富沢"

        Return bankSub(i支店コード, list)

    End Function

    ''' <summary>
    ''' This table has no code 001. The first triple is 002, and the 本店 entry appears last under
    ''' code 100. Six branches give an upper bound of 3 + 18 − 1 = 20.
    ''' </summary>
    Private Function bankListProc5222(i支店コード As String) As String

        Dim list(20) As String
        list(0) = "5222"
        list(1) = "ｺｳﾌｼﾉｳｷﾖｳ"
        list(2) = "甲府市農協"
        list(3) = "002"
        list(4) = "ﾔﾏｼﾛ"
        list(5) = "山城"
        list(6) = "003"
        list(7) = "ｵｵｶﾏﾀ"
        list(8) = "大鎌田"
        list(9) = "006"
        list(10) = "ﾀﾏﾓﾛ"
        list(11) = "玉諸"
        list(12) = "009"
        list(13) = "ﾁﾂﾞｶ"
        list(14) = "千塚"
        list(15) = "011"
        list(16) = "ｱﾙﾌﾟｽﾄﾞｵﾘ"
        ' A kanji-slot name may mix katakana with kanji, as アルプス通り does. The slot is filled with
        ' whatever script the name uses.
        list(17) = "アルプス通り"
        list(18) = "100"
        list(19) = "ﾎﾝﾃﾝ"
        list(20) = "本店"

        Return bankSub(i支店コード, list)

    End Function

    ''' <summary>
    ''' Seven branches, with codes between 001 and 013, give an upper bound of 3 + 21 − 1 = 23.
    ''' </summary>
    Private Function bankListProc5234(i支店コード As String) As String

        Dim list(23) As String
        list(0) = "5234"
        list(1) = "ﾅｶｺﾏﾄｳﾌﾞﾉｳｷﾖｳ"
        list(2) = "中巨摩東部農協"
        list(3) = "001"
        list(4) = "ﾎﾝﾃﾝ"
        list(5) = "本店"
        list(6) = "002"
        list(7) = "ﾘﾕｳｵｳ"
        list(8) = "竜王"
        list(9) = "003"
        list(10) = "ﾀﾏﾊﾀ"
        list(11) = "玉幡"
        list(12) = "006"
        list(13) = "ｼｷｼﾏ"
        list(14) = "敷島"
        list(15) = "008"
        list(16) = "ﾀﾏﾎ"
        list(17) = "玉穂"
        list(18) = "010"
        list(19) = "ｼﾖｳﾜ"
        list(20) = "昭和"
        list(21) = "013"
        list(22) = "ﾀﾄﾐ"
        list(23) = "田富"

        Return bankSub(i支店コード, list)

    End Function

    ''' <summary>
    ''' Eighteen branches give 3 + 54 − 1 = 56 as the upper bound. The codes skip 003, 006, 007,
    ''' 011, 014, 018 and 019.
    ''' </summary>
    Private Function bankListProc5243(i支店コード As String) As String

        Dim list(56) As String
        list(0) = "5243"
        list(1) = "ｺﾏﾉﾉｳｷﾖｳ"
        list(2) = "巨摩野農協"
        list(3) = "001"
        list(4) = "ﾎﾝｼﾖ"
        list(5) = "本所"
        list(6) = "002"
        list(7) = "ﾐﾅﾓﾄ"
        ' The kanji name is a single character while its katakana form has four. Name lengths in
        ' the two slots are independent of each other.
        list(8) = "源"
        list(9) = "004"
        list(10) = "ｲｲﾉ"
        list(11) = "飯野"
        list(12) = "005"
        list(13) = "ｻﾞｲｹﾂﾞｶ"
        list(14) = "在家塚"
        list(15) = "008"
        list(16) = "ﾋﾔｸﾀ"
        list(17) = "百田"
        list(18) = "009"
        list(19) = "ﾆｼﾉ"
        list(20) = "西野"
        list(21) = "010"
        list(22) = "ﾊﾂﾀ"
        list(23) = "八田"
        list(24) = "012"
        list(25) = "ﾐﾂｴ"
        list(26) = "三恵"
        list(27) = "013"
        list(28) = "ｶｶﾞﾐﾅｶｼﾞﾖｳ"
        list(29) = "鏡中条"
        list(30) = "015"
        list(31) = "ﾕﾀｶ"
        list(32) = "豊"
        list(33) = "016"
        list(34) = "ｵｶﾞｻﾜﾗ"
        list(35) = "小笠原"
        list(36) = "017"
        list(37) = "ﾉﾉｾ"
        list(38) = "野之瀬"
        list(39) = "020"
        list(40) = "ｸﾙﾜﾀﾞ"
        list(41) = "曲輪田"
        list(42) = "021"
        list(43) = "ﾓﾓｿﾉ"
        list(44) = "桃園"
        list(45) = "022"
        list(46) = "ｺﾞﾒｲ"
        list(47) = "五明"
        list(48) = "023"
        list(49) = "ｵﾁｱｲ"
        list(50) = "落合"
        list(51) = "024"
        list(52) = "ｵｵｲ"
        list(53) = "大井"
        list(54) = "025"
        list(55) = "ﾅﾝｺﾞ"
        list(56) = "南湖"

        Return bankSub(i支店コード, list)

    End Function

    ''' <summary>
    ''' Seventeen branches, with codes from 001 to 040, give an upper bound of 3 + 51 − 1 = 53.
    ''' </summary>
    Private Function bankListProc5260(i支店コード As String) As String

        Dim list(53) As String
        list(0) = "5260"
        list(1) = "ﾘﾎｸﾉｳｷﾖｳ"
        list(2) = "梨北農協"
        list(3) = "001"
        list(4) = "ﾎﾝﾃﾝ"
        list(5) = "本店"
        list(6) = "002"
        list(7) = "ﾆﾗｻｷ"
        ' Three entries in this table (002, 025 and 026) end their kanji name with 出張所, which the
        ' katakana slot omits. The same pattern appears in the 5153 table.
        list(8) = "韮崎出張所"
        list(9) = "003"
        list(10) = "ﾆﾗｻｷﾋｶﾞｼ"
        list(11) = "韮崎東"
        list(12) = "006"
        list(13) = "ﾑｶﾜ"
        list(14) = "武川"
        list(15) = "008"
        list(16) = "ﾆﾗｻｷﾆｼ"
        list(17) = "韮崎西"
        list(18) = "011"
        list(19) = "ﾆﾗｻｷｱﾏﾘ"
        list(20) = "韮崎甘利"
        list(21) = "013"
        list(22) = "ﾎｻｶ"
        list(23) = "穂坂"
        list(24) = "014"
        list(25) = "ﾌﾀﾊﾞ"
        list(26) = "双葉"
        list(27) = "018"
        list(28) = "ｱｹﾉ"
        list(29) = "明野"
        list(30) = "021"
        list(31) = "ｽﾀﾏ"
        list(32) = "須玉"
        list(33) = "025"
        list(34) = "ﾏｽﾄﾐ"
        list(35) = "増富出張所"
        list(36) = "026"
        list(37) = "ｷﾖｻﾄ"
        list(38) = "清里出張所"
        list(39) = "027"
        list(40) = "ﾀｶﾈ"
        list(41) = "高根"
        list(42) = "032"
        list(43) = "ﾅｶﾞｻｶ"
        list(44) = "長坂"
        list(45) = "037"
        list(46) = "ｵｵｲｽﾞﾐ"
        list(47) = "大泉"
        list(48) = "038"
        list(49) = "ｺﾌﾞﾁｻﾞﾜ"
        list(50) = "小淵沢"
        list(51) = "040"
        list(52) = "ﾊｸｼﾕｳ"
        list(53) = "白州"

        Return bankSub(i支店コード, list)

    End Function

    ''' <summary>
    ''' Twenty-two branches give an upper bound of 3 + 66 − 1 = 68. As in the 5222 table, no code
    ''' 001 exists, and 本店 sits last under code 100.
    ''' </summary>
    Private Function bankListProc5272(i支店コード As String) As String

        Dim list(68) As String
        list(0) = "5272"
        list(1) = "ｸﾚｲﾝﾉｳｷﾖｳ"
        list(2) = "クレイン農協"
        list(3) = "002"
        list(4) = "ｵｵﾒ"
        list(5) = "大目"
        list(6) = "003"
        list(7) = "ｺｵﾄｳ"
        list(8) = "甲東"
        list(9) = "004"
        list(10) = "ｲﾜｵ"
        list(11) = "巌"
        list(12) = "005"
        list(13) = "ｵｵﾂﾙ"
        list(14) = "大鶴"
        list(15) = "006"
        list(16) = "ｼﾏﾀﾞ"
        list(17) = "島田"
        list(18) = "007"
        list(19) = "ﾕｽﾞﾘﾊﾗ"
        list(20) = "棡原"
        list(21) = "009"
        list(22) = "ｻｲﾊﾗ"
        list(23) = "西原"
        list(24) = "011"
        list(25) = "ｺｽｹﾞ"
        list(26) = "小菅"
        list(27) = "012"
        list(28) = "ｻｻｺﾞｶﾞﾜ"
        list(29) = "笹子川"
        list(30) = "014"
        list(31) = "ｵｵﾂｷ"
        list(32) = "大月"
        list(33) = "016"
        list(34) = "ﾅﾅﾎ"
        list(35) = "七保"
        list(36) = "017"
        list(37) = "ｻﾙﾊｼ"
        list(38) = "猿橋"
        list(39) = "018"
        list(40) = "ﾄﾐﾊﾏ"
        ' The kanji-name slot holds a hiragana string here. The slot accepts any text, not only
        ' kanji.
        list(41) = "とみはま"
        list(42) = "020"
        list(43) = "ﾀﾊﾞﾔﾏ"
        list(44) = "丹波山"
        list(45) = "021"
        list(46) = "ｳｴﾉﾊﾗ"
        list(47) = "上野原"
        list(48) = "022"
        list(49) = "ｶｾｲ"
        list(50) = "禾生"
        list(51) = "023"
        list(52) = "ﾔﾑﾗ"
        list(53) = "谷村"
        list(54) = "024"
        list(55) = "ｱｷﾔﾏ"
        list(56) = "秋山"
        list(57) = "025"
        list(58) = "ｵｼﾉ"
        list(59) = "忍野"
        list(60) = "026"
        list(61) = "ﾖｼﾀﾞ"
        list(62) = "吉田"
        list(63) = "027"
        list(64) = "ﾌｼﾞﾄﾖｼｹﾞ"
        list(65) = "富士豊茂"
        list(66) = "100"
        list(67) = "ﾎﾝﾃﾝ"
        list(68) = "本店"

        Return bankSub(i支店コード, list)

    End Function

    ''' <summary>
    ''' Two branches give the smallest bound with more than one branch: 3 + 6 − 1 = 8, or nine
    ''' elements.
    ''' </summary>
    Private Function bankListProc5284(i支店コード As String) As String

        Dim list(8) As String
        list(0) = "5284"
        list(1) = "ｷﾀﾌｼﾞﾉｳｷﾖｳ"
        list(2) = "北富士農協"
        list(3) = "001"
        list(4) = "ﾎﾝｼﾖ"
        list(5) = "本所"
        list(6) = "003"
        list(7) = "ｶﾜｸﾞﾁ"
        list(8) = "河口"

        Return bankSub(i支店コード, list)

    End Function

    ''' <summary>
    ''' This table also has two branches and a bound of 8. Its 本所 entry uses code 002, and no 001
    ''' entry exists.
    ''' </summary>
    Private Function bankListProc5287(i支店コード As String) As String

        Dim list(8) As String
        list(0) = "5287"
        list(1) = "ﾅﾙｻﾜﾑﾗﾉｳｷﾖｳ"
        list(2) = "鳴沢村農協"
        list(3) = "002"
        list(4) = "ﾎﾝｼﾖ"
        list(5) = "本所"
        list(6) = "003"
        list(7) = "ｵｵﾀﾞﾜ"
        list(8) = "大田和"

        Return bankSub(i支店コード, list)

    End Function

    Private Function bankListProc5311(i支店コード As String) As String

        ' Eight branches give an upper bound of 3 + 24 − 1 = 26. Codes 100 and 101 follow 008, and
        ' 本所 is stored last under 101.
        Dim list(26) As String
        list(0) = "5311"
        list(1) = "ﾅｶﾞﾉﾔﾂｶﾞﾀｹﾉｳｷﾖｳ"
        list(2) = "長野八ヶ岳農協"
        list(3) = "003"
        list(4) = "ｺｳﾐｴｷﾏｴ"
        list(5) = "小海駅前"
        list(6) = "004"
        list(7) = "ｷﾀｱｲｷ"
        list(8) = "北相木"
        list(9) = "005"
        list(10) = "ｶﾜｶﾐ"
        list(11) = "川上"
        list(12) = "006"
        list(13) = "ﾐﾅﾐﾏｷ"
        list(14) = "南牧"
        list(15) = "007"
        list(16) = "ﾐﾅﾐｱｲｷ"
        list(17) = "南相木"
        list(18) = "008"
        list(19) = "ﾉﾍﾞﾔﾏ"
        list(20) = "野辺山"
        ' The name 小海 under code 100 is distinct from 小海駅前 under 003. Branch names that share a
        ' prefix each keep their own code.
        list(21) = "100"
        list(22) = "ｺｳﾐ"
        list(23) = "小海"
        list(24) = "101"
        list(25) = "ﾎﾝｼﾖ"
        list(26) = "本所"

        Return bankSub(i支店コード, list)

    End Function

    ''' <summary>
    ''' Only one branch is stored, so the table is just the header plus a single triple: 3 + 3 − 1 =
    ''' 5 as the upper bound. Any branch code other than "100" has no entry of its own in this
    ''' array.
    ''' </summary>
    Private Function bankListProc5330(i支店コード As String) As String

        Dim list(5) As String
        list(0) = "5330"
        list(1) = "ｶﾜｶﾐﾌﾞﾂｻﾝﾉｳｷﾖｳ"
        list(2) = "川上物産農協"
        ' The sole branch uses code 100 rather than 001. The first triple's code does not have to
        ' be 001.
        list(3) = "100"
        list(4) = "ﾎﾝｼﾖ"
        list(5) = "本所"

        Return bankSub(i支店コード, list)

    End Function


End Class
