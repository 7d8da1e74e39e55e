' Holds part of a bank and branch code dictionary, one private function per bank code from 4954 up
' to 5077. Each function builds a flat string array: the bank code, a half-width kana name and a
' kanji name, then one code, kana and kanji triple for each branch. It passes that array, with the
' caller's branch code, to bankSub and returns bankSub's result. Each call builds a new array and
' no fields are touched, so the functions share no state and can be called in any order. Choosing
' which function serves a given bank code is not done in any of these functions; each one knows
' only its own table.
Partial Public Class fc銀行コード辞書
    ''' <summary>
    ''' Returns whatever bankSub gives back for this bank's table. The requested code is passed on
    ''' unchanged, so nothing here trims it, pads it or checks it for null.
    ''' </summary>
    Private Function bankListProc4954(ByVal i支店コード As String) As String
        ' The array is flat. The first three elements are the bank code, the half-width kana name
        ' and the kanji name. Every group of three after that is one branch: code, kana, kanji.
        ' The length must stay a multiple of three; here 1 header plus 12 branches gives 39
        ' elements. Dropping or adding a single value shifts every later triple, so a branch code
        ' would sit where a name is expected.
        Return bankSub(i支店コード, New String() {"4954", "ﾁﾊﾞﾐﾗｲﾉｳｷﾖｳ", "千葉みらい農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ｺﾃﾊｼ", "犢橋", _
                                                  "003", "ﾏｸﾊﾘ", "幕張", _
                                                  "004", "ｵｲﾊﾏ", "生浜", _
                                                  "005", "ｼｲﾅ", "椎名", _
                                                  "006", "ﾎﾝﾀﾞ", "誉田", _
                                                  "007", "ｻﾗｼﾅ", "更科", _
                                                  "008", "ｼﾗｲ", "白井", _
                                                  "009", "ﾁﾕｳｵｳ", "中央", _
                                                  "010", "ﾁｼﾛ", "千城", _
                                                  "012", "ﾄｹ", "土気", _
                                                  "013", "ﾅﾗｼﾉ", "習志野"
                                                  })
    End Function

    ''' <summary>
    ''' The bank code in the method name and the first array element are the same value. Keep them
    ''' in step when copying this pattern for another bank.
    ''' </summary>
    Private Function bankListProc4955(ByVal i支店コード As String) As String
        ' Each list keeps its branch codes in ascending order. New entries inserted in code order
        ' keep that true.
        Return bankSub(i支店コード, New String() {"4955", "ﾔﾁﾖｼﾉｳｷﾖｳ", "八千代市農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ﾑﾂ", "睦", _
                                                  "003", "ｱｿ", "阿蘇", _
                                                  "005", "ｶﾂﾀﾀﾞｲ", "勝田台", _
                                                  "006", "ｵｵﾜﾀﾞ", "大和田"
                                                  })
    End Function

    ''' <summary>
    ''' The branch codes here have gaps: 009, 010, 014 and 021 have no triple. A request for one of
    ''' them finds nothing in this list, and the result for that case comes from bankSub.
    ''' </summary>
    Private Function bankListProc4959(ByVal i支店コード As String) As String
        ' Header plus 20 branches gives 63 elements. Kana names here never use small kana: ﾁﾕｳｵｳ,
        ' ﾐﾖｳﾃﾝ and ﾎﾝｼﾖ are written with full-size letters throughout. New entries written the
        ' same way stay consistent with the rest of the tables.
        Return bankSub(i支店コード, New String() {"4959", "ｲﾁｶﾜｼﾉｳｷﾖｳ", "市川市農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ｷﾞﾖｳﾄｸ", "行徳", _
                                                  "003", "ｵﾆﾀｶ", "鬼高", _
                                                  "004", "ｵｵｶｼﾜ", "大柏", _
                                                  "005", "ｺｸﾌﾞﾝ", "国分", _
                                                  "006", "ｽｶﾞﾉ", "菅野", _
                                                  "007", "ﾁﾕｳｵｳ", "中央", _
                                                  "008", "ﾐﾖｳﾃﾝ", "妙典", _
                                                  "011", "ﾊﾞﾗｷﾅｶﾔﾏ", "原木中山", _
                                                  "012", "ﾐﾅﾐｷﾞﾖｳﾄｸ", "南行徳", _
                                                  "013", "ｳﾗﾔｽ", "浦安", _
                                                  "015", "ﾐｻｷ", "三咲", _
                                                  "016", "ﾄﾖﾄﾐ", "豊富", _
                                                  "017", "ﾎｳﾃﾞﾝ", "法典", _
                                                  "018", "ﾌﾅﾊﾞｼ", "船橋", _
                                                  "019", "ﾆﾉﾐﾔ", "二宮", _
                                                  "020", "ﾋｶﾞｼﾌﾅﾊﾞｼ", "東船橋", _
                                                  "022", "ﾀﾅｶ", "田中", _
                                                  "023", "ﾄﾖﾌﾀ", "十余二", _
                                                  "024", "ﾏﾂﾊﾞﾁﾖｳ", "松葉町"
                                                  })
    End Function
    ''' <summary>
    ''' Seven branches give 24 elements, and code 006 is skipped. The branch name 土 is one character
    ''' long, so names have no minimum length beyond what the data shows.
    ''' </summary>
    Private Function bankListProc4962(ByVal i支店コード As String) As String

        ' The same kana and kanji branch names, such as ﾁﾕｳｵｳ/中央, recur across many banks with
        ' different codes. A branch code or name is only unique within one bank's list, never
        ' across the whole dictionary.
        Return bankSub(i支店コード, New String() {"4962", "ﾄｳｶﾂﾌﾀﾊﾞﾉｳｷﾖｳ", "東葛ふたば農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ﾂﾁ", "土", _
                                                  "003", "ﾄﾐｾ", "富勢", _
                                                  "004", "ｱﾋﾞｺ", "我孫子", _
                                                  "005", "ｺﾎｸ", "湖北", _
                                                  "007", "ｶｻﾞﾊﾔ", "風早", _
                                                  "008", "ﾃｶﾞ", "手賀"
                                                  })
    End Function
    ''' <summary>
    ''' Eighteen branches give 57 elements, which is 19 triples counting the header. Codes 004 and
    ''' 006 are absent, so the sequence jumps 003, 005, 007.
    ''' </summary>
    Private Function bankListProc4965(ByVal i支店コード As String) As String
        ' The bank kana name contains ﾁﾕｳｵｳ, and so does the kana of branch 010. A plain text
        ' search for ﾁﾕｳｵｳ over this array matches both the header and a branch entry.
        Return bankSub(i支店コード, New String() {"4965", "ﾄｳｶﾂﾁﾕｳｵｳﾉｳｷﾖｳ", "とうかつ中央農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ﾄｷﾜﾀﾞｲﾗ", "常盤平", _
                                                  "003", "ﾏﾂﾄﾞﾐﾅﾐ", "松戸南", _
                                                  "005", "ｺﾞｺｳﾑﾂﾐ", "五香六実", _
                                                  "007", "ﾛｸﾜ", "六和", _
                                                  "008", "ﾐﾉﾘﾀﾞｲ", "稔台", _
                                                  "009", "ｺｶﾞｻｷ", "古ケ崎", _
                                                  "010", "ﾁﾕｳｵｳ", "中央", _
                                                  "011", "ﾏﾊﾞｼ", "馬橋", _
                                                  "012", "ﾏﾂﾋﾀﾞｲ", "松飛台", _
                                                  "013", "ｶﾏｶﾞﾔ", "鎌ケ谷", _
                                                  "014", "ｺｶﾞﾈ", "小金", _
                                                  "015", "ﾐﾅﾐﾅｶﾞﾚﾔﾏ", "南流山", _
                                                  "016", "ﾅｶﾞﾚﾔﾏ", "流山", _
                                                  "017", "ﾔｷﾞ", "八木", _
                                                  "018", "ｼﾞﾕｳﾀﾞﾕｳ", "十太夫", _
                                                  "019", "ｼﾝｶﾜ", "新川", _
                                                  "020", "ｳﾝｶﾞ", "運河"
                                                  })
    End Function
    ''' <summary>
    ''' Codes run from 001 to 014 without a gap, so here the highest code equals the branch count of
    ''' 14, and the array has 45 elements. This does not hold for most other tables.
    ''' </summary>
    Private Function bankListProc4975(ByVal i支店コード As String) As String
        ' The kanji column is not strictly kanji: うめさと is written in hiragana. Code that checks or
        ' converts that field cannot assume it contains only kanji.
        Return bankSub(i支店コード, New String() {"4975", "ﾁﾊﾞﾄｳｶﾂﾉｳｷﾖｳ", "ちば東葛農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ｳﾒｻﾄ", "うめさと", _
                                                  "003", "ﾌｸﾀﾞ", "福田", _
                                                  "004", "ｱｻﾋ", "旭", _
                                                  "005", "ﾅﾅﾌｸ", "七福", _
                                                  "006", "ｶﾜﾏ", "川間", _
                                                  "007", "ｷﾏｶﾞｾ", "木間ケ瀬", _
                                                  "008", "ﾌﾀｶﾜ", "二川", _
                                                  "009", "ｾｷﾔﾄﾞ", "関宿", _
                                                  "010", "ﾅｶﾈ", "中根", _
                                                  "011", "ｶﾜﾏｴｷﾏｴ", "川間駅前", _
                                                  "012", "ｶｼﾜ", "柏", _
                                                  "013", "ﾆｼﾌﾅ", "西船", _
                                                  "014", "ｷﾞﾖｳﾀﾞ", "行田"
                                                  })
    End Function
    ''' <summary>
    ''' Five branches give 18 elements, with codes 001, 002, 006, 007 and 010.
    ''' </summary>
    Private Function bankListProc4988(ByVal i支店コード As String) As String
        ' The head office here is named 本所, not 本店, under code 001. Searching the tables for the
        ' text 本店 does not find every head office.
        Return bankSub(i支店コード, New String() {"4988", "ｲﾝﾊﾞﾉｳｷﾖｳ", "いんば農協", _
                                                  "001", "ﾎﾝｼﾖ", "本所", _
                                                  "002", "ﾁﾕｳｵｳ", "中央", _
                                                  "006", "ｻｸﾗﾆｼ", "佐倉西", _
                                                  "007", "ﾔﾁﾏﾀ", "八街", _
                                                  "010", "ﾖﾂｶｲﾄﾞｳ", "四街道"
                                                  })
    End Function
    ''' <summary>
    ''' Eight branches give 27 elements. Like 4988 and 5011, the head office here is 本所 with kana
    ''' ﾎﾝｼﾖ under 001.
    ''' </summary>
    Private Function bankListProc4992(ByVal i支店コード As String) As String
        ' The kanji name 酒々井 uses the iteration mark 々, while its kana ｼｽｲ is three letters. The
        ' length of one field gives no hint of the length of the other.
        Return bankSub(i支店コード, New String() {"4992", "ﾅﾘﾀｼﾉｳｷﾖｳ", "成田市農協", _
                                                  "001", "ﾎﾝｼﾖ", "本所", _
                                                  "002", "ｺｳﾂﾞ", "公津", _
                                                  "003", "ﾊﾌﾞ", "八生", _
                                                  "005", "ﾄﾖｽﾐ", "豊住", _
                                                  "006", "ｸｽﾞﾐ", "久住", _
                                                  "007", "ﾄｵﾔﾏ", "遠山", _
                                                  "008", "ﾁﾕｳｵｳ", "中央", _
                                                  "009", "ｼｽｲ", "酒々井"
                                                  })
    End Function
    ''' <summary>
    ''' This table, 5002 and 5011 each hold exactly one branch, code 001.
    ''' </summary>
    Private Function bankListProc4993(ByVal i支店コード As String) As String
        ' A bank with one branch still needs the full header plus one triple, which gives six
        ' elements.
        Return bankSub(i支店コード, New String() {"4993", "ﾄﾐｻﾄｼﾉｳｷﾖｳ", "富里市農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店"
                                                  })
    End Function
    ''' <summary>
    ''' Three branches give 12 elements, with codes 001, 006 and 009.
    ''' </summary>
    Private Function bankListProc4996(ByVal i支店コード As String) As String
        ' ﾄｳﾌﾞ with kanji 東部 is 009 here. Under 5016 the same kana is 025, with the kanji 東部出張所,
        ' so both the code and the kanji text differ for the same kana.
        Return bankSub(i支店コード, New String() {"4996", "ﾆｼｲﾝﾊﾞﾉｳｷﾖｳ", "西印旛農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "006", "ﾁﾕｳｵｳ", "中央", _
                                                  "009", "ﾄｳﾌﾞ", "東部"
                                                  })
    End Function
    ''' <summary>
    ''' Eight triples after the header give 27 elements.
    ''' </summary>
    Private Function bankListProc5000(ByVal i支店コード As String) As String
        ' Codes are sparse, running from 001 to 025 with only eight branches. The number of
        ' branches cannot be inferred from the highest code.
        Return bankSub(i支店コード, New String() {"5000", "ｶﾄﾘﾉｳｷﾖｳ", "かとり農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ｼﾓﾌｻ", "下総", _
                                                  "005", "ｺｳｻﾞｷ", "神崎", _
                                                  "006", "ﾀｲｴｲ", "大栄", _
                                                  "010", "ｵﾐｶﾞﾜ", "小見川", _
                                                  "015", "ﾔﾏﾀﾞ", "山田", _
                                                  "021", "ﾄｳﾉｼﾖｳ", "東庄", _
                                                  "025", "ｸﾘﾓﾄ", "栗源"
                                                  })
    End Function
    ''' <summary>
    ''' A single-branch table of the same six-element shape as 4993.
    ''' </summary>
    Private Function bankListProc5002(ByVal i支店コード As String) As String
        ' The only branch is 001 with ﾎﾝﾃﾝ and 本店. Any other code has no triple here.
        Return bankSub(i支店コード, New String() {"5002", "ｻﾜﾗﾉｳｷﾖｳ", "佐原農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店"
                                                  })
    End Function
    ''' <summary>
    ''' Another six-element, single-branch table, but its one entry is named 本所, not 本店.
    ''' </summary>
    Private Function bankListProc5011(ByVal i支店コード As String) As String
        ' Code 001 with kana ﾎﾝｼﾖ and kanji 本所 is the whole branch list. Code that expects the
        ' head office to read 本店 does not find it here.
        Return bankSub(i支店コード, New String() {"5011", "ﾀｺﾏﾁﾉｳｷﾖｳ", "多古町農協", _
                                                  "001", "ﾎﾝｼﾖ", "本所"
                                                  })
    End Function
    ''' <summary>
    ''' This is the largest table in this part, with 21 branches and 66 elements. The codes run up
    ''' to 038, with many gaps between them.
    ''' </summary>
    Private Function bankListProc5016(ByVal i支店コード As String) As String
        ' The kanji names of some branches end in 出張所 while their kana names do not, so kana and
        ' kanji are not letter-for-letter readings of each other. Neither can be derived from the
        ' other.
        Return bankSub(i支店コード, New String() {"5016", "ﾁﾊﾞﾐﾄﾞﾘﾉｳｷﾖｳ", "ちばみどり農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "003", "ﾄﾖﾜ", "豊和", _
                                                  "007", "ｷﾖｳｺｳ", "共興出張所", _
                                                  "009", "ﾖｳｶｲﾁﾊﾞ", "八日市場", _
                                                  "010", "ﾖｼﾀﾞ", "吉田", _
                                                  "014", "ﾅﾝｼﾞﾖｳ", "南条出張所", _
                                                  "015", "ﾋｶﾘ", "ひかり", _
                                                  "017", "ﾉｻｶ", "野栄", _
                                                  "019", "ﾁﾖｳｼ", "銚子", _
                                                  "020", "ｳﾅｶﾐ", "海上", _
                                                  "021", "ﾌﾅｷ", "船木出張所", _
                                                  "022", "ｼｲｼﾊﾞ", "椎柴", _
                                                  "023", "ﾄﾖｻﾄ", "豊里出張所", _
                                                  "024", "ﾄﾖｵｶ", "豊岡", _
                                                  "025", "ﾄｳﾌﾞ", "東部出張所", _
                                                  "026", "ｳﾅｶﾐﾁﾕｳｵｳ", "海上中央", _
                                                  "029", "ｲｲｵｶ", "飯岡", _
                                                  "031", "ｱｻﾋ", "旭", _
                                                  "032", "ﾔｻｼ", "矢指", _
                                                  "035", "ｷﾖｳﾜ", "共和", _
                                                  "038", "ﾋｶﾀ", "ひかた"
                                                  })
    End Function
    ''' <summary>
    ''' Ten branches give 33 elements. Codes 005, 010 and 012 are absent.
    ''' </summary>
    Private Function bankListProc5030(ByVal i支店コード As String) As String
        ' 調布 is 008 here and 009 under 5070, so the same place name maps to different branch codes
        ' depending on the bank code it is paired with.
        Return bankSub(i支店コード, New String() {"5030", "ﾆｼﾄｳｷﾖｳﾉｳｷﾖｳ", "西東京農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ﾋｶﾞｼｵｳﾒ", "東青梅", _
                                                  "003", "ｼﾝﾏﾁ", "新町", _
                                                  "004", "ﾌｼﾞﾊｼ", "藤橋", _
                                                  "006", "ｺﾘ", "古里", _
                                                  "007", "ｶﾍﾞ", "河辺", _
                                                  "008", "ﾁﾖｳﾌ", "調布", _
                                                  "009", "ｵｿｷ", "小曽木", _
                                                  "011", "ﾖｼﾉ", "吉野", _
                                                  "013", "ﾌﾀﾏﾀｵ", "二俣尾"
                                                  })
    End Function
    ''' <summary>
    ''' Five branches give 18 elements, with codes 001, 002, 005, 007 and 009.
    ''' </summary>
    Private Function bankListProc5037(ByVal i支店コード As String) As String
        ' The header is followed directly by the triples, with no count element. The only way to
        ' know the number of branches is the array length minus three, divided by three: here (18
        ' - 3) / 3 = 5.
        Return bankSub(i支店コード, New String() {"5037", "ﾆｼﾀﾏﾉｳｷﾖｳ", "西多摩農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ｵｻﾞｸ", "小作", _
                                                  "005", "ﾌﾂｻ", "福生", _
                                                  "007", "ﾐｽﾞﾎ", "瑞穂", _
                                                  "009", "ﾓﾄｻﾔﾏ", "元狭山"
                                                  })
    End Function
    ''' <summary>
    ''' Seven branches give 24 elements. The codes jump from 008 to 013.
    ''' </summary>
    Private Function bankListProc5039(ByVal i支店コード As String) As String
        ' The kanji field for 006 is 日の出, which mixes kanji and hiragana. The same holds for other
        ' tables, so the third field of a triple is display text rather than pure kanji.
        Return bankSub(i支店コード, New String() {"5039", "ｱｷｶﾞﾜﾉｳｷﾖｳ", "秋川農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ﾀｻｲ", "多西", _
                                                  "003", "ﾋｶﾞｼｱｷﾙ", "東秋留", _
                                                  "006", "ﾋﾉﾃﾞ", "日の出", _
                                                  "008", "ﾏｽｺ", "増戸", _
                                                  "013", "ｲﾂｶｲﾁ", "五日市", _
                                                  "014", "ﾋﾉﾊﾗ", "桧原"
                                                  })
    End Function
    ''' <summary>
    ''' Ten branches give 33 elements, with codes 003, 007, 009 and 012 absent.
    ''' </summary>
    Private Function bankListProc5050(ByVal i支店コード As String) As String
        ' ｵｵﾜﾀﾞ with 大和田 is 002 here, while under 4955 the same pair is 006. This is one more case
        ' where a branch name maps to different codes in different banks.
        Return bankSub(i支店コード, New String() {"5050", "ﾊﾁｵｳｼﾞｼﾉｳｷﾖｳ", "八王子市農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ｵｵﾜﾀﾞ", "大和田", _
                                                  "004", "ﾓﾄﾊﾁｵｳｼﾞ", "元八王子", _
                                                  "005", "ｶﾀｸﾗ", "片倉", _
                                                  "006", "ﾖｺﾔﾏ", "横山", _
                                                  "008", "ｶﾜｸﾞﾁ", "川口", _
                                                  "010", "ｵﾝﾐ", "恩美", _
                                                  "011", "ｶｽﾐ", "加住", _
                                                  "013", "ｱｻｶﾜ", "浅川", _
                                                  "014", "ﾕｷﾞ", "由木"
                                                  })
    End Function
    ''' <summary>
    ''' Five branches give 18 elements, with codes 001, 002, 003, 006 and 008.
    ''' </summary>
    Private Function bankListProc5055(ByVal i支店コード As String) As String
        ' ﾀﾏ with 多摩 sits at 006 here. The comment in the 5070 function refers to this entry when
        ' it contrasts it with 多磨.
        Return bankSub(i支店コード, New String() {"5055", "ﾄｳｷﾖｳﾐﾅﾐﾉｳｷﾖｳ", "東京南農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ﾋﾉ", "日野", _
                                                  "003", "ﾅﾅｵ", "七生", _
                                                  "006", "ﾀﾏ", "多摩", _
                                                  "008", "ｲﾅｷﾞ", "稲城"
                                                  })
    End Function
    ''' <summary>
    ''' Codes 001 to 010 are all present, so there are 10 branches and 33 elements.
    ''' </summary>
    Private Function bankListProc5060(ByVal i支店コード As String) As String
        ' For 009, the kana ﾎﾟﾌﾟﾗｶﾞｵｶ has a voiced ｶﾞ where the kanji text uses ケ. A kana form
        ' generated from the kanji text would not match the stored kana.
        Return bankSub(i支店コード, New String() {"5060", "ﾏﾁﾀﾞｼﾉｳｷﾖｳ", "町田市農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ﾂﾙｶﾜ", "鶴川", _
                                                  "003", "ﾂﾙｶﾜｴｷﾏｴ", "鶴川駅前", _
                                                  "004", "ﾏﾁﾀﾞ", "町田", _
                                                  "005", "ﾀﾀﾞｵ", "忠生", _
                                                  "006", "ｻｶｲ", "堺", _
                                                  "007", "ﾐﾅﾐ", "南", _
                                                  "008", "ｵｶﾞﾜ", "小川", _
                                                  "009", "ﾎﾟﾌﾟﾗｶﾞｵｶ", "ポプラケ丘", _
                                                  "010", "ﾅﾙｾｴｷﾏｴ", "成瀬駅前"
                                                  })
    End Function
    ''' <summary>
    ''' Fifteen branches, 001 to 015 with no gap, give 48 elements.
    ''' </summary>
    Private Function bankListProc5070(ByVal i支店コード As String) As String
        ' ﾀﾏ here stands for 多磨, while under 5055 the same kana stands for 多摩. Identical kana can
        ' belong to different kanji names, so kana alone does not identify a branch.
        Return bankSub(i支店コード, New String() {"5070", "ﾏｲﾝｽﾞﾉｳｷﾖｳ", "マインズ農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ﾆｼﾌ", "西府", _
                                                  "003", "ﾅｶｶﾞﾜﾗ", "中河原", _
                                                  "004", "ｷﾀﾔﾏ", "北山", _
                                                  "005", "ﾀﾏ", "多磨", _
                                                  "006", "ｺﾚﾏｻ", "是政", _
                                                  "007", "ｼﾗｲﾄﾀﾞｲ", "白糸台", _
                                                  "008", "ﾓﾐｼﾞｶﾞｵｶ", "紅葉丘", _
                                                  "009", "ﾁﾖｳﾌ", "調布", _
                                                  "010", "ﾆｼﾁﾖｳﾌ", "西調布", _
                                                  "011", "ｺｸﾘﾖｳ", "国領", _
                                                  "012", "ｼﾞﾝﾀﾞｲ", "神代", _
                                                  "013", "ﾉｶﾞﾔ", "野ケ谷", _
                                                  "014", "ｺﾏｴ", "狛江", _
                                                  "015", "ｶﾐｲｽﾞﾐ", "上和泉"
                                                  })
    End Function
    ''' <summary>
    ''' Twelve branches give 39 elements. Codes 004 and 007 are absent.
    ''' </summary>
    Private Function bankListProc5072(ByVal i支店コード As String) As String
        ' Bank code 5072 appears both in the function name and as the first element. Both must
        ' change together, as with every table here.
        Return bankSub(i支店コード, New String() {"5072", "ﾄｳｷﾖｳﾐﾄﾞﾘﾉｳｷﾖｳ", "東京みどり農協", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ｸﾆﾀﾁ", "国立", _
                                                  "003", "ﾌｼﾞﾐﾀﾞｲ", "富士見台", _
                                                  "005", "ｱｷｼﾏ", "昭島", _
                                                  "006", "ﾊｲｼﾞﾏ", "拝島", _
                                                  "008", "ﾀﾁｶﾜ", "立川", _
                                                  "009", "ｻｲﾜｲﾁﾖｳ", "幸町", _
                                                  "010", "ﾆｼｽﾅ", "西砂", _
                                                  "011", "ﾑﾗﾔﾏ", "村山", _
                                                  "012", "ｶﾞｸｴﾝ", "学園", _
                                                  "013", "ﾋｶﾞｼﾔﾏﾄ", "東大和", _
                                                  "014", "ﾑｺｳﾊﾗ", "向原"
                                                  })
    End Function
    ''' <summary>
    ''' Fourteen branches give 45 elements. The last triple, 030, carries ﾎﾝﾃﾝ and 本店.
    ''' </summary>
    Private Function bankListProc5077(ByVal i支店コード As String) As String
        ' The head office of this bank is 030 and is listed last, while 001 is another branch.
        ' Code 001 cannot be assumed to be the head office, and the list is still in ascending
        ' code order.
        Return bankSub(i支店コード, New String() {"5077", "ﾄｳｷﾖｳﾐﾗｲﾉｳｷﾖｳ", "東京みらい農協", _
                                                  "001", "ﾋｶﾞｼﾑﾗﾔﾏ", "東村山", _
                                                  "002", "ｱｷﾂ", "秋津", _
                                                  "005", "ﾋｶﾞｼﾑﾗﾔﾏﾆｼ", "東村山西", _
                                                  "007", "ｵﾝﾀ", "恩多", _
                                                  "008", "ｷﾖｾ", "清瀬", _
                                                  "010", "ﾋｶﾞｼｸﾙﾒ", "東久留米", _
                                                  "011", "ﾋｶﾞｼｸﾙﾒｴｷﾏｴ", "東久留米駅前", _
                                                  "012", "ﾀｷﾔﾏ", "滝山", _
                                                  "013", "ﾎｳﾔ", "保谷", _
                                                  "014", "ｼﾓﾎｳﾔ", "下保谷", _
                                                  "020", "ﾀﾅｼ", "田無", _
                                                  "021", "ﾋﾊﾞﾘｶﾞｵｶ", "ひばりケ丘", _
                                                  "022", "ﾀﾅｼﾐﾅﾐｸﾞﾁ", "田無南口", _
                                                  "030", "ﾎﾝﾃﾝ", "本店"
                                                  })
    End Function
End Class
