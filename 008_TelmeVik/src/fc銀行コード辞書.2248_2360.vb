' Holds hard-coded branch tables for a range of four-digit institution codes, one Private function
' per code. Each function hands the caller's branch code and its table to bankSub and returns
' whatever bankSub returns. Every table is one flat String array read in triples: the first triple
' is the institution code, its half-width katakana reading and its kanji name, and each later
' triple is a three-digit branch code, its reading and its name. The functions share no state, and
' each call builds a new array. Being Private, they can be called only from code inside the
' partial class.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Passes i支店コード through unchanged, so any trimming, padding or matching of the code is left to
    ''' bankSub. The table has 41 branch triples after the header, giving 3 × 42 = 126 elements.
    ''' Codes 017, 024, 026 and 040 to 043 are absent, and the head-office entry is 002 rather than
    ''' 001.
    ''' </summary>
    Private Function bankListProc2248(ByVal i支店コード As String) As String
        ' Readings and kanji names are not one-to-one: entries 031 and 033 add a suffix in kanji
        ' that the reading lacks, so the two columns have to be edited separately. Readings in
        ' this file write contracted sounds with full-size kana, as in ｼﾞﾕｳｼﾞﾖｳ, and new entries
        ' should follow that form to match.
        Return bankSub(i支店コード, New String() { _
                       "2248", "ﾀﾞｲﾄｳｷﾖｳｼﾝｸﾐ", "大東京信組", _
                       "001", "ｼﾅｶﾞﾜｴｷﾋｶﾞｼｸﾞﾁ", "品川駅東口", _
                       "002", "ﾎﾝﾃﾝ", "本店", _
                       "003", "ｼﾞﾕｳｼﾞﾖｳ", "十条", _
                       "004", "ﾒｸﾞﾛ", "目黒", _
                       "005", "ｺｳｴﾝｼﾞ", "高円寺", _
                       "006", "ｶﾒｲﾄﾞ", "亀戸", _
                       "007", "ｶﾏﾀ", "蒲田", _
                       "008", "ﾆﾂﾎﾟﾘ", "日暮里", _
                       "009", "ｼﾝｼﾞﾕｸ", "新宿", _
                       "010", "ｻﾝｹﾞﾝﾁﾞﾔﾔ", "三軒茶屋", _
                       "011", "ｼﾝｺｲﾜ", "新小岩", _
                       "012", "ｵｵﾂｶ", "大塚", _
                       "013", "ｷﾞﾝｻﾞ", "銀座", _
                       "014", "ｷﾁｼﾞﾖｳｼﾞ", "吉祥寺", _
                       "015", "ｴﾋﾞｽ", "恵比寿", _
                       "016", "ﾄｷﾜﾀﾞｲ", "常盤台", _
                       "018", "ﾄｺﾞｼ", "戸越", _
                       "019", "ﾌﾁﾕｳ", "府中", _
                       "020", "ｵｼｱｹﾞ", "押上", _
                       "021", "ﾀﾏﾁｴｷﾏｴ", "田町駅前", _
                       "022", "ｴﾊﾞﾗﾏﾁｴｷﾏｴ", "荏原町駅前", _
                       "023", "ﾌﾂｻ", "福生", _
                       "025", "ｼﾅｶﾞﾜ", "品川", _
                       "027", "ﾆｼｶﾏﾀ", "西蒲田", _
                       "028", "ｺﾏｻﾞﾜ", "駒沢", _
                       "029", "ｵｵｲ", "大井", _
                       "030", "ｵｵﾓﾘ", "大森", _
                       "031", "ﾊﾁｵｳｼﾞ", "八王子営業部", _
                       "032", "ﾋﾉ", "日野", _
                       "033", "ｶﾐｷﾀﾀﾞｲ", "上北台出張所", _
                       "034", "ﾆｼﾊﾁ", "西八", _
                       "035", "ｲｼｶﾜ", "石川", _
                       "036", "ｱｵﾔﾏ", "青山", _
                       "037", "ﾎｳﾔ", "保谷", _
                       "038", "ﾀﾁｶﾜ", "立川", _
                       "039", "ﾎﾘﾉｳﾁ", "堀ノ内", _
                       "044", "ﾐﾀｶ", "三鷹", _
                       "045", "ﾋｶﾞｼﾔﾏﾄ", "東大和", _
                       "046", "ｵｷﾞｸﾎﾞ", "荻窪", _
                       "047", "ﾌｼﾞﾐﾀﾞｲ", "富士見台", _
                       "048", "ﾊﾂﾁﾖｳﾎﾞﾘ", "八丁堀"})
    End Function

    ''' <summary>
    ''' 22 branch triples, so 69 elements. The head office is the last triple with code 091, far
    ''' past the other codes, which stop at 027.
    ''' </summary>
    Private Function bankListProc2254(ByVal i支店コード As String) As String
        ' Triples stay in ascending branch-code order even across the jump from 027 to 091. Codes
        ' 011, 019, 021, 023, 025 and 026 are absent.
        Return bankSub(i支店コード, New String() { _
                      "2254", "ﾀﾞｲｲﾁｶﾝｷﾞﾖｳｼﾝｸﾐ", "第一勧業信組", _
                      "001", "ｶｸﾞﾗｻﾞｶ", "神楽坂", _
                      "002", "ｽﾐﾀﾞ", "墨田", _
                      "003", "ｽｶﾞﾓ", "巣鴨", _
                      "004", "ｳｸﾞｲｽﾀﾞﾆ", "鶯谷", _
                      "005", "ｵｸﾞ", "尾久", _
                      "006", "ｾﾝﾀﾞﾏﾁ", "千田町", _
                      "007", "ﾑｺｳｼﾞﾏ", "向島", _
                      "008", "ｶﾒｱﾘ", "亀有", _
                      "009", "ﾒｼﾞﾛ", "目白", _
                      "010", "ﾋｶﾞｼｱｻｸｻ", "東浅草", _
                      "012", "ﾊﾈﾀﾞ", "羽田", _
                      "013", "ﾋｶﾞｼｼﾞﾕｳｼﾞﾖｳ", "東十条", _
                      "014", "ﾒｸﾞﾛ", "目黒", _
                      "015", "ﾋｶﾞｼｷﾞﾝｻﾞ", "東銀座", _
                      "016", "ｵｵﾓﾘｴｷﾏｴ", "大森駅前", _
                      "017", "ｱｷﾊﾊﾞﾗ", "秋葉原", _
                      "018", "ｱｵﾄ", "青戸", _
                      "020", "ﾐｽﾞﾓﾄ", "水元", _
                      "022", "ﾅｶﾉｼﾝﾊﾞｼ", "中野新橋", _
                      "024", "ｾﾝﾀﾞｶﾞﾔ", "千駄ヶ谷", _
                      "027", "ｼﾉｻﾞｷ", "篠崎", _
                      "091", "ﾎﾝﾃﾝ", "本店"})
    End Function

    ''' <summary>
    ''' Branch codes start at 002, and 001 and 003 are absent, so this array has no triple for
    ''' either code. The table is five triples, 15 elements.
    ''' </summary>
    Private Function bankListProc2266(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2266", "ﾎｸﾌﾞｼﾝｸﾐ", "北部信組", _
                      "002", "ﾎﾝﾃﾝ", "本店", _
                      "004", "ﾐﾉﾜ", "三ノ輪", _
                      "005", "ﾊﾅﾊﾀ", "花畑", _
                      "006", "ｱﾀﾞﾁ", "足立"})
    End Function

    ''' <summary>
    ''' Seven branch triples with code 007 skipped. Entry 002's kanji name carries a suffix that its
    ''' reading does not.
    ''' </summary>
    Private Function bankListProc2271(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2271", "ｹｲｼﾁﾖｳｼﾖｸｲﾝｼﾝｸﾐ", "警視庁職員信組", _
                      "001", "ﾎﾝﾃﾝ", "本店", _
                      "002", "ｸﾅｲﾁﾖｳ", "宮内庁出張所", _
                      "003", "ｼﾌﾞﾔ", "渋谷", _
                      "004", "ｼﾝｼﾞﾕｸ", "新宿", _
                      "005", "ｲｹﾌﾞｸﾛ", "池袋", _
                      "006", "ｳｴﾉ", "上野", _
                      "008", "ﾀﾁｶﾜ", "立川"})
    End Function

    ''' <summary>
    ''' Single-branch table: the header plus one triple makes six elements, with the head office at
    ''' 001.
    ''' </summary>
    Private Function bankListProc2272(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2272", "ｺｳｼｼﾝｸﾐ", "甲子信組", _
                      "001", "ﾎﾝﾃﾝ", "本店"})
    End Function

    ''' <summary>
    ''' Three branch triples numbered 001 to 003 without gaps, 12 elements in all.
    ''' </summary>
    Private Function bankListProc2274(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2274", "ﾄｳｷﾖｳｼﾖｳﾎﾞｳｼﾝｸﾐ", "東京消防信組", _
                      "001", "ﾎﾝﾃﾝ", "本店", _
                      "002", "ﾀﾁｶﾜ", "立川", _
                      "003", "ﾊﾀｶﾞﾔ", "幡ヶ谷"})
    End Function

    ''' <summary>
    ''' Same six-element, single-branch shape as the 2272 table, with the head office at 001.
    ''' </summary>
    Private Function bankListProc2276(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2276", "ﾄｳｷﾖｳﾄｼﾖｸｲﾝｼﾝｸﾐ", "東京都職員信組", _
                      "001", "ﾎﾝﾃﾝ", "本店"})
    End Function

    ''' <summary>
    ''' 16 branch triples. Code 004 is missing, and after 007 the codes jump to 021 and then rise
    ''' irregularly to 072. Branch codes are therefore labels stored in the data, not positions in
    ''' the array.
    ''' </summary>
    Private Function bankListProc2277(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2277", "ﾊﾅｼﾝｸﾐ", "ハナ信組", _
                      "001", "ﾎﾝﾃﾝ", "本店", _
                      "002", "ｺﾞﾀﾝﾀﾞ", "五反田", _
                      "003", "ｳｴﾉ", "上野", _
                      "005", "ﾀﾁｶﾜ", "立川", _
                      "006", "ｶﾒｲﾄﾞ", "亀戸", _
                      "007", "ｲｹﾌﾞｸﾛ", "池袋", _
                      "021", "ﾏﾂﾓﾄ", "松本", _
                      "041", "ﾁﾊﾞ", "千葉", _
                      "052", "ｶﾜｻｷ", "川崎", _
                      "055", "ﾔﾏﾄ", "大和", _
                      "058", "ﾖｺﾊﾏ", "横浜", _
                      "061", "ﾐﾄ", "水戸", _
                      "064", "ｳﾂﾉﾐﾔ", "宇都宮", _
                      "066", "ﾏｴﾊﾞｼ", "前橋", _
                      "068", "ｻｲﾀﾏ", "埼玉", _
                      "072", "ｸﾏｶﾞﾔ", "熊谷"})
    End Function

    ''' <summary>
    ''' The 2304 and 2305 tables list the same four place names under different codes. For example,
    ''' 平塚 is 004 here and 002 in the next table, so a branch code means something only together
    ''' with its institution code.
    ''' </summary>
    Private Function bankListProc2304(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2304", "ｶﾅｶﾞﾜｹﾝｲｼｼﾝｸﾐ", "神奈川県医師信組", _
                      "001", "ﾎﾝﾃﾝ", "本店", _
                      "002", "ｶﾜｻｷ", "川崎", _
                      "003", "ｻｶﾞﾐﾊﾗ", "相模原", _
                      "004", "ﾋﾗﾂｶ", "平塚"})
    End Function

    ''' <summary>
    ''' Four contiguous branch triples, 001 to 004, with the same places as the 2304 table in a
    ''' different order.
    ''' </summary>
    Private Function bankListProc2305(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2305", "ｶﾅｶﾞﾜｹﾝｼｶｲｼｼﾝｸﾐ", "神奈川県歯科医師信組", _
                      "001", "ﾎﾝﾃﾝ", "本店", _
                      "002", "ﾋﾗﾂｶ", "平塚", _
                      "003", "ｶﾜｻｷ", "川崎", _
                      "004", "ｻｶﾞﾐﾊﾗ", "相模原"})
    End Function

    ''' <summary>
    ''' 17 branch triples, 54 elements. The codes skip widely between 004 and 038, so the last code
    ''' does not equal the number of branches.
    ''' </summary>
    Private Function bankListProc2306(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2306", "ﾖｺﾊﾏﾁﾕｳｵｳｼﾝｸﾐ", "横浜中央信組", _
                      "001", "ﾎﾝﾃﾝ", "本店", _
                      "002", "ｶﾜｻｷ", "川崎", _
                      "003", "ﾖｺｽｶ", "横須賀", _
                      "004", "ﾋﾗﾂｶ", "平塚", _
                      "007", "ﾔﾏﾄ", "大和", _
                      "009", "ｼｽﾞｵｶ", "静岡", _
                      "012", "ﾐﾄ", "水戸", _
                      "014", "ﾁﾊﾞ", "千葉", _
                      "015", "ﾌﾅﾊﾞｼ", "船橋", _
                      "022", "ﾌｸｲ", "福井", _
                      "024", "ﾄﾔﾏ", "富山", _
                      "025", "ｶﾅｻﾞﾜ", "金沢", _
                      "031", "ﾏﾂﾓﾄ", "松本", _
                      "032", "ﾄｳﾌﾞﾏﾁ", "東部町", _
                      "035", "ﾏｴﾊﾞｼ", "前橋", _
                      "037", "ｳﾂﾉﾐﾔ", "宇都宮", _
                      "038", "ﾆｲｶﾞﾀ", "新潟"})
    End Function

    ''' <summary>
    ''' Single-branch table of six elements with the head office at 001.
    ''' </summary>
    Private Function bankListProc2307(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2307", "ﾖｺﾊﾏｶｷﾞﾝｼﾝｸﾐ", "横浜華銀信組", _
                      "001", "ﾎﾝﾃﾝ", "本店"})
    End Function

    ''' <summary>
    ''' Four contiguous branch triples, 001 to 004.
    ''' </summary>
    Private Function bankListProc2315(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2315", "ｵﾀﾞﾜﾗﾀﾞｲｲﾁｼﾝｸﾐ", "小田原第一信組", _
                      "001", "ﾎﾝﾃﾝ", "本店", _
                      "002", "ｶﾓﾉﾐﾔ", "鴨宮", _
                      "003", "ﾐﾅﾐｱｼｶﾞﾗ", "南足柄", _
                      "004", "ﾅｶﾁﾖｳ", "中町"})
    End Function

    ''' <summary>
    ''' Six contiguous branch triples, 001 to 006, 21 elements.
    ''' </summary>
    Private Function bankListProc2318(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2318", "ｿｳｱｲｼﾝｸﾐ", "相愛信組", _
                      "001", "ﾎﾝﾃﾝ", "本店", _
                      "002", "ｿｳﾎｸ", "相北", _
                      "003", "ﾅｶﾂ", "中津", _
                      "004", "ｴﾁ", "依知", _
                      "005", "ｻｶﾞﾐｺ", "相模湖", _
                      "006", "ﾂｸｲｺ", "津久井湖"})
    End Function

    ''' <summary>
    ''' Single-branch table with the head office at 001.
    ''' </summary>
    Private Function bankListProc2332(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2332", "ｼｽﾞｵｶｹﾝｲｼｼﾝｸﾐ", "静岡県医師信組", _
                      "001", "ﾎﾝﾃﾝ", "本店"})
    End Function

    ''' <summary>
    ''' 45 contiguous branch triples, 002 to 046, giving 138 elements, the largest table here. There
    ''' is no 001. The head office at 002 has the kanji name 本店営業部 but the plain reading ﾎﾝﾃﾝ.
    ''' </summary>
    Private Function bankListProc2351(ByVal i支店コード As String) As String
        ' When adding a branch, append a new triple in code order and keep all three fields
        ' present. A missing field would shift every later triple out of its code, reading, name
        ' alignment.
        Return bankSub(i支店コード, New String() { _
                      "2351", "ﾆｲｶﾞﾀｹﾝｼﾝｸﾐ", "新潟縣信組", _
                      "002", "ﾎﾝﾃﾝ", "本店営業部", _
                      "003", "ﾋｶﾞｼﾎﾞﾘ", "東堀", _
                      "004", "ﾆｲｶﾞﾀｴｷﾏｴ", "新潟駅前", _
                      "005", "ﾔﾏｷﾄﾞ", "山木戸", _
                      "006", "ｶﾞﾂｺｳﾁﾖｳ", "学校町", _
                      "007", "ｺﾊﾞﾘ", "小針", _
                      "008", "ﾆｲﾂ", "新津", _
                      "009", "ﾑｲｶﾏﾁ", "六日町", _
                      "010", "ﾕｻﾞﾜ", "湯沢", _
                      "011", "ﾖｼﾀﾞ", "吉田", _
                      "012", "ﾔﾋｺ", "弥彦", _
                      "013", "ｵﾁﾞﾔ", "小千谷", _
                      "014", "ｺｲﾃﾞ", "小出", _
                      "015", "ｻﾝｼﾞﾖｳ", "三条", _
                      "016", "ﾄｳｶﾏﾁ", "十日町", _
                      "017", "ｶﾜﾆｼ", "川西", _
                      "018", "ﾅｶｼﾞﾖｳ", "中条", _
                      "019", "ｱﾗｶﾜﾏﾁ", "荒川町", _
                      "020", "ｻﾜﾀﾞ", "佐和田", _
                      "021", "ﾃﾗﾄﾞﾏﾘ", "寺泊", _
                      "022", "ﾐﾂｹ", "見附", _
                      "023", "ｲﾏﾏﾁ", "今町", _
                      "024", "ﾅｶﾞｵｶ", "長岡", _
                      "025", "ｶｼﾜｻﾞｷ", "柏崎", _
                      "026", "ﾀｶﾀﾞ", "高田", _
                      "027", "ｼﾊﾞﾀ", "新発田", _
                      "028", "ﾃﾗｵ", "寺尾", _
                      "029", "ﾔﾏﾄﾏﾁ", "大和町", _
                      "030", "ﾄﾔﾉ", "鳥屋野", _
                      "031", "ﾊﾀﾉ", "畑野", _
                      "032", "ｲｼﾔﾏ", "石山", _
                      "033", "ｹﾞｼﾞﾖｳ", "下条", _
                      "034", "ｻﾝｼﾞﾖｳﾋｶﾞｼ", "三条東", _
                      "035", "ﾎﾘﾉｳﾁ", "堀之内", _
                      "036", "ﾅｶﾞｵｶﾆｼ", "長岡西", _
                      "037", "ﾖｼﾀﾞﾋｶﾞｼ", "吉田東", _
                      "038", "ﾂｷｵｶ", "月岡", _
                      "039", "ﾃﾞｷｼﾞﾏ", "出来島", _
                      "040", "ｶｽｶﾞﾔﾏ", "春日山", _
                      "041", "ﾃﾗｵﾋｶﾞｼ", "寺尾東", _
                      "042", "ﾖｼﾀﾞｷﾀ", "吉田北", _
                      "043", "ｾｲﾛｳ", "聖籠", _
                      "044", "ｵｷﾞｶﾜ", "荻川", _
                      "045", "ﾅｶﾉｼﾏ", "中之島", _
                      "046", "ﾘﾖｳﾂ", "両津"})
    End Function

    ''' <summary>
    ''' Single triple whose code is 002, not 001, so a request for 001 finds no entry in this array.
    ''' </summary>
    Private Function bankListProc2354(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2354", "ﾆｲｶﾞﾀﾃﾂﾄﾞｳｼﾝｸﾐ", "新潟鉄道信組", _
                      "002", "ﾎﾝﾃﾝ", "本店"})
    End Function

    ''' <summary>
    ''' Five contiguous branch triples, 001 to 005.
    ''' </summary>
    Private Function bankListProc2356(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2356", "ｺｳｴｲｼﾝｸﾐ", "興栄信組", _
                      "001", "ﾎﾝﾃﾝ", "本店", _
                      "002", "ｵｵﾉ", "大野", _
                      "003", "ｱｶﾂｶ", "赤塚", _
                      "004", "ﾃﾗｵ", "寺尾", _
                      "005", "ｻｶﾔ", "酒屋"})
    End Function

    ''' <summary>
    ''' Eight branch triples. Codes 005, 009 and 010 are absent, and the last code is 011.
    ''' </summary>
    Private Function bankListProc2357(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2357", "ｼﾝｴｲｼﾝｸﾐ", "新栄信組", _
                      "001", "ﾎﾝﾃﾝ", "本店", _
                      "002", "ｳﾏｺｼ", "馬越", _
                      "003", "ｵｵｶﾞﾀ", "大形", _
                      "004", "ｶﾐﾏﾁ", "上町", _
                      "006", "ﾏﾂﾊﾏ", "松浜", _
                      "007", "ｲﾅﾊﾞ", "稲葉", _
                      "008", "ﾖｺｺﾞｼ", "横越", _
                      "011", "ﾋｶﾞｼﾎﾞﾘ", "東堀"})
    End Function

    ''' <summary>
    ''' Four contiguous branch triples, 001 to 004.
    ''' </summary>
    Private Function bankListProc2358(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2358", "ﾀｲﾖｳｼﾝｸﾐ", "太陽信組", _
                      "001", "ﾎﾝﾃﾝ", "本店", _
                      "002", "ﾔｽﾀﾞ", "安田", _
                      "003", "ｻｻｶﾞﾐ", "笹神", _
                      "004", "ﾄﾖｻｶ", "豊栄"})
    End Function

    ''' <summary>
    ''' Four contiguous branch triples, 001 to 004. The reading ﾆｲﾂ also appears under code 008 in
    ''' the 2351 table, so readings repeat across institutions.
    ''' </summary>
    Private Function bankListProc2359(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, New String() { _
                      "2359", "ｺﾞｾﾝｼﾝｸﾐ", "五泉信組", _
                      "001", "ﾎﾝﾃﾝ", "本店", _
                      "002", "ﾑﾗﾏﾂ", "村松", _
                      "003", "ﾎﾝﾁﾖｳ", "本町", _
                      "004", "ﾆｲﾂ", "新津"})
    End Function

    ''' <summary>
    ''' 16 branch triples from 001 to 017, with 006 missing. The head office is 014, in the middle
    ''' of the list, so its position differs from table to table.
    ''' </summary>
    Private Function bankListProc2360(ByVal i支店コード As String) As String
        ' Reading ﾖｼﾀﾞ under 008 matches 2351's entry 011. Codes and names are unique only within
        ' one institution's array.
        Return bankSub(i支店コード, New String() { _
                      "2360", "ｷﾖｳｴｲｼﾝｸﾐ", "協栄信組", _
                      "001", "ﾅｶﾏﾁ", "仲町", _
                      "002", "ﾁﾕｳｵｳﾄﾞｵﾘ", "中央通", _
                      "003", "ﾐﾅﾐ", "南", _
                      "004", "ﾆｲﾀﾞ", "新飯田", _
                      "005", "ｼﾛﾈ", "白根", _
                      "007", "ｺｽﾄﾞ", "小須戸", _
                      "008", "ﾖｼﾀﾞ", "吉田", _
                      "009", "ﾀｶﾞﾐ", "田上", _
                      "010", "ｺｲｹ", "小池", _
                      "011", "ｺﾅｶｶﾞﾜ", "小中川", _
                      "012", "ﾐﾅﾐﾖｼﾀﾞ", "南吉田", _
                      "013", "ﾆｼｶﾓ", "西加茂", _
                      "014", "ﾎﾝﾃﾝ", "本店", _
                      "015", "ﾅｶﾉｸﾁ", "中之口", _
                      "016", "ｵｵﾏｶﾞﾘ", "大曲", _
                      "017", "ｹｲｴｲﾀﾞｲｶﾞｸﾏｴ", "経営大学前"})
    End Function

End Class
