' Holds part of a branch-code dictionary, with one lookup function for each four-digit institution
' code from 8626 to 8701. Each function builds a flat string array. Its first three elements are
' the institution code and its half-width katakana and kanji names. After that comes one triple
' per branch: a three-digit branch code, a katakana name and a kanji name. The array and the
' caller's branch code go to bankSub, and each function returns that result unchanged, so every
' table must keep the 3 + 3n shape. The functions share no state.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Table for institution 8626. The branch key is passed through untouched, so this function
    ''' does no padding or trimming of it.
    ''' </summary>
    Private Function bankListProc8626(ByVal i支店コード As String) As String

        ' Element 0 repeats the number in the function name, so keep the two in step when editing.
        ' In this table and every other one here, branch codes run in ascending order with gaps,
        ' here from 001 to 175.
        Dim bankList() As String = {"8626", "ｶｽﾔﾉｳｷﾖｳ", "粕屋農協", "001", "ﾎﾝｼﾖ", "本所", "131", "ｼﾒ", "志免", "135", "ｳﾐ", "宇美", "138", "ｽｴ", "須恵", "140", "ﾅｶﾊﾞﾙ", "仲原", "146", "ｵｵｶﾜ", "大川", "148", "ｾﾄ", "勢門", "150", "ｻｻｸﾞﾘ", "篠栗", "151", "ｸﾊﾞﾗ", "久原", "152", "ﾔﾏﾀﾞ", "山田", "160", "ｼﾝｸﾞｳ", "新宮", "162", "ﾀﾁﾊﾞﾅ", "立花", "171", "ｱｵﾔｷﾞ", "青柳", "172", "ｵﾉ", "小野", "175", "ｺｶﾞ", "古賀"}

        ' The result comes straight from bankSub, so this function has no handling of its own for
        ' a branch code that is not in the list.
        Return bankSub(i支店コード, bankList)

    End Function

    Private Function bankListProc8632(ByVal i支店コード As String) As String

        ' Branch codes are stored as three-character text with leading zeros, such as "010", not
        ' as numbers.
        Dim bankList() As String = {"8632", "ﾌｸｵｶｼﾄｳﾌﾞﾉｳｷﾖｳ", "福岡市東部農協", "001", "ﾎﾝﾃﾝ", "本店", "010", "ﾜｼﾞﾛ", "和白", "012", "ﾐﾄﾏ", "三苫", "020", "ｶｼｲ", "香椎", "030", "ﾀﾀﾗ", "多々良", "031", "ﾏﾂｻﾞｷ", "松崎", "040", "ﾊｺｻﾞｷ", "箱崎", "050", "ﾑｼﾛﾀﾞ", "席田", "051", "ﾂｷｸﾞﾏ", "月隈", "052", "ｸｳｺｳﾏｴ", "空港前", "060", "ｼｶ", "志賀"}

        Return bankSub(i支店コード, bankList)

    End Function

    Private Function bankListProc8633(ByVal i支店コード As String) As String

        ' This table holds 33 branches, so it has 3 + 33 × 3 = 102 elements. A dropped or extra
        ' string would push every later triple out of alignment.
        Dim bankList() As String = {"8633", "ﾌｸｵｶｼﾉｳｷﾖｳ", "福岡市農協", "001", "ﾎﾝﾃﾝ", "本店", "010", "ｶﾀｶｽ", "堅粕", "020", "ｲﾀﾂﾞｹ", "板付", "021", "ﾅｶ", "那珂", "022", "ｻﾞﾂｼﾖﾉｸﾏ", "雑餉隈", "030", "ｵｻ", "曰佐", "031", "ｲｼﾞﾘ", "井尻", "040", "ﾐﾔｹ", "三宅", "041", "ﾀﾏｶﾞﾜ", "玉川", "050", "ﾅﾉｶﾜ", "那の川", "060", "ﾊﾅﾊﾀ", "花畑", "070", "ﾋｲｶﾜ", "樋井川", "071", "ﾂﾂﾐ", "堤", "080", "ﾍﾞﾌ", "別府", "090", "ﾊﾗ", "原", "091", "ﾑﾛﾐ", "室見", "092", "ﾅﾅｸﾏ", "七隈", "100", "ﾀｸﾞﾏ", "田隈", "101", "ﾀｸﾞﾏﾆｼ", "田隈西", "110", "ｶﾅﾀｹ", "金武", "120", "ｲｷ", "壱岐", "121", "ﾄｷﾞﾚ", "戸切", "122", "ｼﾓﾔﾏﾄ", "下山門", "130", "ﾒｲﾉﾊﾏ", "姪浜", "140", "ﾉｺ", "能古", "150", "ｲﾏｼﾞﾕｸ", "今宿", "160", "ｲﾏﾂﾞ", "今津", "170", "ｽｾﾝｼﾞ", "周船寺", "180", "ﾓﾄｵｶ", "元岡", "190", "ｷﾀｻﾞｷ", "北崎", "210", "ｲﾙﾍﾞ", "入部", "220", "ﾜｷﾔﾏ", "脇山", "230", "ｳﾁﾉ", "内野"}

        Return bankSub(i支店コード, bankList)

    End Function

    Private Function bankListProc8635(ByVal i支店コード As String) As String

        ' The head-office entry is not always 001. Here it is 015, while 001 names a different
        ' branch.
        Dim bankList() As String = {"8635", "ｲﾄｼﾏﾉｳｷﾖｳ", "糸島農協", "001", "ﾏｴﾊﾞﾙ", "前原", "002", "ｶﾌﾘ", "加布里", "003", "ﾊﾀｴ", "波多江", "005", "ﾗｲｻﾞﾝ", "雷山", "006", "ｲﾄ", "怡土", "008", "ﾌｸﾖｼ", "福吉", "009", "ｾｲﾌﾞ", "西部", "013", "ﾋｷﾂ", "引津", "014", "ｼﾏ", "志摩", "015", "ﾎﾝﾃﾝ", "本店"}

        Return bankSub(i支店コード, bankList)

    End Function

    Private Function bankListProc8636(ByVal i支店コード As String) As String

        ' The kana and kanji columns are not always word for word. For 030 and 044, the kanji name
        ' carries a suffix that the kana name lacks.
        Dim bankList() As String = {"8636", "ﾁｸｼﾉｳｷﾖｳ", "筑紫農協", "001", "ﾎﾝﾃﾝ", "本店", "010", "ｵｵﾉｼﾞﾖｳ", "大野城", "011", "ﾔﾏﾀﾞ", "山田", "012", "ｳｼｸﾋﾞ", "牛頸", "013", "ｼﾓｵｵﾘ", "下大利", "014", "ｵｵﾉﾋｶﾞｼ", "大野東", "020", "ﾀﾞｻﾞｲﾌﾁﾕｳｵｳ", "太宰府中央", "021", "ﾀﾞｻﾞｲﾌ", "太宰府", "022", "ﾐｽﾞｷ", "水城", "023", "ｴﾉｷﾃﾞﾗ", "榎寺", "024", "ﾑｶｲｻﾞﾉ", "向佐野", "030", "ﾌﾂｶｲﾁﾋｶﾞｼ", "二日市東出張所", "031", "ﾐｶｻ", "御笠", "032", "ﾔﾏｴ", "山家", "033", "ﾁｸｼｴｷﾏｴ", "筑紫駅前", "034", "ﾔﾏｸﾞﾁ", "山口", "035", "ﾌﾂｶｲﾁ", "二日市", "036", "ﾊﾘｽﾘ", "針摺", "037", "ﾊﾙﾀﾞ", "原田", "038", "ｱｼｷ", "阿志岐", "040", "ｶｽｶﾞ", "春日", "041", "ﾋｶﾘ", "光", "042", "ﾋﾉﾃﾞ", "日の出", "043", "ｵｵﾄﾞｲ", "大土居", "044", "ｶｽｶﾞｼﾔｸｼﾖﾅｲ", "春日市役所内出張所", "045", "ｶｽｶﾞﾐﾅﾐ", "春日南", "050", "ﾅｶｶﾞﾜ", "那珂川", "051", "ｱﾝﾄｸ", "安徳", "052", "ﾐﾅﾐﾊﾀ", "南畑", "053", "ｶﾀﾅﾜ", "片縄"}

        Return bankSub(i支店コード, bankList)

    End Function

    Private Function bankListProc8645(ByVal i支店コード As String) As String

        ' The head office here is 014, and 001 is an ordinary branch.
        Dim bankList() As String = {"8645", "ﾁｸｾﾞﾝｱｻｸﾗﾉｳｷﾖｳ", "筑前あさくら農協", "001", "ﾀｶｷﾞ", "高木", "003", "ﾐﾅｷﾞ", "三奈木", "004", "ｱﾏｷﾞﾁﾕｳｵｳ", "甘木中央", "012", "ｱｷﾂﾞｷ", "秋月", "014", "ﾎﾝﾃﾝ", "本店", "015", "ｺｲｼﾜﾗ", "小石原", "016", "ﾎｳｼﾕﾔﾏ", "宝珠山", "017", "ﾊｷ", "杷木", "020", "ｼﾜ", "志波", "021", "ｱｻｸﾗ", "朝倉", "024", "ﾐﾜ", "三輪", "026", "ﾔｽ", "夜須"}

        Return bankSub(i支店コード, bankList)

    End Function

    Private Function bankListProc8653(ByVal i支店コード As String) As String

        Dim bankList() As String = {"8653", "ﾆｼﾞﾉｳｷﾖｳ", "にじ農協", "001", "ﾎﾝﾃﾝ", "本店", "004", "ﾖｼｲ", "吉井", "012", "ｳｷﾊ", "浮羽", "023", "ﾀﾇｼﾏﾙ", "田主丸"}

        Return bankSub(i支店コード, bankList)

    End Function

    Private Function bankListProc8656(ByVal i支店コード As String) As String

        ' Codes jump from 014 to 100 for the head-office entry. Ascending order is kept, but the
        ' codes are not contiguous.
        Dim bankList() As String = {"8656", "ﾐｲﾉｳｷﾖｳ", "みい農協", "001", "ｵｺﾞｵﾘ", "小郡", "002", "ｵｺﾞｵﾘﾎｸﾌﾞ", "小郡北部", "003", "ﾀﾃｲｼ", "立石", "004", "ｵｺﾞｵﾘﾅﾝﾌﾞ", "小郡南部", "008", "ｷﾀﾉｾｲﾌﾞ", "北野西部", "009", "ｷﾀﾉﾄｳﾌﾞ", "北野東部", "011", "ﾀﾁｱﾗｲﾁﾕｳｵｳ", "大刀洗中央", "014", "ｷｸﾁ", "菊池", "100", "ﾎﾝｼﾖ", "本所"}

        Return bankSub(i支店コード, bankList)

    End Function

    Private Function bankListProc8660(ByVal i支店コード As String) As String

        Dim bankList() As String = {"8660", "ｸﾙﾒｼﾉｳｷﾖｳ", "久留米市農協", "001", "ﾎﾝﾃﾝ", "本店", "007", "ﾁﾕｳｵｳ", "中央", "009", "ﾅﾝﾌﾞ", "南部", "011", "ﾎｸﾌﾞ", "北部", "014", "ﾄｳﾌﾞ", "東部", "017", "ｾｲﾌﾞ", "西部"}

        Return bankSub(i支店コード, bankList)

    End Function

    Private Function bankListProc8664(ByVal i支店コード As String) As String

        ' This is the smallest shape: one branch triple, so six elements in all. The only branch
        ' code is 010, and there is no 001.
        Dim bankList() As String = {"8664", "ﾐｽﾞﾏﾏﾁﾉｳｷﾖｳ", "三潴町農協", "010", "ﾎﾝｼﾖ", "本所"}

        Return bankSub(i支店コード, bankList)

    End Function

    Private Function bankListProc8667(ByVal i支店コード As String) As String

        ' The head office sits last, at 030, after the branches numbered 001 to 021.
        Dim bankList() As String = {"8667", "ﾌｸｵｶｵｵｷﾉｳｷﾖｳ", "福岡大城農協", "001", "ｵｵｶﾜ", "大川", "011", "ｼﾞﾖｳｼﾞﾏ", "城島", "021", "ｵｵｷ", "大木", "030", "ﾎﾝﾃﾝ", "本店"}

        Return bankSub(i支店コード, bankList)

    End Function

    Private Function bankListProc8668(ByVal i支店コード As String) As String

        Dim bankList() As String = {"8668", "ﾌｸｵｶﾔﾒﾉｳｷﾖｳ", "福岡八女農協", "001", "ﾎﾝﾃﾝ", "本店", "003", "ﾔﾒﾋｶﾞｼ", "八女東", "004", "ﾔﾒｷﾀ", "八女北", "007", "ﾔﾒﾆｼ", "八女西", "011", "ﾊｲﾇﾂﾞｶ", "羽犬塚", "012", "ﾎｸﾌﾞ", "北部", "013", "ﾁｸｺﾞ", "筑後", "017", "ｶﾐﾍﾊﾞﾙ", "上辺春", "019", "ﾀﾁﾊﾞﾅ", "立花", "020", "ｼﾗｷ", "白木", "021", "ｷﾀﾔﾏ", "北山", "022", "ｶﾐﾋﾛｶﾜ", "上広川", "023", "ﾋﾛｶﾜ", "広川", "024", "ｼﾓﾋﾛｶﾜ", "下広川", "026", "ﾎｼﾉ", "星野", "028", "ｼﾞﾖｳﾖｳ", "上陽", "030", "ﾔﾍﾞ", "矢部", "031", "ｸﾛｷ", "黒木", "038", "ｶｻﾊﾗ", "笠原", "039", "ｵｵﾌﾞﾁ", "大渕"}

        Return bankSub(i支店コード, bankList)

    End Function

    Private Function bankListProc8680(ByVal i支店コード As String) As String

        Dim bankList() As String = {"8680", "ﾔﾅｶﾞﾜﾉｳｷﾖｳ", "柳川農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ｶﾏﾁ", "蒲池", "003", "ｼﾖｳﾀﾞｲ", "昭代", "004", "ﾔﾅｶﾞﾜ", "柳川", "009", "ﾔﾏﾄ", "大和", "011", "ｻﾗｶｷﾋﾗｷ", "皿垣開", "012", "ﾐﾂﾊｼ", "三橋"}

        Return bankSub(i支店コード, bankList)

    End Function

    Private Function bankListProc8689(ByVal i支店コード As String) As String

        ' Codes fall in several hundreds ranges (001–009, 102–111, 200 and 302–305), all kept in
        ' one ascending list.
        Dim bankList() As String = {"8689", "ﾐﾅﾐﾁｸｺﾞﾉｳｷﾖｳ", "南筑後農協", "001", "ｷﾞﾝｽｲ", "銀水", "002", "ｶﾐｳﾁ", "上内", "003", "ﾐｲｹ", "三池", "005", "ﾐﾅﾐｵｵﾑﾀ", "南大牟田", "006", "ﾀﾏｶﾞﾜ", "玉川", "009", "ﾄｳｺｳ", "唐岬", "102", "ﾐﾅﾐｾﾀｶ", "南瀬高", "103", "ｵｵｴ", "大江", "104", "ﾎﾝｺﾞｳ", "本郷", "105", "ﾋｶﾞｼﾔﾏ", "東山", "111", "ﾎﾝｼﾖ", "本所", "200", "ﾔﾏｶﾜ", "山川", "302", "ﾀｶﾀﾄｳﾌﾞ", "高田東部", "303", "ｴﾉｳﾗ", "江浦", "304", "ﾋﾗｷ", "開", "305", "ﾌﾀｶﾜ", "二川"}

        Return bankSub(i支店コード, bankList)

    End Function

    Private Function bankListProc8692(ByVal i支店コード As String) As String

        ' Entries 261 and 271 have the same kana/kanji mismatch as the 8636 table, with a suffix
        ' only in the kanji name.
        Dim bankList() As String = {"8692", "ｷﾀｷﾕｳｼﾕｳﾉｳｷﾖｳ", "北九州農協", "001", "ﾎﾝﾃﾝ", "本店", "002", "ｵﾘｵ", "折尾", "004", "ｻﾝｶﾞﾓﾘ", "三ヶ森", "005", "ﾔﾊﾀ", "八幡", "007", "ｱﾉｳ", "穴生", "010", "ｶﾂｷ", "香月", "011", "ｺﾔﾉｾ", "木屋瀬", "013", "ｵｵｸﾗ", "大蔵", "014", "ﾜｶﾏﾂ", "若松", "015", "ﾌﾀｼﾞﾏ", "二島", "016", "ﾄﾊﾞﾀ", "戸畑", "101", "ｵﾝｶﾞ", "遠賀", "102", "ｵｶｶﾞｷ", "岡垣", "105", "ｵｶｶﾞｷﾄｳﾌﾞ", "岡垣東部", "106", "ﾐｽﾞﾏｷ", "水巻", "107", "ｱｼﾔ", "芦屋", "115", "ﾅｶﾏ", "中間", "220", "ｺｸﾗ", "小倉", "221", "ｲｼﾀﾞ", "石田", "230", "ﾆｼﾅｶ", "西中", "240", "ﾋｶﾞｼﾀﾆ", "東谷", "250", "ｸｻﾐ", "朽網", "260", "ﾓｼﾞ", "門司", "261", "ｵｵﾂﾐ", "大積出張所", "270", "ｿﾈ", "曽根", "271", "ﾕｶﾞﾜ", "湯川出張所"}

        Return bankSub(i支店コード, bankList)

    End Function

    Private Function bankListProc8694(ByVal i支店コード As String) As String

        ' There is no 001 entry here. The list starts at 002, and the head office is 005.
        Dim bankList() As String = {"8694", "ﾁﾖｸｱﾝﾉｳｷﾖｳ", "直鞍農協", "002", "ﾄﾝﾉ", "頓野", "003", "ｼﾝﾆﾕｳ", "新入", "005", "ﾎﾝｼﾖ", "本所", "009", "ｺﾀｹ", "小竹", "012", "ﾐﾔﾀ", "宮田", "015", "ﾜｶﾐﾔ", "若宮", "020", "ｸﾗﾃ", "鞍手", "021", "ﾂﾙｷﾞ", "剣"}

        Return bankSub(i支店コード, bankList)

    End Function

    Private Function bankListProc8701(ByVal i支店コード As String) As String

        ' After 001, the codes step by ten from 010 to 100.
        Dim bankList() As String = {"8701", "ﾌｸｵｶｶﾎﾉｳｷﾖｳ", "福岡嘉穂農協", "001", "ﾎﾝｼﾖ", "本所", "010", "ｳｽｲ", "碓井", "020", "ｹｲｾﾝ", "桂川", "030", "ﾎﾅﾐ", "穂波", "040", "ｲﾅﾂｷ", "稲築", "050", "ｼﾖｳﾅｲ", "庄内", "060", "ｶｲﾀ", "頴田", "070", "ｶﾎ", "嘉穂", "080", "ﾔﾏﾀﾞ", "山田", "090", "ﾁｸﾎ", "筑穂", "100", "ｲｲﾂﾞｶ", "飯塚"}

        ' As in the other functions, bankSub receives a local array that is rebuilt on every call.
        Return bankSub(i支店コード, bankList)

    End Function

End Class
