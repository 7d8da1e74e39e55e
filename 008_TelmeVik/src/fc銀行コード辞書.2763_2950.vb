' Holds lookup tables, one private function per four-digit bank code, in ascending order from 2763
' to 2950. Each function builds a new String array on every call, with the bank triple first and
' branch triples after it. It passes that array, together with its i支店コード argument unchanged, to
' bankSub and returns bankSub's string as is. No function reads or writes a field, so they share
' no state and can be called in any order. Codes are stored as zero-padded text, four digits for
' the bank and three for each branch, so leading zeros are kept.
Partial Public Class fc銀行コード辞書


    ''' <summary>
    ''' Each bankListProcNNNN method covers one bank. The digits in the method name repeat the first
    ''' element of its array, so if the bank code changes, change both.
    ''' </summary>
    Private Function bankListProc2763(ByVal i支店コード As String) As String
        ' The array is a flat run of triples. The first triple is the bank code, the bank name in
        ' half-width kana and the bank name in kanji. Every later triple is a branch code, the
        ' branch kana and the branch kanji. Here that is 1 + 16 branches = 17 triples, or 51
        ' elements.
        Return bankSub(i支店コード, New String() {"2763", "ﾌｸｵｶｹﾝﾅﾝﾌﾞｼﾝｸﾐ", "福岡県南部信組",
                                                  "001", "ﾎﾝﾃﾝ", "本店",
                                                  "002", "ｾﾞﾝﾄﾞｳｼﾞ", "善導寺",
                                                  "003", "ｸｻﾉ", "草野",
                                                  "004", "ｵｺﾞｵﾘ", "小郡",
                                                  "005", "ﾐﾅﾐﾏﾁ", "南町",
                                                  "006", "ｾﾀｶ", "瀬高",
                                                  "007", "ﾀｶﾀﾞ", "高田",
                                                  "008", "ﾔﾏｶﾜ", "山川",
                                                  "009", "ｵｵﾑﾀ", "大牟田",
                                                  "010", "ﾐﾂﾊｼ", "三橋",
                                                  "011", "ﾔﾏﾄ", "大和",
                                                  "012", "ｱﾗｷ", "荒木",
                                                  "013", "ﾀﾞｲｾﾞﾝｼﾞ", "大善寺",
                                                  "014", "ﾐｽﾞﾏ", "三潴",
                                                  "015", "ﾔｽﾀｹ", "安武",
                                                  "016", "ｼﾞﾖｳｼﾞﾏ", "城島"})
    End Function


    ''' <summary>
    ''' Branch codes here are not contiguous: 004 to 006, 008, 009, 012 to 014 and others are
    ''' absent. Do not fill gaps or renumber to close them.
    ''' </summary>
    Private Function bankListProc2773(ByVal i支店コード As String) As String
        ' The kana and kanji columns are not a letter-for-letter match. The kanji for 025 carries
        ' 出張所, which its kana ﾎﾝﾃﾝ-style entry ｳｵｲﾁﾊﾞ leaves out.
        Return bankSub(i支店コード, New String() {"2773", "ﾌｸｵｶｹﾝﾁﾕｳｵｳｼﾝｸﾐ", "福岡県中央信組",
                                                  "001", "ﾎﾝﾃﾝ", "本店",
                                                  "002", "ﾑﾅｶﾀ", "宗像",
                                                  "003", "ｱｶﾏ", "赤間",
                                                  "007", "ﾌｸﾏ", "福間",
                                                  "010", "ｺｶﾞ", "古賀",
                                                  "011", "ｷﾖｶﾜ", "清川",
                                                  "015", "ｼﾒ", "志免",
                                                  "016", "ｶﾒﾔﾏ", "亀山",
                                                  "017", "ｳﾐ", "宇美",
                                                  "018", "ｲｲﾂﾞｶ", "飯塚",
                                                  "020", "ｳｽｲ", "碓井",
                                                  "021", "ｵｵﾊｼ", "大橋",
                                                  "022", "ﾀｶﾐﾔ", "高宮",
                                                  "024", "ｶｽｶﾞ", "春日",
                                                  "025", "ｳｵｲﾁﾊﾞ", "魚市場出張所",
                                                  "027", "ｾｲｶｲﾁﾊﾞ", "青果市場",
                                                  "032", "ﾏｴﾊﾞﾙ", "前原",
                                                  "033", "ｽｾﾝｼﾞ", "周船寺",
                                                  "034", "ｶﾌﾘ", "加布里",
                                                  "036", "ｲﾏｼﾞﾕｸ", "今宿",
                                                  "037", "ｷﾕｳﾀﾞｲﾋﾞﾖｳｲﾝﾅｲ", "九大病院内"})
    End Function

    ''' <summary>
    ''' Branch codes in this bank start at 102, not 001.
    ''' </summary>
    Private Function bankListProc2778(ByVal i支店コード As String) As String
        ' The head office (本店営業部) is 113, so code 001 is not always the head office. The kana ﾎﾝﾃﾝ
        ' also drops the 営業部 part of the kanji.
        Return bankSub(i支店コード, New String() {"2778", "ﾄﾋﾞｳﾒｼﾝｸﾐ", "とびうめ信組",
                                                  "102", "ﾀﾇｼﾏﾙ", "田主丸営業部",
                                                  "105", "ﾎﾝｺﾞｳ", "本郷",
                                                  "106", "ﾋﾗﾏﾂ", "比良松",
                                                  "107", "ｷﾀﾉ", "北野",
                                                  "108", "ｺｸﾌﾞ", "国分",
                                                  "109", "ｵｺﾞｵﾘ", "小郡",
                                                  "110", "ﾂﾌﾞｸ", "津福",
                                                  "112", "ｷｸﾁ", "菊池",
                                                  "113", "ﾎﾝﾃﾝ", "本店営業部",
                                                  "114", "ｶｽﾔ", "粕屋",
                                                  "115", "ﾅｼﾞﾏ", "名島",
                                                  "117", "ｶｼｲ", "香椎",
                                                  "118", "ﾄﾞｲ", "土井",
                                                  "119", "ﾜｼﾞﾛ", "和白出張所",
                                                  "120", "ｼﾝｸﾞｳ", "新宮",
                                                  "122", "ｻﾞﾂｼﾖﾉｸﾏ", "雑餉隈",
                                                  "124", "ﾌﾂｶｲﾁ", "二日市"})
    End Function

    ''' <summary>
    ''' A bank with a single branch still uses the same layout: the bank triple plus at least one
    ''' branch triple, six elements in all.
    ''' </summary>
    Private Function bankListProc2802(ByVal i支店コード As String) As String
        ' i支店コード is handed to bankSub exactly as received. The only branch code written in this
        ' array is the text 001, at element 3, so any other value has no matching branch entry in
        ' this table. The closing brace on its own line adds no element, so the count stays at
        ' six, a multiple of three.
        Return bankSub(i支店コード, New String() {"2802", "ｻｶﾞｹﾝｲｼｼﾝｸﾐ", "佐賀県医師信組",
                                                  "001", "ﾎﾝﾃﾝ", "本店"
                                                  })
    End Function

    ''' <summary>
    ''' Branch codes 001 through 008 form an unbroken run with no gaps. That gives 1 bank triple
    ''' plus 8 branch triples, 9 triples or 27 elements in all. Any three-digit value from 001 to
    ''' 008 appears as a branch code in this array, and nothing above 008 does.
    ''' </summary>
    Private Function bankListProc2803(ByVal i支店コード As String) As String
        ' For 008 the kanji ends in 出張所 but the kana is only ｹﾝﾁﾖｳ. Kana and kanji are stored
        ' separately and neither is derived from the other.
        Return bankSub(i支店コード, New String() {"2803", "ｻｶﾞﾋｶﾞｼｼﾝｸﾐ", "佐賀東信組",
                                                  "001", "ﾎﾝﾃﾝ", "本店",
                                                  "002", "ｶﾝｻﾞｷ", "神埼",
                                                  "003", "ｵｷﾞ", "小城",
                                                  "004", "ｳｼﾂﾞ", "牛津",
                                                  "005", "ﾓﾛﾄﾞﾐ", "諸富",
                                                  "006", "ﾄｽ", "鳥栖",
                                                  "007", "ﾅｶﾊﾞﾙ", "中原",
                                                  "008", "ｹﾝﾁﾖｳ", "県庁出張所"
                                                  })
    End Function

    ''' <summary>
    ''' Ten branches appear here, giving 11 triples or 33 elements. Codes 005 and 011 have no
    ''' triple, so the codes run 001 to 004, skip to 006 to 010, and then skip to 012, the last
    ''' code.
    ''' </summary>
    Private Function bankListProc2808(ByVal i支店コード As String) As String
        ' Triples are written in ascending code order. The bank triple fills elements 0 to 2, so
        ' 001 本店 is at elements 3 to 5. The last branch, 012, is the tenth branch triple and so
        ' occupies elements 30 to 32, the final three of the 33.
        Return bankSub(i支店コード, New String() {"2808", "ｻｶﾞﾆｼｼﾝｸﾐ", "佐賀西信組",
                                                  "001", "ﾎﾝﾃﾝ", "本店",
                                                  "002", "ﾀﾗ", "太良",
                                                  "003", "ｼｵﾀ", "塩田",
                                                  "004", "ｳﾚｼﾉ", "嬉野",
                                                  "006", "ｵｵｳﾗ", "大浦",
                                                  "007", "ﾀｹｵ", "武雄",
                                                  "008", "ｲﾏﾘ", "伊万里",
                                                  "009", "ｱﾘｱｹ", "有明",
                                                  "010", "ｼﾛｲｼ", "白石",
                                                  "012", "ｱﾘﾀ", "有田"
                                                  })
    End Function

    ''' <summary>
    ''' Branch 014 has kana ﾎﾝｶﾝ and kanji 本館出張所. This is a different branch from 001 ﾎﾝﾃﾝ, even
    ''' though the names look alike.
    ''' </summary>
    Private Function bankListProc2820(ByVal i支店コード As String) As String
        ' This array lists 13 branches, or 14 triples and 42 elements. Codes 005, 010 and 015 have
        ' no triple. The highest code, 016, is the fourteenth triple and sits at elements 39 to
        ' 41. The second half-width kana mark in cells such as ﾋｶﾞｼﾅｶﾞｻｷ counts as its own
        ' character, so kana cell lengths do not match the number of sounds.
        Return bankSub(i支店コード, New String() {"2820", "ﾅｶﾞｻｷﾐﾂﾋﾞｼｼﾝｸﾐ", "長崎三菱信組",
                                                  "001", "ﾎﾝﾃﾝ", "本店",
                                                  "002", "ｷﾊﾞﾁ", "木鉢",
                                                  "003", "ﾄﾏﾁ", "戸町",
                                                  "004", "ﾅｶﾞﾖ", "長与",
                                                  "006", "ﾌｸﾀﾞ", "福田",
                                                  "007", "ﾌｶﾎﾘ", "深堀",
                                                  "008", "ﾊﾏﾉﾏﾁ", "浜町",
                                                  "009", "ﾅﾒｼ", "滑石",
                                                  "011", "ｼﾛﾔﾏ", "城山",
                                                  "012", "ｽﾐﾖｼ", "住吉",
                                                  "013", "ｲｻﾊﾔ", "諫早",
                                                  "014", "ﾎﾝｶﾝ", "本館出張所",
                                                  "016", "ﾋｶﾞｼﾅｶﾞｻｷ", "東長崎"
                                                  })
    End Function


    ''' <summary>
    ''' This has the same six-element shape as the other one-branch tables in this file: the bank
    ''' triple, then 001 with ﾎﾝﾃﾝ and 本店, and nothing after it.
    ''' </summary>
    Private Function bankListProc2821(ByVal i支店コード As String) As String
        ' The call passes i支店コード first and the new array second, the same argument order used by
        ' every method in this file. Swapping the two would hand the array where the code is
        ' expected.
        Return bankSub(i支店コード, New String() {"2821", "ﾅｶﾞｻｷｹﾝｲｼｼﾝｸﾐ", "長崎県医師信組",
                                                  "001", "ﾎﾝﾃﾝ", "本店"
                                                  })
    End Function

    ''' <summary>
    ''' Eleven branches appear here, giving 12 triples or 36 elements. Codes 002, 005, 006 and 012
    ''' have no triple, so after the head office at 001 the next listed branch is 003. After 011 the
    ''' next is 013.
    ''' </summary>
    Private Function bankListProc2825(ByVal i支店コード As String) As String
        ' Kanji cells can be a single character, as with 003 北, while its kana ｷﾀ has two. The
        ' kana and kanji columns therefore have no fixed width and no fixed length ratio to each
        ' other. Each cell must be kept exactly as written.
        Return bankSub(i支店コード, New String() {"2825", "ﾅｶﾞｻｷｹﾝﾐﾝｼﾝｸﾐ", "長崎県民信組",
                                                  "001", "ﾎﾝﾃﾝ", "本店",
                                                  "003", "ｷﾀ", "北",
                                                  "004", "ｵｵﾉ", "大野",
                                                  "007", "ｲﾅﾘ", "稲荷",
                                                  "008", "ｻｻﾞ", "佐々",
                                                  "009", "ﾊｻﾐ", "波佐見",
                                                  "010", "ｱｲﾉｳﾗ", "相浦",
                                                  "011", "ﾋﾗﾄﾞ", "平戸",
                                                  "013", "ﾊｲｷ", "早岐",
                                                  "014", "ﾏﾂｳﾗ", "松浦",
                                                  "015", "ｵｵﾑﾗ", "大村"
                                                  })
    End Function


    ''' <summary>
    ''' Three branches with contiguous codes 001 to 003 give 4 triples or 12 elements. Every code
    ''' from 001 to 003 has a triple here, and no code above 003 does.
    ''' </summary>
    Private Function bankListProc2826(ByVal i支店コード As String) As String
        ' Element 9 holds 003, the last branch code, and elements 10 and 11 hold its kana and
        ' kanji. Any element added after them would begin a new triple and must be followed by its
        ' two name cells.
        Return bankSub(i支店コード, New String() {"2826", "ｻｾﾎﾞﾁﾕｳｵｳｼﾝｸﾐ", "佐世保中央信組",
                                                  "001", "ﾎﾝﾃﾝ", "本店",
                                                  "002", "ﾐﾅﾐ", "南",
                                                  "003", "ﾀﾜﾗﾏﾁ", "俵町"
                                                  })
    End Function

    ''' <summary>
    ''' Two branches, 001 and 002, make 3 triples or 9 elements. This is the smallest array in this
    ''' file apart from the six-element one-branch tables.
    ''' </summary>
    Private Function bankListProc2833(ByVal i支店コード As String) As String
        ' The kana for 002 is only two half-width characters, ﾅﾙ. Cells carry no padding to a
        ' common width, so short names are stored just as they are.
        Return bankSub(i支店コード, New String() {"2833", "ﾌｸｴｼﾝｸﾐ", "福江信組",
                                                  "001", "ﾎﾝﾃﾝ", "本店",
                                                  "002", "ﾅﾙ", "奈留"
                                                  })
    End Function

    ''' <summary>
    ''' In this bank 001 is ｸﾏﾓﾄ and the head office (ﾎﾝﾃﾝ) is 004. Code 001 cannot be taken to mean
    ''' the head office.
    ''' </summary>
    Private Function bankListProc2840(ByVal i支店コード As String) As String
        ' The bank kana ｷﾕｳｼﾕｳｺｳｷﾞﾝｼﾝｸﾐ follows the full-size kana spelling used throughout the
        ' table.
        Return bankSub(i支店コード, New String() {"2840", "ｷﾕｳｼﾕｳｺｳｷﾞﾝｼﾝｸﾐ", "九州幸銀信組",
                                                  "001", "ｸﾏﾓﾄ", "熊本",
                                                  "003", "ｸﾏﾓﾄｹﾝﾁﾖｳﾄﾞｵﾘ", "熊本県庁通り",
                                                  "004", "ﾎﾝﾃﾝ", "本店",
                                                  "005", "ｷﾀｷﾕｳｼﾕｳ", "北九州",
                                                  "006", "ｲｲﾂﾞｶ", "飯塚",
                                                  "008", "ﾋｶﾞｼﾌｸｵｶ", "東福岡",
                                                  "009", "ｵｵｲﾀ", "大分",
                                                  "010", "ｻｶﾞ", "佐賀"
                                                  })
    End Function

    ''' <summary>
    ''' This one-branch table has six elements, with 001 as its only branch code. Its kana ﾎﾝﾃﾝ and
    ''' kanji 本店 sit at elements 4 and 5.
    ''' </summary>
    Private Function bankListProc2842(ByVal i支店コード As String) As String
        ' A new array is created on each call, so nothing built here outlives the call except what
        ' bankSub returns. i支店コード is forwarded unchanged.
        Return bankSub(i支店コード, New String() {"2842", "ｸﾏﾓﾄｹﾝｲｼｼﾝｸﾐ", "熊本県医師信組",
                                                  "001", "ﾎﾝﾃﾝ", "本店"
                                                  })
    End Function

    ''' <summary>
    ''' Twenty branches give 21 triples or 63 elements. Codes run from 001 to 042 with many gaps,
    ''' for example nothing between 016 and 021 or between 025 and 030. Because of these gaps, a
    ''' code's position in the array cannot be worked out from its number.
    ''' </summary>
    Private Function bankListProc2845(ByVal i支店コード As String) As String
        ' For example, code 021 is the tenth branch listed, so its triple is the eleventh in the
        ' array and occupies elements 30, 31 and 32. Multiplying the code by three would instead
        ' give 63, which is past the last element, 62. The last code, 042, fills elements 60 to
        ' 62.
        Return bankSub(i支店コード, New String() {"2845", "ｸﾏﾓﾄｹﾝｼﾝｸﾐ", "熊本県信組",
                                                  "001", "ﾎﾝﾃﾝ", "本店",
                                                  "002", "ﾀｻｷ", "田崎",
                                                  "005", "ｳﾄ", "宇土",
                                                  "007", "ﾃﾝﾒｲ", "天明",
                                                  "008", "ﾔﾂｼﾛ", "八代",
                                                  "012", "ﾋﾄﾖｼ", "人吉",
                                                  "013", "ﾒﾝﾀﾞ", "免田",
                                                  "014", "ﾀﾗｷﾞ", "多良木",
                                                  "016", "ｳｼﾌﾞｶ", "牛深",
                                                  "021", "ｱｿ", "阿蘇",
                                                  "024", "ﾀｶﾓﾘ", "高森",
                                                  "025", "ｵｵﾂﾞ", "大津",
                                                  "030", "ｵｵﾔﾉ", "大矢野",
                                                  "032", "ｶｶﾞﾐ", "鏡",
                                                  "033", "ｵｶﾞﾜ", "小川",
                                                  "036", "ﾀｶﾊﾏ", "高浜",
                                                  "038", "ｺﾞﾘﾖｳ", "御領",
                                                  "040", "ﾎﾝﾄﾞ", "本渡",
                                                  "041", "ﾀｶﾁﾎ", "高千穂",
                                                  "042", "ｷﾀｶﾀ", "北方"
                                                  })
    End Function

    ''' <summary>
    ''' This is the largest table: 1 bank triple + 41 branch triples = 126 elements. A miscounted
    ''' line here shifts every name below it.
    ''' </summary>
    Private Function bankListProc2870(ByVal i支店コード As String) As String
        ' There is no 001 in this bank. The head office is 002, and codes jump from 040 to 051 and
        ' from 058 to 064.
        Return bankSub(i支店コード, New String() {"2870", "ｵｵｲﾀｹﾝｼﾝｸﾐ", "大分県信組",
                                                "002", "ﾎﾝﾃﾝ", "本店",
                                                "003", "ｵｵｲﾀｴｷﾏｴ", "大分駅前",
                                                "004", "ﾐﾅﾐｵｵｲﾀ", "南大分",
                                                "006", "ｱｹﾉ", "明野",
                                                "007", "ﾂﾙｻｷ", "鶴崎",
                                                "008", "ﾍﾞﾂﾌﾟ", "別府",
                                                "009", "ｼﾖｳﾆﾝ", "上人",
                                                "010", "ﾅｶﾂ", "中津",
                                                "011", "ﾔﾊﾞｹｲ", "耶馬渓",
                                                "012", "ﾔﾏｸﾆ", "山国出張所",
                                                "013", "ﾌｸｻﾞﾜﾄﾞｵﾘ", "福沢通",
                                                "014", "ﾀｶﾀﾞ", "高田",
                                                "015", "ﾅｶﾞｽ", "長洲",
                                                "016", "ｳｻ", "宇佐",
                                                "017", "ｶｶﾁﾞ", "香々地",
                                                "020", "ﾋﾀ", "日田",
                                                "021", "ｸｽ", "玖珠",
                                                "022", "ﾕﾌｲﾝ", "湯布院",
                                                "030", "ﾐｴ", "三重",
                                                "031", "ｵｵﾉ", "大野",
                                                "032", "ｵｶﾞﾀ", "緒方",
                                                "033", "ﾉﾂ", "野津",
                                                "034", "ﾀｹﾀ", "竹田",
                                                "035", "ﾅｶﾞﾕ", "長湯",
                                                "036", "ｸｼﾞﾕｳ", "久住",
                                                "037", "ｵｷﾞ", "荻",
                                                "040", "ｻｲｷ", "佐伯",
                                                "051", "ｶﾅｲｹ", "金池",
                                                "052", "ﾎｳﾌ", "豊府",
                                                "053", "ﾂﾙ", "津留",
                                                "054", "ｶｸ", "賀来",
                                                "055", "ﾐﾂﾖｼ", "光吉",
                                                "056", "ｼﾓｺﾞｵﾘ", "下郡",
                                                "057", "ﾋｶﾞｼｵｵｲﾀ", "東大分",
                                                "058", "ｹﾝﾁﾖｳﾅｲ", "県庁内",
                                                "064", "ｸﾆｻｷ", "国東",
                                                "065", "ﾑｻｼ", "むさし",
                                                "066", "ｱｷ", "安岐",
                                                "068", "ｷﾂｷ", "杵築",
                                                "069", "ﾔﾏｶﾞ", "山香",
                                                "070", "ﾋｼﾞ", "日出"
                                                })
    End Function

    ''' <summary>
    ''' This bank has three branches, 001, 002 and 004. Code 003 has no entry.
    ''' </summary>
    Private Function bankListProc2884(ByVal i支店コード As String) As String
        ' The array holds 4 triples, or 12 elements. Branch 002 is at elements 6 to 8 and the last
        ' branch, 004, follows directly at elements 9 to 11, with no triple between them.
        Return bankSub(i支店コード, New String() {"2884", "ﾐﾔｻﾞｷｹﾝﾅﾝﾌﾞｼﾝｸﾐ", "宮崎県南部信組",
                                                  "001", "ﾎﾝﾃﾝ", "本店",
                                                  "002", "ｸｼﾏ", "串間",
                                                  "004", "ﾆﾁﾅﾝ", "日南"
                                                  })
    End Function

    ''' <summary>
    ''' As in 2870, the head office is 002 and there is no 001.
    ''' </summary>
    Private Function bankListProc2890(ByVal i支店コード As String) As String
        ' Branch 022 has kana ｷﾓﾂｷｱｲﾗ and kanji 肝付吾平. The two readings run together in the kana
        ' with no separator.
        Return bankSub(i支店コード, New String() {"2890", "ｶｺﾞｼﾏｺｳｷﾞﾖｳｼﾝｸﾐ", "鹿児島興業信組",
                                                  "002", "ﾎﾝﾃﾝ", "本店",
                                                  "003", "ﾀﾃﾊﾞﾊﾞ", "竪馬場",
                                                  "007", "ｼﾞﾖｳﾅﾝ", "城南",
                                                  "008", "ｱﾗﾀ", "荒田",
                                                  "010", "ﾁﾕｳｵｳｴｷﾏｴ", "中央駅前",
                                                  "011", "ｶﾐﾀｹ", "上武",
                                                  "012", "ｿｳﾑﾀ", "草牟田",
                                                  "013", "ｲｼｷ", "伊敷",
                                                  "014", "ﾜｷﾀ", "脇田",
                                                  "015", "ﾀﾆﾔﾏ", "谷山",
                                                  "016", "ﾀﾏｻﾞﾄ", "玉里",
                                                  "017", "ﾏｻｺﾞ", "真砂",
                                                  "018", "ﾋｶﾞｼﾀﾆﾔﾏ", "東谷山",
                                                  "019", "ﾏｸﾗｻﾞｷ", "枕崎",
                                                  "020", "ｶｾﾀﾞ", "加世田",
                                                  "022", "ｷﾓﾂｷｱｲﾗ", "肝付吾平",
                                                  "023", "ｸｼﾗ", "串良",
                                                  "024", "ｺｳﾔﾏ", "高山",
                                                  "025", "ﾌﾙｴ", "古江",
                                                  "026", "ｳﾁﾉｳﾗ", "内之浦",
                                                  "027", "ｵｵｻｷ", "大崎",
                                                  "028", "ｼﾌﾞｼ", "志布志",
                                                  "029", "ｲﾜｶﾞﾜ", "岩川",
                                                  "030", "ﾀﾙﾐｽﾞ", "垂水",
                                                  "031", "ｶﾉﾔ", "鹿屋",
                                                  "032", "ﾆｼﾊﾗ", "西原",
                                                  "033", "ｱｲﾗ", "姶良",
                                                  "034", "ｶｼﾞｷ", "加治木",
                                                  "035", "ｺｸﾌﾞ", "国分",
                                                  "036", "ｵｵﾈｼﾞﾒ", "大根占",
                                                  "037", "ﾈｼﾞﾒ", "根占",
                                                  "038", "ｵｵｸﾁ", "大口",
                                                  "039", "ﾐﾔﾉｼﾞﾖｳ", "宮之城",
                                                  "040", "ｲｽﾞﾐ", "出水"
                                                  })
    End Function

    ''' <summary>
    ''' This has the same single-branch layout as the other 医師信組 tables, with only 001 本店.
    ''' </summary>
    Private Function bankListProc2891(ByVal i支店コード As String) As String
        ' i支店コード is handed on untouched. Only 001 is listed, at element 3, with its kana at
        ' element 4 and its kanji at element 5. The brace on the next line closes the array
        ' without adding an element.
        Return bankSub(i支店コード, New String() {"2891", "ｶｺﾞｼﾏｹﾝｲｼｼﾝｸﾐ", "鹿児島県医師信組",
                                                  "001", "ﾎﾝﾃﾝ", "本店"
                                                  })
    End Function

    ''' <summary>
    ''' Fourteen branches give 15 triples or 45 elements. Codes 001 to 012 are contiguous, 013 has
    ''' no triple, and the list ends with 014 and 015.
    ''' </summary>
    Private Function bankListProc2895(ByVal i支店コード As String) As String
        ' Code 014 is the thirteenth branch, so its triple is at elements 39 to 41. Code 015
        ' follows at elements 42 to 44, the final three of the 45. Adding a triple for 013 in code
        ' order would push both of them three places later.
        Return bankSub(i支店コード, New String() {"2895", "ｱﾏﾐｼﾝｸﾐ", "奄美信組",
                                                  "001", "ﾎﾝﾃﾝ", "本店",
                                                  "002", "ｺﾊﾏ", "小浜",
                                                  "003", "ﾅｶﾞﾀﾊﾞｼ", "永田橋",
                                                  "004", "ｾﾄｳﾁ", "瀬戸内",
                                                  "005", "ｶｻﾘ", "笠利",
                                                  "006", "ﾀﾂｺﾞｳ", "竜郷",
                                                  "007", "ｳｹﾝ", "宇検",
                                                  "008", "ﾄｸﾉｼﾏ", "徳之島",
                                                  "009", "ｱﾏｷﾞ", "天城",
                                                  "010", "ｷｶｲ", "喜界",
                                                  "011", "ｲｾﾝ", "伊仙",
                                                  "012", "ﾅｶﾞﾊﾏ", "長浜",
                                                  "014", "ｵｷｴﾗﾌﾞ", "沖永良部",
                                                  "015", "ﾁﾅ", "知名"
                                                  })
    End Function

    ''' <summary>
    ''' This is the one labour bank federation in the table. Its only branch is 002, so a lookup
    ''' with 001 finds no branch triple here.
    ''' </summary>
    Private Function bankListProc2950(ByVal i支店コード As String) As String
        ' The kana ﾛｳｷﾝﾚﾝ and kanji 労金連 are both abbreviated forms and are stored exactly as
        ' written.
        Return bankSub(i支店コード, New String() {"2950", "ﾛｳｷﾝﾚﾝ", "労金連",
                                                  "002", "ﾎﾝﾃﾝ", "本店"
                                                  })
    End Function
End Class
