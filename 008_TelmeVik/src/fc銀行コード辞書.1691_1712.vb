' Maps a branch code to its entry in one credit union's branch table, with one private function
' for each of eleven union codes. Each function fills a local string array with a header triple
' (union code, half-width kana name, kanji name) followed by one triple per branch. It then passes
' the caller's branch code and the whole array to bankSub and returns bankSub's result unchanged.
' The functions share no fields and keep no state, so they can be called in any order and any
' number of times. In this file, bankSub is the only code that reads the arrays.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Builds the table for union 1691 and hands it, with the requested branch code, to bankSub,
    ''' which produces the result. The other functions here follow the same shape. The array is
    ''' local and rebuilt on every call, so nothing bankSub does to it carries over to the next
    ''' lookup.
    ''' </summary>
    Private Function bankListProc1691(ByVal i支店コード As String) As String
        ' The bound is the last index, so bankList(89) holds 90 elements: 30 triples, meaning one
        ' header plus 29 branches. Adding a branch means raising the bound by 3. An assignment
        ' past the bound compiles but throws IndexOutOfRangeException on the first call.
        Dim bankList(89) As String
        ' The first three slots are the header: union code, half-width kana name, kanji name.
        ' Every later triple is branch code, kana, kanji in that order, so branch k (counting from
        ' 1) sits at 3k, 3k+1 and 3k+2. For example, branch 29 is at 87 to 89. If one index
        ' shifts, every following name lands in the wrong field.
        bankList(00) = "1691" : bankList(01) = "ｱﾜｼﾞｼﾝｷﾝ" : bankList(02) = "淡路信金"
        ' Branch codes are stored as three-character zero-padded strings such as "001", not as
        ' numbers.
        bankList(03) = "001" : bankList(04) = "ﾎﾝﾃﾝ" : bankList(05) = "本店"
        ' Index literals such as 06 and 09 are plain decimal in Visual Basic, so bankList(09) is
        ' element 9. The leading zero only keeps the columns aligned.
        bankList(06) = "002" : bankList(07) = "ﾎﾝﾏﾁ" : bankList(08) = "本町"
        ' The colons join three separate statements, run left to right. Keeping each triple on one
        ' line means a dropped field shows up as a short row. ﾕﾗ/由良 appears again in union 1703
        ' under code 004, and the two never meet because each function builds its own array.
        bankList(09) = "003" : bankList(10) = "ﾕﾗ" : bankList(11) = "由良"
        bankList(12) = "004" : bankList(13) = "ｼﾂﾞｷ" : bankList(14) = "志筑"
        bankList(15) = "005" : bankList(16) = "ｶﾘﾔ" : bankList(17) = "仮屋"
        bankList(18) = "006" : bankList(19) = "ｲﾜﾔ" : bankList(20) = "岩屋"
        bankList(21) = "007" : bankList(22) = "ﾄｼﾏ" : bankList(23) = "富島"
        bankList(24) = "008" : bankList(25) = "ﾑﾛﾂ" : bankList(26) = "室津"
        ' Here position and code agree (index 30 = 3 × 10 holds code 010) because this union's
        ' codes run 001 to 029 without a gap. Most of the other lists in this file have gaps.
        bankList(27) = "009" : bankList(28) = "ｸﾞﾝｹﾞ" : bankList(29) = "郡家"
        bankList(30) = "010" : bankList(31) = "ﾂｼ" : bankList(32) = "都志"
        bankList(33) = "011" : bankList(34) = "ﾐﾅﾄ" : bankList(35) = "湊"
        bankList(36) = "012" : bankList(37) = "ﾂｲ" : bankList(38) = "津井"
        bankList(39) = "013" : bankList(40) = "ﾌｸﾗ" : bankList(41) = "福良"
        bankList(42) = "014" : bankList(43) = "ｱﾏ" : bankList(44) = "阿万"
        bankList(45) = "015" : bankList(46) = "ｲﾁ" : bankList(47) = "市"
        bankList(48) = "016" : bankList(49) = "ｶﾓﾘ" : bankList(50) = "掃守"
        bankList(51) = "017" : bankList(52) = "ﾋﾛﾀ" : bankList(53) = "広田"
        bankList(54) = "018" : bankList(55) = "ﾇｼﾏ" : bankList(56) = "沼島"
        bankList(57) = "019" : bankList(58) = "ｺｳﾍﾞ" : bankList(59) = "神戸"
        bankList(60) = "020" : bankList(61) = "ｱｶｼ" : bankList(62) = "明石"
        ' Small kana are written full-size in the kana names (ﾁﾕｳｵｳ, ﾋﾖｳｺﾞ), and every list here
        ' keeps that form.
        bankList(63) = "021" : bankList(64) = "ｺｳﾍﾞﾁﾕｳｵｳ" : bankList(65) = "神戸中央"
        bankList(66) = "022" : bankList(67) = "ﾋﾖｳｺﾞ" : bankList(68) = "兵庫"
        bankList(69) = "023" : bankList(70) = "ﾅﾀﾞ" : bankList(71) = "灘"
        bankList(72) = "024" : bankList(73) = "ﾆｼﾉﾐﾔ" : bankList(74) = "西宮"
        bankList(75) = "025" : bankList(76) = "ｱﾅｶﾞ" : bankList(77) = "阿那賀"
        bankList(78) = "026" : bankList(79) = "ﾓﾉﾍﾞ" : bankList(80) = "物部"
        bankList(81) = "027" : bankList(82) = "ｼﾝﾅｶﾞﾀ" : bankList(83) = "新長田"
        bankList(84) = "028" : bankList(85) = "ｲｶﾜﾀﾞﾆ" : bankList(86) = "伊川谷"
        ' The last triple ends exactly at the declared bound of 89. A 30th branch would need the
        ' bound raised to 92, since 3 × 30 + 2 = 92, before its line is added.
        bankList(87) = "029" : bankList(88) = "ｳｵｽﾞﾐ" : bankList(89) = "魚住"
        ' The header goes to bankSub in the same array as the branches. Its four-character union
        ' code differs in length from every three-character branch code in this list.
        Return bankSub(i支店コード, bankList)
    End Function
    ''' <summary>
    ''' Union 1692's highest code is 032, but it has only 29 entries. The array size must be counted
    ''' from the entries, not read off the last code.
    ''' </summary>
    Private Function bankListProc1692(ByVal i支店コード As String) As String
        ' 90 elements: header plus 29 branches, even though the codes run to 032 because some are
        ' absent.
        Dim bankList(89) As String
        bankList(00) = "1692" : bankList(01) = "ﾀｼﾞﾏｼﾝｷﾝ" : bankList(02) = "但馬信金"
        bankList(03) = "001" : bankList(04) = "ﾎﾝﾃﾝ" : bankList(05) = "本店"
        bankList(06) = "002" : bankList(07) = "ﾀﾞｲｶｲ" : bankList(08) = "大開"
        bankList(09) = "003" : bankList(10) = "ﾋﾀﾞｶ" : bankList(11) = "日高"
        bankList(12) = "004" : bankList(13) = "ｷﾉｻｷ" : bankList(14) = "城崎"
        bankList(15) = "005" : bankList(16) = "ﾜﾀﾞﾔﾏ" : bankList(17) = "和田山"
        bankList(18) = "006" : bankList(19) = "ﾀｹﾀﾞ" : bankList(20) = "竹田"
        bankList(21) = "007" : bankList(22) = "ｻﾝﾄｳ" : bankList(23) = "山東"
        bankList(24) = "008" : bankList(25) = "ｲｽﾞｼ" : bankList(26) = "出石"
        bankList(27) = "009" : bankList(28) = "ｶｽﾐ" : bankList(29) = "香住"
        bankList(30) = "010" : bankList(31) = "ﾅｶﾔﾏ" : bankList(32) = "中山"
        bankList(33) = "011" : bankList(34) = "ﾊﾏｻｶ" : bankList(35) = "浜坂"
        ' ﾋﾒｼﾞ/姫路 also appears as code 008 in unions 1694 and 1696. A branch name identifies a
        ' branch only together with its union.
        bankList(36) = "012" : bankList(37) = "ﾋﾒｼﾞ" : bankList(38) = "姫路"
        bankList(39) = "013" : bankList(40) = "ﾄﾖｵｶﾐﾅﾐ" : bankList(41) = "豊岡南"
        bankList(42) = "014" : bankList(43) = "ﾀﾝﾄｳ" : bankList(44) = "但東"
        bankList(45) = "015" : bankList(46) = "ﾄﾖｵｶﾆｼ" : bankList(47) = "豊岡西"
        ' Code 016 is skipped, as are 019 and 028 further down. Codes need not be contiguous, and
        ' a branch's position in the array is not its code.
        bankList(48) = "017" : bankList(49) = "ﾄﾖｵｶｷﾀ" : bankList(50) = "豊岡北"
        bankList(51) = "018" : bankList(52) = "ﾀｹﾉ" : bankList(53) = "竹野"
        ' With 016 absent, index 54 = 3 × 18 is the 18th branch, yet it carries code 020. Deriving
        ' the code from the position would give 018 and pick the wrong name.
        bankList(54) = "020" : bankList(55) = "ﾋﾒｼﾞｷﾀ" : bankList(56) = "姫路北"
        bankList(57) = "021" : bankList(58) = "ﾜﾀﾞﾔﾏｷﾀ" : bankList(59) = "和田山北"
        bankList(60) = "022" : bankList(61) = "ﾖｳｶ" : bankList(62) = "八鹿"
        bankList(63) = "023" : bankList(64) = "ﾋﾛﾀﾆ" : bankList(65) = "広谷"
        bankList(66) = "024" : bankList(67) = "ﾑﾗｵｶ" : bankList(68) = "村岡"
        bankList(69) = "025" : bankList(70) = "ｵｵﾔ" : bankList(71) = "大屋"
        bankList(72) = "026" : bankList(73) = "ｾｷﾉﾐﾔ" : bankList(74) = "関宮"
        bankList(75) = "027" : bankList(76) = "ﾐｶﾀ" : bankList(77) = "美方"
        ' With 028 absent, index 78 = 3 × 26 holds code 029, so from here on the code runs three
        ' ahead of the position.
        bankList(78) = "029" : bankList(79) = "ﾕﾑﾗ" : bankList(80) = "湯村"
        bankList(81) = "030" : bankList(82) = "ｸﾐﾊﾏ" : bankList(83) = "久美浜"
        bankList(84) = "031" : bankList(85) = "ﾉﾌﾞｽｴ" : bankList(86) = "延末"
        ' The table ends at index 89, the same bound as 1691. Both unions have 29 branches even
        ' though their highest codes differ.
        bankList(87) = "032" : bankList(88) = "ﾌｸﾁﾔﾏ" : bankList(89) = "福知山"
        Return bankSub(i支店コード, bankList)
    End Function
    ''' <summary>
    ''' Union 1694's codes 001 to 026 have no gaps, so position k holds code k. For example, code
    ''' 026 sits at index 78 = 3 × 26.
    ''' </summary>
    Private Function bankListProc1694(ByVal i支店コード As String) As String
        ' 81 elements: header plus 26 branches, codes 001 to 026.
        Dim bankList(80) As String
        bankList(00) = "1694" : bankList(01) = "ﾆｼﾋﾖｳｺﾞｼﾝｷﾝ" : bankList(02) = "西兵庫信金"
        bankList(03) = "001" : bankList(04) = "ﾎﾝﾃﾝ" : bankList(05) = "本店"
        bankList(06) = "002" : bankList(07) = "ﾁｸｻ" : bankList(08) = "千種"
        bankList(09) = "003" : bankList(10) = "ｳｴﾉ" : bankList(11) = "上野"
        bankList(12) = "004" : bankList(13) = "ﾊﾔｼﾀﾞ" : bankList(14) = "林田"
        bankList(15) = "005" : bankList(16) = "ｲﾁﾉﾐﾔ" : bankList(17) = "一宮"
        bankList(18) = "006" : bankList(19) = "ﾔｽﾄﾐ" : bankList(20) = "安富"
        bankList(21) = "007" : bankList(22) = "ｼﾝｸﾞｳ" : bankList(23) = "新宮"
        bankList(24) = "008" : bankList(25) = "ﾋﾒｼﾞ" : bankList(26) = "姫路"
        bankList(27) = "009" : bankList(28) = "ﾀｲｼ" : bankList(29) = "太子"
        bankList(30) = "010" : bankList(31) = "ﾋﾒｼﾞｷﾀ" : bankList(32) = "姫路北"
        bankList(33) = "011" : bankList(34) = "ﾀｶｻｺﾞ" : bankList(35) = "高砂"
        bankList(36) = "012" : bankList(37) = "ﾀｶｵｶ" : bankList(38) = "高岡"
        bankList(39) = "013" : bankList(40) = "ｶﾂﾊﾗ" : bankList(41) = "勝原"
        bankList(42) = "014" : bankList(43) = "ｷﾖｳｸﾞﾁ" : bankList(44) = "京口"
        bankList(45) = "015" : bankList(46) = "ｶｺｶﾞﾜ" : bankList(47) = "加古川"
        bankList(48) = "016" : bankList(49) = "ﾕﾒｻｷ" : bankList(50) = "夢前"
        bankList(51) = "017" : bankList(52) = "ｶｺｶﾞﾜｷﾀ" : bankList(53) = "加古川北"
        bankList(54) = "018" : bankList(55) = "ﾀﾂﾉ" : bankList(56) = "龍野"
        bankList(57) = "019" : bankList(58) = "ｱｲｵｲ" : bankList(59) = "相生"
        bankList(60) = "020" : bankList(61) = "ﾋﾒｼﾞﾁﾕｳｵｳ" : bankList(62) = "姫路中央"
        bankList(63) = "021" : bankList(64) = "ｼｶﾏ" : bankList(65) = "飾磨"
        bankList(66) = "022" : bankList(67) = "ﾍﾞﾌ" : bankList(68) = "別府"
        bankList(69) = "023" : bankList(70) = "ｵｵﾂ" : bankList(71) = "大津"
        bankList(72) = "024" : bankList(73) = "ｻﾖｳ" : bankList(74) = "佐用"
        bankList(75) = "025" : bankList(76) = "ﾍﾞﾂｼﾖ" : bankList(77) = "別所"
        ' The bound of 80 comes from 3 × 27 − 1: 26 branches plus the header make 27 triples.
        bankList(78) = "026" : bankList(79) = "ﾂﾁﾔﾏ" : bankList(80) = "土山"
        Return bankSub(i支店コード, bankList)
    End Function
    ''' <summary>
    ''' Union 1695's codes 001 to 028 are contiguous, so the last triple, code 028, starts at index
    ''' 84 = 3 × 28.
    ''' </summary>
    Private Function bankListProc1695(ByVal i支店コード As String) As String
        ' 87 elements: header plus 28 branches, codes 001 to 028.
        Dim bankList(86) As String
        bankList(00) = "1695" : bankList(01) = "ﾅｶﾋﾖｳｺﾞｼﾝｷﾝ" : bankList(02) = "中兵庫信金"
        bankList(03) = "001" : bankList(04) = "ﾎﾝﾃﾝ" : bankList(05) = "本店"
        bankList(06) = "002" : bankList(07) = "ｻｻﾔﾏ" : bankList(08) = "篠山"
        bankList(09) = "003" : bankList(10) = "ｲｿｳ" : bankList(11) = "石生"
        bankList(12) = "004" : bankList(13) = "ﾀﾆｶﾜ" : bankList(14) = "谷川"
        bankList(15) = "005" : bankList(16) = "ｶｽｶﾞ" : bankList(17) = "春日"
        bankList(18) = "006" : bankList(19) = "ｱｵｶﾞｷ" : bankList(20) = "青垣"
        bankList(21) = "007" : bankList(22) = "ｸﾛﾀﾞｼﾖｳ" : bankList(23) = "黒田庄"
        bankList(24) = "008" : bankList(25) = "ｲﾁｼﾞﾏ" : bankList(26) = "市島"
        bankList(27) = "009" : bankList(28) = "ｼﾞﾖｳﾄｳ" : bankList(29) = "城東"
        bankList(30) = "010" : bankList(31) = "ﾌﾙｲﾁ" : bankList(32) = "古市"
        bankList(33) = "011" : bankList(34) = "ﾅｶﾁﾖｳ" : bankList(35) = "中町"
        bankList(36) = "012" : bankList(37) = "ｻﾝﾀﾞ" : bankList(38) = "三田"
        bankList(39) = "013" : bankList(40) = "ｶｲﾊﾞﾗ" : bankList(41) = "柏原"
        bankList(42) = "014" : bankList(43) = "ｶﾐﾁﾖｳ" : bankList(44) = "加美町"
        bankList(45) = "015" : bankList(46) = "ﾆｼﾜｷ" : bankList(47) = "西脇"
        bankList(48) = "016" : bankList(49) = "ﾆｼﾉﾐﾔｷﾀ" : bankList(50) = "西宮北"
        bankList(51) = "017" : bankList(52) = "ﾔｼﾛ" : bankList(53) = "社"
        bankList(54) = "018" : bankList(55) = "ﾖｶﾜ" : bankList(56) = "吉川"
        bankList(57) = "019" : bankList(58) = "ｺｳﾍﾞｷﾀ" : bankList(59) = "神戸北"
        bankList(60) = "020" : bankList(61) = "ﾀﾝﾅﾝ" : bankList(62) = "丹南"
        ' ﾌｸﾁﾔﾏ/福知山 is code 021 here but 032 in union 1692. The same name maps to different codes
        ' depending on which function is asked.
        bankList(63) = "021" : bankList(64) = "ﾌｸﾁﾔﾏ" : bankList(65) = "福知山"
        bankList(66) = "022" : bankList(67) = "ｼﾝｻﾝﾀﾞ" : bankList(68) = "新三田"
        bankList(69) = "023" : bankList(70) = "ｵﾉ" : bankList(71) = "小野"
        bankList(72) = "024" : bankList(73) = "ｻﾝﾀﾞﾁﾕｳｵｳ" : bankList(74) = "三田中央"
        bankList(75) = "025" : bankList(76) = "ｻﾝﾉﾐﾔ" : bankList(77) = "三宮"
        bankList(78) = "026" : bankList(79) = "ｼﾖｳﾜﾄﾞｵﾘ" : bankList(80) = "昭和通"
        ' The kanji field can hold full-width katakana when that is the branch's written name. The
        ' kana field stays half-width.
        bankList(81) = "027" : bankList(82) = "ｳﾂﾃﾞｲﾀｳﾝ" : bankList(83) = "ウッディタウン"
        ' The last index is 86 = 3 × 28 + 2, matching the declared bound of 86.
        bankList(84) = "028" : bankList(85) = "ﾐｷ" : bankList(86) = "三木"
        Return bankSub(i支店コード, bankList)
    End Function
    ''' <summary>
    ''' Union 1696 has the largest table in this file. Two codes are absent, so the positions drift
    ''' behind the codes in two steps.
    ''' </summary>
    Private Function bankListProc1696(ByVal i支店コード As String) As String
        ' 102 elements: header plus 33 branches. Codes run 001 to 035 with 005 and 017 absent.
        Dim bankList(101) As String
        bankList(00) = "1696" : bankList(01) = "ﾀﾝﾖｳｼﾝｷﾝ" : bankList(02) = "但陽信金"
        ' In this union, code 001 is not the head office.
        bankList(03) = "001" : bankList(04) = "ｲｸﾉ" : bankList(05) = "生野"
        bankList(06) = "002" : bankList(07) = "ｱﾜｶﾞ" : bankList(08) = "粟賀"
        bankList(09) = "003" : bankList(10) = "ｱｻｺﾞ" : bankList(11) = "朝来"
        bankList(12) = "004" : bankList(13) = "ｱﾏｼﾞ" : bankList(14) = "甘地"
        ' With 005 absent, index 15 = 3 × 5 is the fifth branch but carries code 006. From here on
        ' the position is one behind the code.
        bankList(15) = "006" : bankList(16) = "ｺｳﾛ" : bankList(17) = "香呂"
        bankList(18) = "007" : bankList(19) = "ﾌｸｻｷ" : bankList(20) = "福崎"
        bankList(21) = "008" : bankList(22) = "ﾋﾒｼﾞ" : bankList(23) = "姫路"
        bankList(24) = "009" : bankList(25) = "ｼﾞﾖｳﾎｸ" : bankList(26) = "城北"
        bankList(27) = "010" : bankList(28) = "ﾀｶｻｺﾞ" : bankList(29) = "高砂"
        bankList(30) = "011" : bankList(31) = "ﾂﾁﾔﾏ" : bankList(32) = "土山"
        bankList(33) = "012" : bankList(34) = "ﾋﾒｼﾞﾐﾅﾐ" : bankList(35) = "姫路南"
        ' The head office is code 013 here, so no list can be assumed to start with ﾎﾝﾃﾝ.
        bankList(36) = "013" : bankList(37) = "ﾎﾝﾃﾝ" : bankList(38) = "本店"
        bankList(39) = "014" : bankList(40) = "ﾍﾞﾌ" : bankList(41) = "別府"
        bankList(42) = "015" : bankList(43) = "ﾋﾒｼﾞﾆｼ" : bankList(44) = "姫路西"
        bankList(45) = "016" : bankList(46) = "ｷﾀﾉ" : bankList(47) = "北野"
        ' With 017 also absent, index 48 = 3 × 16 holds code 018, and the position now trails the
        ' code by two.
        bankList(48) = "018" : bankList(49) = "ｶｺｶﾞﾜﾋｶﾞｼ" : bankList(50) = "加古川東"
        bankList(51) = "019" : bankList(52) = "ﾀｶｻｺﾞﾁﾕｳｵｳ" : bankList(53) = "高砂中央"
        bankList(54) = "020" : bankList(55) = "ｵｵｼｵ" : bankList(56) = "大塩"
        bankList(57) = "021" : bankList(58) = "ﾎﾝｼﾞﾖｳ" : bankList(59) = "本荘"
        bankList(60) = "022" : bankList(61) = "ｶｻｲ" : bankList(62) = "加西"
        bankList(63) = "023" : bankList(64) = "ﾋﾗﾉ" : bankList(65) = "平野"
        bankList(66) = "024" : bankList(67) = "ﾐｿﾞｸﾞﾁ" : bankList(68) = "溝口"
        bankList(69) = "025" : bankList(70) = "ﾋﾒｼﾞﾅﾀﾞ" : bankList(71) = "姫路灘"
        bankList(72) = "026" : bankList(73) = "ｶﾝﾉ" : bankList(74) = "神野"
        bankList(75) = "027" : bankList(76) = "ﾀｶｻｺﾞﾆｼ" : bankList(77) = "高砂西"
        bankList(78) = "028" : bankList(79) = "ｲﾅﾐ" : bankList(80) = "稲美"
        bankList(81) = "029" : bankList(82) = "ﾋﾒｼﾞﾋｶﾞｼ" : bankList(83) = "姫路東"
        bankList(84) = "030" : bankList(85) = "ﾃﾗﾏｴ" : bankList(86) = "寺前"
        bankList(87) = "031" : bankList(88) = "ｵﾉｴ" : bankList(89) = "尾上"
        ' 姫路北 is code 032 here, 020 in 1692 and 010 in 1694, so the same branch name has a
        ' different code in each union.
        bankList(90) = "032" : bankList(91) = "ﾋﾒｼﾞｷﾀ" : bankList(92) = "姫路北"
        bankList(93) = "033" : bankList(94) = "ｶﾂﾊﾗ" : bankList(95) = "勝原"
        bankList(96) = "034" : bankList(97) = "ｼﾞﾖｳｻｲ" : bankList(98) = "城西"
        ' Indices 100 and 101 need three digits and break the column alignment. The value is
        ' unaffected, since the index is just the integer 99 + 1 and 99 + 2.
        bankList(99) = "035" : bankList(100) = "ｼｶﾏ" : bankList(101) = "飾磨"
        ' The array passed here has 102 elements, more than any other table in this file. bankSub
        ' receives each table at its own length.
        Return bankSub(i支店コード, bankList)
    End Function
    ''' <summary>
    ''' Union 1701 has 18 branches plus the header, giving 19 triples and a bound of 3 × 19 − 1 =
    ''' 56.
    ''' </summary>
    Private Function bankListProc1701(ByVal i支店コード As String) As String
        ' 57 elements: header plus 18 branches. Codes run 001 to 021 with 007, 017 and 019 absent.
        Dim bankList(56) As String
        bankList(00) = "1701" : bankList(01) = "ﾄﾂﾄﾘｼﾝｷﾝ" : bankList(02) = "鳥取信金"
        bankList(03) = "001" : bankList(04) = "ﾎﾝﾃﾝ" : bankList(05) = "本店"
        bankList(06) = "002" : bankList(07) = "ﾜｶｻ" : bankList(08) = "若桜"
        bankList(09) = "003" : bankList(10) = "ﾁﾂﾞ" : bankList(11) = "智頭"
        bankList(12) = "004" : bankList(13) = "ﾄﾂﾄﾘﾋｶﾞｼ" : bankList(14) = "鳥取東"
        bankList(15) = "005" : bankList(16) = "ﾄﾂﾄﾘﾆｼ" : bankList(17) = "鳥取西"
        ' ﾊﾏｻｶ/浜坂 is also code 011 in union 1692, and ﾕﾑﾗ/湯村 below (010 here) is 029 there. Names
        ' recur across unions under unrelated codes.
        bankList(18) = "006" : bankList(19) = "ﾊﾏｻｶ" : bankList(20) = "浜坂"
        ' With 007 absent, index 21 = 3 × 7 is the seventh branch, carrying code 008.
        bankList(21) = "008" : bankList(22) = "ｲﾜﾐ" : bankList(23) = "岩美"
        bankList(24) = "009" : bankList(25) = "ｹﾀｶ" : bankList(26) = "気高"
        bankList(27) = "010" : bankList(28) = "ﾕﾑﾗ" : bankList(29) = "湯村"
        bankList(30) = "011" : bankList(31) = "ﾄﾂﾄﾘﾐﾅﾐ" : bankList(32) = "鳥取南"
        bankList(33) = "012" : bankList(34) = "ﾄﾂﾄﾘｷﾀ" : bankList(35) = "鳥取北"
        bankList(36) = "013" : bankList(37) = "ｸﾗﾖｼ" : bankList(38) = "倉吉"
        bankList(39) = "014" : bankList(40) = "ｼﾖｳﾚﾝｼﾞ" : bankList(41) = "正蓮寺"
        bankList(42) = "015" : bankList(43) = "ｺﾔﾏ" : bankList(44) = "湖山"
        bankList(45) = "016" : bankList(46) = "ﾓﾁｶﾞｾ" : bankList(47) = "用瀬"
        bankList(48) = "018" : bankList(49) = "ﾖｼﾅﾘ" : bankList(50) = "吉成"
        ' This 郡家 has the kana ｺｵｹﾞ, while 郡家 under code 009 in union 1691 has ｸﾞﾝｹﾞ. The kana
        ' field cannot be filled in from the kanji field.
        bankList(51) = "020" : bankList(52) = "ｺｵｹﾞ" : bankList(53) = "郡家"
        bankList(54) = "021" : bankList(55) = "ｺﾔﾏﾁﾕｳｵｳ" : bankList(56) = "湖山中央"
        Return bankSub(i支店コード, bankList)
    End Function
    ''' <summary>
    ''' No triple in this array uses code 001, so a request for 001 matches only the header or
    ''' nothing at all when compared by value.
    ''' </summary>
    Private Function bankListProc1702(ByVal i支店コード As String) As String
        ' 54 elements: header plus 17 branches. The first code is 002, not 001.
        Dim bankList(53) As String
        bankList(00) = "1702" : bankList(01) = "ﾖﾅｺﾞｼﾝｷﾝ" : bankList(02) = "米子信金"
        bankList(03) = "002" : bankList(04) = "ﾎﾝﾃﾝ" : bankList(05) = "本店"
        bankList(06) = "003" : bankList(07) = "ﾎﾝﾏﾁ" : bankList(08) = "本町"
        bankList(09) = "004" : bankList(10) = "ﾋｶﾞｼ" : bankList(11) = "東"
        bankList(12) = "005" : bankList(13) = "ﾆｼ" : bankList(14) = "西"
        ' The kanji name carries the 出張所 suffix while the kana name does not. The two names are
        ' not a mechanical reading of each other, so each has to be entered separately.
        bankList(15) = "007" : bankList(16) = "ｶｲｹ" : bankList(17) = "皆生出張所"
        bankList(18) = "008" : bankList(19) = "ﾐﾂﾔﾅｷﾞ" : bankList(20) = "三柳"
        bankList(21) = "009" : bankList(22) = "ﾐﾅﾐ" : bankList(23) = "南出張所"
        bankList(24) = "011" : bankList(25) = "ｻｶｲﾐﾅﾄ" : bankList(26) = "境港"
        bankList(27) = "012" : bankList(28) = "ﾖﾄﾞｴ" : bankList(29) = "淀江"
        ' The codes jump from 012 to 017, so index 30 = 3 × 10 is the tenth branch, carrying code
        ' 017.
        bankList(30) = "017" : bankList(31) = "ｱｶｻｷ" : bankList(32) = "赤碕出張所"
        bankList(33) = "018" : bankList(34) = "ﾔｽｷﾞ" : bankList(35) = "安来"
        bankList(36) = "020" : bankList(37) = "ﾋｶﾞｼｲｽﾞﾓ" : bankList(38) = "東出雲"
        bankList(39) = "021" : bankList(40) = "ﾏﾂｴ" : bankList(41) = "松江"
        bankList(42) = "022" : bankList(43) = "ﾏﾂｴｷﾀ" : bankList(44) = "松江北"
        bankList(45) = "023" : bankList(46) = "ｷﾀ" : bankList(47) = "北"
        ' The kanji field may mix in kana such as ヶ, because the fields are ordinary strings with
        ' no script restriction.
        bankList(48) = "024" : bankList(49) = "ﾕﾐｶﾞﾊﾏ" : bankList(50) = "弓ヶ浜"
        ' The last code, 026, starts at index 51. With 17 branches plus the header, the bound is 3
        ' × 18 − 1 = 53.
        bankList(51) = "026" : bankList(52) = "ﾋﾉﾊﾞｼ" : bankList(53) = "日野橋"
        Return bankSub(i支店コード, bankList)
    End Function
    ''' <summary>
    ''' Union 1703 has 10 branches: codes 001 to 007, then 010, 012 and 013, with 008, 009 and 011
    ''' absent.
    ''' </summary>
    Private Function bankListProc1703(ByVal i支店コード As String) As String
        ' 33 elements: header plus 10 branches.
        Dim bankList(32) As String
        bankList(00) = "1703" : bankList(01) = "ｸﾗﾖｼｼﾝｷﾝ" : bankList(02) = "倉吉信金"
        ' Code 001 is a branch whose kanji field is written in hiragana; the head office is 002.
        bankList(03) = "001" : bankList(04) = "ｳﾂﾌﾞｷ" : bankList(05) = "うつぶき"
        bankList(06) = "002" : bankList(07) = "ﾎﾝﾃﾝ" : bankList(08) = "本店"
        bankList(09) = "003" : bankList(10) = "ｳﾗﾔｽ" : bankList(11) = "浦安"
        ' ﾕﾗ/由良 is code 004 here and 003 in union 1691.
        bankList(12) = "004" : bankList(13) = "ﾕﾗ" : bankList(14) = "由良"
        bankList(15) = "005" : bankList(16) = "ﾄｳｺﾞｳ" : bankList(17) = "東郷"
        bankList(18) = "006" : bankList(19) = "ｸﾗﾖｼｴｷﾏｴ" : bankList(20) = "倉吉駅前"
        bankList(21) = "007" : bankList(22) = "ﾊﾜｲ" : bankList(23) = "羽合"
        ' With 008 and 009 absent, index 24 = 3 × 8 is the eighth branch, carrying code 010.
        bankList(24) = "010" : bankList(25) = "ﾆｼｸﾗﾖｼ" : bankList(26) = "西倉吉"
        bankList(27) = "012" : bankList(28) = "ﾐｻｻ" : bankList(29) = "三朝"
        ' The table ends at index 32 = 3 × 11 − 1, the smallest bound in this file.
        bankList(30) = "013" : bankList(31) = "ﾏﾆﾜ" : bankList(32) = "真庭"
        Return bankSub(i支店コード, bankList)
    End Function
    Private Function bankListProc1710(ByVal i支店コード As String) As String
        ' 42 elements: header plus 13 branches. Codes 003, 013 and 015 are absent.
        Dim bankList(41) As String
        ' The header's kanji slot holds しまね信金, partly in hiragana. The header keeps the same field
        ' order as the branch triples, so the slot holds the name as written.
        bankList(00) = "1710" : bankList(01) = "ｼﾏﾈｼﾝｷﾝ" : bankList(02) = "しまね信金"
        bankList(03) = "001" : bankList(04) = "ﾎﾝﾃﾝ" : bankList(05) = "本店"
        bankList(06) = "002" : bankList(07) = "ﾎﾛﾏﾁ" : bankList(08) = "母衣町"
        bankList(09) = "004" : bankList(10) = "ｻｲｶ" : bankList(11) = "雑賀"
        bankList(12) = "005" : bankList(13) = "ｲｽﾞﾓ" : bankList(14) = "出雲"
        ' ﾔｽｷﾞ/安来 is also code 018 in union 1702.
        bankList(15) = "006" : bankList(16) = "ﾔｽｷﾞ" : bankList(17) = "安来"
        bankList(18) = "007" : bankList(19) = "ｼﾝｼﾞ" : bankList(20) = "宍道"
        bankList(21) = "008" : bankList(22) = "ﾖｺﾀ" : bankList(23) = "横田"
        bankList(24) = "009" : bankList(25) = "ﾆﾀ" : bankList(26) = "仁多"
        bankList(27) = "010" : bankList(28) = "ｷｽｷ" : bankList(29) = "木次"
        bankList(30) = "011" : bankList(31) = "ﾀﾞｲﾄｳ" : bankList(32) = "大東"
        bankList(33) = "012" : bankList(34) = "ﾐﾄﾔ" : bankList(35) = "三刀屋"
        ' With 013 absent, index 36 = 3 × 12 is the twelfth branch, carrying code 014.
        bankList(36) = "014" : bankList(37) = "ｶｽｶﾞ" : bankList(38) = "春日"
        ' The bound is 41 = 3 × 14 − 1, for 13 branches plus the header.
        bankList(39) = "016" : bankList(40) = "ﾉｷﾞ" : bankList(41) = "乃木"
        Return bankSub(i支店コード, bankList)
    End Function
    ''' <summary>
    ''' Union 1711's codes form two runs: 001 to 011 with 004 and 010 absent, then 041 to 049.
    ''' </summary>
    Private Function bankListProc1711(ByVal i支店コード As String) As String
        ' 42 elements: header plus 13 branches. The codes jump from 011 to 041, and the kept order
        ' is ascending by code.
        Dim bankList(41) As String
        bankList(00) = "1711" : bankList(01) = "ﾆﾎﾝｶｲｼﾝｷﾝ" : bankList(02) = "日本海信金"
        bankList(03) = "001" : bankList(04) = "ﾎﾝﾃﾝ" : bankList(05) = "本店"
        bankList(06) = "002" : bankList(07) = "ﾆｼ" : bankList(08) = "西"
        bankList(09) = "003" : bankList(10) = "ﾋｶﾞｼ" : bankList(11) = "東"
        bankList(12) = "005" : bankList(13) = "ﾅｶﾞﾊﾏ" : bankList(14) = "長浜"
        bankList(15) = "006" : bankList(16) = "ｴｷﾏｴ" : bankList(17) = "駅前"
        bankList(18) = "007" : bankList(19) = "ﾐｽﾐ" : bankList(20) = "三隅"
        bankList(21) = "008" : bankList(22) = "ｱｻﾋﾁﾖｳ" : bankList(23) = "旭町"
        bankList(24) = "009" : bankList(25) = "ﾏｽﾀﾞ" : bankList(26) = "益田"
        bankList(27) = "011" : bankList(28) = "ﾅｶﾞｻﾜ" : bankList(29) = "長沢"
        ' The first nine triples use codes up to 011, so index 30 = 3 × 10 is the tenth branch and
        ' carries code 041.
        bankList(30) = "041" : bankList(31) = "ﾂﾉﾂﾞ" : bankList(32) = "都野津"
        bankList(33) = "042" : bankList(34) = "ｱｻﾘ" : bankList(35) = "浅利"
        bankList(36) = "043" : bankList(37) = "ｺｸﾌ" : bankList(38) = "国府"
        ' ﾆﾎﾝｶｲ's 江津 is code 049 here, while the same ｺﾞｳﾂ/江津 is code 013 in union 1712.
        bankList(39) = "049" : bankList(40) = "ｺﾞｳﾂ" : bankList(41) = "江津"
        Return bankSub(i支店コード, bankList)
    End Function
    ''' <summary>
    ''' Union 1712's 26 branches split into 13 with codes from 001 to 022 and 13 with codes from 101
    ''' to 122.
    ''' </summary>
    Private Function bankListProc1712(ByVal i支店コード As String) As String
        ' 81 elements: header plus 26 branches, spread over two code blocks.
        Dim bankList(80) As String
        bankList(00) = "1712" : bankList(01) = "ｼﾏﾈﾁﾕｳｵｳｼﾝｷﾝ" : bankList(02) = "島根中央信金"
        ' The kanji name carries the suffix 営業部 while the kana ｵｵﾀﾞ does not, so the two fields
        ' again have to be entered separately.
        bankList(03) = "001" : bankList(04) = "ｵｵﾀﾞ" : bankList(05) = "大田営業部"
        bankList(06) = "003" : bankList(07) = "ｸﾃ" : bankList(08) = "久手"
        bankList(09) = "004" : bankList(10) = "ﾕﾉﾂ" : bankList(11) = "温泉津"
        bankList(12) = "005" : bankList(13) = "ﾆﾏ" : bankList(14) = "仁摩"
        bankList(15) = "007" : bankList(16) = "ｶﾜﾓﾄ" : bankList(17) = "川本"
        bankList(18) = "008" : bankList(19) = "ﾐｽﾞﾎ" : bankList(20) = "瑞穂"
        bankList(21) = "009" : bankList(22) = "ｲﾜﾐ" : bankList(23) = "石見"
        bankList(24) = "010" : bankList(25) = "ｵｵﾁ" : bankList(26) = "邑智"
        bankList(27) = "012" : bankList(28) = "ｻｸﾗｴ" : bankList(29) = "桜江"
        bankList(30) = "013" : bankList(31) = "ｺﾞｳﾂ" : bankList(32) = "江津"
        ' The codes jump from 013 to 019, so index 33 = 3 × 11 is the eleventh branch.
        bankList(33) = "019" : bankList(34) = "ｴﾝﾔ" : bankList(35) = "塩冶"
        bankList(36) = "020" : bankList(37) = "ｵｵﾀﾞﾆｼ" : bankList(38) = "大田西"
        bankList(39) = "022" : bankList(40) = "ｲｽﾞﾓﾆｼ" : bankList(41) = "出雲西"
        ' A second block of codes starts at 101. Here 本店営業部 is 101 while 001 is 大田営業部. Both blocks
        ' share one list, so a code must be unique across the whole list, not just within its
        ' block.
        bankList(42) = "101" : bankList(43) = "ﾎﾝﾃﾝ" : bankList(44) = "本店営業部"
        ' Index 45 = 3 × 15 is the fifteenth branch. The second block begins at index 42, branch
        ' 14, right after the first block's 13 branches.
        bankList(45) = "103" : bankList(46) = "ｶﾝﾄﾞ" : bankList(47) = "神門"
        bankList(48) = "105" : bankList(49) = "ﾋｶﾜ" : bankList(50) = "斐川"
        bankList(51) = "106" : bankList(52) = "ﾏﾂｴ" : bankList(53) = "松江"
        bankList(54) = "108" : bankList(55) = "ﾐﾅﾐ" : bankList(56) = "南"
        bankList(57) = "110" : bankList(58) = "ﾏﾂｴｷﾀ" : bankList(59) = "松江北"
        bankList(60) = "111" : bankList(61) = "ﾆｼ" : bankList(62) = "西"
        bankList(63) = "112" : bankList(64) = "ﾋｶﾜﾋｶﾞｼ" : bankList(65) = "斐川東"
        bankList(66) = "115" : bankList(67) = "ﾀｲｼﾔ" : bankList(68) = "大社"
        bankList(69) = "116" : bankList(70) = "ｵﾔﾏ" : bankList(71) = "小山"
        bankList(72) = "117" : bankList(73) = "ﾀｲｼﾔﾐﾅﾐ" : bankList(74) = "大社南"
        bankList(75) = "119" : bankList(76) = "ﾋｶﾞｼ" : bankList(77) = "東"
        ' The last triple ends at index 80 = 3 × 27 − 1: 13 + 13 branches plus the header.
        bankList(78) = "122" : bankList(79) = "ﾋﾗﾀ" : bankList(80) = "平田"
        ' The array passed here holds both code blocks in ascending order, so bankSub sees codes
        ' 001 to 122 in a single sequence.
        Return bankSub(i支店コード, bankList)
    End Function
End Class
