' Holds six fixed branch tables, one per four-digit institution code. Each table is a private
' function that builds a flat string array and passes it, with the caller's branch code, to
' bankSub, returning bankSub's result unchanged. Every array has the same layout: index 0 is the
' institution code, indices 1 and 2 are its half-width katakana name and kanji name, and from
' index 3 onward come consecutive triples of three-digit branch code, katakana name and kanji
' name. No state is shared and each call builds a new array, so the functions can be called in any
' order. Option Strict Off allows implicit narrowing conversions and late binding in this file,
' while Option Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On

Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Gets bankSub's answer for one branch code against the table headed "1557". i支店コード is passed
    ''' through with no padding, trimming or checking, so a value such as "1" rather than "001"
    ''' reaches bankSub exactly as written. Codes run from 001 to 063 but are not consecutive: 008,
    ''' 018, 020, 035, 037 to 039, 042 and 044 to 060 have no entry. New entries therefore cannot be
    ''' placed by counting positions and must be slotted in by their code.
    ''' </summary>
    Private Function bankListProc1557(ByVal i支店コード As String) As String
        ' The array holds 117 strings, which are 3 header items plus 38 triples. Triple k starts
        ' at index 3 + 3k, so the second branch, "002", is at index 6, with its katakana at 7 and
        ' its kanji at 8. An entry added with only two of its three strings would shift every
        ' later triple and pair codes with the wrong names. Element 0 repeats the number in the
        ' function name and has to stay equal to it. The kanji column for 061 to 063 adds 出張所,
        ' which the katakana column does not.
        Return bankSub(i支店コード, New String() {"1557", _
                                                  "ﾄﾖｶﾜｼﾝｷﾝ", "豊川信金", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ｳｼｸﾎﾞ", "牛久保", _
                                                  "003", "ｽﾜ", "諏訪", _
                                                  "004", "ｺｳ", "国府", _
                                                  "005", "ﾐﾄ", "御津", _
                                                  "006", "ｺｻﾞｶｲ", "小坂井", _
                                                  "007", "ﾄﾖﾊｼ", "豊橋", _
                                                  "009", "ｲﾁﾉﾐﾔ", "一宮", _
                                                  "010", "ﾄﾖﾊｼﾆｼ", "豊橋西", _
                                                  "011", "ｶﾞﾏｺﾞｵﾘ", "蒲郡", _
                                                  "012", "ｼﾝｻｸﾗ", "新桜", _
                                                  "013", "ｲﾅﾘ", "いなり", _
                                                  "014", "ﾔﾖｲ", "弥生", _
                                                  "015", "ｺﾞﾕ", "御油", _
                                                  "016", "ﾐﾉﾜ", "三ノ輪", _
                                                  "017", "ﾊﾁﾅﾝ", "八南", _
                                                  "019", "ﾌﾀｶﾞﾜ", "二川", _
                                                  "021", "ｵﾄﾜ", "音羽", _
                                                  "022", "ｿﾞｳｼ", "蔵子", _
                                                  "023", "ｳｼｶﾜ", "牛川", _
                                                  "024", "ｶﾞﾏｺﾞｵﾘﾆｼ", "蒲郡西", _
                                                  "025", "ｻﾄｳﾁﾖｳ", "佐藤町", _
                                                  "026", "ｵｵｼﾐｽﾞ", "大清水", _
                                                  "027", "ﾎｳﾗｲ", "鳳来", _
                                                  "028", "ﾀﾊﾗ", "田原", _
                                                  "029", "ﾕﾀｶ", "豊", _
                                                  "030", "ｻﾝｿﾞｳｺﾞ", "三蔵子", _
                                                  "031", "ｺﾓｸﾞﾁ", "菰口", _
                                                  "032", "ﾌｼﾞｻﾜ", "藤沢", _
                                                  "033", "ﾁﾕｳｵｳﾄﾞｵﾘ", "中央通", _
                                                  "034", "ｼﾝｼﾛﾁﾕｳｵｳ", "新城中央", _
                                                  "036", "ﾄｳｴｲ", "東栄", _
                                                  "040", "ｵｶｻﾞｷ", "岡崎", _
                                                  "041", "ﾓﾄｼﾞﾕｸ", "本宿", _
                                                  "043", "ｺｳﾀ", "幸田", _
                                                  "061", "ﾄﾖｶﾜｼﾔｸｼﾖ", "豊川市役所出張所", _
                                                  "062", "ﾁﾕｳｼﾞﾖｳ", "中条出張所", _
                                                  "063", "ｲﾅ", "伊奈出張所"})
    End Function

    ''' <summary>
    ''' Does the same lookup as the other table functions, for the table headed "1559". Here the
    ''' head-office entry (ﾎﾝﾃﾝ) is 011 rather than 001, and no code below 011 appears, so the table
    ''' gives no name for a caller's 001 to 010. Gaps also occur at 033, 034, 038 to 040, 042 to
    ''' 044, 046 to 050 and 054 to 059. Branch codes here match codes in other tables but carry
    ''' different names, so the institution code, not the branch code, decides which names apply.
    ''' </summary>
    Private Function bankListProc1559(ByVal i支店コード As String) As String
        ' After the 3 header items come 37 triples, 114 strings in all, and the last code "066" is
        ' at index 3 + 3 × 36 = 111. Katakana names are half-width, with small kana written as
        ' full-size letters, as in ﾐﾖｼ and ｼﾞﾖｳｽｲ. New entries should use the same spelling so
        ' they match the existing ones.
        Return bankSub(i支店コード, New String() {"1559", _
                                                  "ﾄﾖﾀｼﾝｷﾝ", "豊田信金", _
                                                  "011", "ﾎﾝﾃﾝ", "本店", _
                                                  "012", "ﾜｶﾐﾔ", "若宮", _
                                                  "013", "ﾔﾏﾉﾃ", "山之手", _
                                                  "014", "ﾄﾖﾀﾁﾖｳ", "トヨタ町", _
                                                  "015", "ﾀｶﾊｼ", "高橋", _
                                                  "016", "ｶﾐｺﾞｳ", "上郷", _
                                                  "017", "ﾀｶｵｶ", "高岡", _
                                                  "018", "ｶﾐｲｹ", "神池", _
                                                  "019", "ｱｻﾋ", "朝日", _
                                                  "020", "ｱｵｷ", "青木", _
                                                  "021", "ｻﾅｹﾞ", "猿投", _
                                                  "022", "ﾔﾂﾊｼ", "八橋", _
                                                  "023", "ｼﾞﾝﾅｶ", "陣中", _
                                                  "024", "ﾂﾁﾊｼ", "土橋", _
                                                  "025", "ﾎﾐ", "保見", _
                                                  "026", "ﾂﾂﾐ", "堤", _
                                                  "027", "ﾀﾅｶ", "田中", _
                                                  "028", "ｵｶｻﾞｷｷﾀ", "岡崎北", _
                                                  "029", "ｵｶｻﾞｷ", "岡崎", _
                                                  "030", "ｶﾘﾔｷﾀ", "刈谷北", _
                                                  "031", "ﾐﾖｼ", "三好", _
                                                  "032", "ﾐﾖｼｷﾀ", "三好北", _
                                                  "035", "ﾌｼﾞｵｶ", "藤岡", _
                                                  "036", "ﾆﾂｼﾝ", "日進", _
                                                  "037", "ﾄｳｺﾞｳ", "東郷", _
                                                  "041", "ｱｽｹ", "足助", _
                                                  "045", "ｲﾅﾌﾞ", "稲武", _
                                                  "051", "ﾃﾝﾊﾟｸ", "天白", _
                                                  "052", "ﾉﾅﾐ", "野並", _
                                                  "053", "ﾒｲﾄｳ", "名東", _
                                                  "060", "ｵｵﾊﾞﾔｼ", "大林", _
                                                  "061", "ﾉﾐﾔﾏ", "野見山", _
                                                  "062", "ｲﾉｳｴ", "井上", _
                                                  "063", "ｼﾓｲﾁﾊﾞ", "下市場", _
                                                  "064", "ﾓﾄﾏﾁ", "元町", _
                                                  "065", "ｼﾞﾖｳｽｲ", "浄水", _
                                                  "066", "ﾐｶﾜｱﾝｼﾞﾖｳ", "三河安城"})
    End Function

    ''' <summary>
    ''' Does the same lookup for the table headed "1560", which is the largest in this part. Its
    ''' branch codes run from 001 to 075 with only 031 missing. Because the codes are nearly
    ''' consecutive, a missing triple in the middle is easy to miss by eye, and the index check on
    ''' the next line helps confirm the array is aligned.
    ''' </summary>
    Private Function bankListProc1560(ByVal i支店コード As String) As String
        ' The array has 74 triples, 225 strings in all. The final code "075" is triple 73, at
        ' index 3 + 3 × 73 = 222, so its kanji name lands on index 224, the last element. If the
        ' last element is not a kanji name, a triple has lost or gained a string. The kanji column
        ' is display text rather than strict kanji: 025 holds katakana (サルビア) and 017 holds
        ' hiragana (みよし).
        Return bankSub(i支店コード, New String() {"1560", _
                                                  "ﾍｷｶｲｼﾝｷﾝ", "碧海信金", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ﾁﾘﾕｳ", "知立", _
                                                  "003", "ｶﾘﾔ", "刈谷", _
                                                  "004", "ﾀｶﾊﾏ", "高浜", _
                                                  "005", "ｻｸﾗｲ", "桜井", _
                                                  "006", "ｱﾘﾏﾂ", "有松", _
                                                  "007", "ﾅｶｼﾞﾏ", "中島", _
                                                  "008", "ﾍｷﾅﾝ", "碧南", _
                                                  "009", "ｵｶｻﾞｷ", "岡崎", _
                                                  "010", "ﾅﾙﾐ", "鳴海", _
                                                  "011", "ﾅｺﾞﾔﾐﾅﾐ", "名古屋南", _
                                                  "012", "ﾄﾖﾀ", "豊田", _
                                                  "013", "ｲﾏﾑﾗ", "今村", _
                                                  "014", "ﾄﾖｱｹ", "豊明", _
                                                  "015", "ｵｵﾌﾞ", "大府", _
                                                  "016", "ﾄｳｶｲ", "東海", _
                                                  "017", "ﾐﾖｼ", "みよし", _
                                                  "018", "ﾄｳｺﾞｳ", "東郷", _
                                                  "019", "ﾆｼｵ", "西尾", _
                                                  "020", "ｵｶｻﾞｷｷﾀ", "岡崎北", _
                                                  "021", "ﾋｶﾞｼｶﾘﾔ", "東刈谷", _
                                                  "022", "ﾄﾖﾀﾆｼ", "豊田西", _
                                                  "023", "ﾔﾊｷﾞ", "矢作", _
                                                  "024", "ﾀｶｵｶ", "高岡", _
                                                  "025", "ｻﾙﾋﾞｱ", "サルビア", _
                                                  "026", "ﾌｼﾞﾏﾂ", "富士松", _
                                                  "027", "ﾋｶﾞｼﾊﾞﾀ", "東端", _
                                                  "028", "ﾐﾅﾐｱﾝｼﾞﾖｳ", "南安城", _
                                                  "029", "ﾄﾖﾀﾐﾅﾐ", "豊田南", _
                                                  "030", "ﾃﾝﾊﾟｸ", "天白", _
                                                  "032", "ｵｶｻﾞｷﾐﾅﾐ", "岡崎南", _
                                                  "033", "ﾖｼﾊﾏ", "吉浜", _
                                                  "034", "ｶﾘﾔｷﾀ", "刈谷北", _
                                                  "035", "ｺｳﾀ", "幸田", _
                                                  "036", "ﾆｼｵｷﾀ", "西尾北", _
                                                  "037", "ｼﾞﾖｳﾅﾝ", "城南", _
                                                  "038", "ﾄﾖｱｹｷﾀ", "豊明北", _
                                                  "039", "ﾋｶﾞｼｳﾗ", "東浦", _
                                                  "040", "ｶﾐﾜﾀﾞ", "上和田", _
                                                  "041", "ﾅﾝﾖｳ", "南陽", _
                                                  "042", "ﾍｷﾅﾝﾁﾕｳｵｳ", "碧南中央", _
                                                  "043", "ﾀﾂﾐｶﾞｵｶ", "竜美丘", _
                                                  "044", "ｵｶｻﾞｷﾋｶﾞｼ", "岡崎東", _
                                                  "045", "ｼﾝｱﾝｼﾞﾖｳ", "新安城", _
                                                  "046", "ｲｽﾞﾐ", "和泉", _
                                                  "047", "ｵｵﾌﾞﾁﾕｳｵｳ", "大府中央", _
                                                  "048", "ｵｶﾞｷｴ", "小垣江", _
                                                  "049", "ﾌｸｵｶ", "福岡", _
                                                  "050", "ｶｷﾞﾔ", "加木屋", _
                                                  "051", "ﾄﾖﾀﾋｶﾞｼ", "豊田東", _
                                                  "052", "ﾐﾄﾞﾘ", "緑", _
                                                  "053", "ﾀｶﾊﾏﾁﾕｳｵｳ", "高浜中央", _
                                                  "054", "ﾋｶﾞｼｻﾞｶｲ", "東境", _
                                                  "055", "ﾋﾄﾂｷﾞ", "一ツ木", _
                                                  "056", "ｶﾐｺﾞｳ", "上郷", _
                                                  "057", "ｲﾅｸﾞﾏ", "稲熊", _
                                                  "058", "ｵﾂｶﾜ", "乙川", _
                                                  "059", "ﾆｼｵﾆｼ", "西尾西", _
                                                  "060", "ｶﾘﾔﾐﾅﾐ", "刈谷南", _
                                                  "061", "ｲﾜﾂﾞ", "岩津", _
                                                  "062", "ｷﾀｼﾝｶﾜ", "北新川", _
                                                  "063", "ﾐｱｲ", "美合", _
                                                  "064", "ﾊﾝﾀﾞ", "半田", _
                                                  "065", "ﾄﾖｱｹﾐﾅﾐ", "豊明南", _
                                                  "066", "ﾄｳｶｲｷﾀ", "東海北", _
                                                  "067", "ﾄﾖﾀｺﾄﾌﾞｷﾁﾖｳ", "豊田寿町", _
                                                  "068", "ｶﾘﾔｻｲﾜｲﾁﾖｳ", "刈谷幸町", _
                                                  "069", "ﾄﾖﾀｱｻﾋ", "豊田朝日", _
                                                  "070", "ﾁﾀ", "知多", _
                                                  "071", "ﾐｶﾜｱﾝｼﾞﾖｳ", "三河安城", _
                                                  "072", "ﾅﾙﾐﾋｶﾞｼ", "鳴海東", _
                                                  "073", "ﾁﾘﾕｳﾐﾅﾐ", "知立南", _
                                                  "074", "ｵｵﾌﾞﾆｼ", "大府西", _
                                                  "075", "ﾅｺﾞﾔ", "名古屋"})
    End Function

    ''' <summary>
    ''' Does the same lookup for the table headed "1561". Its codes run from 011 to 054 with no
    ''' gaps, and the head office is again 011. Because of this, no fixed head-office code can be
    ''' assumed across tables: 1557 uses 001 and 1562 uses 031.
    ''' </summary>
    Private Function bankListProc1561(ByVal i支店コード As String) As String
        ' The array has 44 triples after the header, 135 strings in all. For example, "054" is
        ' triple 43, at index 3 + 3 × 43 = 132, with ﾌｸﾁ at 133 and 福地 at 134, the last element.
        ' Several branch names here, such as 岡崎, 刈谷 and 知立, also appear in the other tables under
        ' different codes. Moving an entry between functions changes which institution it answers
        ' for.
        Return bankSub(i支店コード, New String() {"1561", _
                                                  "ﾆｼｵｼﾝｷﾝ", "西尾信金", _
                                                  "011", "ﾎﾝﾃﾝ", "本店", _
                                                  "012", "ﾃﾗﾂﾞ", "寺津", _
                                                  "013", "ﾊｽﾞ", "幡豆", _
                                                  "014", "ﾖﾈﾂﾞ", "米津", _
                                                  "015", "ﾖｺｽｶ", "横須賀", _
                                                  "016", "ﾖｼﾀﾞ", "吉田", _
                                                  "017", "ｶﾀﾊﾗ", "形原", _
                                                  "018", "ｲｼｷ", "一色", _
                                                  "019", "ﾍｲｻｶ", "平坂", _
                                                  "020", "ﾍｷﾅﾝ", "碧南", _
                                                  "021", "ｶﾘﾔ", "刈谷", _
                                                  "022", "ﾅﾙﾐ", "鳴海", _
                                                  "023", "ｼﾊﾞﾀ", "柴田", _
                                                  "024", "ﾁﾘﾕｳ", "知立", _
                                                  "025", "ｺｳﾀﾞ", "幸田", _
                                                  "026", "ｱﾝｼﾞﾖｳ", "安城", _
                                                  "027", "ﾋｶﾞｼｶﾘﾔ", "東刈谷", _
                                                  "028", "ｵｶｻﾞｷ", "岡崎", _
                                                  "029", "ｼﾝｱﾝｼﾞﾖｳ", "新安城", _
                                                  "030", "ｵｶｻﾞｷﾐﾅﾐ", "岡崎南", _
                                                  "031", "ﾄﾖｱｹ", "豊明", _
                                                  "032", "ﾐｱｲ", "美合", _
                                                  "033", "ﾁﾕｳｵｳ", "中央", _
                                                  "034", "ｳﾄｳ", "宇頭", _
                                                  "035", "ｵｶﾞｷｴ", "小垣江", _
                                                  "036", "ﾔﾀ", "矢田", _
                                                  "037", "ｻｸﾗｲ", "桜井", _
                                                  "038", "ﾅｶｼﾞﾏ", "中島", _
                                                  "039", "ﾂｼﾞ", "辻", _
                                                  "040", "ｶﾘﾔﾐﾅﾐ", "刈谷南", _
                                                  "041", "ｵｶｻﾞｷｴｷﾆｼ", "岡崎駅西", _
                                                  "042", "ﾀｶﾊﾏ", "高浜", _
                                                  "043", "ｵｶｻﾞｷｷﾀ", "岡崎北", _
                                                  "044", "ｼﾓﾏﾁ", "下町", _
                                                  "045", "ﾅﾗﾜ", "成岩", _
                                                  "046", "ﾌｼﾞﾏﾂ", "富士松", _
                                                  "047", "ｺｳﾀﾞｷﾀ", "幸田北", _
                                                  "048", "ﾑﾂﾐ", "六ツ美", _
                                                  "049", "ﾔﾊｷﾞ", "矢作", _
                                                  "050", "ﾊﾝﾀﾞ", "半田", _
                                                  "051", "ｶﾒｻﾞｷ", "亀崎", _
                                                  "052", "ｻｸﾗﾏﾁ", "桜町", _
                                                  "053", "ﾆｼｵｶｻﾞｷ", "西岡崎", _
                                                  "054", "ﾌｸﾁ", "福地"})
    End Function

    ''' <summary>
    ''' Does the same lookup for the table headed "1562". Its codes start at 031 for the head
    ''' office, run to 077, and then resume at 091 to 097. 042, 046, 050, 070 and 078 to 090 have no
    ''' entry. Entry 032 has 出張所 in its kanji name, while its katakana ends in ｼﾔｸｼﾖ with no
    ''' matching suffix, so the two columns need not be exact readings of each other.
    ''' </summary>
    Private Function bankListProc1562(ByVal i支店コード As String) As String
        ' The array has 50 triples, 153 strings in all. The jump from 077 to 091 does not affect
        ' indexing: "091" is simply the 44th triple, k = 43, at index 3 + 3 × 43 = 132, right
        ' after "077" at 129. The last code "097" is at 150 and its kanji at 152.
        Return bankSub(i支店コード, New String() {"1562", _
                                                  "ｶﾞﾏｺﾞｵﾘｼﾝｷﾝ", "蒲郡信金", _
                                                  "031", "ﾎﾝﾃﾝ", "本店", _
                                                  "032", "ｶﾞﾏｺﾞｵﾘｼﾔｸｼﾖ", "蒲郡市役所出張所", _
                                                  "033", "ﾎﾝﾏﾁ", "本町", _
                                                  "034", "ﾌｿｳ", "府相", _
                                                  "035", "ﾐﾔ", "三谷", _
                                                  "036", "ｶﾀﾊﾗ", "形原", _
                                                  "037", "ﾆｼｳﾗ", "西浦", _
                                                  "038", "ｵｵﾂｶ", "大塚", _
                                                  "039", "ﾂﾙｶﾞﾊﾏ", "鶴ヶ浜", _
                                                  "040", "ﾐﾔｷﾀﾄﾞｵﾘ", "三谷北通", _
                                                  "041", "ﾐﾄﾞﾘｶﾞｵｶ", "緑丘", _
                                                  "043", "ｻﾝｶﾞﾈ", "三ヶ根", _
                                                  "044", "ﾊｽﾞ", "幡豆", _
                                                  "045", "ﾀｲﾖｳﾉｲｴ", "太陽の家", _
                                                  "047", "ﾐﾄ", "御津", _
                                                  "048", "ｵｶｻﾞｷﾐﾅﾐ", "岡崎南", _
                                                  "049", "ｼｵﾂ", "塩津", _
                                                  "051", "ﾄﾖﾊｼ", "豊橋", _
                                                  "052", "ﾊﾅﾀﾞ", "花田", _
                                                  "053", "ｱｻﾋ", "旭", _
                                                  "054", "ﾐﾅﾐｻｶｴ", "南栄", _
                                                  "055", "ﾄﾖｶﾜ", "豊川", _
                                                  "056", "ﾑﾛ", "牟呂", _
                                                  "057", "ｱｽﾞﾏﾀﾞ", "東田", _
                                                  "058", "ｱｹﾎﾞﾉ", "曙", _
                                                  "059", "ｲﾜﾀ", "岩田", _
                                                  "060", "ﾏｴﾀﾞﾐﾅﾐ", "前田南", _
                                                  "061", "ﾀﾊﾗ", "田原", _
                                                  "062", "ｱﾂﾐ", "渥美", _
                                                  "063", "ｵｵｼﾐｽﾞ", "大清水", _
                                                  "064", "ﾄﾖｶﾜｷﾀ", "豊川北", _
                                                  "065", "ｺｻﾞｶｲ", "小坂井", _
                                                  "066", "ｷﾀﾀﾊﾗ", "北田原", _
                                                  "067", "ﾀｶｵｶ", "鷹丘", _
                                                  "068", "ﾀﾒ", "多米", _
                                                  "069", "ﾐﾅﾐｵｵｼﾐｽﾞ", "南大清水", _
                                                  "071", "ﾄｳｺｳﾄﾞｵﾘ", "東郊通", _
                                                  "072", "ﾐｽﾞﾎﾄﾞｵﾘ", "瑞穂通", _
                                                  "073", "ﾄﾞｳﾄｸ", "道徳", _
                                                  "074", "ｵｶｻﾞｷｷﾀ", "岡崎北", _
                                                  "075", "ﾔｵﾄﾐ", "八百富", _
                                                  "076", "ｵｶｻﾞｷｴｷﾋｶﾞｼ", "岡崎駅東", _
                                                  "077", "ｼﾓﾏﾁ", "しもまち", _
                                                  "091", "ｲﾑﾚ", "飯村", _
                                                  "092", "ﾌﾀｶﾞﾜ", "二川", _
                                                  "093", "ﾊｼﾗ", "橋良", _
                                                  "094", "ｿﾞｳｼ", "蔵子", _
                                                  "095", "ｺｳ", "国府", _
                                                  "096", "ｻﾄｳﾁﾖｳ", "佐藤町", _
                                                  "097", "ｺｻｲ", "湖西"})
    End Function

    ''' <summary>
    ''' Does the same lookup for the table headed "1563". Its codes run from 001 to 023 with no
    ''' gaps, and the head office is 001. It is the smallest table here, and a new code 024 would go
    ''' at the end of the list without disturbing any earlier index.
    ''' </summary>
    Private Function bankListProc1563(ByVal i支店コード As String) As String
        ' The array has 23 triples after the header, 72 strings in all, and the last index is 71.
        ' "023" is at 3 + 3 × 22 = 69, ｷｿｶﾞﾜﾋｶﾞｼ is at 70, and 木曽川東 is at 71. As in every table,
        ' the header's katakana and kanji names at indices 1 and 2 describe the institution, not a
        ' branch, and take no branch code.
        Return bankSub(i支店コード, New String() {"1563", _
                                                  "ﾋﾞｻｲｼﾝｷﾝ", "尾西信金", _
                                                  "001", "ﾎﾝﾃﾝ", "本店", _
                                                  "002", "ﾊｷﾞﾜﾗ", "萩原", _
                                                  "003", "ｲﾁﾉﾐﾔ", "一宮", _
                                                  "004", "ｶﾐﾔﾏ", "神山", _
                                                  "005", "ｲﾏｲｾ", "今伊勢", _
                                                  "006", "ｲﾅｻﾞﾜ", "稲沢", _
                                                  "007", "ﾅｺﾞﾔﾆｼ", "名古屋西", _
                                                  "008", "ﾅｺﾞﾔﾔﾏﾀﾞ", "名古屋山田", _
                                                  "009", "ｿﾌﾞｴ", "祖父江", _
                                                  "010", "ﾅｶｼﾞﾏ", "中島", _
                                                  "011", "ﾍｲﾜ", "平和", _
                                                  "012", "ｻﾁﾊﾗ", "佐千原", _
                                                  "013", "ﾊｼﾏ", "羽島", _
                                                  "014", "ｷｿｶﾞﾜ", "木曽川", _
                                                  "015", "ﾆｼﾅﾘ", "西成", _
                                                  "016", "ｺｳｴﾝﾄﾞｵﾘ", "公園通", _
                                                  "017", "ｺﾉﾌﾞ", "小信", _
                                                  "018", "ﾄﾐﾀﾞ", "冨田", _
                                                  "019", "ｲﾁﾉﾐﾔﾋｶﾞｼ", "一宮東", _
                                                  "020", "ｵｵｻﾄ", "大里", _
                                                  "021", "ｽｴﾋﾛ", "末広", _
                                                  "022", "ｲﾏﾆｼ", "今西", _
                                                  "023", "ｷｿｶﾞﾜﾋｶﾞｼ", "木曽川東"})
    End Function

End Class
