' Maps a financial institution code and a branch code to a result by building one flat string
' array per institution and passing it, with the requested branch code, to bankSub. Each method
' returns bankSub's result unchanged. Every array has the same layout: the institution code, its
' half-width katakana name and its kanji name, then one triple per branch of branch code, katakana
' name and kanji name. The methods share no state, and each array is rebuilt as a local on every
' call. The number in each method name matches the array's first element, so the two must be
' changed together.
Partial Public Class fc銀行コード辞書
#Region "金融機開毎の内容"

    ''' <summary>
    ''' The branch code is handed to bankSub exactly as received, so any padding or trimming has to
    ''' happen before this call.
    ''' </summary>
    Private Function bankListProc9319(ByVal i支店コード As String) As String
        ' With three header entries, the n-th branch triple starts at index 3 + 3*(n-1). For
        ' example, "112" is the fifth branch, so it sits at index 15 and 溝辺 at index 17. The 14
        ' branches give a length of 45, and any edit must keep the length a multiple of three or
        ' every later triple shifts out of step.
        Dim dat() As String = {"9319", "ｱｲﾗﾉｳｷﾖｳ", "あいら農協", "100", "ﾎﾝｼﾖ", "本所", "101", "ｶｼﾞｷ", "加治木",
                            "105", "ｱｲﾗﾁﾖｳ", "姶良町", "111", "ｶﾓｳ", "蒲生", "112", "ﾐｿﾞﾍﾞ", "溝辺",
                            "116", "ﾖｺｶﾞﾜ", "横川", "118", "ｸﾘﾉ", "栗野", "121", "ﾖｼﾏﾂ", "吉松",
                            "122", "ﾏｷｿﾞﾉ", "牧園", "123", "ﾊﾔﾄ", "隼人", "128", "ｷﾘｼﾏ", "霧島",
                            "130", "ｺｸﾌﾞ", "国分", "135", "ﾏｷﾉﾊﾗ", "牧之原", "140", "ｷﾘｼﾏｼﾔｸｼﾖ", "霧島市役所"}
        ' bankSub's value is returned unchanged, with no fallback here for a branch code missing
        ' from the array.
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9332(ByVal i支店コード As String) As String
        ' The head office is listed under "101", not "100" as in 9319, so no single head-office
        ' code can be assumed across institutions.
        Dim dat() As String = {"9332", "ｿｵｶｺﾞｼﾏﾉｳｷﾖｳ", "そお鹿児島農協", "101", "ﾎﾝｼﾖ", "本所", "110", "ｷﾎｸ", "輝北",
                            "114", "ﾀｶﾗﾍﾞ", "財部", "118", "ｽｴﾖｼ", "末吉", "128", "ﾏﾂﾔﾏ", "松山",
                            "131", "ｼﾌﾞｼ", "志布志", "137", "ｵｵｻｷ", "大崎"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9338(ByVal i支店コード As String) As String
        ' Codes such as "001" are kept as strings because a numeric type would drop the leading
        ' zeros and stop matching three-character input.
        Dim dat() As String = {"9338", "ｱｵｿﾞﾗﾉｳｷﾖｳ", "あおぞら農協", "001", "ﾎﾝｼﾖ", "本所", "002", "ｾｲﾌﾞ", "西部",
                           "003", "ｲｻｷﾀﾞ", "伊崎田"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9341(ByVal i支店コード As String) As String
        ' The kanji column can carry words the katakana column lacks. Here ｺﾄﾌﾞｷ pairs with 寿出張所,
        ' so the two name columns are not interchangeable.
        Dim dat() As String = {"9341", "ｶｺﾞｼﾏｷﾓﾂｷﾉｳｷﾖｳ", "鹿児島きもつき農協", "100", "ﾎﾝｼﾖ", "本所", "101", "ｵｵｱｲﾗ", "大姶良",
                            "107", "ﾄｳﾌﾞ", "東部", "111", "ｺﾄﾌﾞｷ", "寿出張所", "112", "ﾀﾙﾐｽﾞ", "垂水",
                            "118", "ｸｼﾗ", "串良", "121", "ﾋｶﾞｼｸｼﾗ", "東串良", "122", "ｳﾁﾉｳﾗ", "内之浦",
                            "124", "ﾈｼﾞﾒ", "根占", "126", "ｵｵﾈｼﾞﾒ", "大根占", "129", "ﾀｼﾛ", "田代",
                            "131", "ｻﾀ", "佐多", "140", "ｺｳﾔﾏ", "高山"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9347(ByVal i支店コード As String) As String
        ' This is the smallest layout that still holds a branch: a header plus a single triple,
        ' six elements in all.
        Dim dat() As String = {"9347", "ｷﾓﾂｷｱｲﾗﾁﾖｳﾉｳｷﾖｳ", "肝付吾平町農協", "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9353(ByVal i支店コード As String) As String
        ' Here the head office uses "010", another institution-specific value.
        Dim dat() As String = {"9353", "ﾀﾈﾔｸﾉｳｷﾖｳ", "種子屋久農協", "010", "ﾎﾝｼﾖ", "本所", "101", "ﾅｶﾀﾈ", "中種子",
                            "105", "ﾐﾅﾐﾀﾈ", "南種子", "106", "ﾔｸ", "屋久", "107", "ｶﾐﾔｸ", "上屋久"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9363(ByVal i支店コード As String) As String
        ' Here the head office is "020", and the ordinary branches start at "100".
        Dim dat() As String = {"9363", "ｱﾏﾐﾉｳｷﾖｳ", "あまみ農協", "020", "ﾎﾝｼﾖ", "本所", "100", "ﾅｾﾞ", "名瀬",
                            "102", "ｾﾄｳﾁ", "瀬戸内", "104", "ﾀﾂｺﾞｳ", "龍郷", "105", "ｶｻﾘ", "笠利",
                            "106", "ｷｶｲ", "喜界", "107", "ﾄｸﾉｼﾏ", "徳之島", "108", "ﾋｶﾞｼｱﾏｷﾞ", "東天城",
                            "109", "ｲｾﾝ", "伊仙", "110", "ｱﾏｷﾞ", "天城", "111", "ﾜﾄﾞﾏﾘ", "和泊",
                            "112", "ﾁﾅ", "知名", "113", "ﾖﾛﾝ", "与論"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9375(ByVal i支店コード As String) As String
        ' This is the largest table in the group. It has no 本所 entry, and 本店 appears last as
        ' "780". Many kanji names end in 出張所 while their katakana names do not, for example ﾍﾉｺ
        ' with 辺野古出張所.
        Dim dat() As String = {"9375", "ｵｷﾅﾜｹﾝﾉｳｷﾖｳ", "沖縄県農協", "019", "ｸﾆｶﾞﾐ", "国頭", "029", "ｵｵｷﾞﾐ", "大宜味",
                            "039", "ﾋｶﾞｼ", "東", "059", "ﾊﾈﾁﾞ", "羽地", "061", "ﾍﾉｺ", "辺野古出張所",
                            "069", "ｸｼ", "久志", "079", "ﾅｺﾞ", "名護", "089", "ﾔﾌﾞ", "屋部出張所",
                            "099", "ﾅｷｼﾞﾝ", "今帰仁", "109", "ﾓﾄﾌﾞ", "本部", "121", "ﾔﾏﾀﾞ", "山田出張所",
                            "129", "ｵﾝﾅ", "恩納", "139", "ｷﾞﾉｻﾞ", "宜野座", "149", "ｲｴ", "伊江",
                            "159", "ｲﾍﾔ", "伊平屋", "169", "ｲｾﾞﾅ", "伊是名", "171", "ﾅﾐｻﾄ", "並里出張所",
                            "172", "ｲｹﾞｲ", "伊芸出張所", "179", "ｷﾝ", "金武", "209", "ｲｼｶﾜ", "石川",
                            "218", "ｲﾊ", "伊波", "221", "ﾀｶﾊﾗ", "高原", "222", "ﾉﾎﾞﾘｶﾜ", "登川",
                            "229", "ﾐｻﾄ", "美里", "231", "ｺﾞｴｸ", "越来", "232", "ﾓﾛﾐ", "諸見",
                            "239", "ｺｻﾞ", "コザ", "249", "ｶﾂﾚﾝ", "勝連", "259", "ﾖﾅｼﾛ", "与那城",
                            "261", "ﾄﾖﾊﾗ", "豊原", "262", "ｱｶﾐﾁ", "赤道", "269", "ｸﾞｼｶﾜ", "具志川",
                            "271", "ﾋｼﾞﾔ", "比謝出張所", "272", "ｿﾍﾞ", "楚辺出張所", "279", "ﾖﾐﾀﾝ", "読谷",
                            "281", "ｼﾝﾏﾁ", "新町出張所", "282", "ﾁﾔﾀﾝ", "北谷出張所", "289", "ｶﾃﾞﾅ", "嘉手納",
                            "299", "ｷﾀﾅｶｸﾞｽｸ", "北中城", "309", "ﾅｶｸﾞｽｸ", "中城", "311", "ｶﾞﾈｺ", "我如古",
                            "312", "ｵｵﾔﾏ", "大山", "313", "ﾏｼｷ", "真志喜", "314", "ｱｲﾁ", "愛知",
                            "315", "ﾅｶﾞﾀ", "長田", "316", "ﾏｴﾊﾗ", "真栄原", "317", "ｲｻ", "伊佐",
                            "318", "ﾌﾃﾝﾏ", "普天間", "329", "ｷﾞﾉﾜﾝ", "宜野湾", "331", "ｳﾗｿｴｼﾆｼﾊﾗ", "浦添市西原",
                            "332", "ﾔﾌｿ", "屋富祖", "333", "ｳﾁﾏ", "内間", "334", "ﾏｷﾐﾅﾄ", "牧港",
                            "335", "ﾀｸｼ", "沢岻", "336", "ｲｿ", "伊祖", "337", "ｺﾜﾝ", "小湾",
                            "349", "ｳﾗｿｴ", "浦添", "351", "ｻｶﾀ", "坂田出張所", "352", "ﾆｼﾊﾗﾁﾖｳﾖﾅｼﾛ", "西原町与那城出張所",
                            "359", "ﾆｼﾊﾗ", "西原", "401", "ｼﾕﾘ", "首里", "409", "ｼﾕﾘｼﾞﾖｳｶﾏﾁ", "首里城下町",
                            "411", "ｺｸﾊﾞ", "国場", "412", "ﾏｶﾋﾞ", "真嘉比", "413", "ｱｼﾞﾔ", "安謝",
                            "414", "ﾊﾝﾀｶﾞﾜ", "繁多川", "415", "ﾀﾞｲﾄﾞｳ", "大道", "416", "ﾖｷﾞ", "与儀",
                            "417", "ｳｴﾏ", "上間", "429", "ﾏﾜｼ", "真和志", "431", "ｷﾀｵﾛｸ", "北小禄",
                            "432", "ｵﾛｸ", "小禄", "439", "ﾀｶﾗ", "高良", "441", "ﾄﾐｸﾞｽｸｼﾔｸｼﾖﾅｲ", "豊見城市役所内",
                            "442", "ﾏﾀﾞﾝﾊﾞｼ", "真玉橋", "449", "ﾄﾐｸﾞｽｸ", "豊見城", "450", "ｲﾄﾏﾝ", "糸満",
                            "451", "ｼｵｻﾞｷ", "潮崎", "479", "ﾐﾜ", "三和", "509", "ｸﾞｼｶﾐ", "具志頭",
                            "519", "ﾀﾏｸﾞｽｸ", "玉城", "529", "ﾁﾈﾝ", "知念", "539", "ｻｼｷ", "佐敷",
                            "549", "ﾖﾅﾊﾞﾙ", "与那原", "559", "ｵｵｻﾞﾄ", "大里", "563", "ｱｽﾞﾏ", "あずま",
                            "569", "ｺﾁﾝﾀﾞ", "東風平", "571", "ﾊｴﾊﾞﾙﾁﾕｳﾌﾞ", "南風原中部", "573", "ﾊｴﾊﾞﾙﾁﾖｳﾔｸﾊﾞ", "南風原町役場",
                            "579", "ﾊｴﾊﾞﾙ", "南風原", "589", "ﾂｶｻﾞﾝ", "津嘉山", "592", "ｸﾒｼﾞﾏｸﾞｼｶﾜ", "久米島具志川",
                            "599", "ｸﾒｼﾞﾏ", "久米島", "609", "ﾄｶｼｷ", "渡嘉敷", "619", "ﾐﾅﾐﾀﾞｲﾄｳ", "南大東",
                            "629", "ｷﾀﾀﾞｲﾄｳ", "北大東", "639", "ｱｸﾞﾆ", "粟国", "701", "ﾋﾗﾗ", "平良",
                            "702", "ｸﾞｽｸﾍﾞ", "城辺", "703", "ｳｴﾉ", "上野", "704", "ﾀﾗﾏ", "多良間",
                            "719", "ｼﾓﾁﾞ", "下地", "729", "ｲﾗﾌﾞ", "伊良部", "749", "ﾔｴﾔﾏ", "八重山",
                            "759", "ｵｵﾊﾏ", "大浜", "768", "ﾖﾅｸﾞﾆ", "与那国", "780", "ﾎﾝﾃﾝ", "本店"}
        ' The branch code and the whole table go to bankSub just as in the smaller institutions.
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9450(ByVal i支店コード As String) As String
        ' From this institution on, the head office is usually named 本店 under "001", not 本所.
        Dim dat() As String = {"9450", "ﾎﾂｶｲﾄﾞｳｼﾝｷﾞﾖﾚﾝ", "北海道信漁連", "001", "ﾎﾝﾃﾝ", "本店", "002", "ｵﾀﾙ", "小樽",
                            "004", "ﾊｺﾀﾞﾃ", "函館", "007", "ｸｼﾛ", "釧路", "008", "ﾈﾑﾛ", "根室",
                            "009", "ｷﾀﾐ", "北見", "010", "ﾜﾂｶﾅｲ", "稚内"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9451(ByVal i支店コード As String) As String
        ' Only two branches are listed, and the second one, "090", is not adjacent to the head
        ' office code.
        Dim dat() As String = {"9451", "ｱｵﾓﾘｹﾝｼﾝｷﾞﾖﾚﾝ", "青森県信漁連", "001", "ﾎﾝﾃﾝ", "本店", "090", "ｿﾄｶﾞﾊﾏ", "外ヶ浜"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9452(ByVal i支店コード As String) As String
        ' The kanji column is not always kanji: "410" pairs ｸｼﾞ with the hiragana くじ.
        Dim dat() As String = {"9452", "ｲﾜﾃｹﾝｼﾝｷﾞﾖﾚﾝ", "岩手県信漁連", "001", "ﾎﾝﾃﾝ", "本店", "060", "ﾋﾛﾀﾜﾝ", "広田湾",
                            "080", "ｵｵﾌﾅﾄ", "大船渡", "100", "ﾘﾖｳﾘ", "綾里", "110", "ｵｷﾗｲ", "越喜来",
                            "120", "ﾖｼﾊﾏ", "吉浜", "160", "ｶﾏｲｼ", "釜石", "220", "ｵｵﾂﾁﾁﾖｳ", "大槌町",
                            "260", "ﾌﾅｺｼﾜﾝ", "船越湾", "290", "ﾔﾏﾀﾞ", "山田", "310", "ｵﾓｴ", "重茂",
                            "320", "ﾐﾔｺ", "宮古", "330", "ﾀﾛｳ", "田老", "340", "ｵﾓﾄﾊﾏ", "小本浜",
                            "350", "ﾀﾉﾊﾀﾑﾗ", "田野畑村", "370", "ﾌﾀﾞｲﾑﾗ", "普代村", "400", "ﾉﾀﾞﾑﾗ", "野田村",
                            "410", "ｸｼﾞ", "くじ", "500", "ﾀﾈｲﾁ", "種市"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9453(ByVal i支店コード As String) As String
        ' The head office is named 本所 here, and the branch names end in 総合 in both columns.
        Dim dat() As String = {"9453", "ﾐﾔｷﾞｹﾝｷﾞﾖｷﾖｳ", "宮城県漁協", "001", "ﾎﾝｼﾖ", "本所", "002", "ｹｾﾝﾇﾏｿｳｺﾞｳ", "気仙沼総合",
                            "004", "ｼｵｶﾞﾏｿｳｺﾞｳ", "塩釜総合", "220", "ｲｼﾉﾏｷｿｳｺﾞｳ", "石巻総合"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9456(ByVal i支店コード As String) As String
        ' Only the header and the head office are listed here.
        Dim dat() As String = {"9456", "ﾌｸｼﾏｹﾝｼﾝｷﾞﾖﾚﾝ", "福島県信漁連", "001", "ﾎﾝﾃﾝ", "本店"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9457(ByVal i支店コード As String) As String
        ' "140" follows "003" with no codes in between, so branch codes are not contiguous.
        Dim dat() As String = {"9457", "ｲﾊﾞﾗｷｹﾝｼﾝｷﾞﾖﾚﾝ", "茨城県信漁連", "001", "ﾎﾝﾃﾝ", "本店", "002", "ﾅｶﾐﾅﾄ", "那珂湊",
                           "003", "ﾊｻｷ", "波崎", "140", "ｵｵﾂ", "大津"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9461(ByVal i支店コード As String) As String
        ' This table uses "001" with 本所, not 本店.
        Dim dat() As String = {"9461", "ﾁﾊﾞｹﾝｼﾝｷﾞﾖﾚﾝ", "千葉県信漁連", "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9462(ByVal i支店コード As String) As String
        ' This table has the same single-branch layout as 9461: "001" with 本所.
        Dim dat() As String = {"9462", "ﾄｳｷﾖｳﾄｼﾝｷﾞﾖﾚﾝ", "東京都信漁連", "001", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9463(ByVal i支店コード As String) As String
        ' This table has the same six-element layout, but the head office is labelled 本店.
        Dim dat() As String = {"9463", "ｶﾅｶﾞﾜｹﾝｼﾝｷﾞﾖﾚﾝ", "神奈川県信漁連", "001", "ﾎﾝﾃﾝ", "本店"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9466(ByVal i支店コード As String) As String
        ' The kana and kanji names are written in the same half-width and kanji style as the other
        ' tables.
        Dim dat() As String = {"9466", "ﾆｲｶﾞﾀｹﾝｼﾝｷﾞﾖﾚﾝ", "新潟県信漁連", "001", "ﾎﾝﾃﾝ", "本店", "002", "ｻﾄﾞ", "佐渡"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9467(ByVal i支店コード As String) As String
        ' The branch codes step by 80, "080" then "160", which again shows that codes are not
        ' sequential.
        Dim dat() As String = {"9467", "ﾄﾔﾏｹﾝｼﾝｷﾞﾖﾚﾝ", "富山県信漁連", "001", "ﾎﾝﾃﾝ", "本店", "080", "ｳｵﾂﾞ", "魚津",
                            "160", "ﾋﾐ", "氷見"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9468(ByVal i支店コード As String) As String
        ' This table has only the header and a single "001" 本店 triple.
        Dim dat() As String = {"9468", "ｲｼｶﾜｹﾝｼﾝｷﾞﾖﾚﾝ", "石川県信漁連", "001", "ﾎﾝﾃﾝ", "本店"}
        Return bankSub(i支店コード, dat)
    End Function

    Private Function bankListProc9470(ByVal i支店コード As String) As String
        ' This institution returns to the 本所 label for "001". As in the other tables, the katakana
        ' names use full-size letters where small ones would be written, as in ﾎﾝｼﾖ, and new
        ' entries should follow that form.
        Dim dat() As String = {"9470", "ｼｽﾞｵｶｹﾝｼﾝｷﾞﾖﾚﾝ", "静岡県信漁連", "001", "ﾎﾝｼﾖ", "本所", "070", "ｼﾓﾀﾞ", "下田",
                            "160", "ｲｽﾞｲﾄｳ", "伊豆伊東", "250", "ﾆｼｲｽﾞ", "西伊豆", "300", "ﾇﾏﾂﾞ", "沼津",
                            "370", "ﾕｲ", "由比", "430", "ﾔｲﾂﾞ", "焼津", "570", "ｵﾏｴｻﾞｷ", "御前崎",
                            "590", "ﾊﾏﾅ", "浜名"}
        Return bankSub(i支店コード, dat)
    End Function

#End Region
End Class
