' Builds, in each method, a fixed string table for one four-digit code and passes it with the
' caller's three-digit code to bankSub, returning that call's result unchanged. All methods here
' share one shape. Each sizes an array and puts the code from its own name in slot 0, a half-width
' katakana reading in slot 1 and a kanji name in slot 2. It then appends triples of three-digit
' code, reading and kanji. Nothing is shared between calls: each call rebuilds its array from
' literals, so the methods can run in any order, and how the table is searched is left to bankSub.
Partial Public Class fc銀行コード辞書
    ''' <summary>
    ''' The incoming code is forwarded exactly as received, with no trimming, padding or null check
    ''' here, so a value such as "1" instead of "001" reaches bankSub unchanged.
    ''' </summary>
    Private Function bankListProc5335(ByVal i支店コード As String) As String

        ' The Dim figure is the last index, not the length: 99 slots are 3 header slots plus 32
        ' triples (3 + 32 × 3 = 99), so the bound is 3n + 2 for n entries. Adding a triple without
        ' raising the bound by 3 throws IndexOutOfRangeException, and raising it too far leaves
        ' trailing slots as Nothing.
        Dim wBank(98) As String

        ' Slot 0 repeats the digits in the method name; change both together.
        wBank(0) = "5335"
        ' Readings use half-width katakana, with full-size kana where small ones would normally
        ' appear (ﾉｳｷﾖｳ, ﾎﾝｼﾖ) and voiced marks as separate half-width characters; keep new
        ' entries in the same form.
        wBank(1) = "ｻｸｱｻﾏﾉｳｷﾖｳ"
        wBank(2) = "佐久浅間農協"
        ' From index 3 the array is read in groups of three: code at 3k, reading at 3k + 1, kanji
        ' at 3k + 2 for k ≥ 1. Codes are not contiguous (004 and 007 have no triple here), and in
        ' every table of this file they are written in ascending order.
        wBank(3) = "001"
        wBank(4) = "ﾋﾗﾈ"
        wBank(5) = "平根"
        wBank(6) = "002"
        wBank(7) = "ﾋｶﾞｼ"
        wBank(8) = "東"
        wBank(9) = "003"
        wBank(10) = "ﾀｶｾ"
        wBank(11) = "高瀬"
        wBank(12) = "005"
        wBank(13) = "ﾅｶｻﾄ"
        wBank(14) = "中佐都"
        wBank(15) = "006"
        wBank(16) = "ｲﾜﾑﾗﾀﾞ"
        wBank(17) = "岩村田"
        wBank(18) = "008"
        wBank(19) = "ﾋﾗｶ"
        wBank(20) = "平賀"
        wBank(21) = "009"
        wBank(22) = "ﾅｶｺﾞﾐ"
        wBank(23) = "中込"
        wBank(24) = "012"
        wBank(25) = "ﾉｻﾞﾜ"
        wBank(26) = "野沢"
        wBank(27) = "016"
        wBank(28) = "ｷｼﾉ"
        wBank(29) = "岸野"
        wBank(30) = "021"
        wBank(31) = "ｳｽﾀﾞ"
        wBank(32) = "臼田"
        wBank(33) = "022"
        wBank(34) = "ﾀｸﾞﾁ"
        wBank(35) = "田口"
        wBank(36) = "024"
        wBank(37) = "ｷﾘﾊﾗ"
        wBank(38) = "切原"
        wBank(39) = "025"
        wBank(40) = "ｻｸｿｳｺﾞｳﾋﾞﾖｳｲﾝ"
        wBank(41) = "佐久総合病院"
        wBank(42) = "026"
        wBank(43) = "ﾔﾁﾎ"
        wBank(44) = "八千穂"
        wBank(45) = "027"
        wBank(46) = "ｻｸﾏﾁﾁﾕｳｵｳ"
        wBank(47) = "佐久町中央"
        wBank(48) = "040"
        wBank(49) = "ｺﾓﾛ"
        wBank(50) = "小諸"
        wBank(51) = "041"
        wBank(52) = "ﾐﾅﾐｵｵｲ"
        wBank(53) = "南大井"
        wBank(54) = "045"
        wBank(55) = "ｵｵｻﾄ"
        wBank(56) = "大里"
        wBank(57) = "046"
        wBank(58) = "ﾐﾂｵｶ"
        wBank(59) = "三岡"
        wBank(60) = "047"
        wBank(61) = "ｷﾀｵｵｲ"
        wBank(62) = "北大井"
        wBank(63) = "048"
        wBank(64) = "ｵﾇﾏ"
        wBank(65) = "小沼"
        wBank(66) = "049"
        wBank(67) = "ﾐﾖﾀ"
        wBank(68) = "御代田"
        wBank(69) = "050"
        wBank(70) = "ｺﾞｶ"
        wBank(71) = "伍賀"
        wBank(72) = "051"
        wBank(73) = "ｶﾙｲｻﾞﾜ"
        wBank(74) = "軽井沢"
        wBank(75) = "060"
        wBank(76) = "ﾓﾁﾂﾞｷ"
        wBank(77) = "望月"
        wBank(78) = "061"
        wBank(79) = "ﾌｾ"
        wBank(80) = "布施"
        wBank(81) = "062"
        wBank(82) = "ｶｽｶﾞ"
        wBank(83) = "春日"
        wBank(84) = "063"
        wBank(85) = "ｱｻｼﾅ"
        wBank(86) = "浅科"
        wBank(87) = "068"
        wBank(88) = "ﾀﾃｼﾅ"
        wBank(89) = "立科"
        wBank(90) = "069"
        wBank(91) = "ｾｲﾌﾞ"
        wBank(92) = "西部"
        wBank(93) = "071"
        wBank(94) = "ｷﾀﾐﾏｷ"
        wBank(95) = "北御牧"
        ' Every table in this class ends with a 本所 triple; its code is 100 here and 101 in two
        ' other tables.
        wBank(96) = "100"
        wBank(97) = "ﾎﾝｼﾖ"
        wBank(98) = "本所"

        ' The array is local to this call; whatever bankSub returns, including for a code that has
        ' no triple, goes back to the caller untouched.
        Return bankSub(i支店コード, wBank)

    End Function
    ''' <summary>
    ''' This table's closing 本所 entry uses code 101 rather than 100, so that code is not the same
    ''' across tables.
    ''' </summary>
    Private Function bankListProc5348(ByVal i支店コード As String) As String

        ' Bound 32 gives 33 slots: the 3 header slots plus 10 triples (3 × 10 + 2 = 32).
        Dim wBank(32) As String

        wBank(0) = "5348"
        wBank(1) = "ｼﾝｼﾕｳｳｴﾀﾞﾉｳｷﾖｳ"
        wBank(2) = "信州うえだ農協"
        wBank(3) = "002"
        wBank(4) = "ﾄｳﾐ"
        wBank(5) = "東御"
        wBank(6) = "008"
        wBank(7) = "ｳｴﾀﾞﾋｶﾞｼ"
        wBank(8) = "上田東"
        wBank(9) = "011"
        wBank(10) = "ｳｴﾀﾞﾆｼ"
        wBank(11) = "上田西"
        wBank(12) = "020"
        wBank(13) = "ｻﾅﾀﾞ"
        wBank(14) = "真田"
        wBank(15) = "029"
        wBank(16) = "ﾏﾙｺ"
        wBank(17) = "丸子"
        wBank(18) = "031"
        wBank(19) = "ﾖﾀﾞｸﾎﾞﾅﾝﾌﾞ"
        wBank(20) = "よだくぼ南部"
        wBank(21) = "034"
        wBank(22) = "ﾀｹｼ"
        wBank(23) = "武石"
        wBank(24) = "037"
        wBank(25) = "ｱｵｷ"
        wBank(26) = "青木"
        wBank(27) = "040"
        wBank(28) = "ｼｵﾀﾞ"
        wBank(29) = "塩田"
        wBank(30) = "101"
        wBank(31) = "ﾎﾝｼﾖ"
        wBank(32) = "本所"

        Return bankSub(i支店コード, wBank)

    End Function
    ''' <summary>
    ''' This is the second largest table in this file, after the one above.
    ''' </summary>
    Private Function bankListProc5372(ByVal i支店コード As String) As String

        ' Bound 92 gives 93 slots, 3 + 30 × 3, so 30 triples follow the header.
        Dim wBank(92) As String

        wBank(0) = "5372"
        wBank(1) = "ｼﾝｼﾕｳｽﾜﾉｳｷﾖｳ"
        wBank(2) = "信州諏訪農協"
        wBank(3) = "001"
        wBank(4) = "ﾐﾔｶﾞﾜ"
        wBank(5) = "宮川"
        wBank(6) = "002"
        wBank(7) = "ﾖﾈｻﾞﾜ"
        wBank(8) = "米沢"
        wBank(9) = "003"
        wBank(10) = "ｺﾋｶﾞｼ"
        wBank(11) = "湖東"
        wBank(12) = "004"
        wBank(13) = "ﾄﾖﾋﾗ"
        wBank(14) = "豊平"
        wBank(15) = "005"
        wBank(16) = "ｲｽﾞﾐﾉ"
        wBank(17) = "泉野"
        wBank(18) = "006"
        wBank(19) = "ﾀﾏｶﾞﾜ"
        wBank(20) = "玉川"
        wBank(21) = "007"
        wBank(22) = "ｶﾅｻﾞﾜ"
        wBank(23) = "金沢"
        wBank(24) = "009"
        wBank(25) = "ﾁﾉｼﾁﾕｳｵｳ"
        wBank(26) = "茅野市中央"
        wBank(27) = "010"
        wBank(28) = "ｷﾀﾔﾏ"
        wBank(29) = "北山"
        wBank(30) = "020"
        wBank(31) = "ﾊﾗﾑﾗ"
        wBank(32) = "原村"
        wBank(33) = "021"
        wBank(34) = "ﾅｶｼﾝﾃﾞﾝ"
        wBank(35) = "中新田"
        wBank(36) = "022"
        wBank(37) = "ﾎｸﾌﾞ"
        wBank(38) = "北部"
        wBank(39) = "030"
        wBank(40) = "ﾌｼﾞﾐﾏﾁﾁﾕｳｵｳ"
        wBank(41) = "富士見町中央"
        wBank(42) = "033"
        wBank(43) = "ﾆｼﾔﾏ"
        wBank(44) = "西山"
        wBank(45) = "035"
        wBank(46) = "ｵﾁｱｲ"
        wBank(47) = "落合"
        wBank(48) = "038"
        wBank(49) = "ﾀﾂｻﾞﾜ"
        wBank(50) = "立沢"
        wBank(51) = "039"
        wBank(52) = "ｵﾂｺﾄ"
        wBank(53) = "乙事"
        wBank(54) = "040"
        wBank(55) = "ｻｶｲ"
        wBank(56) = "境"
        wBank(57) = "050"
        wBank(58) = "ﾐﾅﾄ"
        wBank(59) = "湊"
        wBank(60) = "051"
        wBank(61) = "ｶﾜｷﾞｼ"
        wBank(62) = "川岸"
        wBank(63) = "052"
        wBank(64) = "ｵｶﾔ"
        wBank(65) = "岡谷"
        wBank(66) = "054"
        wBank(67) = "ｵｻﾁ"
        wBank(68) = "長地"
        wBank(69) = "060"
        wBank(70) = "ｼﾓｽﾜ"
        wBank(71) = "下諏訪"
        wBank(72) = "070"
        wBank(73) = "ｶﾐｽﾜ"
        wBank(74) = "上諏訪"
        wBank(75) = "071"
        wBank(76) = "ｺﾜﾀ"
        wBank(77) = "小和田"
        wBank(78) = "073"
        wBank(79) = "ｼｶﾞ"
        wBank(80) = "四賀"
        wBank(81) = "074"
        wBank(82) = "ﾄﾖﾀﾞ"
        wBank(83) = "豊田"
        wBank(84) = "075"
        wBank(85) = "ｺﾅﾐ"
        wBank(86) = "湖南"
        wBank(87) = "076"
        wBank(88) = "ﾅｶｽ"
        wBank(89) = "中洲"
        wBank(90) = "100"
        wBank(91) = "ﾎﾝｼﾖ"
        wBank(92) = "本所"

        Return bankSub(i支店コード, wBank)

    End Function
    ''' <summary>
    ''' The codes run from 001 up to 041 with gaps, then jump to 100 for 本所.
    ''' </summary>
    Private Function bankListProc5384(ByVal i支店コード As String) As String

        ' Bound 50 gives 51 slots: 16 triples after the header.
        Dim wBank(50) As String

        wBank(0) = "5384"
        wBank(1) = "ｶﾐｲﾅﾉｳｷﾖｳ"
        wBank(2) = "上伊那農協"
        wBank(3) = "001"
        wBank(4) = "ﾐﾅﾐﾐﾉﾜ"
        wBank(5) = "南箕輪"
        wBank(6) = "002"
        wBank(7) = "ﾆｼﾐﾉﾜ"
        wBank(8) = "西箕輪"
        wBank(9) = "003"
        wBank(10) = "ｲﾅ"
        wBank(11) = "伊那"
        wBank(12) = "005"
        wBank(13) = "ﾐｽｽﾞﾃﾗ"
        wBank(14) = "美篶手良"
        wBank(15) = "006"
        wBank(16) = "ﾄﾐｶﾞﾀ"
        wBank(17) = "富県"
        wBank(18) = "008"
        wBank(19) = "ﾊﾙﾄﾐ"
        wBank(20) = "春富"
        wBank(21) = "009"
        wBank(22) = "ﾆｼﾊﾙﾁｶ"
        wBank(23) = "西春近"
        wBank(24) = "011"
        wBank(25) = "ﾀﾂﾉ"
        wBank(26) = "辰野"
        wBank(27) = "021"
        wBank(28) = "ﾐﾉﾜﾏﾁ"
        wBank(29) = "箕輪町"
        wBank(30) = "031"
        wBank(31) = "ｺﾏｶﾞﾈ"
        wBank(32) = "駒ケ根"
        wBank(33) = "033"
        wBank(34) = "ｺﾏｶﾞﾈﾋｶﾞｼ"
        wBank(35) = "駒ケ根東"
        wBank(36) = "034"
        wBank(37) = "ｲｲｼﾞﾏ"
        wBank(38) = "飯島"
        wBank(39) = "037"
        wBank(40) = "ﾅｶｶﾞﾜ"
        wBank(41) = "中川"
        wBank(42) = "038"
        wBank(43) = "ﾐﾔﾀﾞ"
        wBank(44) = "宮田"
        wBank(45) = "041"
        wBank(46) = "ﾄｳﾌﾞ"
        wBank(47) = "東部"
        wBank(48) = "100"
        wBank(49) = "ﾎﾝｼﾖ"
        wBank(50) = "本所"

        Return bankSub(i支店コード, wBank)

    End Function
    ''' <summary>
    ''' The first triple here is 004, not 001; nothing in the layout requires the list to start at
    ''' 001.
    ''' </summary>
    Private Function bankListProc5405(ByVal i支店コード As String) As String

        ' Bound 53 gives 54 slots: 17 triples.
        Dim wBank(53) As String

        wBank(0) = "5405"
        wBank(1) = "ﾐﾅﾐｼﾝｼﾕｳﾉｳｷﾖｳ"
        wBank(2) = "みなみ信州農協"
        wBank(3) = "004"
        wBank(4) = "ｶﾅｴ"
        wBank(5) = "鼎"
        wBank(6) = "005"
        wBank(7) = "ﾏﾂｵ"
        wBank(8) = "松尾"
        wBank(9) = "006"
        wBank(10) = "ｲｶﾞﾗ"
        wBank(11) = "伊賀良"
        wBank(12) = "007"
        wBank(13) = "ﾔﾏﾓﾄ"
        wBank(14) = "山本"
        wBank(15) = "012"
        wBank(16) = "ｶﾐｻﾄ"
        wBank(17) = "上郷"
        wBank(18) = "013"
        wBank(19) = "ｲｲﾀﾞ"
        wBank(20) = "飯田"
        wBank(21) = "025"
        wBank(22) = "ﾏﾂｶﾜ"
        wBank(23) = "松川"
        wBank(24) = "030"
        wBank(25) = "ﾀｶﾓﾘ"
        wBank(26) = "高森"
        wBank(27) = "040"
        wBank(28) = "ﾄﾖｵｶ"
        wBank(29) = "豊丘"
        wBank(30) = "043"
        wBank(31) = "ﾀｶｷﾞ"
        wBank(32) = "喬木"
        wBank(33) = "051"
        wBank(34) = "ﾀﾂｵｶ"
        wBank(35) = "竜丘"
        wBank(36) = "058"
        wBank(37) = "ｼﾓﾋｻｶﾀ"
        wBank(38) = "下久堅"
        wBank(39) = "060"
        wBank(40) = "ｱﾁ"
        wBank(41) = "阿智"
        wBank(42) = "070"
        wBank(43) = "ｱﾅﾝ"
        wBank(44) = "阿南"
        wBank(45) = "073"
        wBank(46) = "ｼﾓｼﾞﾖｳ"
        wBank(47) = "下条"
        wBank(48) = "078"
        wBank(49) = "ﾐﾅﾐｼﾅﾉ"
        wBank(50) = "南信濃"
        wBank(51) = "100"
        wBank(52) = "ﾎﾝｼﾖ"
        wBank(53) = "本所"

        Return bankSub(i支店コード, wBank)

    End Function
    ''' <summary>
    ''' This is the smallest shape in this file: the header plus a single 本所 triple. 5447, 5462 and
    ''' 5491 below differ from it only in their header values.
    ''' </summary>
    Private Function bankListProc5437(ByVal i支店コード As String) As String

        ' Bound 5 gives 6 slots: 3 header slots and one triple.
        Dim wBank(5) As String

        wBank(0) = "5437"
        wBank(1) = "ｼﾓｲﾅｴﾝｹﾞｲﾉｳｷﾖｳ"
        wBank(2) = "下伊那園芸農協"
        wBank(3) = "100"
        wBank(4) = "ﾎﾝｼﾖ"
        wBank(5) = "本所"

        Return bankSub(i支店コード, wBank)

    End Function
    ''' <summary>
    ''' The codes jump from 008 to 021, then run in sequence up to 025.
    ''' </summary>
    Private Function bankListProc5441(ByVal i支店コード As String) As String

        ' Bound 23 gives 24 slots: 7 triples.
        Dim wBank(23) As String

        wBank(0) = "5441"
        wBank(1) = "ｷｿﾉｳｷﾖｳ"
        wBank(2) = "木曽農協"
        wBank(3) = "008"
        wBank(4) = "ﾅｷﾞｿ"
        wBank(5) = "南木曽"
        wBank(6) = "021"
        wBank(7) = "ｷｿﾌｸｼﾏ"
        wBank(8) = "木曽福島"
        wBank(9) = "022"
        wBank(10) = "ｱｹﾞﾏﾂ"
        wBank(11) = "上松"
        wBank(12) = "023"
        wBank(13) = "ｷｿ"
        wBank(14) = "木祖"
        wBank(15) = "024"
        wBank(16) = "ｵｵﾀｷ"
        wBank(17) = "王滝"
        wBank(18) = "025"
        wBank(19) = "ｵｵｸﾜ"
        wBank(20) = "大桑"
        wBank(21) = "100"
        wBank(22) = "ﾎﾝｼﾖ"
        wBank(23) = "本所"

        Return bankSub(i支店コード, wBank)

    End Function
    ''' <summary>
    ''' Single-entry table with the same layout as 5437.
    ''' </summary>
    Private Function bankListProc5447(ByVal i支店コード As String) As String

        Dim wBank(5) As String

        wBank(0) = "5447"
        wBank(1) = "ﾏﾂﾓﾄｼﾉｳｷﾖｳ"
        wBank(2) = "松本市農協"
        wBank(3) = "100"
        wBank(4) = "ﾎﾝｼﾖ"
        wBank(5) = "本所"

        Return bankSub(i支店コード, wBank)

    End Function
    ''' <summary>
    ''' Large table: codes 001 to 030 with gaps at 015, 020, 023, 024 and 028, then 100.
    ''' </summary>
    Private Function bankListProc5448(ByVal i支店コード As String) As String

        ' Bound 80 gives 81 slots: 26 triples.
        Dim wBank(80) As String

        wBank(0) = "5448"
        wBank(1) = "ﾏﾂﾓﾄﾊｲﾗﾝﾄﾞﾉｳｷﾖｳ"
        wBank(2) = "松本ハイランド農協"
        wBank(3) = "001"
        wBank(4) = "ｼﾏｳﾁ"
        wBank(5) = "島内"
        wBank(6) = "002"
        wBank(7) = "ﾅｶﾔﾏ"
        wBank(8) = "中山"
        wBank(9) = "003"
        wBank(10) = "ｼﾏﾀﾞﾁ"
        wBank(11) = "島立"
        wBank(12) = "004"
        wBank(13) = "ﾆｲﾑﾗ"
        wBank(14) = "新村"
        wBank(15) = "005"
        wBank(16) = "ﾜﾀﾞ"
        wBank(17) = "和田"
        wBank(18) = "006"
        wBank(19) = "ｶﾝﾊﾞﾔｼ"
        wBank(20) = "神林"
        wBank(21) = "007"
        wBank(22) = "ｻｻｶﾞ"
        wBank(23) = "笹賀"
        wBank(24) = "008"
        wBank(25) = "ﾖｼｶﾜ"
        wBank(26) = "芳川"
        wBank(27) = "009"
        wBank(28) = "ｺﾄﾌﾞｷ"
        wBank(29) = "寿"
        wBank(30) = "010"
        wBank(31) = "ｵｶﾀﾞ"
        wBank(32) = "岡田"
        wBank(33) = "011"
        wBank(34) = "ｻﾄﾔﾏﾍﾞ"
        wBank(35) = "里山辺"
        wBank(36) = "012"
        wBank(37) = "ｲﾏｲ"
        wBank(38) = "今井"
        wBank(39) = "013"
        wBank(40) = "ｲﾘﾔﾏﾍﾞ"
        wBank(41) = "入山辺"
        wBank(42) = "014"
        ' The kanji here carries 出張所, which the reading does not; reading and kanji are paired
        ' only by position, and nothing here checks that they match.
        wBank(43) = "ﾖｼｶﾜﾎｸﾌﾞ"
        wBank(44) = "芳川北部出張所"
        wBank(45) = "016"
        wBank(46) = "ﾎﾝｺﾞｳ"
        wBank(47) = "本郷"
        wBank(48) = "017"
        wBank(49) = "ﾊﾀ"
        wBank(50) = "波田"
        wBank(51) = "018"
        wBank(52) = "ﾔﾏｶﾞﾀ"
        wBank(53) = "山形"
        wBank(54) = "019"
        wBank(55) = "ｱｶｼﾅ"
        wBank(56) = "明科"
        wBank(57) = "021"
        wBank(58) = "ｲｸｻｶ"
        wBank(59) = "生坂"
        wBank(60) = "022"
        wBank(61) = "ｼｶﾞ"
        wBank(62) = "四賀"
        wBank(63) = "025"
        wBank(64) = "ｵﾐ"
        wBank(65) = "麻績"
        wBank(66) = "026"
        wBank(67) = "ﾎﾝｼﾞﾖｳ"
        wBank(68) = "本城"
        wBank(69) = "027"
        wBank(70) = "ｻｶｷﾀ"
        wBank(71) = "坂北"
        wBank(72) = "029"
        wBank(73) = "ｻｶｲ"
        wBank(74) = "坂井"
        wBank(75) = "030"
        wBank(76) = "ｱｻﾋ"
        wBank(77) = "朝日"
        wBank(78) = "100"
        wBank(79) = "ﾎﾝｼﾖ"
        wBank(80) = "本所"

        Return bankSub(i支店コード, wBank)

    End Function
    ''' <summary>
    ''' Five consecutive codes, 001 to 005, then the closing 100 entry.
    ''' </summary>
    Private Function bankListProc5449(ByVal i支店コード As String) As String

        ' Bound 20 gives 21 slots: 6 triples.
        Dim wBank(20) As String

        wBank(0) = "5449"
        wBank(1) = "ｼｵｼﾞﾘｼﾉｳｷﾖｳ"
        wBank(2) = "塩尻市農協"
        wBank(3) = "001"
        wBank(4) = "ｼｵｼﾞﾘ"
        wBank(5) = "塩尻"
        wBank(6) = "002"
        wBank(7) = "ｿｳｶﾞ"
        wBank(8) = "宗賀"
        wBank(9) = "003"
        wBank(10) = "ｷﾀｵﾉ"
        wBank(11) = "北小野"
        wBank(12) = "004"
        wBank(13) = "ｶﾀｵｶ"
        wBank(14) = "片丘"
        wBank(15) = "005"
        wBank(16) = "ﾋﾛｵｶ"
        wBank(17) = "広丘"
        wBank(18) = "100"
        wBank(19) = "ﾎﾝｼﾖ"
        wBank(20) = "本所"

        Return bankSub(i支店コード, wBank)

    End Function
    ''' <summary>
    ''' Single-entry table; only slots 0 to 2 differ from the other one-triple tables.
    ''' </summary>
    Private Function bankListProc5462(ByVal i支店コード As String) As String

        Dim wBank(5) As String

        wBank(0) = "5462"
        wBank(1) = "ｾﾊﾞﾉｳｷﾖｳ"
        wBank(2) = "洗馬農協"
        wBank(3) = "100"
        wBank(4) = "ﾎﾝｼﾖ"
        wBank(5) = "本所"

        Return bankSub(i支店コード, wBank)

    End Function
    Private Function bankListProc5466(ByVal i支店コード As String) As String

        ' Bound 59 gives 60 slots: 19 triples, 001 to 018 with no gaps, then 100.
        Dim wBank(59) As String

        wBank(0) = "5466"
        wBank(1) = "ｱﾂﾞﾐﾉｳｷﾖｳ"
        wBank(2) = "あづみ農協"
        wBank(3) = "001"
        wBank(4) = "ｷﾀﾎﾀｶ"
        wBank(5) = "北穂高"
        wBank(6) = "002"
        wBank(7) = "ﾎﾀｶ"
        wBank(8) = "穂高"
        wBank(9) = "003"
        wBank(10) = "ﾆｼﾎﾀｶ"
        wBank(11) = "西穂高"
        wBank(12) = "004"
        wBank(13) = "ｶﾗｽｶﾞﾜ"
        wBank(14) = "烏川"
        wBank(15) = "005"
        wBank(16) = "ﾐﾀ"
        wBank(17) = "三田"
        wBank(18) = "006"
        wBank(19) = "ﾄﾖｼﾅ"
        wBank(20) = "豊科"
        wBank(21) = "007"
        wBank(22) = "ﾐﾅﾐﾎﾀｶ"
        wBank(23) = "南穂高"
        wBank(24) = "008"
        wBank(25) = "ｶﾐｶﾜﾃ"
        wBank(26) = "上川手"
        wBank(27) = "009"
        wBank(28) = "ﾀｷﾍﾞ"
        wBank(29) = "高家"
        wBank(30) = "010"
        wBank(31) = "ﾒｲｾｲ"
        wBank(32) = "明盛"
        wBank(33) = "011"
        wBank(34) = "ｵｸﾞﾗ"
        wBank(35) = "小倉"
        wBank(36) = "012"
        wBank(37) = "ﾔﾏﾄ"
        wBank(38) = "倭"
        wBank(39) = "013"
        wBank(40) = "ｱｽﾞｻ"
        wBank(41) = "梓"
        wBank(42) = "014"
        wBank(43) = "ｼﾏｼﾏ"
        wBank(44) = "島々"
        wBank(45) = "015"
        wBank(46) = "ｵｵﾉｶﾞﾜ"
        wBank(47) = "大野川"
        wBank(48) = "016"
        wBank(49) = "ｱﾘｱｹ"
        wBank(50) = "有明"
        wBank(51) = "017"
        wBank(52) = "ﾅｶﾞﾜ"
        wBank(53) = "奈川"
        wBank(54) = "018"
        wBank(55) = "ﾕﾀｶ"
        wBank(56) = "温"
        wBank(57) = "100"
        wBank(58) = "ﾎﾝｼﾖ"
        wBank(59) = "本所"

        Return bankSub(i支店コード, wBank)

    End Function
    ''' <summary>
    ''' The kanji column may hold hiragana, as in ときわ and おたり; the reading column stays half-width
    ''' katakana.
    ''' </summary>
    Private Function bankListProc5470(ByVal i支店コード As String) As String

        ' Bound 32 gives 33 slots: 10 triples.
        Dim wBank(32) As String

        wBank(0) = "5470"
        wBank(1) = "ﾀﾞｲﾎｸﾉｳｷﾖｳ"
        wBank(2) = "大北農協"
        wBank(3) = "002"
        wBank(4) = "ﾄｷﾜ"
        wBank(5) = "ときわ"
        wBank(6) = "003"
        wBank(7) = "ｲｹﾀﾞ"
        wBank(8) = "池田"
        wBank(9) = "004"
        wBank(10) = "ｱｲｿﾒ"
        wBank(11) = "会染"
        wBank(12) = "005"
        ' ﾏﾂｶﾜ 松川 also appears in 5405 under code 025; codes and names are unique only within one
        ' table.
        wBank(13) = "ﾏﾂｶﾜ"
        wBank(14) = "松川"
        wBank(15) = "008"
        wBank(16) = "ｶﾐｼﾛ"
        wBank(17) = "神城"
        wBank(18) = "009"
        wBank(19) = "ﾊｸﾊﾞ"
        wBank(20) = "白馬"
        wBank(21) = "010"
        wBank(22) = "ｵﾀﾘ"
        wBank(23) = "おたり"
        wBank(24) = "013"
        wBank(25) = "ｵｵﾏﾁ"
        wBank(26) = "大町"
        wBank(27) = "014"
        wBank(28) = "ﾀｲﾗ"
        wBank(29) = "平"
        wBank(30) = "100"
        wBank(31) = "ﾎﾝｼﾖ"
        wBank(32) = "本所"

        Return bankSub(i支店コード, wBank)

    End Function
    Private Function bankListProc5477(ByVal i支店コード As String) As String

        ' Bound 65 gives 66 slots: 21 triples.
        Dim wBank(65) As String

        wBank(0) = "5477"
        ' This reading uses an ASCII hyphen "-" where the kanji name has the long-vowel mark ー;
        ' bankSub receives it exactly as typed.
        wBank(1) = "ｸﾞﾘ-ﾝﾅｶﾞﾉﾉｳｷﾖｳ"
        wBank(2) = "グリーン長野農協"
        wBank(3) = "001"
        wBank(4) = "ｼﾉﾉｲ"
        wBank(5) = "篠ノ井"
        wBank(6) = "002"
        wBank(7) = "ｼｵｻﾞｷ"
        wBank(8) = "塩崎"
        wBank(9) = "003"
        wBank(10) = "ｾﾝﾘﾕｳ"
        wBank(11) = "川柳"
        wBank(12) = "004"
        wBank(13) = "ﾉﾌﾞｻﾄ"
        wBank(14) = "信里"
        wBank(15) = "005"
        wBank(16) = "ｷﾖｳﾜ"
        wBank(17) = "共和"
        wBank(18) = "006"
        wBank(19) = "ｼﾉﾉｲﾋｶﾞｼ"
        wBank(20) = "篠ノ井東"
        wBank(21) = "010"
        wBank(22) = "ﾉﾌﾞﾀ"
        wBank(23) = "信田"
        wBank(24) = "011"
        wBank(25) = "ｺｳﾌ"
        wBank(26) = "更府"
        wBank(27) = "012"
        wBank(28) = "ｵｵｵｶ"
        wBank(29) = "大岡"
        wBank(30) = "013"
        wBank(31) = "ﾏﾂｼﾛ"
        wBank(32) = "松代"
        wBank(33) = "017"
        wBank(34) = "ﾏﾂｼﾛﾋｶﾞｼ"
        wBank(35) = "松代東"
        wBank(36) = "018"
        wBank(37) = "ﾃﾗｵ"
        wBank(38) = "寺尾"
        wBank(39) = "020"
        wBank(40) = "ﾅｶﾂ"
        wBank(41) = "中津"
        wBank(42) = "021"
        wBank(43) = "ﾐｸﾘﾔ"
        wBank(44) = "御厨"
        wBank(45) = "022"
        wBank(46) = "ｶﾜﾅｶｼﾞﾏ"
        wBank(47) = "川中島"
        wBank(48) = "024"
        wBank(49) = "ｺｳﾎｸ"
        wBank(50) = "更北"
        wBank(51) = "026"
        wBank(52) = "ｱｵｷｼﾞﾏ"
        wBank(53) = "青木島"
        wBank(54) = "027"
        wBank(55) = "ﾏｼﾏ"
        wBank(56) = "真島"
        wBank(57) = "028"
        wBank(58) = "ﾜｶﾎ"
        wBank(59) = "若穂"
        wBank(60) = "029"
        wBank(61) = "ﾜﾀｳﾁ"
        wBank(62) = "綿内"
        wBank(63) = "100"
        wBank(64) = "ﾎﾝｼﾖ"
        wBank(65) = "本所"

        Return bankSub(i支店コード, wBank)

    End Function
    ''' <summary>
    ''' Sparse codes: 001, 004, 006, 010, 013 and 019 before 100.
    ''' </summary>
    Private Function bankListProc5483(ByVal i支店コード As String) As String

        ' Bound 23 gives 24 slots: 7 triples.
        Dim wBank(23) As String

        wBank(0) = "5483"
        wBank(1) = "ﾁｸﾏﾉｳｷﾖｳ"
        wBank(2) = "ちくま農協"
        wBank(3) = "001"
        wBank(4) = "ﾄｸﾞﾗ"
        wBank(5) = "戸倉"
        wBank(6) = "004"
        wBank(7) = "ﾊﾆﾕｳ"
        wBank(8) = "埴生"
        wBank(9) = "006"
        wBank(10) = "ﾔｼﾛ"
        wBank(11) = "屋代"
        wBank(12) = "010"
        wBank(13) = "ﾔﾜﾀ"
        wBank(14) = "八幡"
        wBank(15) = "013"
        wBank(16) = "ｶﾐﾔﾏﾀﾞ"
        wBank(17) = "上山田"
        wBank(18) = "019"
        wBank(19) = "ｻｶｷ"
        wBank(20) = "坂城"
        wBank(21) = "100"
        wBank(22) = "ﾎﾝｼﾖ"
        wBank(23) = "本所"

        Return bankSub(i支店コード, wBank)

    End Function
    ''' <summary>
    ''' The codes start at 009 here.
    ''' </summary>
    Private Function bankListProc5485(ByVal i支店コード As String) As String

        ' Bound 17 gives 18 slots: 5 triples.
        Dim wBank(17) As String

        wBank(0) = "5485"
        wBank(1) = "ｽｺｳﾉｳｷﾖｳ"
        wBank(2) = "須高農協"
        wBank(3) = "009"
        wBank(4) = "ｲﾉｳｴ"
        wBank(5) = "井上"
        wBank(6) = "010"
        wBank(7) = "ﾆﾚｲ"
        wBank(8) = "仁礼"
        wBank(9) = "012"
        wBank(10) = "ﾀｶﾔﾏ"
        wBank(11) = "高山"
        wBank(12) = "014"
        wBank(13) = "ｵﾌﾞｾ"
        wBank(14) = "小布施"
        wBank(15) = "100"
        wBank(16) = "ﾎﾝｼﾖ"
        wBank(17) = "本所"

        Return bankSub(i支店コード, wBank)

    End Function
    ''' <summary>
    ''' Single-entry table with the same shape as 5437, 5447 and 5462.
    ''' </summary>
    Private Function bankListProc5491(ByVal i支店コード As String) As String

        Dim wBank(5) As String

        wBank(0) = "5491"
        wBank(1) = "ﾅｶﾉｼﾉｳｷﾖｳ"
        wBank(2) = "中野市農協"
        wBank(3) = "100"
        wBank(4) = "ﾎﾝｼﾖ"
        wBank(5) = "本所"

        Return bankSub(i支店コード, wBank)

    End Function
    ''' <summary>
    ''' Two numbered entries, 001 and 003, and the closing 本所 entry.
    ''' </summary>
    Private Function bankListProc5493(ByVal i支店コード As String) As String

        ' Bound 11 gives 12 slots: 3 triples.
        Dim wBank(11) As String

        wBank(0) = "5493"
        wBank(1) = "ｼｶﾞｺｳｹﾞﾝﾉｳｷﾖｳ"
        wBank(2) = "志賀高原農協"
        wBank(3) = "001"
        wBank(4) = "ﾎﾅﾐ"
        wBank(5) = "穂波"
        wBank(6) = "003"
        wBank(7) = "ﾖﾏｾ"
        wBank(8) = "夜間瀬"
        wBank(9) = "100"
        wBank(10) = "ﾎﾝｼﾖ"
        wBank(11) = "本所"

        Return bankSub(i支店コード, wBank)

    End Function
    Private Function bankListProc5499(ByVal i支店コード As String) As String

        ' Bound 53 gives 54 slots: 17 triples.
        Dim wBank(53) As String

        wBank(0) = "5499"
        wBank(1) = "ﾅｶﾞﾉﾉｳｷﾖｳ"
        wBank(2) = "ながの農協"
        wBank(3) = "002"
        wBank(4) = "ｼﾅﾉﾏﾁ"
        wBank(5) = "信濃町"
        wBank(6) = "006"
        wBank(7) = "ｲｲﾂﾞﾅ"
        wBank(8) = "飯綱"
        wBank(9) = "009"
        wBank(10) = "ﾄﾖﾉﾏﾁ"
        wBank(11) = "豊野町"
        wBank(12) = "014"
        wBank(13) = "ﾅｶﾞﾉﾀﾞｲﾗﾐﾅﾐ"
        wBank(14) = "長野平南"
        wBank(15) = "017"
        ' ｾｲﾌﾞ 西部 is code 017 here but 069 in 5335; the same name can carry different codes in
        ' different tables.
        wBank(16) = "ｾｲﾌﾞ"
        wBank(17) = "西部"
        wBank(18) = "020"
        wBank(19) = "ｽｿﾊﾞﾅ"
        wBank(20) = "裾花"
        wBank(21) = "023"
        wBank(22) = "ｷﾅｻ"
        wBank(23) = "鬼無里"
        wBank(24) = "024"
        wBank(25) = "ﾆｼﾔﾏ"
        wBank(26) = "西山"
        wBank(27) = "025"
        wBank(28) = "ﾅｶｼﾞﾖｳ"
        wBank(29) = "中条"
        wBank(30) = "026"
        wBank(31) = "ｼﾝｼﾕｳｼﾝﾏﾁ"
        wBank(32) = "信州新町"
        wBank(33) = "027"
        wBank(34) = "ﾅｶﾞﾉﾀﾞｲﾗ"
        wBank(35) = "長野平"
        wBank(36) = "031"
        wBank(37) = "ﾖｼﾀﾞ"
        wBank(38) = "吉田"
        wBank(39) = "038"
        wBank(40) = "ｾﾘﾀ"
        wBank(41) = "芹田"
        wBank(42) = "039"
        wBank(43) = "ｺﾏｷ"
        wBank(44) = "古牧"
        wBank(45) = "040"
        wBank(46) = "ｱﾓﾘ"
        wBank(47) = "安茂里"
        wBank(48) = "043"
        wBank(49) = "ﾆｼﾅｶﾞﾉ"
        wBank(50) = "西長野"
        ' Like 5348, this table closes with 101 for 本所 rather than 100.
        wBank(51) = "101"
        wBank(52) = "ﾎﾝｼﾖ"
        wBank(53) = "本所"

        ' This is the last table in this file; it follows the same hand-off as the others.
        Return bankSub(i支店コード, wBank)

    End Function
End Class
