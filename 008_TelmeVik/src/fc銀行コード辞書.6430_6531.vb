' Holds fixed branch tables for eleven agricultural cooperatives, one private function per
' cooperative code, as part of a partial class. Each function builds a local flat string array of
' cooperative code, kana name, kanji name and then code, kana, kanji triples, and passes it with
' the requested branch code to bankSub. The functions share no state and none calls another, so
' each sees only its own list. Choosing the function for a cooperative code is left to the caller.
' Adding a cooperative means adding one more function of the same shape.
Partial Public Class fc銀行コード辞書

#Region "fc銀行コード辞書 固有のfunction"

    ''' <summary>
    ''' Branch list for cooperative 6430. The number in the method name matches the first array
    ''' element, and the two must stay equal when a list is copied for another cooperative.
    ''' </summary>
    Private Function bankListProc6430(ByVal i支店コード As String) As String
        ' The layout is positional with no separators. Index 0 is the cooperative code, 1 the kana
        ' name and 2 the kanji name, followed by one triple per branch: code, kana, kanji. These
        ' 34 branches give 3 + 34 × 3 = 105 elements, so the last kanji name sits at index 104. An
        ' entry written with two or four strings would shift the grouping of every entry after it.
        Dim aryData() = New String() {"6430", _
                        "ﾅｺﾞﾔﾉｳｷﾖｳ", _
                        "なごや農協", _
                        "014", _
                        "ﾎﾝﾃﾝ", _
                        "本店", _
                        "022", _
                        "ﾁｸｻ", _
                        "千種", _
                        "031", _
                        "ｱｼﾞﾏ", _
                        "味鋺", _
                        "049", _
                        "ｸｽﾉｷ", _
                        "楠", _
                        "057", _
                        "ｲﾜﾂｶ", _
                        "岩塚", _
                        "065", _
                        "ﾅｶｶﾞﾜﾁﾕｳﾌﾞ", _
                        "中川中部", _
                        "073", _
                        "ﾉﾀﾞ", _
                        "野田", _
                        "081", _
                        "ｲﾁﾔﾅｷﾞ", _
                        "一柳", _
                        "090", _
                        "ｵｳｽ", _
                        "小碓", _
                        "103", _
                        "ﾅﾙｵ", _
                        "鳴尾", _
                        "111", _
                        "ｻｸﾗ", _
                        "桜", _
                        "120", _
                        "ｺｳﾄｳ", _
                        "港東", _
                        "138", _
                        "ｶﾞﾏｷ", _
                        "蒲喜", _
                        "162", _
                        "ﾐﾅﾐ", _
                        "南", _
                        "189", _
                        "ｲﾅﾊﾞｼﾞ", _
                        "稲葉地", _
                        "197", _
                        "ﾋﾋﾞﾂ", _
                        "日比津", _
                        "219", _
                        "ﾋﾗﾀ", _
                        "平田", _
                        "235", _
                        "ｵﾀｲ", _
                        "小田井", _
                        "251", _
                        "ﾔﾏﾀﾞﾋｶﾞｼ", _
                        "山田東", _
                        "260", _
                        "ｼﾓﾉｲｼｷ", _
                        "下之一色", _
                        "278", _
                        "ｾﾞﾝｼﾝ", _
                        "善進", _
                        "286", _
                        "ｲﾅｴ", _
                        "稲永", _
                        "308", _
                        "ﾓﾘﾔﾏ", _
                        "守山", _
                        "316", _
                        "ｼﾀﾞﾐ", _
                        "志段味", _
                        "341", _
                        "ｵｵﾀﾞｶ", _
                        "大高", _
                        "359", _
                        "ﾀﾞｲｶﾝﾁﾖｳ", _
                        "代官町", _
                        "367", _
                        "ﾓﾘﾔﾏﾋｶﾞｼ", _
                        "守山東", _
                        "529", _
                        "ｺﾞﾀﾝﾀﾞ", _
                        "五反田", _
                        "553", _
                        "ｲﾀｶ", _
                        "猪高", _
                        "561", _
                        "ﾀｶﾊﾞﾘ", _
                        "高針", _
                        "570", _
                        "ｲﾉｺｲｼ", _
                        "猪子石", _
                        "600", _
                        "ﾄﾐﾀﾞ", _
                        "富田", _
                        "651", _
                        "ﾅﾝﾖｳﾁﾖｳ", _
                        "南陽町", _
                        "669", _
                        "ﾅﾝﾖｳﾁﾖｳﾋｶﾞｼ", _
                        "南陽町東"}
        ' The array is built afresh on every call and passed to bankSub together with the
        ' requested branch code. This function returns bankSub's result unchanged.
        Return bankSub(i支店コード, aryData)
    End Function

    ''' <summary>
    ''' Branch list for cooperative 6436, with seven branches.
    ''' </summary>
    Private Function bankListProc6436(ByVal i支店コード As String) As String
        ' 3 + 7 × 3 = 24 elements. Branch codes are three-digit text such as "013", so the leading
        ' zero is stored as part of the value and is not dropped as it would be in a number.
        Dim aryData() = New String() {"6436", _
                        "ﾃﾝﾊﾟｸｼﾝﾖｳﾉｳｷﾖｳ", _
                        "天白信用農協", _
                        "013", _
                        "ﾎﾝﾃﾝ", _
                        "本店", _
                        "021", _
                        "ｳｴﾀﾞ", _
                        "植田", _
                        "030", _
                        "ﾉﾅﾐ", _
                        "野並", _
                        "048", _
                        "ﾔｺﾞﾄ", _
                        "八事", _
                        "056", _
                        "ﾋﾗﾊﾞﾘ", _
                        "平針", _
                        "064", _
                        "ｳｴﾀﾞｴｷﾏｴ", _
                        "植田駅前", _
                        "072", _
                        "ｽｹﾞﾀ", _
                        "菅田"}
        ' Here n runs from 0 to 6, so the last branch code "072" sits at index 3 + 3 × 6 = 21 and
        ' "菅田" at 23, the highest valid index. "064" at n = 5 is at index 18, with "ｳｴﾀﾞｴｷﾏｴ" at
        ' 19 and "植田駅前" at 20. Codes "013" and "021" also appear under 6470, where they name 本店
        ' and 布袋. A code string keeps its value when moved between lists but not its branch. Index
        ' 0 holds "6436", which must match this function's name.
        Return bankSub(i支店コード, aryData)
    End Function

    ''' <summary>
    ''' Branch list for cooperative 6443, the smallest here: three branches, 3 + 3 × 3 = 12
    ''' elements.
    ''' </summary>
    Private Function bankListProc6443(ByVal i支店コード As String) As String
        ' Within every list here the branch codes ascend with no repeats. Inserting a new branch
        ' at its code position keeps that order and makes a duplicate code easy to spot.
        Dim aryData() = New String() {"6443", _
                        "ﾐﾄﾞﾘｼﾝﾖｳﾉｳｷﾖｳ", _
                        "緑信用農協", _
                        "010", _
                        "ﾎﾝﾃﾝ", _
                        "本店", _
                        "028", _
                        "ﾄｸｼｹﾞ", _
                        "徳重", _
                        "036", _
                        "ｵｹﾊｻﾞﾏ", _
                        "桶狭間"}
        ' With three branches n runs from 0 to 2, placing "010" at index 3, "028" at 6 and "036"
        ' at 9, with "桶狭間" at index 11, the last. The same codes "010", "028" and "036" are also
        ' the first three under 6456. There they name 本店, 西枇杷島 and 新川 rather than 本店, 徳重 and 桶狭間.
        ' The same code string therefore reaches bankSub with a different array depending on which
        ' of the two functions is called, and only that choice tells the two branches apart.
        Return bankSub(i支店コード, aryData)
    End Function
    ''' <summary>
    ''' Branch list for cooperative 6451, with 24 branches.
    ''' </summary>
    Private Function bankListProc6451(ByVal i支店コード As String) As String
        ' 3 + 24 × 3 = 75 elements. Kana names use half-width katakana with small kana written at
        ' full size, as in ｷﾖｳ and ﾁﾕｳ rather than small ｮ or ｭ. New entries should follow the
        ' same form to match the existing ones.
        Dim aryData() = New String() {"6451", _
                        "ｵﾜﾘﾁﾕｳｵｳﾉｳｷﾖｳ", _
                        "尾張中央農協", _
                        "019", _
                        "ﾎﾝﾃﾝ", _
                        "本店", _
                        "027", _
                        "ﾆｼ", _
                        "西", _
                        "035", _
                        "ｷﾀｻﾄ", _
                        "北里", _
                        "043", _
                        "ｺｷ", _
                        "小木", _
                        "051", _
                        "ﾄﾔﾏ", _
                        "外山", _
                        "108", _
                        "ｱｼﾞｵｶ", _
                        "味岡", _
                        "116", _
                        "ﾌﾀｴﾎﾞﾘ", _
                        "二重堀", _
                        "159", _
                        "ｺﾏｷ", _
                        "小牧", _
                        "205", _
                        "ｼﾉｵｶ", _
                        "篠岡", _
                        "213", _
                        "ｽｴ", _
                        "陶", _
                        "221", _
                        "ｵｵﾉ", _
                        "大野", _
                        "230", _
                        "ｵｵｸｻ", _
                        "大草", _
                        "311", _
                        "ﾄﾖﾊﾞ", _
                        "豊場", _
                        "507", _
                        "ｶｽｶﾞｲﾁﾕｳｵｳ", _
                        "春日井中央", _
                        "515", _
                        "ｱｼﾞﾖｼ", _
                        "味美", _
                        "523", _
                        "ｶｽｶﾞｲ", _
                        "春日井", _
                        "531", _
                        "ﾀﾗｶﾞ", _
                        "田楽", _
                        "540", _
                        "ｾｷﾀﾞ", _
                        "関田", _
                        "558", _
                        "ﾎﾘﾉｳﾁ", _
                        "堀ノ内", _
                        "566", _
                        "ｼﾞﾖｳｼﾞﾖｳ", _
                        "上条", _
                        "574", _
                        "ｻｶｼﾀ", _
                        "坂下", _
                        "582", _
                        "ｱｹﾁ", _
                        "明知", _
                        "701", _
                        "ｺｳｿﾞｳｼﾞ", _
                        "高蔵寺", _
                        "710", _
                        "ﾌｼﾞ", _
                        "不二"}
        ' The 24 branches occupy n = 0 to 23, so "710" is at index 3 + 69 = 72 and "不二" at 74.
        ' "311" is at n = 12, giving index 39 for the code and 41 for "豊場". The first five codes
        ' here, "019" to "051", are also the first five under 6514, and "108" and "159" appear in
        ' both lists, each time with different names. The pair "ｵｵﾉ" and "大野" appears here under
        ' "221" and under 6531 under "073", so an identical name pair can map to different codes
        ' in different cooperatives.
        Return bankSub(i支店コード, aryData)
    End Function
    ''' <summary>
    ''' Branch list for cooperative 6456, with 11 branches.
    ''' </summary>
    Private Function bankListProc6456(ByVal i支店コード As String) As String
        ' 3 + 11 × 3 = 36 elements. For the branch at position n (counting from 0), the code is at
        ' index 3 + 3n, the kana at 4 + 3n and the kanji at 5 + 3n. For example, "052" is at n =
        ' 4, so its code is at index 15 and "清洲" is at index 17.
        Dim aryData() = New String() {"6456", _
                        "ﾆｼｶｽｶﾞｲﾉｳｷﾖｳ", _
                        "西春日井農協", _
                        "010", _
                        "ﾎﾝﾃﾝ", _
                        "本店", _
                        "028", _
                        "ﾆｼﾋﾞﾜｼﾞﾏ", _
                        "西枇杷島", _
                        "036", _
                        "ｼﾝｶﾜ", _
                        "新川", _
                        "044", _
                        "ｱﾜﾗ", _
                        "阿原", _
                        "052", _
                        "ｷﾖｽ", _
                        "清洲", _
                        "061", _
                        "ﾊﾙﾋ", _
                        "春日", _
                        "087", _
                        "ﾆｼﾊﾙ", _
                        "西春", _
                        "095", _
                        "ｼｶﾂ", _
                        "師勝", _
                        "117", _
                        "ｼｶﾀ", _
                        "鹿田", _
                        "125", _
                        "ｱｵﾔﾏ", _
                        "青山", _
                        "133", _
                        "ｸﾉﾂﾎﾞ", _
                        "九之坪"}
        ' The last branch, "133" at n = 10, puts its code at index 33 and "九之坪" at 35, the final
        ' index of the 36. A branch appended after "九之坪" takes n = 11 and indexes 36, 37 and 38,
        ' and the count becomes 39 = 3 + 12 × 3. Because every correct count has the form 3 + 3k,
        ' any total that is not a multiple of three means a string is missing or extra somewhere.
        ' Index 0 holds "6456" and must keep matching the function's name.
        Return bankSub(i支店コード, aryData)
    End Function
    ''' <summary>
    ''' Branch list for cooperative 6466, with 23 branches.
    ''' </summary>
    Private Function bankListProc6466(ByVal i支店コード As String) As String
        ' 3 + 23 × 3 = 72 elements. Code "341" appears here and also under 6430, 6483 and 6531. A
        ' branch code is unique only within one cooperative's list and identifies a branch only
        ' together with the cooperative code.
        Dim aryData() = New String() {"6466", _
                        "ｱｲﾁﾋﾞﾄｳﾉｳｷﾖｳ", _
                        "あいち尾東農協", _
                        "015", _
                        "ﾎﾝﾃﾝ", _
                        "本店", _
                        "023", _
                        "ｺﾒﾉｷ", _
                        "米野木", _
                        "031", _
                        "ｲﾜｻｷ", _
                        "岩崎", _
                        "040", _
                        "ｱｻﾀﾞ", _
                        "浅田", _
                        "104", _
                        "ﾆﾂｼﾝ", _
                        "日進", _
                        "201", _
                        "ﾄｳｺﾞｳ", _
                        "東郷", _
                        "210", _
                        "ﾓﾛﾜ", _
                        "諸輪", _
                        "228", _
                        "ﾊﾙｷ", _
                        "春木", _
                        "309", _
                        "ﾄﾖｱｹ", _
                        "豊明", _
                        "317", _
                        "ｱﾉ", _
                        "阿野", _
                        "325", _
                        "ｸﾂｶｹ", _
                        "沓掛", _
                        "341", _
                        "ﾄﾖｱｹｻｶｴ", _
                        "豊明栄", _
                        "406", _
                        "ｾﾄ", _
                        "瀬戸", _
                        "414", _
                        "ﾔﾏｸﾞﾁ", _
                        "山口", _
                        "422", _
                        "ﾎﾝｼﾞ", _
                        "本地", _
                        "449", _
                        "ﾐｽﾞﾉ", _
                        "水野", _
                        "457", _
                        "ｼﾅﾉ", _
                        "品野", _
                        "503", _
                        "ｵﾜﾘｱｻﾋ", _
                        "尾張旭", _
                        "511", _
                        "ｲﾝﾊﾞ", _
                        "印場", _
                        "538", _
                        "ｵﾜﾘｱｻﾋﾋｶﾞｼ", _
                        "尾張旭東", _
                        "546", _
                        "ﾎﾝｼﾞｶﾞﾊﾗ", _
                        "本地ケ原", _
                        "601", _
                        "ﾅｶﾞｸﾃ", _
                        "長久手", _
                        "619", _
                        "ﾅｶﾞｸﾃﾆｼ", _
                        "長久手西"}
        ' At n = 11, "341" takes index 3 + 33 = 36, with "ﾄﾖｱｹｻｶｴ" at 37 and "豊明栄" at 38. The last
        ' of the 23 branches, "619" at n = 22, sits at index 69, with "長久手西" at 71. The kanji
        ' column is ordinary full-width text and not only kanji. "本地ケ原" holds a full-width
        ' katakana ケ, and 6531 has names written wholly in hiragana such as "さくら". A check that
        ' allowed only kanji characters in that column would reject existing entries.
        Return bankSub(i支店コード, aryData)
    End Function
    ''' <summary>
    ''' Branch list for cooperative 6470, with 15 branches.
    ''' </summary>
    Private Function bankListProc6470(ByVal i支店コード As String) As String
        ' 3 + 15 × 3 = 48 elements. Codes are not contiguous. For example, nothing lies between
        ' "021" and "064", so the codes in such gaps have no entry in this list.
        Dim aryData() = New String() {"6470", _
                        "ｱｲﾁｷﾀﾉｳｷﾖｳ", _
                        "愛知北農協", _
                        "013", _
                        "ﾎﾝﾃﾝ", _
                        "本店", _
                        "021", _
                        "ﾎﾃｲ", _
                        "布袋", _
                        "064", _
                        "ｺｳﾅﾝｷﾀ", _
                        "江南北", _
                        "099", _
                        "ｸｻｲ", _
                        "草井", _
                        "111", _
                        "ﾐﾔﾀﾞ", _
                        "宮田", _
                        "161", _
                        "ｺｳﾅﾝ", _
                        "江南", _
                        "170", _
                        "ｲﾇﾔﾏﾅﾝﾌﾞ", _
                        "犬山南部", _
                        "188", _
                        "ﾊｸﾞﾛ", _
                        "羽黒", _
                        "196", _
                        "ｲﾇﾔﾏ", _
                        "犬山", _
                        "200", _
                        "ｲﾇﾔﾏﾆｼ", _
                        "犬山西", _
                        "285", _
                        "ｵｵｸﾞﾁ", _
                        "大口", _
                        "323", _
                        "ﾌｿｳ", _
                        "扶桑", _
                        "366", _
                        "ｶｼﾜﾓﾘ", _
                        "柏森", _
                        "374", _
                        "ｲﾜｸﾗ", _
                        "岩倉", _
                        "387", _
                        "ｲﾜｸﾗﾆｼ", _
                        "岩倉西"}
        ' With 15 branches the last, "387" at n = 14, is at index 45 and "岩倉西" at 47. Several
        ' kanji names share a stem with an added suffix: "犬山" at "196", "犬山西" at "200" and "犬山南部"
        ' at "170", and likewise "江南" at "161" and "江南北" at "064". Code order does not follow that
        ' grouping, since "犬山南部" comes before "犬山" by code. Finding a branch by name therefore
        ' means scanning the whole kanji column; the ascending codes give no help.
        Return bankSub(i支店コード, aryData)
    End Function
    ''' <summary>
    ''' Branch list for cooperative 6483, with 38 branches.
    ''' </summary>
    Private Function bankListProc6483(ByVal i支店コード As String) As String
        ' 3 + 38 × 3 = 117 elements. The kana column does not always spell out the kanji column.
        ' "ｵﾘﾂﾞ" is given for "下津", so neither column can be derived from the other.
        Dim aryData() = New String() {"6483", _
                        "ｱｲﾁﾆｼﾉｳｷﾖｳ", _
                        "愛知西農協", _
                        "014", _
                        "ﾎﾝﾃﾝ", _
                        "本店", _
                        "022", _
                        "ﾊｸﾞﾘ", _
                        "葉栗", _
                        "031", _
                        "ｾﾍﾞ", _
                        "瀬部", _
                        "049", _
                        "ﾀﾝﾖｳ", _
                        "丹陽", _
                        "057", _
                        "ｱｻﾞｲ", _
                        "浅井", _
                        "065", _
                        "ｷﾀｶﾞﾀ", _
                        "北方", _
                        "073", _
                        "ﾁｱｷ", _
                        "千秋", _
                        "081", _
                        "ｲﾁﾉﾐﾔ", _
                        "一宮", _
                        "090", _
                        "ﾊｷﾞﾜﾗ", _
                        "萩原", _
                        "103", _
                        "ﾔﾏﾄ", _
                        "大和", _
                        "111", _
                        "ｲﾏｲｾ", _
                        "今伊勢", _
                        "120", _
                        "ｵｸﾁﾖｳ", _
                        "奥町", _
                        "138", _
                        "ﾆｼﾅﾘ", _
                        "西成", _
                        "146", _
                        "ｱｻﾉ", _
                        "浅野", _
                        "154", _
                        "ｷｿｶﾞﾜ", _
                        "木曽川", _
                        "197", _
                        "ﾐﾖｳｺｳｼﾞ", _
                        "妙興寺", _
                        "201", _
                        "ｶｲﾒｲ", _
                        "開明", _
                        "251", _
                        "ﾀﾝﾖｳﾆｼ", _
                        "丹陽西", _
                        "316", _
                        "ｲﾅｻﾞﾜｼ", _
                        "稲沢市", _
                        "324", _
                        "ｲﾅｻﾞﾜｾｲﾌﾞ", _
                        "稲沢西部", _
                        "332", _
                        "ｵﾘﾂﾞ", _
                        "下津", _
                        "341", _
                        "ｲﾅｻﾞﾜﾎｸﾌﾞ", _
                        "稲沢北部", _
                        "359", _
                        "ｲﾅｻﾞﾜｺﾞｺﾞｳ", _
                        "稲沢五郷", _
                        "367", _
                        "ｲﾅｻﾞﾜｴｷﾏｴ", _
                        "稲沢駅前", _
                        "383", _
                        "ｲﾅｻﾞﾜﾅﾝﾌﾞ", _
                        "稲沢南部", _
                        "511", _
                        "ﾒｲｼﾞ", _
                        "明治", _
                        "529", _
                        "ｺｸﾌﾞ", _
                        "国分", _
                        "537", _
                        "ｼﾐｽﾞ", _
                        "清水", _
                        "545", _
                        "ｵｵｻﾄ", _
                        "大里", _
                        "553", _
                        "ｵｵｻﾄﾋｶﾞｼ", _
                        "大里東", _
                        "561", _
                        "ﾁﾖﾀﾞ", _
                        "千代田", _
                        "570", _
                        "ﾂｹｼﾏ", _
                        "附島", _
                        "588", _
                        "ｲﾏ", _
                        "今", _
                        "600", _
                        "ｿﾌﾞｴﾁﾖｳ", _
                        "祖父江町", _
                        "634", _
                        "ﾅｶﾞｵｶ", _
                        "長岡", _
                        "642", _
                        "ﾍｲﾜ", _
                        "平和", _
                        "715", _
                        "ﾋﾞｻｲ", _
                        "尾西", _
                        "723", _
                        "ｱｻﾋ", _
                        "朝日"}
        ' The 38 branches run from n = 0 to 37, so "723" is at index 3 + 111 = 114 and "朝日" at
        ' 116. "332" is at n = 20: code at index 63, "ｵﾘﾂﾞ" at 64, "下津" at 65. The first ten codes
        ' here, "014" through "103", are exactly the first ten under 6430, yet every name after
        ' "本店" differs. A list made by copying 6430 would therefore need all of its names
        ' replaced, not only index 0 and the cooperative names at 1 and 2.
        Return bankSub(i支店コード, aryData)
    End Function
    ''' <summary>
    ''' Branch list for cooperative 6503, with seven branches.
    ''' </summary>
    Private Function bankListProc6503(ByVal i支店コード As String) As String
        ' 3 + 7 × 3 = 24 elements. In half-width katakana a voiced or semi-voiced mark is a
        ' separate character. "ｼﾂﾎﾟｳ" is therefore six characters long for five kana sounds, so
        ' character counts overstate the length of the reading.
        Dim aryData() = New String() {"6503", _
                        "ｱﾏﾋｶﾞｼﾉｳｷﾖｳ", _
                        "海部東農協", _
                        "016", _
                        "ﾎﾝﾃﾝ", _
                        "本店", _
                        "024", _
                        "ｼﾞﾓｸｼﾞ", _
                        "甚目寺", _
                        "032", _
                        "ｶﾓﾘ", _
                        "神守", _
                        "041", _
                        "ｼﾂﾎﾟｳ", _
                        "七宝", _
                        "059", _
                        "ｲﾌｸ", _
                        "伊福", _
                        "067", _
                        "ﾐﾜ", _
                        "美和", _
                        "075", _
                        "ｵｵﾊﾙ", _
                        "大治"}
        ' Seven branches give n = 0 to 6. "041" at n = 3 sits at index 12, its kana "ｼﾂﾎﾟｳ" at 13
        ' and "七宝" at 14, and "075" with "大治" closes the list at indexes 21 to 23. The kana
        ' "ｼﾞﾓｸｼﾞ" holds two separate voiced marks, so its seven characters spell five sounds. The
        ' cooperative kana at index 1 reads "ｱﾏ" for "海部", as does 6514's at its index 1. Only
        ' index 0 and the rest of each name tell the two cooperatives apart.
        Return bankSub(i支店コード, aryData)
    End Function
    ''' <summary>
    ''' Branch list for cooperative 6514, with 14 branches.
    ''' </summary>
    Private Function bankListProc6514(ByVal i支店コード As String) As String
        ' 3 + 14 × 3 = 45 elements. The cooperative's own kana and kanji names sit at indexes 1
        ' and 2, ahead of the first branch code at index 3.
        Dim aryData() = New String() {"6514", _
                        "ｱｲﾁｱﾏﾉｳｷﾖｳ", _
                        "あいち海部農協", _
                        "019", _
                        "ﾎﾝﾃﾝ", _
                        "本店", _
                        "027", _
                        "ﾆｼｶﾜﾊﾞﾀ", _
                        "西川端", _
                        "035", _
                        "ｻｵﾘ", _
                        "佐織", _
                        "043", _
                        "ﾂｼﾏ", _
                        "津島", _
                        "051", _
                        "ｴｲﾜ", _
                        "永和", _
                        "060", _
                        "ｻﾔ", _
                        "佐屋", _
                        "078", _
                        "ﾊﾁｶｲ", _
                        "八開", _
                        "108", _
                        "ﾀﾂﾀﾞ", _
                        "立田", _
                        "141", _
                        "ｶﾆｴ", _
                        "蟹江", _
                        "159", _
                        "ｼﾞﾕｳｼﾔﾏ", _
                        "十四山", _
                        "167", _
                        "ﾄﾋﾞｼﾏ", _
                        "飛島", _
                        "175", _
                        "ﾅﾍﾞﾀ", _
                        "鍋田", _
                        "183", _
                        "ﾔﾄﾐ", _
                        "弥富", _
                        "191", _
                        "ｲﾁｴ", _
                        "市江"}
        ' The 14 branches run from n = 0 to 13, so "191" is at index 42 and "市江" at 44, the last.
        ' "141" at n = 8 is at index 27, with "蟹江" at 29. Codes jump from "078" to "108" and from
        ' "108" to "141", so the highest code says nothing about the branch count. The count comes
        ' only from the array length, (45 − 3) / 3 = 14. The codes "019" to "051", "108" and "159"
        ' also appear under 6451 for different branches.
        Return bankSub(i支店コード, aryData)
    End Function
    ''' <summary>
    ''' Branch list for cooperative 6531, the largest here: 64 branches, 3 + 64 × 3 = 195 elements.
    ''' </summary>
    Private Function bankListProc6531(ByVal i支店コード As String) As String
        ' The same kana can carry different kanji. "ｻｸﾗ" is "桜" under 6430 but "さくら" here, and
        ' "ｱｻﾋ" is "朝日" under 6483 but "旭" here. A kana name alone does not identify a branch even
        ' within this file. The kanji for "791" also includes "出張所" while its kana does not, so
        ' the two name columns are not one-to-one transliterations.
        Dim aryData() = New String() {"6531", _
                        "ｱｲﾁﾁﾀﾉｳｷﾖｳ", _
                        "あいち知多農協", _
                        "014", _
                        "ﾎﾝﾃﾝ", _
                        "本店", _
                        "022", _
                        "ﾄｺﾅﾒﾎｸﾌﾞ", _
                        "常滑北部", _
                        "073", _
                        "ｵｵﾉ", _
                        "大野", _
                        "081", _
                        "ｻｸﾗ", _
                        "さくら", _
                        "111", _
                        "ﾉｿﾞﾐ", _
                        "のぞみ", _
                        "120", _
                        "ｴｷﾏｴ", _
                        "駅前", _
                        "138", _
                        "ｻﾜﾔｶ", _
                        "さわやか", _
                        "189", _
                        "ﾄｺﾅﾒﾅﾝﾌﾞ", _
                        "常滑南部", _
                        "201", _
                        "ﾌﾚｱｲ", _
                        "ふれあい", _
                        "227", _
                        "ｶｼﾞﾏﾀﾞｲ", _
                        "かじま台", _
                        "235", _
                        "ｵｵﾌﾞ", _
                        "大府", _
                        "243", _
                        "ｶﾝﾀﾞ", _
                        "神田", _
                        "260", _
                        "ﾄｳｴｲ", _
                        "東栄", _
                        "278", _
                        "ｷﾖｳﾜ", _
                        "共和", _
                        "286", _
                        "ﾅｶﾞｸｻ", _
                        "長草", _
                        "294", _
                        "ﾖｼﾀﾞ", _
                        "吉田", _
                        "308", _
                        "ﾊﾝﾀﾞ", _
                        "半田", _
                        "316", _
                        "ｲﾀﾔﾏ", _
                        "板山", _
                        "324", _
                        "ﾅﾗﾜ", _
                        "成岩", _
                        "332", _
                        "ｵﾂｶﾜ", _
                        "乙川", _
                        "341", _
                        "ﾊﾝﾀﾞﾋｶﾞｼ", _
                        "半田東", _
                        "359", _
                        "ｱｵｿﾞﾗ", _
                        "あおぞら", _
                        "367", _
                        "ﾋｶﾞｼｳﾗ", _
                        "東浦", _
                        "375", _
                        "ﾓﾘｵｶ", _
                        "森岡", _
                        "391", _
                        "ｲｸｼﾞ", _
                        "生路", _
                        "405", _
                        "ﾌｼﾞｴ", _
                        "藤江", _
                        "413", _
                        "ｼﾝﾃﾞﾝ", _
                        "新田", _
                        "421", _
                        "ｱｸﾞｲ", _
                        "阿久比", _
                        "430", _
                        "ﾄｳﾌﾞ", _
                        "東部", _
                        "448", _
                        "ﾌｸﾔﾏ", _
                        "福山", _
                        "456", _
                        "ｷﾀﾊﾗ", _
                        "北原", _
                        "464", _
                        "ｸｻｷﾞ", _
                        "草木", _
                        "472", _
                        "ｳｴﾀﾞｲ", _
                        "植大", _
                        "481", _
                        "ｲｼｶﾞｾ", _
                        "石ケ瀬", _
                        "502", _
                        "ﾀｹﾄﾖ", _
                        "武豊", _
                        "511", _
                        "ﾌｷ", _
                        "冨貴", _
                        "529", _
                        "ﾀﾏﾇｷ", _
                        "玉貫", _
                        "537", _
                        "ｽﾅｶﾞﾜ", _
                        "砂川", _
                        "600", _
                        "ﾐﾊﾏ", _
                        "美浜", _
                        "618", _
                        "ｺｳﾜﾅﾝﾌﾞ", _
                        "河和南部", _
                        "642", _
                        "ﾌﾂﾄ", _
                        "布土", _
                        "651", _
                        "ｶﾐﾉﾏ", _
                        "上野間", _
                        "677", _
                        "ｵｸﾀﾞ", _
                        "奥田", _
                        "685", _
                        "ﾉﾏ", _
                        "野間", _
                        "707", _
                        "ﾐﾅﾐﾁﾀ", _
                        "南知多", _
                        "715", _
                        "ｳﾂﾐ", _
                        "内海", _
                        "782", _
                        "ﾐｻｷ", _
                        "みさき", _
                        "791", _
                        "ﾋﾏｶｼﾞﾏ", _
                        "日間賀島出張所", _
                        "812", _
                        "ﾖｺｽｶ", _
                        "横須賀", _
                        "821", _
                        "ｵｵﾀ", _
                        "大田", _
                        "839", _
                        "ｶｷﾞﾔ", _
                        "加木屋", _
                        "847", _
                        "ｳｴﾉ", _
                        "上野", _
                        "855", _
                        "ﾅﾜ", _
                        "名和", _
                        "863", _
                        "ｶｹ", _
                        "加家", _
                        "871", _
                        "ﾌｷｼﾏ", _
                        "富木島", _
                        "901", _
                        "ﾁﾀ", _
                        "知多", _
                        "910", _
                        "ｼﾝﾁ", _
                        "新知", _
                        "928", _
                        "ｲｼﾝﾃﾞﾝ", _
                        "亥新田", _
                        "936", _
                        "ﾆｼﾉﾀﾞｲ", _
                        "にしの台", _
                        "944", _
                        "ｵｶﾀﾞ", _
                        "岡田", _
                        "952", _
                        "ｱｻﾋ", _
                        "旭", _
                        "961", _
                        "ｶｽﾔ", _
                        "粕谷", _
                        "979", _
                        "ﾀﾞｲｺｳｼﾞ", _
                        "大興寺", _
                        "987", _
                        "ﾋﾅｶﾞ", _
                        "日長"}
        ' Only the requested code and this cooperative's array are passed. A code listed under
        ' another cooperative is never seen from this call.
        Return bankSub(i支店コード, aryData)
    End Function
#End Region

End Class
