' Maps a code to whatever bankSub derives from a fixed table. This part of the class has one
' private function per four-digit institution number. Each function builds a flat String array of
' triples: a code, a half-width katakana name and a kanji name. The first triple describes the
' institution under its four-digit number, and the later triples list its branches under
' three-digit codes. The function passes its i支店コード argument and that array to bankSub and returns
' the result as is, so matching is left to bankSub. The functions share no state and can be called
' in any order.
Partial Public Class fc銀行コード辞書
    ''' <summary>
    ''' i支店コード goes to bankSub exactly as received, with no trimming or padding done here.
    ''' </summary>
    Private Function bankListProc7601(ByVal i支店コード As String) As String
        ' The array is read in strict groups of three: element 3k is a code, 3k+1 its kana name
        ' and 3k+2 its kanji name. For example, "007" is the fifth triple (header first), so it
        ' occupies elements 12, 13 and 14. Adding or dropping a single element shifts every later
        ' triple out of step, so entries are edited three at a time. Branch codes are zero-padded
        ' strings, so a plain string comparison treats "7" and "007" as different.
        Dim bankText() As String = { _
            "7601", "ﾄﾂﾄﾘｲﾅﾊﾞﾉｳｷﾖｳ", "鳥取いなば農協", _
            "001", "ﾎﾝﾃﾝ", "本店", _
            "002", "ﾖｼｶﾀｷﾝﾕｳ", "吉方金融", _
            "003", "ｼﾞﾖｳﾎｸｷﾝﾕｳ", "城北金融", _
            "007", "ｵｳﾐ", "邑美", _
            "009", "ｾﾝﾀﾞｲ", "せんだい", _
            "010", "ﾀｶｸｻ", "高草", _
            "014", "ｺﾅﾝ", "湖南", _
            "015", "ｺﾄｳ", "湖東", _
            "016", "ﾁﾖﾐｷﾝﾕｳ", "千代水金融", _
            "028", "ﾄﾂﾄﾘ", "鳥取", _
            "031", "ﾌｿｳｷﾝﾕｳ", "富桑金融", _
            "054", "ｺｸﾌ", "国府", _
            "061", "ﾌｸﾍﾞ", "福部", _
            "071", "ｲﾜﾐ", "岩美", _
            "082", "ﾎｳｷﾞｷﾝﾕｳ", "宝木金融", _
            "085", "ｹﾀｶ", "気高", _
            "086", "ｼｶﾉ", "鹿野", _
            "091", "ｱｵﾔ", "青谷", _
            "101", "ｺｵｹﾞ", "郡家", _
            "111", "ﾌﾅｵｶ", "船岡", _
            "121", "ｶﾜﾊﾗ", "河原", _
            "132", "ﾊﾂﾄｳ", "八東", _
            "133", "ﾀﾝﾋﾟｷﾝﾕｳ", "丹比金融", _
            "141", "ﾜｶｻ", "若桜", _
            "154", "ﾓﾁｶﾞｾ", "用瀬", _
            "155", "ｻｼﾞ", "佐治", _
            "171", "ﾁｽﾞ", "智頭"}
        ' The local initializer builds a new 84-element array (28 triples) on every call, and that
        ' array is discarded once bankSub returns.
        Return bankSub(i支店コード, bankText)
    End Function

    ''' <summary>
    ''' The branch codes in this table all fall between "203" and "293".
    ''' </summary>
    Private Function bankListProc7625(ByVal i支店コード As String) As String
        ' The two name columns don't always carry the same text. "213" has kana ﾆｼｸﾗﾖｼ, while its
        ' kanji name adds 出張所. The kana for "242" ends in an ASCII hyphen where a long-vowel mark
        ' would stand. Small kana are written at full size, as in ﾁﾕｳｵｳ.
        Dim bankText() As String = { _
            "7625", "ﾄﾂﾄﾘﾁﾕｳｵｳﾉｳｷﾖｳ", "鳥取中央農協", _
            "203", "ｶﾎｸ", "河北", _
            "204", "ｸﾗﾖｼ", "倉吉", _
            "206", "ｵｵｶﾞﾓ", "大鴨", _
            "209", "ｸﾒ", "久米", _
            "213", "ﾆｼｸﾗﾖｼ", "西倉吉出張所", _
            "215", "ﾎﾝｼﾖ", "本所", _
            "222", "ﾐﾄｸ", "三徳出張所", _
            "224", "ﾐｻｻ", "三朝", _
            "225", "ﾀｹﾀﾞ", "竹田出張所", _
            "233", "ｾｷｶﾞﾈ", "関金", _
            "235", "ﾔﾏﾓﾘ", "山守出張所", _
            "242", "ﾕﾘﾊﾏｴｲﾉｳｾﾝﾀ-", "湯梨浜営農センター出張所", _
            "244", "ﾄｳｺﾞｳ", "東郷", _
            "251", "ﾊﾜｲ", "羽合", _
            "258", "ﾄﾏﾘ", "泊", _
            "261", "ﾎｳｼﾞﾖｳ", "北条", _
            "271", "ﾀﾞｲｴｲ", "大栄", _
            "273", "ｻｶｴ", "栄出張所", _
            "281", "ﾄｳﾊｸ", "東伯", _
            "289", "ｼﾓｺﾞｳ", "下郷出張所", _
            "291", "ｱｶｻｷ", "赤碕", _
            "293", "ｲｻｲ", "以西出張所"}
        Return bankSub(i支店コード, bankText)
    End Function

    ''' <summary>
    ''' This table's branch codes run from "301" to "441".
    ''' </summary>
    Private Function bankListProc7641(ByVal i支店コード As String) As String
        ' Like every table in this part of the class, the entries are in ascending code order. A
        ' new triple placed by its code keeps that pattern.
        Dim bankText() As String = { _
            "7641", "ﾄﾂﾄﾘｾｲﾌﾞﾉｳｷﾖｳ", "鳥取西部農協", _
            "301", "ﾎﾝｼﾖ", "本所", _
            "302", "ﾖﾅｺﾞﾁﾕｳｵｳ", "米子中央", _
            "305", "ﾋｺﾅ", "彦名", _
            "306", "ｻｷﾂ", "崎津", _
            "309", "ﾖﾅｺﾞｷﾕｳﾋﾝ", "米子弓浜", _
            "311", "ﾖﾅｺﾞﾐﾅﾐ", "米子南", _
            "315", "ﾖﾅｺﾞﾐﾉｶﾔ", "米子みのかや", _
            "316", "ﾆｼ", "西", _
            "317", "ｷﾝﾕｳﾋｶﾞｼ", "金融東", _
            "322", "ｵｵﾀｶ", "大高", _
            "325", "ﾋｴﾂﾞ", "日吉津", _
            "331", "ｻｶｲﾐﾅﾄ", "境港", _
            "334", "ｱﾏﾘｺ", "余子", _
            "335", "ﾅｶﾊﾏ", "中浜", _
            "341", "ｻｲﾊｸ", "西伯", _
            "343", "ﾎﾂｼﾖｳｼﾞ", "法勝寺", _
            "348", "ｱｲﾐ", "会見", _
            "351", "ﾖﾄﾞｴ", "淀江", _
            "361", "ｷｼﾓﾄ", "岸本", _
            "362", "ﾔｺﾞｳ", "八郷", _
            "371", "ﾀﾞｲｾﾝｸﾞﾁ", "大山口", _
            "373", "ﾀﾞｲｾﾝ", "大山", _
            "381", "ﾅﾜ", "名和", _
            "385", "ｼﾖｳﾅｲ", "庄内", _
            "391", "ﾅｶﾔﾏ", "中山", _
            "403", "ﾔﾏｶﾞﾐ", "山上", _
            "406", "ｲﾜﾐ", "石見", _
            "407", "ﾆﾁﾅﾝ", "日南", _
            "411", "ﾀﾘ", "多里", _
            "421", "ｸﾛｻｶ", "黒坂", _
            "422", "ﾋﾉ", "日野", _
            "431", "ｺｳﾌ", "江府", _
            "441", "ﾐｿﾞｸﾁ", "溝口"}
        Return bankSub(i支店コード, bankText)
    End Function

    ''' <summary>
    ''' The branch codes restart at "001", reusing codes that also appear in bankListProc7601's
    ''' table.
    ''' </summary>
    Private Function bankListProc7670(ByVal i支店コード As String) As String
        ' Codes are unique only within one array. Which function is called therefore decides which
        ' branch a code such as "001" refers to.
        Dim bankText() As String = { _
            "7670", "ｸﾆﾋﾞｷﾉｳｷﾖｳ", "くにびき農協", _
            "001", "ﾎﾝﾃﾝ", "本店", _
            "002", "ﾏﾂｴ", "松江", _
            "003", "ｶﾜﾂ", "川津", _
            "007", "ﾎﾂｷ", "法吉", _
            "009", "ﾌﾙｴ", "古江", _
            "013", "ﾂﾀﾞ", "津田", _
            "016", "ﾉｷﾞ", "乃木", _
            "030", "ｶｼﾏ", "鹿島", _
            "040", "ｼﾏﾈ", "島根", _
            "045", "ﾐﾎﾉｾｷ", "美保関", _
            "050", "ﾋｶﾞｼｲｽﾞﾓ", "東出雲", _
            "055", "ﾔｸﾓ", "八雲", _
            "060", "ﾀﾏﾕ", "玉湯", _
            "065", "ｼﾝｼﾞ", "宍道", _
            "070", "ﾔﾂｶ", "八束"}
        Return bankSub(i支店コード, bankText)
    End Function

    Private Function bankListProc7687(ByVal i支店コード As String) As String
        ' For "012", the kana column holds the single character ｼ, while the kanji column holds
        ' 市出張所. The two columns can differ greatly in length.
        Dim bankText() As String = { _
            "7687", "ﾔｽｷﾞﾉｳｷﾖｳ", "やすぎ農協", _
            "003", "ｱｶｴ", "あかえ", _
            "005", "ﾋｶﾞｼ", "ひがし", _
            "007", "ﾐﾅﾐ", "みなみ", _
            "011", "ﾎﾝｼﾖ", "本所", _
            "012", "ｼ", "市出張所", _
            "013", "ﾊｸﾀ", "はくた", _
            "017", "ﾋﾛｾ", "ひろせ"}
        Return bankSub(i支店コード, bankText)
    End Function

    Private Function bankListProc7691(ByVal i支店コード As String) As String
        ' The head office 本店 sits at "010", between two other branches. Position in the table
        ' follows the code, not the branch's role.
        Dim bankText() As String = { _
            "7691", "ｵｷﾉｳｷﾖｳ", "隠岐農協", _
            "006", "ﾂﾏ", "都万", _
            "010", "ﾎﾝﾃﾝ", "本店", _
            "015", "ｺﾞｶ", "五箇"}
        Return bankSub(i支店コード, bankText)
    End Function

    Private Function bankListProc7693(ByVal i支店コード As String) As String
        ' This table holds four triples, or 12 elements. Only "001", "003" and "004" appear as
        ' branch codes in it.
        Dim bankText() As String = { _
            "7693", "ｵｷﾄﾞｳｾﾞﾝﾉｳｷﾖｳ", "隠岐どうぜん農協", _
            "001", "ﾎﾝｼﾖ", "本所", _
            "003", "ﾁﾌﾞ", "知夫", _
            "004", "ｱﾏ", "海士"}
        Return bankSub(i支店コード, bankText)
    End Function

    Private Function bankListProc7697(ByVal i支店コード As String) As String
        ' Here 本店 carries the highest code, "100", and so comes last, after the 0xx branches.
        Dim bankText() As String = { _
            "7697", "ｳﾝﾅﾝﾉｳｷﾖｳ", "雲南農協", _
            "002", "ﾆﾀ", "仁多", _
            "007", "ﾖｺﾀ", "横田", _
            "013", "ﾀﾞｲﾄｳ", "大東", _
            "021", "ｶﾓ", "加茂", _
            "023", "ｷｽｷｴｷ", "木次駅出張所", _
            "027", "ﾋｲ", "斐伊", _
            "029", "ﾐﾄﾔ", "三刀屋", _
            "035", "ﾖｼﾀﾞ", "吉田", _
            "038", "ｶｹﾔ", "掛合", _
            "040", "ﾄﾝﾊﾞﾗ", "頓原", _
            "043", "ｱｶｷﾞ", "赤来", _
            "100", "ﾎﾝﾃﾝ", "本店"}
        Return bankSub(i支店コード, bankText)
    End Function

    Private Function bankListProc7708(ByVal i支店コード As String) As String
        ' This table has 32 triples (96 elements). Its codes have gaps such as 008, 018 to 021 and
        ' 050 to 059. Missing codes simply have no triple, rather than a placeholder entry.
        Dim bankText() As String = { _
            "7708", "ｲｽﾞﾓﾉｳｷﾖｳ", "いずも農協", _
            "001", "ﾀｶﾏﾂ", "高松", _
            "002", "ｱﾗｶﾔ", "荒茅", _
            "003", "ｿﾉ", "園", _
            "004", "ｼﾞﾝｻﾞｲ", "神西", _
            "005", "ﾁｲﾐﾔ", "知井宮", _
            "006", "ｶﾝﾄﾞ", "神門", _
            "007", "ｺｼ", "古志", _
            "009", "ｱｻﾔﾏ", "朝山", _
            "010", "ﾋｴﾊﾞﾗ", "稗原", _
            "011", "ｶﾐﾂ", "上津", _
            "012", "ｵｵﾂ", "大津", _
            "013", "ｴﾝﾔ", "塩冶", _
            "014", "ﾎﾝﾃﾝ", "本店", _
            "015", "ﾖﾂｶﾞﾈ", "四絡", _
            "016", "ﾀｶﾊﾏ", "高浜", _
            "017", "ｶﾜﾄ", "川跡", _
            "022", "ｲﾏｲﾁ", "今市", _
            "028", "ｲｽﾞﾓｼﾔｸｼﾖ", "出雲市役所", _
            "030", "ｱﾘﾊﾗ", "有原", _
            "041", "ﾋﾗﾀ", "平田", _
            "042", "ﾅﾀﾞﾌﾞﾝ", "灘分", _
            "043", "ｸﾆﾄﾞﾐ", "国富", _
            "044", "ﾆｼﾀﾞ", "西田", _
            "046", "ｸﾀﾐ", "久多美", _
            "049", "ﾋｶﾞｼ", "東", _
            "060", "ｻﾀﾞ", "佐田", _
            "066", "ﾀｷ", "多伎", _
            "073", "ｺﾘﾖｳ", "湖陵", _
            "080", "ﾀｲｼﾔ", "大社", _
            "082", "ｱﾗｷ", "荒木", _
            "083", "ﾖｳｶﾝ", "遥堪"}
        Return bankSub(i支店コード, bankText)
    End Function

    Private Function bankListProc7712(ByVal i支店コード As String) As String
        ' The header kana ﾋｶﾜﾁﾖｳﾉｳｷﾖｳ follows the same full-size spelling as the branch names
        ' ｼﾖｳﾊﾞﾗ and ｼﾕﾂｻｲ.
        Dim bankText() As String = { _
            "7712", "ﾋｶﾜﾁﾖｳﾉｳｷﾖｳ", "斐川町農協", _
            "001", "ﾎﾝｼﾖ", "本所", _
            "002", "ｼﾖｳﾊﾞﾗ", "荘原", _
            "003", "ｼﾕﾂｻｲ", "出西", _
            "004", "ｲﾜﾉ", "伊波野", _
            "005", "ﾁﾕｳﾌﾞ", "中部", _
            "007", "ｼﾕﾂﾄｳ", "出東"}
        Return bankSub(i支店コード, bankText)
    End Function

    Private Function bankListProc7717(ByVal i支店コード As String) As String
        ' Kanji names such as 本所, 中央 and 東 recur across institutions. A name alone does not
        ' identify a table; the function together with the code does.
        Dim bankText() As String = { _
            "7717", "ｲﾜﾐｷﾞﾝｻﾞﾝﾉｳｷﾖｳ", "石見銀山農協", _
            "001", "ﾎﾝｼﾖ", "本所", _
            "002", "ﾁﾕｳｵｳ", "中央", _
            "003", "ｷﾀ", "北", _
            "012", "ﾋｶﾞｼ", "東", _
            "018", "ｻﾝﾍﾞ", "三瓶", _
            "021", "ﾀｶﾔﾏ", "高山", _
            "027", "ﾕﾉﾂ", "温泉津", _
            "029", "ﾆﾏ", "仁摩"}
        Return bankSub(i支店コード, bankText)
    End Function

    Private Function bankListProc7729(ByVal i支店コード As String) As String
        ' Most codes here step in multiples of ten, but "001", "006" and "046" break that pattern.
        ' The table holds exactly the codes listed and nothing in between.
        Dim bankText() As String = { _
            "7729", "ｼﾏﾈｵｵﾁﾉｳｷﾖｳ", "島根おおち農協", _
            "001", "ﾎﾝｼﾖ", "本所", _
            "006", "ﾐｽﾞﾎ", "瑞穂", _
            "010", "ﾊｽﾐ", "羽須美", _
            "020", "ｲﾜﾐ", "石見", _
            "030", "ｶﾜﾓﾄ", "川本", _
            "046", "ｵｵﾁ", "邑智", _
            "050", "ﾀﾞｲﾜ", "大和", _
            "060", "ｻｸﾗｴ", "桜江"}
        Return bankSub(i支店コード, bankText)
    End Function

    ''' <summary>
    ''' In every function here, the header triple's four-digit code equals the number in the
    ''' function's name.
    ''' </summary>
    Private Function bankListProc7735(ByVal i支店コード As String) As String
        ' The kanji name for "051" ends in 出張所 while its kana does not, the same pattern as
        ' several entries in other tables.
        Dim bankText() As String = { _
            "7735", "ｲﾜﾐﾁﾕｳｵｳﾉｳｷﾖｳ", "いわみ中央農協", _
            "001", "ﾎﾝｼﾖ", "本所", _
            "002", "ﾊﾏﾀﾞ", "浜田", _
            "006", "ﾊﾏﾀﾞﾆｼ", "浜田西", _
            "009", "ﾊﾏﾀﾞﾋｶﾞｼ", "浜田東", _
            "028", "ｺﾞｳﾂ", "江津", _
            "031", "ｺﾞｳﾂﾆｼ", "江津西", _
            "041", "ﾐｽﾐ", "三隅", _
            "051", "ｸﾓｷﾞ", "雲城出張所", _
            "054", "ｶﾅｷﾞ", "金城", _
            "061", "ﾔｻｶ", "弥栄", _
            "071", "ｱｻﾋ", "旭"}
        Return bankSub(i支店コード, bankText)
    End Function

    Private Function bankListProc7751(ByVal i支店コード As String) As String
        ' 本所 sits at "017", in the middle of the list, because ordering is by code alone.
        Dim bankText() As String = { _
            "7751", "ﾆｼｲﾜﾐﾉｳｷﾖｳ", "西いわみ農協", _
            "003", "ﾑｲｶｲﾁ", "六日市", _
            "005", "ﾐﾄ", "美都", _
            "008", "ﾋｷﾐ", "匹見", _
            "011", "ﾂﾜﾉ", "津和野", _
            "015", "ﾆﾁﾊﾗ", "日原", _
            "016", "ｶｷﾉｷ", "柿木", _
            "017", "ﾎﾝｼﾖ", "本所", _
            "031", "ﾁﾕｳｵｳ", "中央", _
            "032", "ﾔｽﾀﾞ", "安田", _
            "034", "ﾏｽﾀﾞ", "益田", _
            "035", "ﾖｼﾀﾞ", "吉田出張所", _
            "036", "ﾀｶﾂ", "高津", _
            "037", "ﾄﾖﾀﾞ", "豊田", _
            "039", "ﾅｶﾆｼ", "中西"}
        Return bankSub(i支店コード, bankText)
    End Function

    Private Function bankListProc7755(ByVal i支店コード As String) As String
        ' This is the largest table in this part of the class: 41 triples, or 123 elements. 本所 is
        ' placed last because its code, "101", is above every 0xx code.
        Dim bankText() As String = { _
            "7755", "ｵｶﾔﾏｼﾉｳｷﾖｳ", "岡山市農協", _
            "003", "ﾖｼﾀﾞ", "芳田", _
            "004", "ｲﾏ", "今", _
            "005", "ｼﾗｲｼ", "白石", _
            "006", "ｵｵﾉ", "大野", _
            "007", "ﾏｷｲｼ", "牧石", _
            "010", "ｷﾖｸﾄｳ", "旭東", _
            "011", "ﾊﾀ", "幡多", _
            "012", "ｻｲﾃﾞﾝ", "財田", _
            "013", "ﾄﾐﾔﾏ", "富山", _
            "017", "ｺｳｳﾗ", "甲浦", _
            "020", "ﾂｼﾏ", "津島", _
            "021", "ｿｳﾅﾝ", "操南", _
            "022", "ﾀｶｼﾏ", "高島", _
            "023", "ｲﾁﾉﾐﾔ", "一宮", _
            "029", "ﾂﾀﾞｶ", "津高", _
            "033", "ｱｼﾓﾘ", "足守", _
            "037", "ﾀｶﾏﾂ", "高松", _
            "041", "ｷﾋﾞ", "吉備", _
            "045", "ﾌｸﾀﾞ", "福田", _
            "047", "ｺｳｼﾞﾖ", "興除", _
            "050", "ﾌｼﾞﾀ", "藤田", _
            "054", "ｻｲﾀﾞｲｼﾞ", "西大寺", _
            "055", "ｶﾁ", "可知", _
            "058", "ﾄﾖ", "豊", _
            "059", "ｻﾝﾅﾝ", "山南", _
            "063", "ｼﾞﾖｳﾅﾝ", "上南", _
            "067", "ｼﾞﾖｳﾄｳ", "上道", _
            "071", "ﾐﾂ", "御津", _
            "075", "ﾌｸﾜﾀﾘ", "福渡", _
            "077", "ｶﾓｶﾞﾜ", "加茂川", _
            "079", "ﾀﾏﾉ", "玉野", _
            "081", "ﾄｳｼﾞ", "東児", _
            "082", "ﾅﾀﾞｻｷ", "灘崎", _
            "083", "ﾋﾞﾅﾝ", "備南", _
            "084", "ｵｻﾌﾈ", "長船", _
            "085", "ﾌｸﾊﾏ", "福浜", _
            "089", "ｵｸ", "邑久", _
            "090", "ﾓｶｹ", "裳掛", _
            "091", "ｳｼﾏﾄﾞ", "牛窓", _
            "101", "ﾎﾝｼﾖ", "本所"}
        ' Whatever bankSub returns, including for a code absent from this table, reaches the
        ' caller with no default or fallback applied here.
        Return bankSub(i支店コード, bankText)
    End Function

End Class
