' Each function holds one financial institution's fixed name-and-branch table and passes it, with
' the caller's i支店コード, to bankSub, returning bankSub's String result unchanged. Every function has
' the same argument shape: the branch code first, then the four-digit institution code, its
' half-width katakana name and its kanji name, then one or more triples of branch code, half-width
' katakana branch name and kanji branch name. None of these functions reads i支店コード or keeps state,
' so call order does not matter. The numeric suffix of each function name equals the institution
' code it passes.
Partial Public Class fc銀行コード辞書
    Private Function bankListProc3336(ByVal i支店コード As String) As String
        
        
        ' With a single triple (branch 001), bankSub receives 4 + 3×1 = 7 arguments; every list
        ' here follows the count 4 + 3 × branches.
        Return Me.bankSub(i支店コード, "3336", "ｼﾍﾞﾁﾔﾁﾖｳﾉｳｷﾖｳ", "標茶町農協" _
        , "001", "ﾎﾝｼﾖ", "本所")
        
    End Function
    Private Function bankListProc3337(ByVal i支店コード As String) As String
        
        
        Return Me.bankSub(i支店コード, "3337", "ﾏｼﾕｳｺﾉｳｷﾖｳ", "摩周湖農協" _
        , "001", "ﾎﾝｼﾖ", "本所")
        
    End Function
    Private Function bankListProc3338(ByVal i支店コード As String) As String
        
        
        ' There are three triples, 001 to 003, so the call passes 4 + 9 = 13 arguments.
        Return Me.bankSub(i支店コード, "3338", "ｱｶﾝﾉｳｷﾖｳ", "阿寒農協" _
        , "001", "ﾎﾝﾃﾝ", "本店", "002", "ｸｼﾛ", "釧路" _
        , "003", "ｼﾝﾊﾞｼ", "新橋")
        
    End Function
    Private Function bankListProc3339(ByVal i支店コード As String) As String
        
        
        ' There are four branch triples, giving 16 arguments; branch codes stay zero-padded String
        ' literals because an integer would drop the leading zeros of "001".
        Return Me.bankSub(i支店コード, "3339", "ｸｼﾛﾀﾝﾁﾖｳﾉｳｷﾖｳ", "釧路丹頂農協" _
        , "001", "ﾎﾝｼﾖ", "本所", "002", "ﾎﾛﾛ", "幌呂" _
        , "003", "ｼﾗﾇｶ", "白糠", "004", "ｵﾝﾍﾞﾂ", "音別")
        
    End Function
    Private Function bankListProc3348(ByVal i支店コード As String) As String
        
        
        Return Me.bankSub(i支店コード, "3348", "ｼﾍﾞﾂﾁﾖｳﾉｳｷﾖｳ", "標津町農協" _
        , "001", "ﾎﾝｼﾖ", "本所")
        
    End Function
    Private Function bankListProc3349(ByVal i支店コード As String) As String
        
        
        Return Me.bankSub(i支店コード, "3349", "ﾅｶｼﾍﾞﾂﾁﾖｳﾉｳｷﾖｳ", "中標津町農協" _
        , "001", "ﾎﾝｼﾖ", "本所")
        
    End Function
    Private Function bankListProc3350(ByVal i支店コード As String) As String
        
        
        Return Me.bankSub(i支店コード, "3350", "ｹﾈﾍﾞﾂﾉｳｷﾖｳ", "計根別農協" _
        , "001", "ﾎﾝｼﾖ", "本所")
        
    End Function
    Private Function bankListProc3354(ByVal i支店コード As String) As String
        
        
        ' Branch 004 is named with a place outside the kana institution name, which is why the
        ' kana and kanji branch names are stored explicitly instead of being derived.
        Return Me.bankSub(i支店コード, "3354", "ﾄﾞｳﾄｳｱｻﾋﾉｳｷﾖｳ", "道東あさひ農協" _
        , "001", "ﾎﾝｼﾖ", "本所", "002", "ﾆｼｼﾕﾝﾍﾞﾂ", "西春別" _
        , "003", "ｶﾐｼﾕﾝﾍﾞﾂ", "上春別", "004", "ﾈﾑﾛ", "根室")
        
    End Function
    Private Function bankListProc3358(ByVal i支店コード As String) As String
        
        
        Return Me.bankSub(i支店コード, "3358", "ﾅｶｼﾕﾝﾍﾞﾂﾉｳｷﾖｳ", "中春別農協" _
        , "001", "ﾎﾝｼﾖ", "本所")
        
    End Function
    Private Function bankListProc3373(ByVal i支店コード As String) As String
        
        
        ' Branch codes need not be contiguous: 002 and 007 to 009 have no triple, and 100 comes
        ' last, for 11 triples and 37 arguments. The " _" line breaks do not mark triple
        ' boundaries ("004" ends one line and its names start the next), so inserting or deleting
        ' one value misaligns every later triple.
        Return Me.bankSub(i支店コード, "3373", "ｱｵﾓﾘﾉｳｷﾖｳ", "青森農協" _
        , "001", "ｱｽﾅﾛ", "あすなろ", "003", "ｷﾀ", "北", "004" _
        , "ｵｵﾉ", "大野", "005", "ﾋｶﾞｼ", "東", "006", "ﾁﾕｳｵｳﾐﾅﾐ" _
        , "中央南", "010", "ﾋﾗﾅｲ", "平内", "012", "ｶﾆﾀ", "蟹田" _
        , "013", "ｲﾏﾍﾞﾂ", "今別", "015", "ﾖﾓｷﾞﾀ", "蓬田", "016" _
        , "ﾅﾐｵｶ", "浪岡", "100", "ﾎﾝﾃﾝ", "本店")
        
    End Function
    Private Function bankListProc3387(ByVal i支店コード As String) As String
        
        
        ' Codes rise mostly in steps of ten, from 010 to 350, and each list in this file keeps its
        ' branch codes in ascending order.
        Return Me.bankSub(i支店コード, "3387", "ﾂｶﾞﾙﾋﾛｻｷﾉｳｷﾖｳ", "つがる弘前農協" _
        , "010", "ﾎﾝﾃﾝ", "本店", "020", "ﾋﾛｻｷ", "弘前" _
        , "050", "ﾌﾅｻﾞﾜ", "船沢", "080", "ﾋﾛｻｷｷﾀ", "弘前北", "090" _
        , "ﾄｺｼﾅｲ", "十腰内", "130", "ﾜﾂﾄｸ", "和徳", "180", "ﾔｸｼﾄﾞｳ" _
        , "薬師堂", "190", "ﾋﾛｻｷﾋｶﾞｼ", "弘前東", "220", "ﾋﾛｻｷﾐﾅﾐ" _
        , "弘前南", "240", "ﾋﾛｻｷﾁﾕｳｵｳ", "弘前中央", "250", "ﾋﾛｻｷﾆｼ" _
        , "弘前西", "260", "ｲﾜｷ", "岩木", "300", "ﾒﾔ", "目屋", "310" _
        , "ﾌｼﾞｻｷ", "藤崎", "320", "ｵｵﾜﾆ", "大鰐", "350", "ｲｶﾘｶﾞｾｷ", "碇ヶ関")
        
    End Function
    Private Function bankListProc3390(ByVal i支店コード As String) As String
        
        
        ' The "004" triple is again split across a continuation line, so edits here must count
        ' values rather than lines.
        Return Me.bankSub(i支店コード, "3390", "ｿｳﾏﾑﾗﾉｳｷﾖｳ", "相馬村農協" _
        , "001", "ﾎﾝｼﾖ", "本所", "002", "ﾕｸﾞﾁ", "湯口", "004" _
        , "ｿｳﾏ", "相馬")
        
    End Function
    Private Function bankListProc3407(ByVal i支店コード As String) As String
        
        
        ' The 15 triples from 001 to 031 give 4 + 45 = 49 arguments.
        Return Me.bankSub(i支店コード, "3407", "ﾂｶﾞﾙﾐﾗｲﾉｳｷﾖｳ", "津軽みらい農協" _
        , "001", "ﾎﾝﾃﾝ", "本店", "002", "ｱﾗﾔ", "新屋", "003" _
        , "ﾋﾗｶ", "平賀", "004", "ﾀｹﾀﾞﾃ", "竹館", "007", "ｸｽﾞｶﾜ" _
        , "葛川", "016", "ｲﾅｶﾀﾞﾃ", "田舎館", "019", "ｲｼｶﾜ", "石川" _
        , "020", "ｸﾛｲｼ", "黒石", "021", "ﾔﾏｶﾞﾀ", "山形", "022" _
        , "ﾛｸｺﾞｳ", "六郷", "023", "ｱｾｲｼ", "浅瀬石", "026", "ﾄｷﾜ" _
        , "常盤", "027", "ｵﾉｴ", "尾上", "030", "ｲﾀﾔﾅｷﾞ", "板柳", "031" _
        , "ｿｴｶﾜ", "沿川")
        
    End Function
    Private Function bankListProc3421(ByVal i支店コード As String) As String
        
        
        ' Two triples are listed out of the pattern of the institution name: 001 ﾂｶﾞﾙ is first,
        ' while 100 ﾎﾝﾃﾝ comes last because of ascending code order.
        Return Me.bankSub(i支店コード, "3421", "ﾂｶﾞﾙﾆｼｷﾀﾉｳｷﾖｳ", "つがるにしきた農協" _
        , "001", "ﾂｶﾞﾙ", "つがる", "003", "ﾓﾘﾀ", "森田", "005" _
        , "ｶｼﾜ", "柏", "006", "ｺｼﾐｽﾞ", "越水", "007", "ﾂｶﾞﾙｼﾗｶﾐ" _
        , "つがる白神", "008", "ｱｶｲｼ", "赤石", "010", "ｲﾜｻｷ", "岩崎" _
        , "011", "ﾄﾐﾔﾁ", "富萢", "014", "ﾂｶﾞﾙﾎｸﾌﾞ", "津軽北部", "017" _
        , "ｶｾ", "嘉瀬", "019", "ﾅｶｻﾄ", "中里", "020", "ﾀｹﾀﾞ", "武田" _
        , "021", "ｳﾁｶﾞﾀ", "内潟", "022", "ｼｳﾗ", "市浦", "024", "ﾌｶｳﾗ" _
        , "深浦", "026", "ｶｸｼﾖｳ", "鶴翔", "027", "ﾂﾙﾀﾐﾅﾐ", "鶴田南", "028" _
        , "ﾐｽﾞﾓﾄ", "水元", "100", "ﾎﾝﾃﾝ", "本店")
        
    End Function
    Private Function bankListProc3442(ByVal i支店コード As String) As String
        
        
        ' Every kana string writes small kana at full size, as in ｺﾞｼﾖ here, for the kanji-side
        ' ごしょ.
        Return Me.bankSub(i支店コード, "3442", "ｺﾞｼﾖﾂｶﾞﾙ", "ごしょつがる農協" _
        , "001", "ﾎﾝﾃﾝ", "本店", "006", "ｷﾀ", "北", "007" _
        , "ﾐﾖｼ", "三好", "010", "ｺﾞｼﾖｶﾞﾜﾗ", "五所川原", "011", "ﾅﾅﾜ" _
        , "七和", "012", "ｷﾂﾞｸﾘ", "木造")
        
    End Function
    Private Function bankListProc3455(ByVal i支店コード As String) As String
        
        
        ' The kanji branch names may be written in hiragana, as in ももいし, while the kana side stays
        ' half-width katakana.
        Return Me.bankSub(i支店コード, "3455", "ﾄﾜﾀﾞｵｲﾗｾﾉｳｷﾖｳ", "十和田おいらせ農協" _
        , "001", "ﾎﾝﾃﾝ", "本店", "006", "ｵｵﾌｶﾅｲ", "大深内", "008" _
        , "ﾌｼﾞｻｶ", "藤坂", "020", "ﾓﾓｲｼ", "ももいし", "021", "ｼﾓﾀﾞ" _
        , "下田", "022", "ﾖｺﾊﾏﾏﾁ", "横浜町", "023", "ｶﾐｷﾀ", "上北" _
        , "024", "ﾄﾜﾀﾞｺ", "十和田湖", "025", "ｼﾁﾉﾍ", "七戸", "026" _
        , "ﾑﾂ", "むつ")
        
    End Function
    Private Function bankListProc3469(ByVal i支店コード As String) As String
        
        
        ' There are five triples with gaps (001, 002, 005, 010, 011), so a code such as 003
        ' appears in no triple.
        Return Me.bankSub(i支店コード, "3469", "ﾕｳｷｱｵﾓﾘﾉｳｷﾖｳ", "ゆうき青森農協" _
        , "001", "ﾎﾝｼﾖ", "本所", "002", "ﾛﾂｶｼﾖ", "六ヶ所", "005" _
        , "ﾃﾝﾏﾊﾞﾔｼ", "天間林", "010", "ﾉﾍｼﾞ", "野辺地", "011", "ﾗｸﾉｳ" _
        , "らくのう")
        
    End Function
    Private Function bankListProc3474(ByVal i支店コード As String) As String
        
        
        ' The two triples give 10 arguments.
        Return Me.bankSub(i支店コード, "3474", "ｵｲﾗｾﾉｳｷﾖｳ", "おいらせ農協" _
        , "001", "ﾎﾝﾃﾝ", "本店", "002", "ﾛｸﾉﾍ", "六戸")
        
    End Function
    Private Function bankListProc3488(ByVal i支店コード As String) As String
        
        
        ' There are 17 triples from 001 to 023, with 003 to 005, 009, 012 and 014 absent.
        Return Me.bankSub(i支店コード, "3488", "ﾊﾁﾉﾍﾉｳｷﾖｳ", "八戸農協" _
        , "001", "ﾎﾝﾃﾝ", "本店", "002", "ｶﾐﾅｶﾞ", "上長", "006" _
        , "ﾄﾖｻｷ", "豊崎", "007", "ｼﾓﾅｶﾞ", "下長", "008", "ｺﾚｶﾜ" _
        , "是川", "010", "ﾊｼｶﾐ", "階上", "011", "ﾌｸﾁ", "福地" _
        , "013", "ﾅﾝｺﾞｳ", "南郷", "015", "ｺﾞﾉﾍ", "五戸", "016" _
        , "ｶﾜｳﾁ", "川内", "017", "ｸﾗｲｼ", "倉石", "018", "ｼﾝｺﾞｳ" _
        , "新郷", "019", "ｻﾝﾉﾍ", "三戸", "020", "ﾄｶﾞﾜ", "斗川" _
        , "021", "ﾅﾝﾌﾞ", "南部", "022", "ﾅｶﾞﾜ", "名川", "023" _
        , "ﾀﾂｺ", "田子")
        
    End Function
    Private Function bankListProc3517(ByVal i支店コード As String) As String
        
        
        ' Codes here start at 101 rather than 001. There are 32 triples, so this call passes 4 +
        ' 96 = 100 arguments.
        Return Me.bankSub(i支店コード, "3517", "ｼﾝｲﾜﾃﾉｳｷﾖｳ", "新岩手農協" _
        , "101", "ﾎﾝｼﾖ", "本所", "102", "ﾀｷｻﾞﾜﾁﾕｳｵｳ", "滝沢中央", "105" _
        , "ﾀｷｻﾞﾜｻﾝﾛｸ", "滝沢山麓", "108", "ﾀｷｻﾞﾜﾑﾗﾔｸﾊﾞ", "滝沢村役場出張所", "109" _
        , "ｼｽﾞｸｲｼﾁﾕｳｵｳ", "雫石中央", "115", "ｼｽﾞｸｲｼﾁﾖｳﾔｸﾊﾞ", "雫石町役場出張所", "116" _
        , "ﾆｼﾈﾁﾕｳｵｳ", "西根中央", "121", "ﾆｼﾈｷﾀ", "西根北", "122" _
        , "ﾏﾂｵﾁﾕｳｵｳ", "松尾中央", "123", "ｱｼﾛﾁﾕｳｵｳ", "安代中央", "124" _
        , "ﾀﾔﾏ", "田山", "125", "ﾀﾏﾔﾏﾁﾕｳｵｳ", "玉山中央", "126" _
        , "ｺｳﾏ", "好摩", "128", "ｲﾜﾃﾁﾕｳｵｳ", "岩手中央", "131" _
        , "ｸｽﾞﾏｷﾁﾕｳｵｳ", "葛巻中央", "135", "ｸｼﾞﾁﾕｳｵｳ", "久慈中央", "136" _
        , "ﾀﾈｲﾁ", "種市", "137", "ｵｵﾉ", "大野", "138", "ﾔﾏｶﾞﾀ", "山形", "139" _
        , "ﾉﾀﾞ", "野田", "140", "ﾌﾀﾞｲ", "普代", "141", "ﾆﾉﾍﾁﾕｳｵｳ", "二戸中央", "142" _
        , "ｸﾉﾍ", "九戸", "143", "ｶﾙﾏｲ", "軽米", "145", "ｵｸﾅｶﾔﾏﾁﾕｳｵｳ", "奥中山中央", "146" _
        , "ｼﾞﾖｳﾎﾞｳｼﾞ", "浄法寺", "148", "ｲﾁﾉﾍ", "一戸", "149", "ﾐﾔｺﾁﾕｳｵｳ", "宮古中央", "150" _
        , "ﾔﾏﾀﾞ", "山田", "151", "ｶﾜｲ", "川井", "152", "ｲﾜｲｽﾞﾐ", "岩泉", "153" _
        , "ﾀﾉﾊﾀ", "田野畑")
        
    End Function
    Private Function bankListProc3539(ByVal i支店コード As String) As String
        
        
        ' This institution has a single 001 triple, like the other one-branch entries.
        Return Me.bankSub(i支店コード, "3539", "ｲﾜﾃﾁﾕｳｵｳﾗｸﾉｳｷﾖｳ", "岩手中央酪農協" _
        , "001", "ﾎﾝｼﾖ", "本所")
        
    End Function
    Private Function bankListProc3541(ByVal i支店コード As String) As String
        
        
        ' Some kanji names carry the suffix 出張所 that the kana name omits, for example ﾌﾙﾀﾞﾃ paired
        ' with 古館出張所, so the two name forms are not mechanical transliterations of each other.
        Return Me.bankSub(i支店コード, "3541", "ｲﾜﾃﾁﾕｳｵｳﾉｳｷﾖｳ", "岩手中央農協" _
        , "001", "ﾎﾝｼﾖ", "本所", "003", "ﾌﾙﾀﾞﾃ", "古館出張所", "004" _
        , "ﾐｽﾞﾜｹ", "水分出張所", "005", "ｱｶｲｼ", "赤石", "006", "ﾄｳﾌﾞ" _
        , "東部", "011", "ｼﾜ", "志和", "015", "ﾄｸﾀ", "徳田出張所" _
        , "020", "ﾔﾊﾊﾞ", "矢巾", "021", "ﾌﾄﾞｳ", "不動出張所", "024" _
        , "ｲｲｵｶ", "飯岡", "027", "ﾐﾙﾏｴ", "見前", "028", "ﾄﾅﾝｵﾄﾍﾞ" _
        , "都南乙部出張所", "031", "ﾓﾄﾐﾔ", "本宮", "032", "ｵｵﾀ", "太田" _
        , "033", "ﾓﾘｵｶﾋｶﾞｼ", "盛岡東出張所")
        
    End Function
    Private Function bankListProc3553(ByVal i支店コード As String) As String
        
        
        ' There are 28 triples from 001 to 048; a gap such as 043 means that code is not among the
        ' values passed to bankSub.
        Return Me.bankSub(i支店コード, "3553", "ﾊﾅﾏｷﾉｳｷﾖｳ", "花巻農協" _
        , "001", "ﾎﾝﾃﾝ", "本店", "002", "ﾊﾅﾏｷ", "花巻", "006" _
        , "ﾔｻﾜ", "矢沢", "009", "ﾐﾔﾉﾒ", "宮野目", "010", "ﾕﾓﾄ" _
        , "湯本", "015", "ﾕｸﾞﾁ", "湯口", "019", "ｵｵﾀ", "太田" _
        , "020", "ｻｻﾏ", "笹間", "022", "ｲｼﾄﾞﾘﾔ", "石鳥谷", "024" _
        , "ｲｼﾄﾞﾘﾔﾋｶﾞｼ", "石鳥谷東", "027", "ｵｵﾊｻﾏﾏﾁ", "大迫町", "028" _
        , "ﾄｳﾜﾁﾖｳ", "東和町", "032", "ｷﾀｶﾐ", "北上", "033" _
        , "ﾐﾅﾐ", "みなみ", "034", "ｻｸﾗ", "さくら", "035" _
        , "ﾌﾀｺﾞ", "二子", "036", "ﾜｶﾞﾏﾁ", "和賀町", "037" _
        , "ｴﾂﾞﾘｺ", "江釣子", "038", "ｲﾜｻｷ", "岩崎", "039" _
        , "ﾖｺｶﾜﾒ", "横川目", "040", "ﾕﾀﾞ", "湯田", "041" _
        , "ｻﾜｳﾁ", "沢内", "042", "ﾄｵﾉ", "遠野", "044" _
        , "ｶﾐｺﾞｳ", "上郷", "045", "ﾐﾔﾓﾘ", "宮守", "046" _
        , "ｵｵﾂﾞﾁ", "大槌", "047", "ｳﾉｽﾏｲ", "鵜住居", "048" _
        , "ｶﾏｲｼ", "釜石")
        
    End Function
    Private Function bankListProc3572(ByVal i支店コード As String) As String
        
        
        ' The leading digit of each code groups the branches into hundreds from 1xx to 6xx (101,
        ' 102, 202 … 602), still in ascending order, for 10 triples and 34 arguments.
        Return Me.bankSub(i支店コード, "3572", "ｲﾜﾃﾌﾙｻﾄﾉｳｷﾖｳ", "岩手ふるさと農協" _
        , "101", "ﾎﾝﾃﾝ", "本店", "102", "ｵｳｼﾕｳｼﾔｸｼﾖﾎﾝﾁﾖｳ", "奥州市役所本庁", "202" _
        , "ｵｵﾃﾄﾞｵﾘ", "大手通り", "205", "ﾐｽﾞｻﾜﾁﾕｳｵｳ", "水沢中央", "209" _
        , "ﾐｽﾞｻﾜﾐﾅﾐ", "水沢南", "302", "ﾏｴｻﾜ", "前沢", "402" _
        , "ｶﾈｶﾞｻｷ", "金ケ崎", "405", "ｶﾈｶﾞｻｷﾁﾕｳｵｳ", "金ヶ崎中央", "502" _
        , "ｲｻﾜ", "胆沢", "602", "ｺﾛﾓｶﾜ", "衣川")
        
    End Function
    
End Class
