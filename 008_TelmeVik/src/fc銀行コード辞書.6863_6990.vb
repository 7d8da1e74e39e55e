' Holds fixed branch tables, one private function per four-digit bank code. Each function builds a
' flat string array. Its first three entries are the bank code, the bank's half-width katakana
' name and its kanji name. These are followed by one triple per branch: a three-digit branch code,
' a half-width katakana name and a kanji name. The function passes the requested branch code and
' that array to bankSub and returns bankSub's string as its own result; each call builds its array
' anew as a local.
Partial Public Class fc銀行コード辞書
    '****************************************************************************************************
    ' 機能：指定された銀行コードの支店リストを得る
    '
    ' 返り：支店リスト
    '
    '****************************************************************************************************
    Private Function bankListProc6863(ByVal i支店コード As String) As String
        ' The array holds strict triples after the header: 3 header entries plus 7 branches gives
        ' 24 elements. Branch n (counting from 0) has its code at index 3+3n, so "014" sits at
        ' index 9, with its kana at 10 and its kanji at 11. Adding or removing a branch must add
        ' or remove all three entries together, or every later code shifts into a name slot.
        Dim sMeisyou() As String = {"6863", "ﾜｶｻﾉｳｷﾖｳ", "若狭農協", "001", "ﾎﾝﾃﾝ", "本店", "008", "ｵﾊﾞﾏ", "小浜", _
                                    "014", "ｵｵﾃﾏﾁ", "大手町", "104", "ｶﾐﾅｶ", "上中", "201", "ﾅﾀｼﾖｳ", "名田庄", _
                                    "301", "ﾀｶﾊﾏ", "高浜", "401", "ｵｵｲ", "大飯"}
        ' The branch code goes through unchanged, and bankSub's string comes back as is; this
        ' function adds no checking of its own.
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6874(ByVal i支店コード As String) As String
        ' This table has 13 branches, so 42 elements, numbered from 101 rather than 001; branch
        ' codes are labels, not positions. The kana long vowel is written as an ASCII hyphen in
        ' ﾚ-ｸ. Several kanji names end in 出張所 while their kana does not, so the two name columns
        ' are not letter-for-letter readings of each other.
        Dim sMeisyou() As String = {"6874", "ﾚ-ｸｵｵﾂﾉｳｷﾖｳ", "レーク大津農協", "101", "ﾎﾝﾃﾝ", "本店", "103", "ｾﾀ", "瀬田", _
                                    "105", "ｶﾐﾀﾅｶﾐ", "上田上出張所", "106", "ﾋｶﾞｼｵｵﾂ", "東大津", "108", "ﾐﾅﾐｵｵﾂ", "南大津", _
                                    "113", "ｼｶﾞ", "滋賀出張所", "114", "ﾆｼｵｵﾂ", "西大津", "117", "ｵｺﾞﾄ", "雄琴出張所", _
                                    "118", "ｵｵｷﾞ", "仰木出張所", "120", "ｶﾀﾀﾁﾕｳｵｳ", "堅田中央", "122", "ｲｶﾀﾞﾁ", "伊香立出張所", _
                                    "124", "ｼｶﾞﾁﾖｳ", "志賀町", "126", "ｺﾏﾂ", "小松出張所"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6883(ByVal i支店コード As String) As String
        ' This table has 9 branches, so 30 elements. Code "008" is skipped, and 本店 comes last as
        ' "010", so the head office entry is neither always first nor always "001".
        Dim sMeisyou() As String = {"6883", "ｸｻﾂｼﾉｳｷﾖｳ", "草津市農協", "001", "ｼﾂﾞ", "志津", "002", "ｵｲｶﾐ", "老上", _
                                    "003", "ﾔﾏﾀﾞ", "山田", "004", "ﾄｷﾜ", "常盤", "005", "ｶｻﾇｲ", "笠縫", _
                                    "006", "ｸｻﾂ", "草津", "007", "ｱｵﾊﾞﾅ", "アオバナ", "009", "ｵｲｶﾐﾋｶﾞｼ", "老上東", _
                                    "010", "ﾎﾝﾃﾝ", "本店"}
        ' Every function in this class ends with this same call, differing only in the array it
        ' passes.
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6885(ByVal i支店コード As String) As String
        ' This table has 8 contiguous branches, "001" to "008", so 27 elements, with the head
        ' office at "005".
        Dim sMeisyou() As String = {"6885", "ﾘﾂﾄｳｼﾉｳｷﾖｳ", "栗東市農協", "001", "ｺﾝｾﾞ", "金勝", "002", "ﾊﾔﾏ", "葉山", _
                                    "003", "ﾊﾙﾀ", "治田", "004", "ﾀﾞｲﾎｳ", "大宝", "005", "ﾎﾝﾃﾝ", "本店", _
                                    "006", "ｵﾉ", "小野", "007", "ﾃﾞﾊﾞ", "出庭", "008", "ｵｶﾞｷ", "小柿"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6888(ByVal i支店コード As String) As String
        ' This table has 13 branches in two ranges, "001" to "006" and "100" to "131", so 42
        ' elements; codes ascend within each table here.
        Dim sMeisyou() As String = {"6888", "ｵｳﾐﾌｼﾞﾉｳｷﾖｳ", "おうみ冨士農協", "001", "ﾎﾝﾃﾝ", "本店", "002", "ｵｽﾞ", "小津", _
                                    "003", "ﾀﾏﾂ", "玉津", "004", "ﾊﾔﾉ", "速野", "005", "ﾅｶｽ", "中洲", _
                                    "006", "ｶﾜﾆｼ", "河西", "100", "ﾓﾘﾔﾏ", "守山", "120", "ﾔｽ", "野洲", _
                                    "121", "ｷﾞｵｳ", "祗王", "122", "ｼﾉﾊﾗ", "篠原", "123", "ﾐｶﾐ", "三上", _
                                    "130", "ﾁﾕｳｽﾞ", "中主", "131", "ﾛｸｼﾞﾖｳ", "六条"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6889(ByVal i支店コード As String) As String
        ' This table has 16 branches, so 51 elements. In the kana column small kana are written
        ' full-size, as in ﾎﾝｼﾖ and ﾁﾕｳｵｳ, and other tables follow the same form.
        Dim sMeisyou() As String = {"6889", "ｺｳｶﾉｳｷﾖｳ", "甲賀農協", "011", "ﾎﾝｼﾖ", "本所", "012", "ﾊﾞﾝﾀﾆ", "伴谷", _
                                    "013", "ｶｼﾜｷﾞ", "柏木", "014", "ｷﾌﾞｶﾜ", "貴生川", "021", "ｵｵﾉ", "大野", _
                                    "022", "ﾂﾁﾔﾏ", "土山", "031", "ｺｳｶ", "甲賀", "032", "ｱﾌﾞﾗﾋ", "油日", _
                                    "051", "ｺｳﾅﾝ", "甲南", "052", "ﾀﾂｲｹ", "竜池", "061", "ｸﾓｲ", "雲井", _
                                    "062", "ｼｶﾞﾗｷ", "信楽", "071", "ｺｳｾｲ", "甲西", "074", "ｲﾜﾈ", "岩根", _
                                    "081", "ｲｼﾍﾞ", "石部", "101", "ﾁﾕｳｵｳ", "中央"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6897(ByVal i支店コード As String) As String
        ' This table has 16 branches, all in the 400 range, so 51 elements; the bank's kana name
        ' again uses an ASCII hyphen for the long vowel.
        Dim sMeisyou() As String = {"6897", "ｸﾞﾘ-ﾝｵｳﾐﾉｳｷﾖｳ", "グリーン近江農協", "401", "ﾎﾝﾃﾝ", "本店", "402", "ｱﾂﾞﾁ", "安土", _
                                    "404", "ﾀﾞｲﾅｶﾉｺ", "大中の湖", "405", "ｺﾞｶｼﾖｳ", "五個荘", "407", "ﾉﾄｶﾞﾜ", "能登川", _
                                    "411", "ﾊﾁﾏﾝﾋｶﾞｼ", "八幡東", "412", "ﾊﾁﾏﾝｷﾀ", "八幡北", "416", "ﾊﾁﾏﾝﾆｼ", "八幡西", _
                                    "420", "ﾘﾕｳｵｳ", "竜王", "425", "ﾋﾉﾋｶﾞｼ", "日野東", "426", "ﾋﾉﾆｼ", "日野西", _
                                    "432", "ﾋﾉｷﾀ", "日野北", "435", "ﾖｳｶｲﾁﾐﾅﾐ", "八日市南", "436", "ﾖｳｶｲﾁｷﾀ", "八日市北", _
                                    "439", "ﾖｳｶｲﾁﾆｼ", "八日市西", "440", "ｴｲｹﾞﾝｼﾞ", "永源寺"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6900(ByVal i支店コード As String) As String
        ' This table has a single branch, so the smallest array holds 6 elements: 3 header entries
        ' plus one triple.
        Dim sMeisyou() As String = {"6900", "ｼｶﾞｶﾞﾓｳﾁﾖｳﾉｳｷﾖｳ", "滋賀蒲生町農協", "001", "ﾎﾝﾃﾝ", "本店"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6909(ByVal i支店コード As String) As String
        ' Also a single branch, 6 elements, with the head office named 本所 rather than 本店.
        Dim sMeisyou() As String = {"6909", "ﾋｶﾞｼﾉﾄｶﾞﾜﾉｳｷﾖｳ", "東能登川農協", "001", "ﾎﾝｼﾖ", "本所"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6911(ByVal i支店コード As String) As String
        ' This table has 6 branches, "001" to "005" and then "011", so 21 elements.
        Dim sMeisyou() As String = {"6911", "ｺﾄｳﾉｳｷﾖｳ", "湖東農協", "001", "ﾋｶﾞｼｵｼﾀﾃ", "東押立", "002", "ﾆｼｵｼﾀﾃ", "西押立", _
                                    "003", "ﾄﾖｸﾗ", "豊椋", "004", "ｶｸｲ", "角井", "005", "ﾎﾝｼﾖ", "本所", _
                                    "011", "ﾆｼｵｸﾞﾗ", "西小椋"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6912(ByVal i支店コード As String) As String
        ' This table has 16 branches from "501" to "556", so 51 elements, with the head office
        ' first at "501".
        Dim sMeisyou() As String = {"6912", "ﾋｶﾞｼﾋﾞﾜｺﾉｳｷﾖｳ", "東びわこ農協", "501", "ﾎﾝﾃﾝ", "本店", "502", "ﾋｺﾈﾁﾕｳｵｳ", "彦根中央", _
                                    "507", "ﾋｺﾈﾋｶﾞｼ", "彦根東", "508", "ﾄﾘｲﾓﾄ", "鳥居本", "510", "ﾋｺﾈﾐﾅﾐ", "彦根南", _
                                    "513", "ﾋｺﾈｷﾀ", "彦根北", "521", "ﾊﾀｼﾖｳ", "秦荘", "523", "ﾄﾖｸﾆ", "豊国", _
                                    "524", "ｴﾁｶﾞﾜ", "愛知川", "525", "ﾅｶﾞﾉ", "長野", "532", "ｲﾅｴ", "稲枝", _
                                    "541", "ﾀｶﾞ", "多賀", "551", "ｵｵﾀｷ", "大滝", "552", "ｺｳﾗ", "甲良", _
                                    "554", "ｶﾜｾｶﾒﾔﾏ", "河瀬亀山", "556", "ﾄﾖｻﾄ", "豊郷"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6919(ByVal i支店コード As String) As String
        ' This table has 9 branches, so 30 elements. The head office sits in the middle at "023",
        ' between "021" and "031".
        Dim sMeisyou() As String = {"6919", "ﾚ-ｸｲﾌﾞｷﾉｳｷﾖｳ", "レーク伊吹農協", "001", "ｲﾌﾞｷ", "伊吹", _
                                    "003", "ｶｼﾜﾊﾞﾗ", "柏原", "005", "ｻﾝﾄｳ", "山東", "011", "ﾏｲﾊﾞﾗ", "米原", _
                                    "021", "ｵｳﾐ", "近江", "023", "ﾎﾝﾃﾝ", "本店", "031", "ﾅｶﾞﾊﾏﾋｶﾞｼ", "長浜東", _
                                    "035", "ﾅｶﾞﾊﾏﾐﾅﾐ", "長浜南", "041", "ﾅｶﾞﾊﾏｷﾀ", "長浜北"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6924(ByVal i支店コード As String) As String
        ' This table has 17 branches from "601" to "632", so 54 elements.
        Dim sMeisyou() As String = {"6924", "ｷﾀﾋﾞﾜｺﾉｳｷﾖｳ", "北びわこ農協", "601", "ﾎﾝﾃﾝ", "本店", "605", "ｱｻﾞｲﾄｳﾌﾞ", "浅井東部", _
                                    "606", "ｱｻﾞｲﾆｼ", "浅井西", "608", "ﾄﾗﾋﾒ", "虎姫", "609", "ﾁｸﾌﾞ", "竹生", _
                                    "610", "ｵｵｻﾞﾄ", "大郷", "614", "ﾊﾔﾐ", "速水", "616", "ｱｻﾋ", "朝日", _
                                    "618", "ﾀｶﾂｷ", "高月", "620", "ｺﾎﾘ", "古保利", "622", "ｷﾉﾓﾄ", "木之本", _
                                    "623", "ﾀｶﾄｷ", "高時", "624", "ｽｷﾞﾉ", "杉野", "628", "ｶﾀｵｶ", "片岡", _
                                    "629", "ｼﾓﾖｺﾞ", "下余呉", "631", "ｼｵﾂ", "塩津", "632", "ﾅｶﾞﾊﾗ", "永原"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6931(ByVal i支店コード As String) As String
        ' This table has a single branch whose code is "003", not "001", so 6 elements; a lone
        ' branch is not assumed to be "001".
        Dim sMeisyou() As String = {"6931", "ﾏｷﾉﾁﾖｳﾉｳｷﾖｳ", "マキノ町農協", "003", "ﾎﾝﾃﾝ", "本店"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6932(ByVal i支店コード As String) As String
        ' This table has two branches, so 9 elements.
        Dim sMeisyou() As String = {"6932", "ｲﾏﾂﾞﾁﾖｳﾉｳｷﾖｳ", "今津町農協", "001", "ﾎﾝﾃﾝ", "本店", "002", "ﾋｶﾞｼ", "東"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6933(ByVal i支店コード As String) As String
        ' This table has a single branch, 本所 at "001", so 6 elements.
        Dim sMeisyou() As String = {"6933", "ｼﾝｱｻﾋﾁﾖｳﾉｳｷﾖｳ", "新旭町農協", "001", "ﾎﾝｼﾖ", "本所"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6935(ByVal i支店コード As String) As String
        ' This table has 4 branches, so 15 elements. Here "002" is 本店 while "001" is another
        ' branch, and "004" carries the 出張所 suffix only in kanji.
        Dim sMeisyou() As String = {"6935", "ﾆｼﾋﾞﾜｺﾉｳｷﾖｳ", "西びわこ農協", "001", "ﾀｶｼﾏ", "高島", "002", "ﾎﾝﾃﾝ", "本店", _
                                    "003", "ｸﾂｷ", "朽木", "004", "ﾎﾝｼﾞﾖｳ", "本庄出張所"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6941(ByVal i支店コード As String) As String
        ' This table has 17 branches, "001" to "018" without "008", so 54 elements.
        Dim sMeisyou() As String = {"6941", "ｷﾖｳﾄｼﾉｳｷﾖｳ", "京都市農協", "001", "ﾎﾝﾃﾝ", "本店", "002", "ﾏﾂｵ", "松尾", _
                                    "003", "ｶﾂﾗ", "桂", "004", "ｶﾜｵｶ", "川岡", "005", "ﾀﾞｲｺﾞ", "醍醐", _
                                    "006", "ｻｶﾞﾎｸﾌﾞ", "嵯峨北部", "007", "ｵｵﾐﾔ", "大宮", "009", "ｶﾐｶﾞﾓ", "上賀茂", _
                                    "010", "ﾌｼﾐ", "伏見", "011", "ﾔﾏｼﾅﾅﾝﾌﾞ", "山科南部", "012", "ﾔﾏｼﾅﾎｸﾌﾞ", "山科北部", _
                                    "013", "ｶﾐﾄﾊﾞ", "上鳥羽", "014", "ｻｶﾞ", "嵯峨", "015", "ｺｶﾞ", "久我", _
                                    "016", "ｼﾕｳｶﾞｸｲﾝ", "修学院", "017", "ｷﾂｼﾖｳｲﾝ", "吉祥院", "018", "ｵｵｴ", "大枝"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6956(ByVal i支店コード As String) As String
        ' This table has 19 branches, so 60 elements, running "001" to "014" and then "016" to
        ' "027" with gaps.
        Dim sMeisyou() As String = {"6956", "ｷﾖｳﾄﾁﾕｳｵｳﾉｳｷﾖｳ", "京都中央農協", "001", "ﾎﾝﾃﾝ", "本店", "002", "ｺｳﾀﾘ", "神足", _
                                    "003", "ｵﾄｸﾆ", "乙訓", "004", "ｶｲｲﾝｼﾞ", "海印寺", "005", "ｵｵﾔﾏｻﾞｷ", "大山崎", _
                                    "006", "ﾑｺｳ", "向日", "007", "ﾋｶﾞｼﾑｺｳ", "東向日", "008", "ｵｵﾊﾗﾉ", "大原野", _
                                    "009", "ｸｾﾞ", "久世", "010", "ﾊﾂﾞｶｼ", "羽束師", "011", "ﾖﾄﾞ", "淀", _
                                    "012", "ﾗｸﾅﾝ", "洛南", "013", "ﾑｶｲｼﾞﾏ", "向島", "014", "ｲﾜｸﾗ", "岩倉", _
                                    "016", "ｲﾁﾊﾗﾉ", "市原野", "019", "ﾊﾅｾ", "花背", "023", "ｵｵﾊﾗ", "大原", _
                                    "026", "ﾀｶｵ", "高雄", "027", "ﾀｹﾀﾞ", "竹田出張所"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6961(ByVal i支店コード As String) As String
        ' This table has 17 branches, so 54 elements, with the head office placed last under
        ' "099".
        Dim sMeisyou() As String = {"6961", "ｷﾖｳﾄﾔﾏｼﾛﾉｳｷﾖｳ", "京都やましろ農協", "001", "ﾅｶｳｼﾞ", "中宇治", "003", "ﾆｼｳｼﾞ", "西宇治", _
                                    "005", "ﾋｶﾞｼｳｼﾞ", "東宇治", "010", "ｼﾞﾖｳﾖｳ", "城陽", "011", "ｼﾞﾖｳﾖｳﾐﾅﾐ", "城陽南", _
                                    "013", "ｸﾐﾔﾏﾁﾖｳ", "久御山町", "018", "ﾔﾜﾀｼ", "八幡市", "022", "ｷﾖｳﾀﾅﾍﾞ", "京田辺", _
                                    "026", "ｲﾃﾞﾁﾖｳ", "井手町", "027", "ｳｼﾞﾀﾜﾗﾁﾖｳ", "宇治田原町", "029", "ﾔﾏｼﾛ", "山城", _
                                    "032", "ｾｲｶﾁﾖｳ", "精華町", "037", "ｷﾂﾞ", "木津", "038", "ｶﾓ", "加茂", _
                                    "041", "ﾜﾂﾞｶﾁﾖｳ", "和束町", "044", "ﾐﾅﾐﾔﾏｼﾛﾑﾗ", "南山城村", "099", "ﾎﾝﾃﾝ", "本店"}
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

    Private Function bankListProc6990(ByVal i支店コード As String) As String
        ' This is the largest table: 29 branches, so 90 elements. It has no "001", and the head
        ' office is at "004". The kanji name 大宮 also appears in the 6941 table, so a branch name
        ' alone does not single out one entry across the tables.
        Dim sMeisyou() As String = {"6990", "ｷﾖｳﾄﾉｳｷﾖｳ", "京都農協", "002", "ｿﾉﾍﾞ", "園部", "004", "ﾎﾝﾃﾝ", "本店", _
                                    "005", "ｹｲﾎｸ", "京北", "006", "ﾐﾔﾏ", "美山", "007", "ﾔｷﾞ", "八木", _
                                    "008", "ﾋﾖｼ", "日吉", "009", "ﾀﾝﾊﾞ", "丹波", "010", "ﾐｽﾞﾎ", "瑞穂", _
                                    "011", "ﾜﾁ", "和知", "013", "ﾌｸﾁﾔﾏ", "福知山", "016", "ｶﾒｵｶﾁﾕｳｵｳ", "亀岡中央", _
                                    "019", "ｶﾒｵｶｾｲﾌﾞ", "亀岡西部", "020", "ｶﾒｵｶｵｵｲ", "亀岡大井", "022", "ﾎﾂﾞ", "保津", _
                                    "023", "ｶﾒｵｶﾁﾕｳﾌﾞ", "亀岡中部", "024", "ｶﾒｵｶｶﾜﾋｶﾞｼ", "亀岡川東", "025", "ｼﾉ", "篠", _
                                    "026", "ｲﾜﾀｷ", "岩滝", "028", "ｶﾔ", "加悦", "029", "ﾉﾀﾞｶﾞﾜ", "野田川", _
                                    "030", "ｲﾈ", "伊根", "031", "ﾐﾈﾔﾏ", "峰山", "033", "ｵｵﾐﾔ", "大宮", _
                                    "034", "ｱﾐﾉ", "網野", "036", "ﾔｻｶ", "弥栄", "037", "ﾀｲｻﾞ", "間人", _
                                    "039", "ｸﾐﾊﾏ", "久美浜", "043", "ﾐﾔﾂﾞ", "宮津", "045", "ﾐﾔﾂﾞﾌﾁﾕｳ", "宮津府中"}
        ' As in every other function, the requested code and this table go to bankSub, and its
        ' string is returned unchanged.
        Return Me.bankSub(i支店コード, sMeisyou)
    End Function

End Class
