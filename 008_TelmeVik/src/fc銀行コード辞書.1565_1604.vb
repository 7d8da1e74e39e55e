' Maps a branch code to whatever bankSub derives from one credit union's fixed branch table, with
' ten private functions, one per union code from 1565 to 1604. Every function declares a local
' string array and fills it with a header triple for the union. It then adds one code, half-width
' kana, kanji triple per branch and returns bankSub's result for the caller's branch code and that
' array. No field or shared state is touched, so the functions can be called in any order and
' repeated calls build identical tables. The union code is not a parameter; which table is used
' depends solely on which function is called.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Each bankListProc method builds one credit union's table and passes it, with the requested
    ''' branch code, to bankSub. The table is rebuilt from scratch on every call.
    ''' </summary>
    Private Function bankListProc1565(ByVal i支店コード As String) As String
        ' The parameter is copied into a local and handed on untouched, with no trimming, padding
        ' or validation here. A code such as "18" instead of "018" therefore reaches bankSub
        ' exactly as given, while every table entry is a three-digit string.
        Dim str支店コード As String = i支店コード
        ' Upper bound 65 gives 66 slots: three for the union header plus 21 branches of three
        ' slots each. The bound must equal 3 × (branches + 1) − 1. One short throws
        ' IndexOutOfRangeException on the last assignment, and one over leaves a trailing slot as
        ' Nothing.
        Dim bankList(65) As String

        ' Slots 0 to 2 hold the union itself in the order code, half-width katakana, kanji. Every
        ' later triple follows the same order, with the branch code first.
        bankList(0) = "1565"
        ' Half-width kana names use only full-size letters, as in ﾁﾕｳ here, never small ﾕ, ﾖ or ﾂ.
        ' Voiced marks are separate characters, as in ｼﾞﾖｳｼﾝ. New entries should keep this form.
        bankList(1) = "ﾁﾕｳﾆﾁｼﾝｷﾝ"
        ' The four-digit union code in slot 0 can never equal a three-digit branch code as a
        ' string, so header and branch entries stay distinguishable by length alone.
        bankList(2) = "中日信金"

        ' Branch codes are stored as three-digit strings so their leading zeros survive, which a
        ' numeric type would drop. Branches are listed in ascending code order throughout.
        bankList(3) = "001"
        ' The nth branch in a table occupies slots 3n, 3n+1 and 3n+2. For example, 018 is the 18th
        ' branch here, so its code, kana and kanji sit in slots 54, 55 and 56.
        bankList(4) = "ｼﾝｶﾜ"
        bankList(5) = "新川"

        bankList(6) = "002"
        bankList(7) = "ｻｺｳ"
        bankList(8) = "栄生"

        bankList(9) = "003"
        bankList(10) = "ｼﾞﾖｳｼﾝ"
        bankList(11) = "浄心"

        bankList(12) = "004"
        bankList(13) = "ｶﾐｲｲﾀﾞ"
        bankList(14) = "上飯田"

        bankList(15) = "005"
        bankList(16) = "ﾔﾀﾞ"
        bankList(17) = "矢田"

        bankList(18) = "006"
        bankList(19) = "ﾅｶｶﾞﾜ"
        bankList(20) = "中川"

        bankList(21) = "007"
        bankList(22) = "ﾓﾘﾔﾏ"
        bankList(23) = "守山"

        bankList(24) = "008"
        bankList(25) = "ﾆｼﾊﾙ"
        bankList(26) = "西春"

        bankList(27) = "009"
        bankList(28) = "ｷﾖｽ"
        bankList(29) = "清洲"

        bankList(30) = "010"
        bankList(31) = "ﾅｺﾞﾔｸｳｺｳﾏｴ"
        bankList(32) = "名古屋空港前"

        bankList(33) = "011"
        bankList(34) = "ｼﾞﾓｸｼﾞ"
        bankList(35) = "甚目寺"

        bankList(36) = "012"
        bankList(37) = "ｶﾐﾔｼﾛ"
        bankList(38) = "上社"

        bankList(39) = "013"
        bankList(40) = "ﾌｼﾞｼﾏ"
        bankList(41) = "藤島"

        bankList(42) = "014"
        bankList(43) = "ﾅｺﾞﾔ"
        bankList(44) = "名古屋"

        bankList(45) = "015"
        bankList(46) = "ﾆｼﾋﾞﾜｼﾞﾏ"
        bankList(47) = "西枇杷島"

        bankList(48) = "016"
        bankList(49) = "ｵﾜﾘｱｻﾋ"
        bankList(50) = "尾張旭"

        bankList(51) = "017"
        bankList(52) = "ｺｳｼﾞﾖｳ"
        bankList(53) = "光城"

        bankList(54) = "018"
        ' Here 本店 has code 018, deep in the list. Head-office codes differ by union: 002 for 1566,
        ' 001 for 1580, 005 for 1582, 012 for 1583 and 180 for 1602, so no code can be assumed to
        ' mean the head office.
        bankList(55) = "ﾎﾝﾃﾝ"
        bankList(56) = "本店"

        bankList(57) = "019"
        bankList(58) = "ﾋﾗﾀ"
        bankList(59) = "平田"

        bankList(60) = "020"
        bankList(61) = "ﾔﾅｷﾞﾊﾗ"
        bankList(62) = "柳原"

        bankList(63) = "021"
        bankList(64) = "ｽｶｸﾞﾁ"
        ' The kanji field may hold small full-width kana such as ヶ. Only the half-width kana field
        ' follows the full-size-letter form, spelling this one ｽｶｸﾞﾁ.
        bankList(65) = "須ヶ口"

        ' bankSub's result is returned as is. There is no Try block here, so any exception it
        ' raises reaches this function's caller.
        Return bankSub(str支店コード, bankList)
    End Function


    ''' <summary>
    ''' Upper bound 59 gives 60 slots: the header plus 19 branches. Codes skip 001, 012 and 016 to
    ''' 019, so a branch's slot cannot be computed from its code.
    ''' </summary>
    Private Function bankListProc1566(ByVal i支店コード As String) As String
        Dim str支店コード As String = i支店コード
        ' Every slot index below is a literal, as in all these tables. Inserting a branch mid-list
        ' means shifting every later index by three and raising this bound by three; appending at
        ' the end only needs the bound raised.
        Dim bankList(59) As String

        bankList(0) = "1566"
        bankList(1) = "ﾄｳｼﾕﾝｼﾝｷﾝ"
        bankList(2) = "東春信金"

        ' This table starts at 002, so its first branch triple in slots 3 to 5 does not carry code
        ' 001.
        bankList(3) = "002"
        bankList(4) = "ﾎﾝﾃﾝ"
        bankList(5) = "本店"

        bankList(6) = "003"
        bankList(7) = "ｺｳｿﾞｳｼﾞ"
        bankList(8) = "高蔵寺"

        bankList(9) = "004"
        bankList(10) = "ｶﾁｶﾞﾜ"
        bankList(11) = "勝川"

        bankList(12) = "005"
        bankList(13) = "ｱｼﾞｵｶ"
        bankList(14) = "味岡"

        bankList(15) = "006"
        bankList(16) = "ｶｽｶﾞｲ"
        bankList(17) = "春日井"

        bankList(18) = "007"
        ' 守山 with code 007 also appears in the 1565 table. Each union's table is separate, so the
        ' same name or code under another union is not a duplicate.
        bankList(19) = "ﾓﾘﾔﾏ"
        bankList(20) = "守山"

        bankList(21) = "008"
        bankList(22) = "ｱｻﾋ"
        bankList(23) = "旭"

        bankList(24) = "009"
        bankList(25) = "ｻｶｼﾀ"
        bankList(26) = "坂下"

        bankList(27) = "010"
        bankList(28) = "ｼﾀﾞﾐ"
        bankList(29) = "志段味"

        bankList(30) = "011"
        bankList(31) = "ｱｼﾞﾖｼ"
        bankList(32) = "味美"

        ' After 011 the next code is 013, so slots 33 to 35 hold 013 and no triple in this table
        ' has code 012.
        bankList(33) = "013"
        bankList(34) = "ｼﾉｵｶ"
        bankList(35) = "篠岡"

        bankList(36) = "014"
        bankList(37) = "ﾅｺﾞﾔ"
        bankList(38) = "名古屋"

        bankList(39) = "015"
        bankList(40) = "ﾆｼｷﾄﾞｵﾘ"
        bankList(41) = "錦通"

        ' The jump from 015 to 020 leaves no placeholder triples. The array holds only listed
        ' branches, so its size tracks the branch count, not the code range.
        bankList(42) = "020"
        bankList(43) = "ｺｳﾅﾝ"
        bankList(44) = "江南"

        bankList(45) = "021"
        bankList(46) = "ｺﾏｷﾆｼ"
        bankList(47) = "小牧西"

        bankList(48) = "022"
        bankList(49) = "ｱｻﾐﾔ"
        bankList(50) = "朝宮"

        bankList(51) = "023"
        bankList(52) = "ｲﾁﾉｸﾀ"
        bankList(53) = "市之久田"

        bankList(54) = "024"
        bankList(55) = "ﾛﾂｹﾝﾔ"
        bankList(56) = "六軒屋"

        ' The final triple must end exactly at the upper bound: 025 is the 19th branch, so 3 × 19
        ' + 2 = 59, matching the declared bound.
        bankList(57) = "025"
        bankList(58) = "ﾄｳｶﾀﾞｲ"
        bankList(59) = "桃花台"

        Return bankSub(str支店コード, bankList)
    End Function


    ''' <summary>
    ''' Builds union 1580's table and returns bankSub's result for the given branch code. With six
    ''' gap-free codes, branch 00k sits at slots 3k to 3k+2; for example, 004 is at 12 to 14.
    ''' </summary>
    Private Function bankListProc1580(ByVal i支店コード As String) As String
        Dim str支店コード As String = i支店コード
        ' Upper bound 20 gives 21 slots: the header plus six branches, coded 001 to 006 with no
        ' gaps.
        Dim bankList(20) As String

        bankList(0) = "1580"
        bankList(1) = "ﾂｼﾝｷﾝ"
        bankList(2) = "津信金"

        bankList(3) = "001"
        bankList(4) = "ﾎﾝﾃﾝ"
        bankList(5) = "本店"

        bankList(6) = "002"
        bankList(7) = "ｼﾝﾏﾁ"
        bankList(8) = "新町"

        bankList(9) = "003"
        bankList(10) = "ﾂｴｷﾏｴ"
        bankList(11) = "津駅前"

        bankList(12) = "004"
        bankList(13) = "ｷﾖｳﾅﾝ"
        bankList(14) = "橋南"

        bankList(15) = "005"
        bankList(16) = "ﾋｻｲ"
        bankList(17) = "久居"

        ' 南郊 (ﾅﾝｺｳ) is code 006 here but 007 in the 1582 table, and 新町 is 002 here but 003 there.
        ' A branch name alone does not determine its code.
        bankList(18) = "006"
        bankList(19) = "ﾅﾝｺｳ"
        bankList(20) = "南郊"

        Return bankSub(str支店コード, bankList)
    End Function

    ''' <summary>
    ''' Builds union 1581's table, which has 29 branches, second only to 1602's 30 here, and returns
    ''' bankSub's result for the given branch code.
    ''' </summary>
    Private Function bankListProc1581(ByVal i支店コード As String) As String
        Dim str支店コード As String = i支店コード
        ' Upper bound 89 gives 90 slots: the header plus 29 branches. Codes jump from 023 to 063
        ' and from 069 to 170, so they are far from contiguous.
        Dim bankList(89) As String

        bankList(0) = "1581"
        bankList(1) = "ｷﾀｲｾｳｴﾉｼﾝｷﾝ"
        bankList(2) = "北伊勢上野信金"

        ' The first branch is 002 and 003 is skipped, so 004 is the second triple, at slots 6 to
        ' 8.
        bankList(3) = "002"
        bankList(4) = "ﾎﾝﾃﾝ"
        bankList(5) = "本店"

        bankList(6) = "004"
        bankList(7) = "ﾄﾐﾀﾞ"
        bankList(8) = "富田"

        bankList(9) = "005"
        bankList(10) = "ｶﾜﾗﾏﾁ"
        bankList(11) = "川原町"

        bankList(12) = "006"
        bankList(13) = "ｽｽﾞｶ"
        bankList(14) = "鈴鹿"

        bankList(15) = "007"
        bankList(16) = "ｼﾛｺ"
        bankList(17) = "白子"

        bankList(18) = "008"
        bankList(19) = "ｶｻﾄﾞ"
        bankList(20) = "加佐登"

        bankList(21) = "009"
        bankList(22) = "ｶﾒﾔﾏ"
        bankList(23) = "亀山"

        bankList(24) = "010"
        bankList(25) = "ﾀｶﾊﾅﾀﾞｲﾗ"
        bankList(26) = "高花平"

        bankList(27) = "011"
        bankList(28) = "ﾁﾕｳﾌﾞ"
        bankList(29) = "中部"

        bankList(30) = "012"
        bankList(31) = "ｱｸﾗｶﾞﾜ"
        bankList(32) = "阿倉川"

        bankList(33) = "013"
        bankList(34) = "ﾋﾅｶﾞ"
        bankList(35) = "日永"

        bankList(36) = "015"
        bankList(37) = "ｼｵﾊﾏ"
        bankList(38) = "塩浜"

        bankList(39) = "016"
        bankList(40) = "ｺﾓﾉ"
        bankList(41) = "菰野"

        bankList(42) = "017"
        bankList(43) = "ｽﾐﾖｼ"
        bankList(44) = "住吉"

        bankList(45) = "018"
        bankList(46) = "ｱｶﾞﾀ"
        ' The kanji field here is written in hiragana, as is みなみ for 185. That field holds the
        ' display name as written, not only kanji characters.
        bankList(47) = "あがた"

        bankList(48) = "019"
        bankList(49) = "ﾐﾀﾞ"
        bankList(50) = "箕田"

        bankList(51) = "023"
        bankList(52) = "ﾏﾂﾓﾄ"
        bankList(53) = "松本"

        ' 063 is the 18th branch, so it starts at slot 54. The leap from 023 does not change the
        ' layout, since slots follow list position.
        bankList(54) = "063"
        bankList(55) = "ｳｴﾉ"
        ' The kanji name can carry a suffix such as 営業部 or 出張所 that the kana name leaves out. The
        ' two name fields are not transliterations of each other.
        bankList(56) = "上野営業部"

        bankList(57) = "064"
        bankList(58) = "ｻﾅｸﾞ"
        bankList(59) = "佐那具"

        bankList(60) = "065"
        bankList(61) = "ﾔﾏﾀﾞ"
        bankList(62) = "山田"

        bankList(63) = "066"
        bankList(64) = "ｱｵﾔﾏ"
        bankList(65) = "青山"

        bankList(66) = "067"
        bankList(67) = "ﾂｹﾞ"
        bankList(68) = "柘植"

        bankList(69) = "068"
        bankList(70) = "ﾐﾄﾞﾘｶﾞｵｶ"
        bankList(71) = "緑ヶ丘"

        bankList(72) = "069"
        bankList(73) = "ﾅﾊﾞﾘ"
        bankList(74) = "名張"

        bankList(75) = "170"
        bankList(76) = "ｼﾞﾖｳﾎｸ"
        bankList(77) = "城北"

        bankList(78) = "182"
        bankList(79) = "ﾆｼ"
        bankList(80) = "西出張所"

        bankList(81) = "183"
        bankList(82) = "ﾆｼﾜﾗ"
        bankList(83) = "西原"

        bankList(84) = "184"
        bankList(85) = "ｱﾔﾏﾁﾖｳ"
        bankList(86) = "阿山町"

        bankList(87) = "185"
        bankList(88) = "ﾐﾅﾐ"
        bankList(89) = "みなみ"

        ' As elsewhere, the whole array, header triple included, is passed together with the
        ' unmodified branch code.
        Return bankSub(str支店コード, bankList)
    End Function

    ''' <summary>
    ''' Builds union 1582's table of 20 branches, with codes spread from 001 to 056, and returns
    ''' bankSub's result for the given branch code.
    ''' </summary>
    Private Function bankListProc1582(ByVal i支店コード As String) As String
        Dim str支店コード As String = i支店コード
        ' Upper bound 62 gives 63 slots: the header plus 20 branches. Codes run from 001 to 056
        ' with many gaps.
        Dim bankList(62) As String

        bankList(0) = "1582"
        bankList(1) = "ﾐｴｼﾝｷﾝ"
        bankList(2) = "三重信金"

        bankList(3) = "001"
        bankList(4) = "ﾋﾉﾏﾁ"
        bankList(5) = "日野町"

        bankList(6) = "003"
        bankList(7) = "ｼﾝﾏﾁ"
        bankList(8) = "新町"

        bankList(9) = "004"
        bankList(10) = "ﾋﾗｵﾏﾁ"
        bankList(11) = "平生町"

        bankList(12) = "005"
        bankList(13) = "ﾎﾝﾃﾝ"
        bankList(14) = "本店"

        bankList(15) = "006"
        bankList(16) = "ｶﾜｲﾏﾁ"
        bankList(17) = "川井町"

        bankList(18) = "007"
        bankList(19) = "ﾅﾝｺｳ"
        bankList(20) = "南郊"

        bankList(21) = "010"
        bankList(22) = "ﾄｸﾜ"
        bankList(23) = "徳和"

        bankList(24) = "016"
        bankList(25) = "ｵｳｶ"
        bankList(26) = "相可"

        bankList(27) = "017"
        bankList(28) = "ﾐｾﾀﾞﾆ"
        bankList(29) = "三瀬谷"

        bankList(30) = "018"
        bankList(31) = "ｲｲﾅﾝ"
        bankList(32) = "飯南"

        bankList(33) = "019"
        bankList(34) = "ﾒｲﾜ"
        bankList(35) = "明和"

        bankList(36) = "020"
        bankList(37) = "ﾐｿﾉ"
        bankList(38) = "御薗"

        bankList(39) = "022"
        bankList(40) = "ｶﾐｸﾞﾁ"
        bankList(41) = "上口"

        bankList(42) = "023"
        bankList(43) = "ｲｾ"
        bankList(44) = "伊勢"

        bankList(45) = "025"
        bankList(46) = "ﾌｼﾞｻﾄ"
        bankList(47) = "藤里"

        bankList(48) = "027"
        bankList(49) = "ｲｽｽﾞｶﾞﾜ"
        bankList(50) = "五十鈴川"

        bankList(51) = "036"
        bankList(52) = "ﾄﾊﾞ"
        bankList(53) = "鳥羽"

        bankList(54) = "046"
        ' Names can be a single character: code 046 has kana ﾂ and kanji 津, so nothing here
        ' assumes a minimum name length.
        bankList(55) = "ﾂ"
        bankList(56) = "津"

        bankList(57) = "048"
        bankList(58) = "ﾏﾙﾉｳﾁ"
        bankList(59) = "丸の内"

        ' 056 is the 20th branch, so 3 × 20 + 2 = 62 equals the declared bound.
        bankList(60) = "056"
        bankList(61) = "ﾋｻｲ"
        bankList(62) = "久居"

        Return bankSub(str支店コード, bankList)
    End Function

    ''' <summary>
    ''' Builds union 1583's table of 24 branches and returns bankSub's result for the given branch
    ''' code.
    ''' </summary>
    Private Function bankListProc1583(ByVal i支店コード As String) As String
        Dim str支店コード As String = i支店コード
        ' Upper bound 74 gives 75 slots: the header plus 24 branches. Codes start at 011 and run
        ' to 036, skipping 028 and 033.
        Dim bankList(74) As String

        bankList(0) = "1583"
        bankList(1) = "ｸﾜﾅｼﾝｷﾝ"
        bankList(2) = "桑名信金"

        ' Codes here start at 011, so the first triple, in slots 3 to 5, is 011, and no lower code
        ' exists in this table.
        bankList(3) = "011"
        bankList(4) = "ｴｷﾏｴ"
        bankList(5) = "駅前"

        bankList(6) = "012"
        bankList(7) = "ﾎﾝﾃﾝ"
        bankList(8) = "本店"

        bankList(9) = "013"
        bankList(10) = "ｳﾏﾐﾁ"
        bankList(11) = "馬道"

        bankList(12) = "014"
        bankList(13) = "ｶﾜｺﾞｴ"
        bankList(14) = "川越"

        bankList(15) = "015"
        bankList(16) = "ﾖﾂｶｲﾁﾆｼ"
        bankList(17) = "四日市西"

        bankList(18) = "016"
        bankList(19) = "ｲﾅﾍﾞ"
        bankList(20) = "員弁"

        bankList(21) = "017"
        bankList(22) = "ﾔﾄﾐ"
        bankList(23) = "弥富"

        bankList(24) = "018"
        bankList(25) = "ﾅｶｶﾞﾜ"
        bankList(26) = "中川"

        bankList(27) = "019"
        bankList(28) = "ｲｸﾜ"
        bankList(29) = "生桑"

        bankList(30) = "020"
        bankList(31) = "ﾏﾂﾔﾏ"
        bankList(32) = "松山"

        bankList(33) = "021"
        bankList(34) = "ﾄﾐﾖｼ"
        bankList(35) = "富吉"

        bankList(36) = "022"
        bankList(37) = "ｶｲﾂﾞ"
        bankList(38) = "海津"

        bankList(39) = "023"
        bankList(40) = "ﾎｼｶﾜ"
        bankList(41) = "星川"

        bankList(42) = "024"
        bankList(43) = "ﾅｶﾞｼﾏ"
        bankList(44) = "長島"

        bankList(45) = "025"
        bankList(46) = "ﾔﾄﾐﾐﾅﾐ"
        bankList(47) = "弥富南"

        bankList(48) = "026"
        bankList(49) = "ﾊﾂﾞ"
        bankList(50) = "羽津"

        bankList(51) = "027"
        bankList(52) = "ｵｵﾔﾁ"
        bankList(53) = "大矢知"

        ' After 027 in slots 51 to 53 comes 029 in slots 54 to 56; 028 has no triple.
        bankList(54) = "029"
        bankList(55) = "ｴｷﾆｼ"
        bankList(56) = "駅西"

        bankList(57) = "030"
        bankList(58) = "ｶﾆｴ"
        bankList(59) = "蟹江"

        bankList(60) = "031"
        bankList(61) = "ｱｹﾞｷ"
        bankList(62) = "阿下喜"

        bankList(63) = "032"
        bankList(64) = "ｵｵﾔﾏﾀﾞ"
        bankList(65) = "大山田"

        ' The step from 032 to 034 likewise skips 033. 034 is the 22nd branch, at slots 66 to 68.
        bankList(66) = "034"
        bankList(67) = "ｱｻｹ"
        bankList(68) = "朝明"

        bankList(69) = "035"
        bankList(70) = "ｲﾅﾍﾞﾁﾕｳｵｳ"
        bankList(71) = "員弁中央"

        ' 036 is the 24th branch, so it fills slots 72 to 74 and ends exactly at the declared
        ' bound.
        bankList(72) = "036"
        bankList(73) = "ﾀﾄﾞ"
        bankList(74) = "多度"

        Return bankSub(str支店コード, bankList)
    End Function

    ''' <summary>
    ''' Builds union 1585's seven-branch table and returns bankSub's result for the given branch
    ''' code.
    ''' </summary>
    Private Function bankListProc1585(ByVal i支店コード As String) As String
        Dim str支店コード As String = i支店コード
        ' Upper bound 23 gives 24 slots: the header plus seven branches, coded 011, 013 to 017 and
        ' 025.
        Dim bankList(23) As String

        bankList(0) = "1585"
        bankList(1) = "ｷﾎｸｼﾝｷﾝ"
        bankList(2) = "紀北信金"

        bankList(3) = "011"
        bankList(4) = "ﾎﾝﾃﾝ"
        bankList(5) = "本店"

        bankList(6) = "013"
        bankList(7) = "ﾐﾔﾏ"
        bankList(8) = "海山"

        bankList(9) = "014"
        bankList(10) = "ﾜｳﾁ"
        bankList(11) = "輪内"

        bankList(12) = "015"
        bankList(13) = "ｸﾏﾉ"
        bankList(14) = "熊野"

        bankList(15) = "016"
        bankList(16) = "ﾅｶｲ"
        bankList(17) = "中井"

        bankList(18) = "017"
        bankList(19) = "ｺﾄﾞ"
        bankList(20) = "古戸"

        ' 025 follows 017 directly, at slots 21 to 23, so codes 018 to 024 have no triples.
        bankList(21) = "025"
        bankList(22) = "ﾅｶﾞｼﾏ"
        bankList(23) = "長島"

        Return bankSub(str支店コード, bankList)
    End Function

    ''' <summary>
    ''' Builds union 1602's table, the largest here at 30 branches, and returns bankSub's result for
    ''' the given branch code.
    ''' </summary>
    Private Function bankListProc1602(ByVal i支店コード As String) As String
        Dim str支店コード As String = i支店コード
        ' Upper bound 92 gives 93 slots: the header plus 30 branches. The codes fall into three
        ' bands: 001 to 016, 102 to 115, and 180.
        Dim bankList(92) As String

        bankList(0) = "1602"
        bankList(1) = "ｼｶﾞﾁﾕｳｵｳｼﾝｷﾝ"
        bankList(2) = "滋賀中央信金"

        bankList(3) = "001"
        bankList(4) = "ﾋｺﾈ"
        bankList(5) = "彦根営業部"

        bankList(6) = "002"
        bankList(7) = "ｷﾞﾝｻﾞ"
        bankList(8) = "銀座"

        bankList(9) = "003"
        bankList(10) = "ｼﾞﾖｳﾄｳ"
        bankList(11) = "城東"

        bankList(12) = "004"
        bankList(13) = "ｴﾁｶﾞﾜ"
        bankList(14) = "愛知川"

        bankList(15) = "005"
        bankList(16) = "ﾀｶﾐﾔ"
        bankList(17) = "高宮"

        bankList(18) = "006"
        bankList(19) = "ｲﾅｴ"
        bankList(20) = "稲枝"

        bankList(21) = "007"
        bankList(22) = "ﾄﾖｻﾄ"
        bankList(23) = "豊郷"

        bankList(24) = "008"
        bankList(25) = "ﾋﾗﾀ"
        bankList(26) = "平田"

        bankList(27) = "009"
        bankList(28) = "ｺﾄｳﾁﾖｳ"
        bankList(29) = "湖東町"

        ' Code 010 has no triple: 009 at slots 27 to 29 is followed by 011 at slots 30 to 32. The
        ' first band is therefore 001 to 016 without 010, which makes 15 branches.
        bankList(30) = "011"
        bankList(31) = "ﾀｶﾞ"
        bankList(32) = "多賀"

        bankList(33) = "012"
        bankList(34) = "ｼﾞﾖｳﾅﾝ"
        bankList(35) = "城南"

        bankList(36) = "013"
        bankList(37) = "ｻﾜﾔﾏ"
        bankList(38) = "佐和山"

        bankList(39) = "014"
        bankList(40) = "ｶﾜｾ"
        bankList(41) = "河瀬"

        bankList(42) = "015"
        bankList(43) = "ﾐﾅﾐﾋｺﾈｴｷﾏｴ"
        bankList(44) = "南彦根駅前出張所"

        bankList(45) = "016"
        bankList(46) = "ﾊﾀｼﾖｳ"
        bankList(47) = "秦荘"

        ' The second band begins with 102 as the 16th branch, at slots 48 to 50, right after the
        ' 15 branches of the first band.
        bankList(48) = "102"
        bankList(49) = "ﾊﾁﾏﾝ"
        bankList(50) = "八幡"

        bankList(51) = "103"
        bankList(52) = "ｷﾀｻﾄ"
        bankList(53) = "北里"

        bankList(54) = "104"
        bankList(55) = "ﾊﾁﾏﾝｴｷﾏｴ"
        bankList(56) = "八幡駅前"

        bankList(57) = "105"
        bankList(58) = "ﾓﾘﾔﾏ"
        bankList(59) = "守山"

        bankList(60) = "106"
        bankList(61) = "ﾔｽ"
        bankList(62) = "野洲"

        bankList(63) = "107"
        bankList(64) = "ﾘﾂﾄｳ"
        bankList(65) = "栗東"

        bankList(66) = "108"
        bankList(67) = "ﾓﾘﾔﾏｴｷﾏｴ"
        bankList(68) = "守山駅前"

        bankList(69) = "109"
        bankList(70) = "ｱﾂﾞﾁ"
        bankList(71) = "安土"

        bankList(72) = "110"
        bankList(73) = "ﾊﾁﾏﾝﾆｼ"
        bankList(74) = "八幡西出張所"

        bankList(75) = "111"
        bankList(76) = "ﾁﾕｳｽﾞ"
        bankList(77) = "中主"

        bankList(78) = "112"
        bankList(79) = "ﾓﾘﾔﾏｷﾀ"
        bankList(80) = "守山北"

        bankList(81) = "113"
        bankList(82) = "ﾘﾕｳｵｳ"
        bankList(83) = "竜王"

        bankList(84) = "114"
        bankList(85) = "ｸｻﾂ"
        bankList(86) = "草津"

        bankList(87) = "115"
        bankList(88) = "ﾐﾅﾐｸｻﾂ"
        bankList(89) = "南草津"

        bankList(90) = "180"
        ' The kana name here is ﾎﾝﾃﾝ while the kanji name is 本店営業部. This entry sits last because
        ' its code, 180, is the highest, not because of its name.
        bankList(91) = "ﾎﾝﾃﾝ"
        bankList(92) = "本店営業部"

        ' The header triple for 1602 and the 180 entry both sit in the same array that bankSub
        ' receives; nothing here separates them.
        Return bankSub(str支店コード, bankList)
    End Function

    ''' <summary>
    ''' Builds union 1603's table and returns bankSub's result for the given branch code. With codes
    ''' 002 to 016 gap-free, branch code c sits at slot 3 × (c − 1); for example, 010 is at slot 27.
    ''' </summary>
    Private Function bankListProc1603(ByVal i支店コード As String) As String
        Dim str支店コード As String = i支店コード
        ' Upper bound 47 gives 48 slots: the header plus 15 branches, coded 002 to 016 with no
        ' gaps.
        Dim bankList(47) As String

        bankList(0) = "1603"
        bankList(1) = "ﾅｶﾞﾊﾏｼﾝｷﾝ"
        bankList(2) = "長浜信金"

        bankList(3) = "002"
        bankList(4) = "ﾎﾝﾃﾝ"
        bankList(5) = "本店"

        bankList(6) = "003"
        bankList(7) = "ﾐﾂﾔ"
        bankList(8) = "三ツ矢"

        bankList(9) = "004"
        bankList(10) = "ｷﾉﾓﾄ"
        bankList(11) = "木之本"

        bankList(12) = "005"
        bankList(13) = "ｼﾁｼﾞﾖｳ"
        bankList(14) = "七条"

        bankList(15) = "006"
        bankList(16) = "ﾏｲﾊﾞﾗ"
        bankList(17) = "米原"

        bankList(18) = "007"
        bankList(19) = "ｻﾒｶﾞｲ"
        bankList(20) = "醒井"

        bankList(21) = "008"
        bankList(22) = "ﾐﾅﾐ"
        bankList(23) = "南"

        bankList(24) = "009"
        bankList(25) = "ｶﾐﾃﾙ"
        bankList(26) = "神照"

        bankList(27) = "010"
        bankList(28) = "ﾀｶﾂｷ"
        bankList(29) = "高月"

        bankList(30) = "011"
        bankList(31) = "ﾐﾔｼ"
        bankList(32) = "宮司"

        bankList(33) = "012"
        bankList(34) = "ﾋﾞﾜ"
        bankList(35) = "びわ"

        bankList(36) = "013"
        bankList(37) = "ﾔﾜﾀﾅｶﾔﾏ"
        bankList(38) = "やわた中山"

        bankList(39) = "014"
        bankList(40) = "ｱｻﾞｲ"
        bankList(41) = "浅井"

        bankList(42) = "015"
        ' Nothing here limits name length. This kana name is 14 characters long, counting the
        ' separate voiced mark as one of them.
        bankList(43) = "ｼﾘﾂﾅｶﾞﾊﾏﾋﾞﾖｳｲﾝ"
        bankList(44) = "市立長浜病院出張所"

        bankList(45) = "016"
        bankList(46) = "ｵｳﾐ"
        bankList(47) = "近江"

        ' The table is discarded after bankSub returns, so each call pays the cost of rebuilding
        ' all 48 slots.
        Return bankSub(str支店コード, bankList)
    End Function

    ''' <summary>
    ''' Builds union 1604's table of 12 branches and returns bankSub's result for the given branch
    ''' code. Codes 001 to 009 sit at slot 3k. Because 010 has no triple, codes from 011 on sit at 3
    ''' × (code − 1); for example, 013 is at slot 36.
    ''' </summary>
    Private Function bankListProc1604(ByVal i支店コード As String) As String
        Dim str支店コード As String = i支店コード
        ' Upper bound 38 gives 39 slots: the header plus 12 branches, coded 001 to 009 and 011 to
        ' 013.
        Dim bankList(38) As String

        bankList(0) = "1604"
        bankList(1) = "ｺﾄｳｼﾝｷﾝ"
        bankList(2) = "湖東信金"

        bankList(3) = "001"
        bankList(4) = "ﾎﾝﾃﾝ"
        bankList(5) = "本店"

        bankList(6) = "002"
        bankList(7) = "ﾋﾉ"
        bankList(8) = "日野"

        bankList(9) = "003"
        bankList(10) = "ﾉﾄｶﾞﾜ"
        bankList(11) = "能登川"

        bankList(12) = "004"
        bankList(13) = "ｴｲｹﾞﾝｼﾞ"
        bankList(14) = "永源寺"

        bankList(15) = "005"
        bankList(16) = "ﾐﾅｸﾁ"
        bankList(17) = "水口"

        bankList(18) = "006"
        bankList(19) = "ﾐﾄﾞﾘﾏﾁ"
        bankList(20) = "緑町"

        bankList(21) = "007"
        bankList(22) = "ｶﾞﾓｳ"
        bankList(23) = "蒲生"

        bankList(24) = "008"
        bankList(25) = "ｺﾞｶｼﾖｳ"
        bankList(26) = "五個荘"

        ' 009 at slots 27 to 29 is the last code before the gap; the next triple, at slots 30 to
        ' 32, is 011.
        bankList(27) = "009"
        bankList(28) = "ｺｳﾅﾝ"
        bankList(29) = "甲南"

        bankList(30) = "011"
        bankList(31) = "ｺﾄｳ"
        bankList(32) = "湖東"

        bankList(33) = "012"
        bankList(34) = "ｲｼﾍﾞ"
        bankList(35) = "石部"

        bankList(36) = "013"
        bankList(37) = "ｵｳﾐﾊﾁﾏﾝ"
        bankList(38) = "近江八幡"

        ' The last triple, 013, ends at slot 38, matching the declared bound of 38.
        Return bankSub(str支店コード, bankList)
    End Function

End Class
