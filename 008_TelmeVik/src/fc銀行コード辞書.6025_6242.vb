' Holds fixed lookup tables for branch codes, with one private function per institution code. Each
' function builds a flat string array of triples: a code, a half-width katakana name and a kanji
' name. The first triple describes the institution itself and every later triple describes one of
' its branches. The function then passes that array and the caller's i支店コード to bankSub and returns
' bankSub's result unchanged. The functions share no state, because each array is a local that is
' built anew on every call, and being Private they are reachable only from inside fc銀行コード辞書.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' i支店コード is handed to bankSub exactly as received, so no trimming, padding or validation
    ''' happens in any of these functions.
    ''' </summary>
    Private Function bankListProc6025(ByVal i支店コード As String) As String
        ' Every table follows the same layout: element 3k is a code, 3k+1 its katakana name and
        ' 3k+2 its kanji name, so the length must stay a multiple of three. Here 12 triples give
        ' 36 elements, and branch "110" is triple 7, at indices 21 to 23.
        Dim bankList() As String = { _
        "6025", "ｶﾅｻﾞﾜｼﾉｳｷﾖｳ", "金沢市農協", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "102", "ﾉﾀﾞ", "野田", _
        "103", "ｻｷｳﾗ", "崎浦", _
        "104", "ｺｻﾞｶ", "小坂", _
        "105", "ﾕﾐﾄﾘ", "弓取", _
        "106", "ｶﾜｷﾀ", "川北", _
        "110", "ﾔｽﾊﾗ", "安原", _
        "111", "ｵｼﾉ", "押野", _
        "112", "ﾇｶ", "額", _
        "118", "ｶﾅｳﾗ", "金浦", _
        "125", "ﾓﾘﾓﾄ", "森本"}
        ' The institution triple is not stripped before the call, so bankSub receives all 36
        ' elements with the header at indices 0 to 2.
        Return bankSub(i支店コード, bankList)
    End Function

    ''' <summary>
    ''' This table has 7 triples and 21 elements; for example, branch "305" is triple 3 and occupies
    ''' indices 9, 10 and 11.
    ''' </summary>
    Private Function bankListProc6062(ByVal i支店コード As String) As String
        ' Branch codes are three-character strings with leading zeros, such as "001", while the
        ' first slot holds the four-digit institution code; new entries should keep those widths.
        Dim bankList() As String = { _
        "6062", "ｲｼｶﾜｶﾎｸﾉｳｷﾖｳ", "石川かほく農協", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "301", "ｳﾁﾅﾀﾞ", "内灘", _
        "305", "ﾂﾊﾞﾀ", "津幡", _
        "311", "ﾂﾊﾞﾀﾋｶﾞｼ", "津幡東", _
        "316", "ｳﾉｹ", "宇ノ気", _
        "318", "ﾀｶﾏﾂ", "高松"}
        Return bankSub(i支店コード, bankList)
    End Function

    Private Function bankListProc6076(ByVal i支店コード As String) As String
        Dim bankList() As String = { _
        "6076", "ﾊｸｲﾉｳｷﾖｳ", "はくい農協", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "126", "ｼｵ", "志雄", _
        "303", "ﾊｸｲ", "羽咋", _
        "304", "ﾋﾞｼﾞﾖｳ", "眉丈", _
        "310", "ｵｵﾁ", "邑知", _
        "321", "ｵｼﾐｽﾞ", "押水"}
        Return bankSub(i支店コード, bankList)
    End Function

    Private Function bankListProc6084(ByVal i支店コード As String) As String
        Dim bankList() As String = { _
        "6084", "ｼｶﾉｳｷﾖｳ", "志賀農協", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "101", "ﾅｶｱﾏﾀﾞ", "中甘田", _
        "103", "ｼﾓｱﾏﾀﾞ", "下甘田", _
        "104", "ｼｶｳﾗ", "志加浦", _
        "106", "ｶﾓ", "加茂", _
        "107", "ｶﾐｸﾏﾉ", "上熊野", _
        "108", "ﾂﾁﾀﾞ", "土田", _
        "109", "ﾄｷﾞ", "富来"}
        Return bankSub(i支店コード, bankList)
    End Function

    ''' <summary>
    ''' Entries are in ascending code order here, as in every table in this class, which makes
    ''' duplicates easy to spot, although nothing in these functions relies on the order.
    ''' </summary>
    Private Function bankListProc6094(ByVal i支店コード As String) As String
        Dim bankList() As String = { _
        "6094", "ﾉﾄﾜｶﾊﾞﾉｳｷﾖｳ", "能登わかば農協", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "105", "ﾛｸｾｲ", "鹿西", _
        "107", "ﾄﾘﾔ", "鳥屋", _
        "113", "ﾜｸﾗｵﾝｾﾝ", "和倉温泉", _
        "118", "ﾀﾂﾙﾊﾏ", "田鶴浜", _
        "119", "ﾉﾄｼﾞﾏ", "能登島", _
        "131", "ｶｼﾏ", "鹿島", _
        "132", "ﾄｸﾀﾞ", "徳田", _
        "133", "ﾅﾅｵ", "七尾", _
        "134", "ﾅｶｼﾞﾏ", "中島"}
        Return bankSub(i支店コード, bankList)
    End Function

    Private Function bankListProc6113(ByVal i支店コード As String) As String
        Dim bankList() As String = { _
        "6113", "ｵｵｿﾞﾗﾉｳｷﾖｳ", "おおぞら農協", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "201", "ｱﾅﾐｽﾞ", "穴水", _
        "203", "ｶﾌﾞﾄ", "甲", _
        "204", "ﾓﾝｾﾞﾝ", "門前", _
        "205", "ﾂﾙｷﾞﾁﾞ", "剱地", _
        "207", "ｼﾂﾗ", "七浦", _
        "208", "ﾜｼﾞﾏ", "輪島", _
        "209", "ﾐｲ", "三井", _
        "210", "ﾅｼﾞﾐ", "南志見", _
        "212", "ﾉﾄ", "能都", _
        "213", "ﾔﾅｷﾞﾀﾞ", "柳田"}
        Return bankSub(i支店コード, bankList)
    End Function

    Private Function bankListProc6117(ByVal i支店コード As String) As String
        ' Tables 6117 and 6121 each hold a single branch, "001", named 本所 rather than 本店, so each
        ' array is only 6 elements long: the header triple plus one branch triple.
        Dim bankList() As String = { _
        "6117", "ﾏﾁﾉﾏﾁﾉｳｷﾖｳ", "町野町農協", _
        "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, bankList)
    End Function

    Private Function bankListProc6121(ByVal i支店コード As String) As String
        Dim bankList() As String = { _
        "6121", "ｳﾁｳﾗﾏﾁﾉｳｷﾖｳ", "内浦町農協", _
        "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, bankList)
    End Function

    Private Function bankListProc6122(ByVal i支店コード As String) As String
        ' Small kana are written as full-size half-width characters, as in ｼﾖｳｲﾝ and ﾁﾕｳｵｳ, and
        ' new katakana names should follow the same spelling to match the existing entries.
        Dim bankList() As String = { _
        "6122", "ｽｽﾞｼﾉｳｷﾖｳ", "珠洲市農協", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "102", "ｻｲｶｲ", "西海", _
        "104", "ﾋｵｷ", "日置", _
        "107", "ﾐｻｷ", "三崎", _
        "109", "ｼﾖｳｲﾝ", "正院", _
        "111", "ﾁﾕｳｵｳ", "中央", _
        "113", "ﾎｳﾘﾕｳ", "宝立"}
        Return bankSub(i支店コード, bankList)
    End Function

    ''' <summary>
    ''' This table has no triple with code "001". Its 本店 is "030", filed in code order among the
    ''' other branches, and the array holds 63 triples, or 189 elements.
    ''' </summary>
    Private Function bankListProc6129(ByVal i支店コード As String) As String
        Dim bankList() As String = { _
        "6129", "ｷﾞﾌﾉｳｷﾖｳ", "ぎふ農協", _
        "002", "ﾅｶﾞﾗ", "長良", _
        "003", "ｲﾜﾉﾀﾞ", "岩野田", _
        "004", "ﾄｷﾜ", "常磐", _
        "005", "ｻｷﾞﾔﾏ", "鷺山", _
        "006", "ﾉﾘﾀｹ", "則武", _
        "007", "ｸﾛﾉ", "黒野", _
        "008", "ｶﾀｶﾞﾀ", "方県", _
        "009", "ｻｲｺﾞｳ", "西郷", _
        "010", "ﾅﾅｻﾄ", "七郷", _
        "011", "ｱｼﾞﾛ", "網代", _
        "013", "ﾐｻﾄ", "三里", _
        "017", "ｳｽﾞﾗ", "鶉", _
        "018", "ｱﾂﾐ", "厚見", _
        "019", "ﾐﾅﾐﾅｶﾞﾓﾘ", "南長森", _
        "020", "ﾋﾉ", "日野", _
        "021", "ｲﾜ", "岩", _
        "022", "ｱｸﾀﾐ", "芥見", _
        "023", "ﾐﾜ", "三輪", _
        "026", "ｶﾐｶﾜﾃ", "上川手", _
        "027", "ｱｲｶﾜ", "藍川", _
        "030", "ﾎﾝﾃﾝ", "本店", _
        "031", "ｷﾀﾅｶﾞﾓﾘ", "北長森", _
        "032", "ﾅｶﾞﾗﾆｼ", "長良西", _
        "034", "ｼﾏ", "島", _
        "036", "ｲﾁﾊｼ", "市橋", _
        "037", "ｱｶﾅﾍﾞ", "茜部", _
        "038", "ｺﾞｳﾄﾞ", "合渡", _
        "040", "ｷﾞﾅﾝ", "岐南", _
        "041", "ｷﾞﾅﾝﾐﾅﾐ", "岐南みなみ", _
        "042", "ﾊｸﾞﾘ", "はぐり", _
        "043", "ｻｶｲｶﾞﾜ", "さかい川", _
        "044", "ｶﾜｼﾏ", "川島", _
        "045", "ｲﾅﾊﾞﾆｼ", "稲羽西", _
        "046", "ｲﾅﾊﾞﾋｶﾞｼ", "稲羽東", _
        "047", "ﾅｶ", "那加", _
        "048", "ｿﾊﾗ", "蘇原", _
        "049", "ｿﾊﾗﾅﾝﾌﾞ", "蘇原南部", _
        "051", "ｶｶﾐ", "各務", _
        "052", "ｳﾇﾏ", "鵜沼", _
        "054", "ｳﾇﾏｾｲﾌﾞ", "鵜沼西部", _
        "055", "ｱｻﾋ", "朝日", _
        "056", "ﾐﾄﾞﾘｻﾞｶ", "みどり坂", _
        "058", "ｱｼﾞｶ", "足近", _
        "059", "ｵｸﾞﾏ", "小熊", _
        "060", "ﾊｼﾏﾁﾕｳｵｳ", "羽島中央", _
        "061", "ﾏｻｷ", "正木", _
        "064", "ｼﾓﾅｶ", "下中", _
        "065", "ｸﾜﾊﾞﾗ", "桑原", _
        "066", "ﾀｹﾊﾅ", "竹鼻", _
        "067", "ｶﾐﾅｶ", "上中", _
        "068", "ﾎﾂﾞﾐ", "穂積", _
        "069", "ｽﾅﾐ", "巣南", _
        "070", "ｷﾀｶﾞﾀ", "北方", _
        "071", "ｼﾝｾｲ", "真正", _
        "072", "ｲﾄﾇｷ", "糸貫", _
        "073", "ﾓﾄｽ", "本巣", _
        "074", "ﾈｵ", "根尾", _
        "075", "ﾀｶﾄﾐ", "高富", _
        "076", "ｵｵｻﾞｸﾗ", "大桜", _
        "077", "ｲｼﾞﾗ", "伊自良", _
        "078", "ﾐﾔﾏﾐﾅﾐ", "美山南", _
        "079", "ﾐﾔﾏｷﾀ", "美山北"}
        Return bankSub(i支店コード, bankList)
    End Function

    Private Function bankListProc6175(ByVal i支店コード As String) As String
        ' Within a table each code is unique, but katakana names are not unique across tables:
        ' ｺﾞｳﾄﾞ is "021" (神戸) here and "038" (合渡) in the 6129 table, so only the institution and
        ' branch code together single out an entry.
        Dim bankList() As String = { _
        "6175", "ﾆｼﾐﾉﾉｳｷﾖｳ", "西美濃農協", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "002", "ﾁﾕｳﾌﾞ", "中部", _
        "003", "ﾔｽｲ", "安井", _
        "004", "ｳﾙｳ", "宇留生", _
        "005", "ｼｽﾞｻﾄ", "静里", _
        "006", "ｱﾔｻﾄ", "綾里", _
        "007", "ｶﾜﾅﾐ", "川並", _
        "008", "ﾜｺﾞｳ", "和合", _
        "009", "ﾐｷ", "三城", _
        "010", "ｱﾗｻｷ", "荒崎", _
        "011", "ﾐﾅﾐｸｲｾ", "南杭瀬", _
        "012", "ﾀｷﾞｼﾏ", "多芸島", _
        "013", "ｽﾓﾄ", "洲本", _
        "014", "ｱｻｸｻ", "浅草", _
        "015", "ﾅｶｶﾞﾜ", "中川", _
        "016", "ｱｶｻｶ", "赤坂", _
        "019", "ｱｵﾊｶ", "青墓", _
        "021", "ｺﾞｳﾄﾞ", "神戸", _
        "022", "ﾐﾅﾐﾋﾗﾉ", "南平野", _
        "023", "ｼﾓﾐﾔ", "下宮", _
        "024", "ｺﾞｳﾄﾞｷﾀ", "神戸北", _
        "030", "ﾜﾉｳﾁ", "輪之内", _
        "032", "ﾅﾓﾘ", "名森", _
        "033", "ﾏｷ", "牧", _
        "034", "ﾑｽﾌﾞ", "結", _
        "035", "ｽﾉﾏﾀ", "墨俣", _
        "038", "ﾀｶｽ", "高須", _
        "039", "ﾖｼｻﾄ", "吉里", _
        "040", "ﾋｶﾞｼｴ", "東江", _
        "041", "ｵｵｴ", "大江", _
        "043", "ﾆｼｴ", "西江", _
        "044", "ﾋﾗﾀ", "平田", _
        "045", "ﾉﾃﾞﾗ", "野寺", _
        "046", "ﾅﾝﾉｳ", "南濃", _
        "047", "ｼﾓﾀﾄﾞ", "下多度", _
        "048", "ｲｼﾂﾞ", "石津", _
        "053", "ﾖｳﾛｳ", "養老", _
        "054", "ﾋﾛﾊﾀ", "広幡", _
        "055", "ｶﾐﾀﾄﾞ", "上多度", _
        "058", "ﾖｳﾛｳｷﾀ", "養老北", _
        "060", "ﾀｶﾀﾞ", "高田", _
        "061", "ｶｻｺﾞｳ", "笠郷", _
        "063", "ｲｹﾍﾞ", "池辺", _
        "064", "ﾏｷﾀﾞ", "牧田", _
        "066", "ﾀﾗ", "多良", _
        "067", "ﾄｷ", "時", _
        "070", "ﾀﾙｲ", "垂井", _
        "071", "ﾐﾔｼﾛ", "宮代", _
        "072", "ｵｻ", "表佐", _
        "073", "ｱｲﾊﾗ", "合原", _
        "074", "ﾌﾁﾕｳ", "府中", _
        "075", "ｲﾜﾃﾞ", "岩手", _
        "076", "ﾀﾙｲﾋｶﾞｼ", "垂井東", _
        "077", "ｾｷｶﾞﾊﾗ", "関ケ原", _
        "078", "ｲﾏｽ", "今須"}
        Return bankSub(i支店コード, bankList)
    End Function

    Private Function bankListProc6198(ByVal i支店コード As String) As String
        ' Kanji names can repeat with different readings. 八幡 is "025" read ﾔﾜﾀ here, but "092"
        ' read ﾊﾁﾏﾝ in the 6242 table, so both name columns of a triple must be edited together.
        Dim bankList() As String = { _
        "6198", "ｲﾋﾞｶﾞﾜﾉｳｷﾖｳ", "いび川農協", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "002", "ｲﾋﾞ", "揖斐", _
        "003", "ﾎｸﾜ", "北和", _
        "006", "ｵｼﾞﾏ", "小島", _
        "007", "ﾔｷﾞ", "養基", _
        "009", "ﾀﾆｸﾞﾐ", "谷汲", _
        "012", "ｸｾﾞ", "久瀬", _
        "018", "ｵｵﾉ", "大野", _
        "021", "ｲﾄｳ", "揖東", _
        "024", "ｲｹﾀﾞ", "池田", _
        "025", "ﾔﾜﾀ", "八幡", _
        "027", "ｲｹﾀﾞﾋｶﾞｼ", "池田東"}
        Return bankSub(i支店コード, bankList)
    End Function

    Private Function bankListProc6242(ByVal i支店コード As String) As String
        ' This is the largest table in this class, with 66 triples (198 elements). Branch "072"
        ' shows that the kanji name may carry text the katakana name lacks, since 出張所 has no
        ' counterpart in ｾｷｸﾞﾁ.
        Dim bankList() As String = { _
        "6242", "ﾒｸﾞﾐﾉﾉｳｷﾖｳ", "めぐみの農協", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "002", "ｺﾋﾞ", "古井", _
        "003", "ﾔﾏﾉｳｴ", "山之上", _
        "004", "ﾊﾁﾔ", "蜂屋", _
        "005", "ｶﾓﾉ", "加茂野", _
        "006", "ｲﾌﾞｶ", "伊深", _
        "008", "ｼﾓﾖﾈﾀﾞ", "下米田", _
        "010", "ｵｵﾀ", "太田", _
        "015", "ｻｶﾎｷﾞ", "坂祝", _
        "016", "ｻｶﾎｷﾞｷﾀ", "坂祝北", _
        "018", "ﾄﾐｶ", "富加", _
        "023", "ｶﾜﾍﾞ", "川辺", _
        "027", "ﾔｵﾂ", "八百津", _
        "028", "ﾜﾁ", "和知", _
        "032", "ｸﾀﾐ", "久田見", _
        "035", "ｶﾐｱｿｳ", "上麻生", _
        "036", "ｶﾌﾞﾁ", "神渕", _
        "038", "ﾐﾉｼﾗｶﾜ", "美濃白川", _
        "040", "ｻｶﾉﾋｶﾞｼ", "坂ノ東", _
        "043", "ｱｺｳ", "赤河", _
        "046", "ｸﾛｶﾜ", "黒川", _
        "047", "ｻﾐ", "佐見", _
        "050", "ﾋｶﾞｼｼﾗｶﾜ", "東白川", _
        "061", "ｾｷ", "関", _
        "062", "ﾄﾐﾉ", "富野", _
        "063", "ﾀﾊﾗ", "田原", _
        "064", "ｸﾗﾁ", "倉知", _
        "065", "ｾｷｷﾝﾘﾕｳ", "せき金竜", _
        "068", "ｱﾕﾉｾ", "鮎之瀬", _
        "070", "ｼﾓｳﾁ", "下有知", _
        "071", "ﾄﾐｵｶ", "富岡", _
        "072", "ｾｷｸﾞﾁ", "関口出張所", _
        "073", "ﾐﾉ", "美濃", _
        "075", "ｼﾓﾏｷ", "下牧", _
        "077", "ﾐﾉﾆｼ", "美濃西", _
        "079", "ﾅｶｳﾁ", "中有知", _
        "080", "ﾂﾎﾞｶﾞﾜ", "津保川", _
        "083", "ｶﾐﾉﾎ", "上之保", _
        "084", "ﾑｹﾞｶﾞﾜ", "武芸川", _
        "085", "ﾎﾗﾄﾞ", "洞戸", _
        "086", "ｲﾀﾄﾞﾘ", "板取", _
        "091", "ｸﾞｼﾞﾖｳ", "郡上", _
        "092", "ﾊﾁﾏﾝ", "八幡", _
        "093", "ｱｲｵｲ", "相生", _
        "094", "ﾐﾅﾐ", "美並", _
        "095", "ﾒｲﾎｳ", "明宝", _
        "096", "ﾜﾗ", "和良", _
        "101", "ｼﾛﾄﾘ", "白鳥", _
        "102", "ｳｼﾐﾁ", "牛道", _
        "103", "ﾎｸﾉｳ", "北濃", _
        "105", "ﾔﾏﾄ", "大和", _
        "106", "ﾔﾏﾄﾐﾅﾐ", "大和南", _
        "108", "ﾀｶｽ", "高鷲", _
        "112", "ﾐﾀｹ", "みたけ", _
        "113", "ﾅｶ", "中", _
        "114", "ﾌｼﾐ", "伏見", _
        "116", "ｲﾏﾜﾀﾘ", "今渡", _
        "117", "ｼﾓｴﾄﾞ", "下恵土", _
        "119", "ﾄﾞﾀ", "土田", _
        "120", "ｶﾀﾋﾞﾗ", "帷子", _
        "121", "ﾊﾙｻﾄ", "春里", _
        "122", "ﾋﾛﾐ", "広見", _
        "123", "ｾﾀ", "瀬田", _
        "125", "ﾄｳﾒｲ", "東明", _
        "128", "ｻｸﾗｶﾞｵｶ", "桜ケ丘"}
        ' As in every function here, bankSub's value is returned directly with no fallback, so
        ' whatever bankSub yields for an unmatched i支店コード is exactly what the caller of
        ' bankListProc6242 receives.
        Return bankSub(i支店コード, bankList)
    End Function

End Class
