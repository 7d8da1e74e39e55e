' Holds fixed branch tables for a series of credit cooperatives, with one private function per
' four-digit bank code. Each function returns whatever bankSub yields for the branch code it
' receives. Every function passes the caller's branch code through unchanged, followed by its own
' bank code, a half-width katakana name, a kanji name, and then its branches as repeated triples
' of three-digit code, katakana reading and kanji name. The functions share no state and can be
' called in any order, since all lookup behaviour lives in bankSub and these members only supply
' data.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Branch codes here run from 001 to 029 with gaps (002, 017 and 020 to 022 are absent), so a
    ''' code inside that range is not necessarily listed. A new branch belongs as another triple
    ''' that keeps the ascending order the lists in this class follow.
    ''' </summary>
    Private Function bankListProc2470(ByVal i支店コード As String) As String
        ' Argument order matters. The branch code to look up comes first, then this bank's code,
        ' katakana name and kanji name, and only then the branch triples. Swapping a triple's
        ' fields or dropping one element would shift every later triple out of alignment.
        Return Me.bankSub(i支店コード, "2470", "ｷﾞﾌｼﾖｳｺｳｼﾝｸﾐ", "岐阜商工信組", _
                                              "001", "ﾎﾝﾃﾝ", "本店", _
                                              "003", "ｶﾉｳ", "加納", _
                                              "004", "ｵｵｶﾞｷ", "大垣", _
                                              "005", "ﾊｼﾏ", "羽島", _
                                              "006", "ﾅｶ", "那加", _
                                              "007", "ｻｷﾞﾔﾏ", "鷺山", _
                                              "008", "ｷﾀｶﾞﾀ", "北方", _
                                              "009", "ｲﾋﾞ", "揖斐", _
                                              "010", "ｲｹﾀﾞ", "池田", _
                                              "011", "ﾄｳｴｲ", "東栄", _
                                              "012", "ｱｸﾀﾐ", "芥見", _
                                              "013", "ｾｷ", "関", _
                                              "014", "ﾎﾝｼﾞﾖｳ", "本荘", _
                                              "015", "ｶｻﾏﾂ", "笠松", _
                                              "016", "ﾐﾉｶﾓ", "美濃加茂", _
                                              "018", "ﾀｼﾞﾐ", "多治見", _
                                              "019", "ｷﾞﾅﾝ", "岐南", _
                                              "023", "ｶｶﾐｶﾞﾊﾗ", "各務原", _
                                              "024", "ｶﾆ", "可児", _
                                              "025", "ﾛｸｼﾞﾖｳ", "六条", _
                                              "026", "ﾎﾂﾞﾐ", "穂積", _
                                              "027", "ｿﾊﾗ", "蘇原", _
                                              "028", "ﾅｶﾞﾓﾘ", "長森", _
                                              "029", "ｺﾞﾝﾉｼﾏ", "近島")
    End Function


    ''' <summary>
    ''' Codes jump from 002 to 007 and skip several more later on. A reading can be a single
    ''' character, as ﾂ for 津, so readings cannot be assumed to have any minimum length.
    ''' </summary>
    Private Function bankListProc2471(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2471", "ｲｵｼﾝｸﾐ", "イオ信組", _
                                              "001", "ﾎﾝﾃﾝ", "本店", _
                                              "002", "ﾀｼﾞﾐ", "多治見", _
                                              "007", "ﾄﾔﾏ", "富山", _
                                              "008", "ｶﾅｻﾞﾜ", "金沢", _
                                              "009", "ｼｽﾞｵｶ", "静岡", _
                                              "012", "ﾇﾏﾂﾞ", "沼津", _
                                              "013", "ﾖﾂｶｲﾁ", "四日市", _
                                              "015", "ﾂ", "津", _
                                              "018", "ﾅｺﾞﾔ", "名古屋", _
                                              "019", "ｵｵｴ", "大江", _
                                              "020", "ｵｶｻﾞｷ", "岡崎", _
                                              "021", "ｲﾁﾉﾐﾔ", "一宮", _
                                              "022", "ﾄﾖﾊｼ", "豊橋", _
                                              "023", "ｲﾏｲｹ", "今池", _
                                              "024", "ｶｽｶﾞｲ", "春日井", _
                                              "026", "ﾌｸｲ", "福井")
    End Function
    ''' <summary>
    ''' A bank with one branch still uses the same call shape: the four head arguments plus exactly
    ''' one triple, here 001 for the head office.
    ''' </summary>
    Private Function bankListProc2473(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2473", "ｷﾞﾌｹﾝｲｼｼﾝｸﾐ", "岐阜県医師信組", _
                                              "001", "ﾎﾝﾃﾝ", "本店")
    End Function
    ''' <summary>
    ''' Codes 001 to 015 run without a gap. The kanji column is not always all kanji: 006 is written
    ''' partly in hiragana as けやき通り, while its reading stays half-width katakana with voiced marks
    ''' as separate characters, as in ﾄﾞ.
    ''' </summary>
    Private Function bankListProc2476(ByVal i支店コード As String) As String
        ' Readings in these tables write contracted sounds with full-size kana. For example, 松泰寺
        ' is ｼﾖｳﾀｲｼﾞ, not with a small ｮ, so any new reading should use the same form.
        Return Me.bankSub(i支店コード, "2476", "ﾋﾀﾞｼﾝｸﾐ", "飛騨信組", _
                                              "001", "ﾎﾝﾃﾝ", "本店", _
                                              "002", "ﾌﾙｶﾜ", "古川", _
                                              "003", "ｶﾐｵｶ", "神岡", _
                                              "004", "ﾅﾇｶﾏﾁ", "七日町", _
                                              "005", "ｻﾝﾉｳ", "山王", _
                                              "006", "ｹﾔｷﾄﾞｵﾘ", "けやき通り", _
                                              "007", "ﾅｶﾔﾏ", "中山", _
                                              "008", "ｼﾖｳﾀｲｼﾞ", "松泰寺", _
                                              "009", "ｺｸﾌ", "国府", _
                                              "010", "ﾋｶﾞｼﾔﾏ", "東山", _
                                              "011", "ｼﾛﾔﾏ", "城山", _
                                              "012", "ﾆｼﾌﾙｶﾜ", "西古川", _
                                              "013", "ｲｼｳﾗ", "石浦", _
                                              "014", "ﾆｼｺｳｺｳﾏｴ", "西高校前", _
                                              "015", "ｻﾝﾌｸｼﾞ", "三福寺")
    End Function
    ''' <summary>
    ''' The six codes 001 to 006 are consecutive, so appending 007 keeps the list both ordered and
    ''' gap-free.
    ''' </summary>
    Private Function bankListProc2481(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2481", "ﾏｼﾀｼﾝｸﾐ", "益田信組", _
                                              "001", "ﾎﾝﾃﾝ", "本店", _
                                              "002", "ﾊｷﾞﾜﾗ", "萩原", _
                                              "003", "ﾀｹﾊﾗ", "竹原", _
                                              "004", "ｶﾅﾔﾏ", "金山", _
                                              "005", "ｵｻｶ", "小坂", _
                                              "006", "ｶｼﾓ", "加子母")
    End Function
    ''' <summary>
    ''' Branch 003 ｸｻﾂ 草津 also appears under 2505 as 009. Readings and names repeat across banks, so
    ''' only the pair of bank code and branch code tells these entries apart.
    ''' </summary>
    Private Function bankListProc2504(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2504", "ｼｶﾞｹﾝﾐﾝｼﾝｸﾐ", "滋賀県民信組", _
                                              "001", "ﾎﾝﾃﾝ", "本店", _
                                              "002", "ﾐﾅｸﾁ", "水口", _
                                              "003", "ｸｻﾂ", "草津", _
                                              "004", "ﾖｳｶｲﾁ", "八日市", _
                                              "005", "ﾋｺﾈ", "彦根", _
                                              "006", "ﾅｶﾞﾊﾏ", "長浜")
    End Function
    ''' <summary>
    ''' Codes stop at 013 and then jump to 025, 032 and 037. 012 甲西中央 and 025 甲西 are separate
    ''' branches whose readings differ only by the trailing ﾁﾕｳｵｳ.
    ''' </summary>
    Private Function bankListProc2505(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2505", "ｼｶﾞｹﾝｼﾝｸﾐ", "滋賀県信組", _
                                              "001", "ﾎﾝﾃﾝ", "本店", _
                                              "002", "ｺｳﾅﾝ", "甲南", _
                                              "003", "ｺｳｶ", "甲賀", _
                                              "004", "ｼｶﾞﾗｷ", "信楽", _
                                              "006", "ｲｼﾍﾞ", "石部", _
                                              "007", "ﾂﾁﾔﾏ", "土山", _
                                              "008", "ｵｵﾂ", "大津", _
                                              "009", "ｸｻﾂ", "草津", _
                                              "012", "ｺｳｾｲﾁﾕｳｵｳ", "甲西中央", _
                                              "013", "ﾘﾂﾄｳ", "栗東", _
                                              "025", "ｺｳｾｲ", "甲西", _
                                              "032", "ﾊﾁﾏﾝ", "八幡", _
                                              "037", "ｱﾄﾞｶﾞﾜ", "安曇川")
    End Function
    ''' <summary>
    ''' Branch 005 shows that the kana and kanji columns need not match word for word. The kanji
    ''' name carries the 出張所 suffix, but the reading ﾏｲﾂﾞﾙ does not.
    ''' </summary>
    Private Function bankListProc2526(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2526", "ｹｲｼﾞｼﾝｸﾐ", "京滋信組", _
                                              "001", "ﾎﾝﾃﾝ", "本店", _
                                              "002", "ｼｶﾞ", "滋賀", _
                                              "003", "ｻｷﾖｳ", "左京", _
                                              "004", "ﾌｼﾐ", "伏見", _
                                              "005", "ﾏｲﾂﾞﾙ", "舞鶴出張所")
    End Function
    ''' <summary>
    ''' Only 004 is missing from 001 to 016. ﾏﾂﾊﾞﾗ and ﾄﾝﾀﾞﾊﾞﾔｼ appear here as 011 and 015, and
    ''' under 2541 as 023 and 027, so the same reading carries different codes per bank.
    ''' </summary>
    Private Function bankListProc2540(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2540", "ﾀﾞｲﾄﾞｳｼﾝｸﾐ", "大同信組", _
                                              "001", "ﾎﾝﾃﾝ", "本店", _
                                              "002", "ｼﾞﾖｳﾄｳ", "城東", _
                                              "003", "ｷﾖｳﾊﾞｼ", "京橋", _
                                              "005", "ｲｸﾉ", "生野", _
                                              "006", "ﾊﾘﾅｶﾉ", "針中野", _
                                              "007", "ﾋﾗｶﾀ", "枚方", _
                                              "008", "ﾋｶﾞｼｺｳﾘ", "東香里", _
                                              "009", "ﾓﾘｸﾞﾁ", "守口", _
                                              "010", "ﾔｵ", "八尾", _
                                              "011", "ﾏﾂﾊﾞﾗ", "松原", _
                                              "012", "ﾊﾂｼﾊﾞ", "初芝", _
                                              "013", "ｲｼﾂﾞ", "石津", _
                                              "014", "ﾌｸﾀﾞ", "福田", _
                                              "015", "ﾄﾝﾀﾞﾊﾞﾔｼ", "富田林", _
                                              "016", "ﾐｸﾆ", "三国")
    End Function
    ''' <summary>
    ''' The head-office triple is neither first nor 001. 001 is 平野, while ﾎﾝﾃﾝ sits at 010 with the
    ''' kanji 本店営業部, so code 010 rather than 001 names the head office for this bank.
    ''' </summary>
    Private Function bankListProc2541(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2541", "ｾｲｷﾖｳｼﾝｸﾐ", "成協信組", _
                                              "001", "ﾋﾗﾉ", "平野", _
                                              "005", "ﾀﾅﾍﾞ", "田辺", _
                                              "006", "ｻｶｲ", "堺", _
                                              "007", "ﾄﾞｳﾐﾖｳｼﾞ", "道明寺", _
                                              "010", "ﾎﾝﾃﾝ", "本店営業部", _
                                              "011", "ｺｳﾘ", "香里", _
                                              "013", "ｶﾄﾞﾏ", "門真", _
                                              "015", "ﾀｲｼﾖｳ", "大正", _
                                              "016", "ﾋｶﾞｼｵｵｻｶ", "東大阪", _
                                              "017", "ﾀﾞｲﾄｳ", "大東", _
                                              "019", "ﾏﾂﾔﾏﾁ", "松屋町", _
                                              "021", "ｷｼﾜﾀﾞ", "岸和田", _
                                              "022", "ﾀｶｲｼ", "高石", _
                                              "023", "ﾏﾂﾊﾞﾗ", "松原", _
                                              "024", "ﾌｼﾞｲﾃﾞﾗ", "藤井寺", _
                                              "025", "ｷﾀﾉﾀﾞ", "北野田", _
                                              "026", "ｶﾜﾁﾅｶﾞﾉ", "河内長野", _
                                              "027", "ﾄﾝﾀﾞﾊﾞﾔｼ", "富田林", _
                                              "028", "ｱﾏﾐ", "天美")
    End Function
    ''' <summary>
    ''' Codes fall into two blocks, 001 to 004 and 731 to 738, with ﾎﾝﾃﾝ at 731. For example, "735"
    ''' corresponds to ｼﾞﾖｳﾄｳ 城東, and no triple exists for any code from 005 to 730. Entry 001 pairs
    ''' the reading ｺｳﾍﾞ with 神戸営業部, so the reading omits the 営業部 part.
    ''' </summary>
    Private Function bankListProc2543(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2543", "ｵｵｻｶｷﾖｳｴｲｼﾝｸﾐ", "大阪協栄信組", _
                                              "001", "ｺｳﾍﾞ", "神戸営業部", _
                                              "002", "ﾆｼﾉﾐﾔ", "西宮", _
                                              "003", "ｱｶｼ", "明石", _
                                              "004", "ｶｺｶﾞﾜ", "加古川", _
                                              "731", "ﾎﾝﾃﾝ", "本店", _
                                              "732", "ｵｵｷﾞﾊﾞｼ", "扇橋", _
                                              "733", "ｽﾐﾖｼ", "住吉", _
                                              "734", "ｱﾍﾞﾉ", "阿倍野", _
                                              "735", "ｼﾞﾖｳﾄｳ", "城東", _
                                              "736", "ｼﾝｵｵｻｶ", "新大阪", _
                                              "737", "ﾄﾖﾅｶ", "豊中", _
                                              "738", "ﾋｶﾞｼｵｵｻｶ", "東大阪")
    End Function
    ''' <summary>
    ''' The head office is 002, and there is no 001 triple at all. Codes 003 and 004 are also absent
    ''' between the head office and 005.
    ''' </summary>
    Private Function bankListProc2548(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2548", "ｵｵｻｶﾁﾖﾁｸｼﾝｸﾐ", "大阪貯蓄信組", _
                                              "002", "ﾎﾝﾃﾝ", "本店", _
                                              "005", "ｲｸﾉ", "生野", _
                                              "006", "ﾋｶﾞｼ", "東")
    End Function
    ''' <summary>
    ''' Numbering starts at 011 for the head office, and nothing below 011 is listed. The readings
    ''' ﾓﾘｸﾞﾁ, ﾋﾗｶﾀ and ﾔｵ also occur under 2540 with other codes.
    ''' </summary>
    Private Function bankListProc2549(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2549", "ﾉｿﾞﾐｼﾝｸﾐ", "のぞみ信組", _
                                              "011", "ﾎﾝﾃﾝ", "本店", _
                                              "015", "ﾐﾅﾄ", "港", _
                                              "016", "ﾓﾘｸﾞﾁ", "守口", _
                                              "020", "ｽｲﾀ", "吹田", _
                                              "021", "ﾋﾗｶﾀ", "枚方", _
                                              "022", "ﾔｵ", "八尾", _
                                              "025", "ﾋﾗｵｶ", "枚岡", _
                                              "031", "ｼﾞﾖｳﾄｳ", "城東", _
                                              "032", "ｺﾊﾏ", "粉浜", _
                                              "034", "ﾊｷﾞﾊﾗﾃﾝｼﾞﾝ", "萩原天神", _
                                              "035", "ｻｶｲﾘﾖｳﾅﾝ", "堺陵南", _
                                              "036", "ｵｶﾏﾁ", "岡町", _
                                              "038", "ﾌｾ", "布施", _
                                              "039", "ﾄｸｱﾝ", "徳庵", _
                                              "041", "ｼｼﾞﾖｳﾅﾜﾃ", "四条畷", _
                                              "042", "ﾔﾀ", "矢田")
    End Function
    ''' <summary>
    ''' The list holds only two adjacent codes, 001 本店 and 002 北部, so any other branch code has no
    ''' triple for this bank.
    ''' </summary>
    Private Function bankListProc2556(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2556", "ﾁﾕｳｵｳｼﾝｸﾐ", "中央信組", _
                                              "001", "ﾎﾝﾃﾝ", "本店", _
                                              "002", "ﾎｸﾌﾞ", "北部")
    End Function
    ''' <summary>
    ''' This list and the next (2566) each pair an 001 head office with an 002 office whose kanji
    ''' ends in 出張所, while its reading is only the place name.
    ''' </summary>
    Private Function bankListProc2560(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2560", "ｵｵｻｶﾌｲｼｼﾝｸﾐ", "大阪府医師信組", _
                                              "001", "ﾎﾝﾃﾝ", "本店", _
                                              "002", "ｻｶｲ", "堺出張所")
    End Function
    Private Function bankListProc2566(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2566", "ｵｵｻｶﾌｹｲｻﾂｼﾝｸﾐ", "大阪府警察信組", _
                                              "001", "ﾎﾝﾃﾝ", "本店", _
                                              "002", "ｿﾈｻﾞｷ", "曽根崎出張所")
    End Function
    ''' <summary>
    ''' This is the longest list in the class. Codes run from 001 to 064 with gaps, ﾎﾝﾃﾝ is at 040
    ''' rather than 001, and 001 is ｳﾒﾀﾞ 梅田. For example, "041" corresponds to ｲｸﾉ 生野, while 047,
    ''' 061 and 062 have no triple.
    ''' </summary>
    Private Function bankListProc2567(ByVal i支店コード As String) As String
        ' Codes 001 to 026 and 040 onward form two separate runs, and the 本店 entry opens the
        ' second run. Inserting a branch therefore means placing it in the run whose numbers
        ' surround it.
        Return Me.bankSub(i支店コード, "2567", "ｷﾝｷｻﾝｷﾞﾖｳｼﾝｸﾐ", "近畿産業信組", _
                                              "001", "ｳﾒﾀﾞ", "梅田", _
                                              "007", "ｼﾝｵｵｻｶ", "新大阪", _
                                              "008", "ﾋﾗﾉ", "平野", _
                                              "009", "ｺｳﾘ", "香里", _
                                              "010", "ﾆｼﾖﾄﾞｶﾞﾜ", "西淀川", _
                                              "011", "ﾔｵ", "八尾", _
                                              "013", "ｻｶｲ", "堺", _
                                              "021", "ｷﾖｳﾄ", "京都", _
                                              "023", "ｵｵｲｼﾊﾞｼ", "大石橋", _
                                              "025", "ｳｼﾞ", "宇治", _
                                              "026", "ﾀｶﾂｷ", "高槻", _
                                              "040", "ﾎﾝﾃﾝ", "本店", _
                                              "041", "ｲｸﾉ", "生野", _
                                              "042", "ﾆｼﾅﾘ", "西成", _
                                              "043", "ﾋｶﾞｼｵｵｻｶ", "東大阪", _
                                              "044", "ｼﾞﾖｳﾄｳ", "城東", _
                                              "045", "ﾀｲｼﾖｳﾊﾞｼ", "大正橋", _
                                              "046", "ｾﾝｼﾕｳ", "泉州", _
                                              "048", "ｲﾊﾞﾗｷ", "茨木", _
                                              "049", "ﾄﾖﾅｶ", "豊中", _
                                              "050", "ﾅﾝﾊﾞ", "難波", _
                                              "051", "ｺｳﾍﾞ", "神戸", _
                                              "052", "ﾅｶﾞﾀ", "長田", _
                                              "053", "ｱﾏｶﾞｻｷ", "尼崎", _
                                              "054", "ﾋﾒｼﾞ", "姫路", _
                                              "055", "ｵｵﾂ", "大津", _
                                              "056", "ﾜｶﾔﾏ", "和歌山", _
                                              "057", "ｶｼﾊﾗ", "橿原", _
                                              "058", "ﾅﾗ", "奈良", _
                                              "059", "ｷﾞﾌ", "岐阜", _
                                              "060", "ﾅｶﾞｻｷ", "長崎", _
                                              "063", "ﾆｼｼﾞﾝ", "西陣", _
                                              "064", "ｻｲｲﾝ", "西院")
    End Function
    ''' <summary>
    ''' The only listed code is 002, for the head office. Unlike many banks here that use 001 for
    ''' 本店, this bank has no 001 triple at all.
    ''' </summary>
    Private Function bankListProc2580(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2580", "ｱｻﾋｼﾝﾌﾞﾝｼﾝｸﾐ", "朝日新聞信組", _
                                              "002", "ﾎﾝﾃﾝ", "本店")
    End Function
    ''' <summary>
    ''' Here 001 is 東京 and the head office is 002. 003 is an office whose kanji ends in 出張所 while
    ''' its reading ｾｲﾌﾞ omits it.
    ''' </summary>
    Private Function bankListProc2581(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2581", "ﾏｲﾆﾁｼﾝｸﾐ", "毎日信組", _
                                              "001", "ﾄｳｷﾖｳ", "東京", _
                                              "002", "ﾎﾝﾃﾝ", "本店", _
                                              "003", "ｾｲﾌﾞ", "西部出張所")
    End Function
    ''' <summary>
    ''' Codes 001 to 009 are contiguous. ｲｸﾉ, ﾆｼﾅﾘ, ﾋｶﾞｼｵｵｻｶ and ﾔｵ also occur under 2567, so only
    ''' the bank code distinguishes those branches.
    ''' </summary>
    Private Function bankListProc2582(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2582", "ﾐﾚｼﾝｸﾐ", "ミレ信組", _
                                              "001", "ﾎﾝﾃﾝ", "本店", _
                                              "002", "ｲｸﾉ", "生野", _
                                              "003", "ﾆｼﾅﾘ", "西成", _
                                              "004", "ﾋｶﾞｼｵｵｻｶ", "東大阪", _
                                              "005", "ﾈﾔｶﾞﾜ", "寝屋川", _
                                              "006", "ﾐﾅﾐｵｵｻｶ", "南大阪", _
                                              "007", "ﾜｶﾔﾏ", "和歌山", _
                                              "008", "ﾔｵ", "八尾", _
                                              "009", "ﾀﾂﾐ", "巽")
    End Function
    ''' <summary>
    ''' A single triple, 001 本店, follows the four head arguments. This matches the other one-branch
    ''' banks in the class, 2473 and 2580.
    ''' </summary>
    Private Function bankListProc2602(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2602", "ﾋﾖｳｺﾞｹﾝｹｲｻﾂｼﾝｸﾐ", "兵庫県警察信組", _
                                              "001", "ﾎﾝﾃﾝ", "本店")
    End Function
    ''' <summary>
    ''' The four codes 001 to 004 are contiguous. 002 ｱﾏｶﾞｻｷ and 003 ﾋﾒｼﾞ repeat readings used as
    ''' 053 and 054 under 2567, and only the bank code passed as the second argument keeps them
    ''' apart.
    ''' </summary>
    Private Function bankListProc2605(ByVal i支店コード As String) As String
        Return Me.bankSub(i支店コード, "2605", "ﾋﾖｳｺﾞｹﾝｲﾘﾖｳｼﾝｸﾐ", "兵庫県医療信組", _
                                              "001", "ﾎﾝﾃﾝ", "本店", _
                                              "002", "ｱﾏｶﾞｻｷ", "尼崎", _
                                              "003", "ﾋﾒｼﾞ", "姫路", _
                                              "004", "ﾆｼﾉﾐﾔ", "西宮")
    End Function

End Class
