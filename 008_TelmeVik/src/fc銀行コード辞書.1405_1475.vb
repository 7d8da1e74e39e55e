' Holds fixed branch tables for bank codes 1405 through 1475, with one private function per bank
' code. Each function takes a branch code and passes it to bankSub along with a flat list of
' literals, then returns whatever bankSub returns. Every list starts with a four-digit bank code,
' its half-width katakana name and its kanji name. After that come repeated triples of three-digit
' branch code, half-width katakana branch name and kanji branch name. Because the functions are
' Private, only code inside this class, including its other partial parts, can call them.
Partial Public Class fc銀行コード辞書
    ''' <summary>
    ''' Supplies 14 branch triples for bank code 1405, so bankSub receives 1 + 3 × 15 = 46
    ''' arguments: the branch code, the bank triple, then the branch triples. Branch codes jump from
    ''' 007 to 011 and from 014 to 021, so a code such as 008 or 015 has no entry in this list.
    ''' </summary>
    Private Function bankListProc1405(ByVal i支店コード As String) As String
        ' The katakana column writes small kana at full size, e.g. 004 is ﾆﾕｳｾﾞﾝ with a full-size
        ' ﾕ and 013 is ｼﾝｼﾞﾖｳ with a full-size ﾖ. Voiced sounds use a separate half-width mark, as
        ' half-width katakana requires. Any text compared with this column has to follow the same
        ' spelling.
        Return bankSub(i支店コード, _
                       "1405", "ﾆｲｶﾜｼﾝｷﾝ", "にいかわ信金", _
                       "001", "ﾎﾝﾃﾝ", "本店営業部", _
                       "002", "ｻｸﾗｲ", "桜井", _
                       "003", "ｲｸｼﾞ", "生地", _
                       "004", "ﾆﾕｳｾﾞﾝ", "入善", _
                       "005", "ﾄﾏﾘ", "泊", _
                       "006", "ｳｵﾂﾞｴｷﾏｴ", "魚津駅前", _
                       "007", "ﾎｸﾌﾞ", "北部", _
                       "011", "ﾐｽﾞﾊｼ", "水橋", _
                       "012", "ｾｲﾌﾞ", "西部", _
                       "013", "ｼﾝｼﾞﾖｳ", "新庄", _
                       "014", "ﾄﾔﾏ", "富山", _
                       "021", "ﾅﾒﾘｶﾜ", "滑川営業部", _
                       "022", "ﾀﾅｶ", "田中", _
                       "023", "ﾅｶｶﾂﾞﾐ", "中加積")
    End Function
    ''' <summary>
    ''' Lists 8 branches for bank code 1406, giving 1 + 3 × 9 = 28 arguments. Code 007 is skipped
    ''' between 006 and 008, so that value finds no entry here.
    ''' </summary>
    Private Function bankListProc1406(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
                       "1406", "ﾋﾐﾌｼｷｼﾝｷﾝ", "氷見伏木信金", _
                       "001", "ﾎﾝﾃﾝ", "本店", _
                       "002", "ﾎｸﾌﾞ", "北部", _
                       "003", "ﾅﾝﾌﾞ", "南部", _
                       "004", "ｻｲｼﾞﾖｳ", "西条", _
                       "005", "ﾌｼｷ", "伏木", _
                       "006", "ﾖｼﾋｻ", "吉久", _
                       "008", "ｱｻﾋｶﾞｵｶ", "旭ヶ丘", _
                       "009", "ｾｲﾌﾞ", "西部")
    End Function
    ''' <summary>
    ''' Lists 9 branches for bank code 1412, numbered 001 through 009 without a gap. That gives 1 +
    ''' 3 × 10 = 31 arguments to bankSub.
    ''' </summary>
    Private Function bankListProc1412(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
                       "1412", "ﾄﾅﾐｼﾝｷﾝ", "砺波信金", _
                       "001", "ﾎﾝﾃﾝ", "本店", _
                       "002", "ｼﾞﾖｳﾊﾅ", "城端", _
                       "003", "ﾄｲﾃﾞ", "戸出", _
                       "004", "ﾂｻﾞﾜ", "津沢", _
                       "005", "ﾅｶﾀﾞ", "中田", _
                       "006", "ﾄﾅﾐ", "砺波", _
                       "007", "ｲﾅﾐ", "井波", _
                       "008", "ﾌｸﾉｴｷﾏｴ", "福野駅前", _
                       "009", "ﾀｶｵｶ", "高岡")
    End Function
    ''' <summary>
    ''' Bank code 1413 has the shortest list in this class: 4 branches, 001 through 004. That gives
    ''' 1 + 3 × 5 = 16 arguments.
    ''' </summary>
    Private Function bankListProc1413(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
                       "1413", "ｲｽﾙｷﾞｼﾝｷﾝ", "石動信金", _
                       "001", "ﾎﾝﾃﾝ", "本店", _
                       "002", "ﾌｸﾏﾁ", "福町", _
                       "003", "ﾁﾕｳｵｳ", "中央", _
                       "004", "ｶﾅｻﾞﾜ", "金沢")
    End Function
    ''' <summary>
    ''' Lists 32 branches for bank code 1440, giving 1 + 3 × 33 = 100 arguments. Codes are sparse
    ''' above 023, e.g. 028, 029, 032 and 039.
    ''' </summary>
    Private Function bankListProc1440(ByVal i支店コード As String) As String
        ' For 006, 008 and 013 the kanji name ends in 出張所 while the katakana name holds only the
        ' place. The two name columns therefore differ in more than script, and code that compares
        ' them must not assume one converts directly into the other.
        Return bankSub(i支店コード, _
                       "1440", "ｶﾅｻﾞﾜｼﾝｷﾝ", "金沢信金", _
                       "001", "ﾎﾝﾃﾝ", "本店", _
                       "003", "ｶﾅｲﾜ", "金石", _
                       "005", "ﾉﾏﾁ", "野町", _
                       "006", "ｶﾀﾏﾁ", "片町出張所", _
                       "007", "ｱｻﾉｶﾞﾜ", "浅野川", _
                       "008", "ｴｷﾏｴ", "駅前出張所", _
                       "009", "ｺﾀﾞﾂﾉ", "小立野", _
                       "010", "ｼﾞﾖｳﾅﾝ", "城南", _
                       "011", "ﾃﾗﾏﾁ", "寺町", _
                       "012", "ﾑｻｼ", "武蔵", _
                       "013", "ﾐｶｹﾞﾊﾞｼ", "御影橋出張所", _
                       "015", "ｳﾉｹ", "宇ノ気", _
                       "016", "ﾀﾞｲﾄｸ", "大徳", _
                       "017", "ﾌｼﾐﾊﾞｼ", "伏見橋", _
                       "018", "ｱﾜｶﾞｻｷ", "粟崎", _
                       "019", "ﾆｼｶﾅｻﾞﾜ", "西金沢", _
                       "020", "ﾇｶ", "額", _
                       "021", "ﾓﾘﾓﾄ", "森本", _
                       "022", "ﾖﾈﾏﾙ", "米丸", _
                       "023", "ｴｷﾆｼ", "駅西", _
                       "028", "ﾏﾂﾄｳﾐﾅﾐ", "松任南", _
                       "029", "ｽｽﾞﾐﾊﾞｼ", "鈴見橋", _
                       "032", "ﾉﾉｲﾁ", "野々市", _
                       "033", "ﾃﾗｲ", "寺井", _
                       "034", "ｱﾘﾏﾂ", "有松", _
                       "039", "ﾂﾊﾞﾀ", "津幡", _
                       "040", "ﾄｲﾔﾏﾁ", "問屋町", _
                       "043", "ﾔｽﾊﾗ", "安原", _
                       "044", "ｺﾏﾂﾁﾕｳｵｳ", "小松中央", _
                       "045", "ﾔﾏﾅｶ", "山中", _
                       "046", "ﾔﾏｼﾛﾁﾕｳｵｳ", "山代中央", _
                       "047", "ﾀﾞｲｼﾖｳｼﾞ", "大聖寺")
    End Function
    ''' <summary>
    ''' Lists 28 branches for bank code 1442, giving 1 + 3 × 29 = 88 arguments. The last entry, 052,
    ''' follows 039 after a gap of twelve unused codes.
    ''' </summary>
    Private Function bankListProc1442(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
                       "1442", "ﾉﾄｷﾖｳｴｲｼﾝｷﾝ", "のと共栄信金", _
                       "001", "ﾎﾝﾃﾝ", "本店", _
                       "002", "ﾊｸｲ", "羽咋", _
                       "003", "ﾀｶﾊﾏ", "高浜", _
                       "004", "ﾄｷﾞ", "富来", _
                       "006", "ｼｵ", "志雄", _
                       "008", "ｶﾜﾗﾏﾁ", "川原町", _
                       "009", "ﾂﾊﾞﾀ", "津幡", _
                       "010", "ｶｼﾏ", "かしま", _
                       "011", "ﾅﾙﾜ", "鳴和", _
                       "012", "ｵｼﾐｽﾞ", "押水", _
                       "013", "ﾅﾅﾂｶ", "七塚", _
                       "014", "ﾛｸﾎｸ", "鹿北", _
                       "015", "ﾜｸﾗ", "和倉", _
                       "018", "ｶﾅｻﾞﾜﾐﾅﾐ", "金沢南", _
                       "019", "ｱﾅﾐｽﾞ", "穴水", _
                       "020", "ｳﾉｹ", "宇ノ気", _
                       "021", "ｺﾏﾙﾔﾏ", "小丸山", _
                       "022", "ﾜｼﾞﾏ", "輪島", _
                       "023", "ﾋｻﾔｽ", "久安", _
                       "024", "ｳﾁﾅﾀﾞ", "内灘", _
                       "032", "ﾀﾃﾏﾁ", "竪町", _
                       "033", "ﾉﾏﾁ", "野町", _
                       "034", "ｾｲﾌﾞ", "西部", _
                       "035", "ﾉﾉｲﾁ", "野々市", _
                       "036", "ﾓﾘﾓﾄ", "森本", _
                       "037", "ﾖｳｶｲﾁ", "八日市", _
                       "039", "ﾓﾘﾉｻﾄ", "杜の里", _
                       "052", "ｷｺﾞｼ", "木越出張所")
    End Function
    ''' <summary>
    ''' Lists 17 branches for bank code 1444, giving 1 + 3 × 18 = 55 arguments. Codes 011, 013, 014
    ''' and 017 are skipped.
    ''' </summary>
    Private Function bankListProc1444(ByVal i支店コード As String) As String
        ' Identical katakana branch names recur across bank codes, e.g. ﾉﾉｲﾁ appears under 1440,
        ' 1442, 1444 and 1445, and ﾂﾊﾞﾀ under 1440 and 1442. Only the bank code together with the
        ' branch code tells these entries apart; the name alone does not.
        Return bankSub(i支店コード, _
                       "1444", "ﾎｸﾘｸｼﾝｷﾝ", "北陸信金", _
                       "001", "ﾎﾝﾃﾝ", "本店", _
                       "002", "ｲｽﾞﾐ", "泉", _
                       "003", "ﾉﾉｲﾁ", "野々市", _
                       "004", "ﾏﾂﾄｳ", "松任", _
                       "005", "ﾐｶﾜ", "美川", _
                       "006", "ｺﾏﾂﾁﾕｳｵｳ", "小松中央", _
                       "007", "ﾐﾅﾐ", "南", _
                       "008", "ｵｵｶﾜﾏﾁ", "大川町", _
                       "009", "ｱﾜﾂﾞｴｷﾏｴ", "粟津駅前", _
                       "010", "ｱﾜﾂﾞ", "粟津", _
                       "012", "ﾅﾙﾜ", "鳴和", _
                       "015", "ｼﾞﾖｳﾅﾝ", "城南", _
                       "016", "ｼﾝｶﾝﾀﾞ", "新神田", _
                       "018", "ﾁﾖﾉ", "千代野", _
                       "019", "ｶﾅｻﾞﾜﾆｼ", "金沢西", _
                       "020", "ｱｻﾋ", "あさひ", _
                       "021", "ｺﾏﾂﾋｶﾞｼ", "小松東")
    End Function
    ''' <summary>
    ''' Lists 17 branches for bank code 1445, numbered 001 through 017 without a gap. That gives 1 +
    ''' 3 × 18 = 55 arguments.
    ''' </summary>
    Private Function bankListProc1445(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
                       "1445", "ﾂﾙｷﾞｼﾝｷﾝ", "鶴来信金", _
                       "001", "ﾎﾝﾃﾝ", "本店", _
                       "002", "ｶﾅｻﾞﾜ", "金沢", _
                       "003", "ｼﾗﾐﾈ", "白峰", _
                       "004", "ﾈｱｶﾞﾘ", "根上", _
                       "005", "ﾃﾗｲ", "寺井", _
                       "006", "ﾀﾂﾉｸﾁ", "辰口", _
                       "007", "ｴﾝｺｳｼﾞ", "円光寺", _
                       "008", "ﾖﾈﾏﾙ", "米丸", _
                       "009", "ﾉﾉｲﾁ", "野々市", _
                       "010", "ﾒｲｺｳ", "明光", _
                       "011", "ﾖｳｶｲﾁ", "八日市", _
                       "012", "ﾐﾄﾞﾘｶﾞｵｶ", "緑が丘", _
                       "013", "ﾐｶﾜ", "美川", _
                       "014", "ｺﾏﾂ", "小松", _
                       "015", "ﾏﾂﾄｳ", "松任", _
                       "016", "ｶﾜｷﾀ", "川北", _
                       "017", "ｶｻﾏ", "笠間")
    End Function
    ''' <summary>
    ''' Lists 31 branches for bank code 1448, numbered 001 through 031 without a gap. That gives 1 +
    ''' 3 × 32 = 97 arguments to bankSub.
    ''' </summary>
    Private Function bankListProc1448(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
                       "1448", "ｺｳﾉｳｼﾝｷﾝ", "興能信金", _
                       "001", "ﾎﾝﾃﾝ", "本店", _
                       "002", "ｵｷﾞ", "小木", _
                       "003", "ﾏﾂﾅﾐ", "松波", _
                       "004", "ｱﾅﾐｽﾞ", "穴水", _
                       "005", "ｼﾖｳｲﾝ", "正院", _
                       "006", "ﾓﾝｾﾞﾝ", "門前", _
                       "007", "ｽｽﾞ", "珠洲", _
                       "008", "ﾜｼﾞﾏ", "輪島", _
                       "009", "ﾏﾁﾉ", "町野", _
                       "010", "ｳｶﾜ", "鵜川", _
                       "011", "ﾅﾅｵ", "七尾", _
                       "012", "ﾛｸｾｲ", "鹿西", _
                       "013", "ﾂﾙｷﾞﾁﾞ", "劔地", _
                       "014", "ﾊｸｲ", "羽咋", _
                       "015", "ﾀｶﾏﾂ", "高松", _
                       "016", "ｶﾅｻﾞﾜ", "金沢", _
                       "017", "ﾆｼｲｽﾞﾐ", "西泉", _
                       "018", "ﾅｶｼﾞﾏ", "中島", _
                       "019", "ｳﾈﾀﾞ", "畝田", _
                       "020", "ｳﾁﾅﾀﾞ", "内灘", _
                       "021", "ﾔﾅｷﾞﾊﾞｼ", "柳橋", _
                       "022", "ﾀﾂﾙﾊﾏ", "田鶴浜", _
                       "023", "ｶﾅｻﾞﾜｴｷﾆｼ", "金沢駅西", _
                       "024", "ﾇｶ", "額", _
                       "025", "ｶｼﾏ", "鹿島", _
                       "026", "ｲｽﾞﾐﾀﾞｲ", "泉台", _
                       "027", "ﾅﾅｵﾐﾅﾐ", "七尾南", _
                       "028", "ｼﾝﾊﾞｼ", "新橋", _
                       "029", "ﾎｺ", "保古", _
                       "030", "ﾔﾅｷﾞﾀﾞ", "柳田", _
                       "031", "ﾀｶﾊﾏ", "高浜")
    End Function
    ''' <summary>
    ''' Bank code 1470 has the longest list here: 47 branches, giving 1 + 3 × 48 = 145 arguments. It
    ''' is the only list in this class whose head-office entry uses 002 rather than 001, so 001 has
    ''' no entry for this bank.
    ''' </summary>
    Private Function bankListProc1470(ByVal i支店コード As String) As String
        ' Branch codes fall into three ranges: 0xx, 1xx and 2xx. The kanji names of 101, 120 and
        ' 201 end in 営業部, while their katakana names carry no such suffix. Within each range the
        ' codes have gaps, e.g. 106 is followed by 120 and 135.
        Return bankSub(i支店コード, _
                       "1470", "ﾌｸｲｼﾝｷﾝ", "福井信金", _
                       "002", "ﾎﾝﾃﾝ", "本店", _
                       "003", "ﾏﾂﾓﾄ", "松本", _
                       "005", "ｷﾖｳﾅﾝ", "橋南", _
                       "006", "ｷﾀﾞ", "木田", _
                       "009", "ﾐﾕｷ", "御幸", _
                       "011", "ｱｿｳﾂﾞ", "麻生津", _
                       "012", "ﾓﾘﾀ", "森田", _
                       "013", "ﾀｹﾌ", "武生", _
                       "015", "ﾏﾂｵｶ", "松岡", _
                       "016", "ﾄｳｺﾞｳ", "東郷", _
                       "017", "ｵﾀ", "織田", _
                       "018", "ｴﾁｾﾞﾝﾁﾖｳ", "越前町", _
                       "019", "ﾊﾅﾝﾄﾞｳ", "花堂", _
                       "020", "ﾆﾉﾐﾔ", "二の宮", _
                       "021", "ﾀﾞｲﾐﾖｳﾏﾁ", "大名町", _
                       "022", "ｼﾋｸﾞﾁ", "志比口", _
                       "023", "ﾁﾕｳｵｳｲﾁﾊﾞ", "中央市場", _
                       "024", "ﾖﾂｲ", "四ツ居", _
                       "025", "ｲｲﾂﾞｶ", "飯塚", _
                       "026", "ﾎﾘﾉﾐﾔ", "堀ノ宮", _
                       "027", "ﾀｶｷ", "高木", _
                       "029", "ｶｽｶﾞ", "春日", _
                       "031", "ﾌｸﾏﾁ", "福町", _
                       "101", "ﾏﾙｵｶ", "丸岡営業部", _
                       "102", "ｶﾅﾂﾞ", "金津", _
                       "103", "ｻｶｲ", "坂井", _
                       "104", "ﾖｺｼﾞ", "横地", _
                       "106", "ﾊﾙｴﾁﾕｳｵｳ", "春江中央", _
                       "120", "ﾐｸﾆ", "三国営業部", _
                       "121", "ｱﾜﾗ", "芦原", _
                       "122", "ｶﾜﾆｼ", "川西", _
                       "123", "ｵｼﾏ", "雄島", _
                       "125", "ｺｳﾀﾞｲﾏｴ", "工大前", _
                       "126", "ｵｵﾐﾔ", "大宮", _
                       "135", "ﾜﾀﾞﾁﾕｳｵｳ", "和田中央", _
                       "201", "ｻﾊﾞｴ", "鯖江営業部", _
                       "202", "ｼﾝﾒｲ", "神明", _
                       "203", "ｶﾜﾀﾞ", "河和田", _
                       "204", "ｷﾀﾅｶﾔﾏ", "北中山", _
                       "205", "ﾖｼｶﾜ", "吉川", _
                       "206", "ｱｻﾋ", "朝日", _
                       "207", "ｹﾔ", "毛矢", _
                       "208", "ﾐﾔｻﾞｷ", "宮崎", _
                       "210", "ｼﾊﾞﾊﾗ", "芝原", _
                       "212", "ｻﾊﾞｴﾎﾝﾏﾁ", "鯖江本町", _
                       "213", "ｷﾀﾉ", "北野", _
                       "214", "ｶﾐﾅｶ", "神中")
    End Function
    ''' <summary>
    ''' Lists 8 branches for bank code 1471, giving 1 + 3 × 9 = 28 arguments. Code 007 is skipped
    ''' between 006 and 008.
    ''' </summary>
    Private Function bankListProc1471(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
                       "1471", "ﾂﾙｶﾞｼﾝｷﾝ", "敦賀信金", _
                       "001", "ﾎﾝﾃﾝ", "本店", _
                       "002", "ﾐﾊﾏ", "美浜", _
                       "003", "ﾐｶﾀ", "三方", _
                       "004", "ｶｸﾞﾗ", "神楽", _
                       "005", "ﾏﾂﾊﾞﾗ", "松原", _
                       "006", "ｱﾜﾉ", "粟野", _
                       "008", "ｶﾅﾔﾏ", "金山", _
                       "009", "ﾁﾕｳｵｳﾁﾖｳ", "中央町")
    End Function
    ''' <summary>
    ''' Lists 14 branches for bank code 1472, giving 1 + 3 × 15 = 46 arguments. Code 003 is skipped
    ''' between 002 and 004.
    ''' </summary>
    Private Function bankListProc1472(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
                       "1472", "ﾀｹﾌｼﾝｷﾝ", "武生信金", _
                       "001", "ﾎﾝﾃﾝ", "本店", _
                       "002", "ｵｵﾔﾏ", "大山", _
                       "004", "ﾆｼ", "西", _
                       "005", "ｱｼﾞﾏﾉ", "味真野", _
                       "006", "ｱﾜﾀﾍﾞ", "粟田部", _
                       "007", "ｲｹﾀﾞ", "池田", _
                       "008", "ﾌｸｲ", "福井", _
                       "009", "ﾑﾗｸﾆ", "村国", _
                       "010", "ﾔｼﾛ", "社", _
                       "011", "ｼﾝﾒｲ", "神明", _
                       "012", "ｵｳｼｵ", "王子保", _
                       "013", "ﾋｶﾞｼｻﾊﾞｴ", "東鯖江", _
                       "014", "ｶﾐﾔﾏ", "神山", _
                       "015", "ﾖｼﾉ", "吉野")
    End Function
    ''' <summary>
    ''' Lists 8 branches for bank code 1473, giving 1 + 3 × 9 = 28 arguments. Code 002 is skipped,
    ''' so the second entry after the head office is 003.
    ''' </summary>
    Private Function bankListProc1473(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
                       "1473", "ｵﾊﾞﾏｼﾝｷﾝ", "小浜信金", _
                       "001", "ﾎﾝﾃﾝ", "本店", _
                       "003", "ﾀｶﾊﾏ", "高浜", _
                       "004", "ｵｵｲ", "大飯", _
                       "005", "ｶﾐﾅｶ", "上中", _
                       "006", "ﾆｼﾂﾞ", "西津", _
                       "007", "ﾋｶﾞｼｵﾊﾞﾏ", "東小浜", _
                       "008", "ﾜﾀﾞ", "和田", _
                       "009", "ｴｷﾄﾞｵﾘ", "駅通り")
    End Function
    ''' <summary>
    ''' Lists 13 branches for bank code 1475, giving 1 + 3 × 14 = 43 arguments. Code 004 is skipped
    ''' between 003 and 005.
    ''' </summary>
    Private Function bankListProc1475(ByVal i支店コード As String) As String
        ' Every branch code in this class is a three-digit string with leading zeros, such as
        ' "001" and "014", and the bank code is a four-digit string. Any caller building i支店コード
        ' from a number must produce the same padded form to match these literals.
        Return bankSub(i支店コード, _
                       "1475", "ｴﾁｾﾞﾝｼﾝｷﾝ", "越前信金", _
                       "001", "ﾎﾝﾃﾝ", "本店", _
                       "002", "ｻﾝﾊﾞﾝ", "三番", _
                       "003", "ｶｽｶﾞ", "春日", _
                       "005", "ﾐﾔﾏ", "美山", _
                       "006", "ｶﾂﾔﾏ", "勝山", _
                       "007", "ｷﾀｺﾞｳ", "北郷", _
                       "008", "ﾌｸｲ", "福井", _
                       "009", "ﾎﾝﾏﾁ", "本町", _
                       "010", "ﾋｶﾞｼ", "東", _
                       "011", "ﾆﾉﾐﾔ", "二の宮", _
                       "012", "ｺｵﾘ", "こおり", _
                       "013", "ｺﾌﾞｼ", "こぶし", _
                       "014", "ﾀﾃｲｼ", "たていし")
    End Function

End Class
