' Supplies, for each of a set of four-digit bank codes, a fixed table of that bank's branches and
' hands it, with the caller's branch code, to bankSub, returning bankSub's string unchanged. Every
' method follows one pattern: a local constant holds the bank code, then a single bankSub call
' receives the branch code, the bank code, the bank's half-width katakana and kanji names, and a
' flat run of branch entries of three strings each (branch code, katakana name, kanji name). The
' methods share no state and need no call order, since each call builds its whole argument list
' from literals.
Option Strict On
Option Explicit On

Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Pairs the caller's branch code with 22 branch entries, so bankSub receives 4 + 22 × 3 = 70
    ''' arguments. Being Private, it is reachable only from inside the class.
    ''' </summary>
    Private Function bankListProc8457(i支店コード As String) As String
        ' The constant repeats the digits in the method's name. A method copied for another bank
        ' needs both changed, or the table would be sent under the wrong bank code.
        Const bankCode As String = "8457"
        ' Each entry must stay a complete triple: dropping one field shifts every later code into
        ' a name position. Tracing "006": its triple is "006", "ｵｵｶﾜ", "大川出張所", where the kanji
        ' name carries the sub-branch suffix and the katakana name does not. Codes such as "007"
        ' and "008" have no triple here.
        Return bankSub(i支店コード, _
                       bankCode, "ｴﾋﾒﾀｲｷﾉｳｷﾖｳ", "愛媛たいき農協", _
                        "001", "ﾎﾝｼﾖ", "本所", _
                        "002", "ｵｵｽﾞ", "大洲", _
                        "003", "ｷﾀ", "喜多", _
                        "004", "ﾋﾗﾉ", "平野", _
                        "005", "ｽｹﾞﾀ", "菅田", _
                        "006", "ｵｵｶﾜ", "大川出張所", _
                        "009", "ﾆｲﾔ", "新谷", _
                        "010", "ﾐﾖｼ", "三善出張所", _
                        "011", "ｱﾜｽﾞ", "粟津", _
                        "012", "ｶﾐｽｶﾞｲ", "上須戒出張所", _
                        "013", "ﾐﾅﾐｸﾒ", "南久米出張所", _
                        "028", "ｶﾜﾍﾞ", "河辺出張所", _
                        "034", "ﾋｼﾞｶﾜ", "肱川", _
                        "040", "ｳﾁｺ", "内子", _
                        "041", "ｵｵｾ", "大瀬", _
                        "042", "ﾀﾁｶﾜ", "立川出張所", _
                        "051", "ｲｶｻﾞｷ", "五十崎", _
                        "058", "ﾅｶﾞﾊﾏ", "長浜", _
                        "061", "ｸｼﾕｳ", "櫛生出張所", _
                        "063", "ﾔﾏﾄ", "大和", _
                        "064", "ｼﾗﾀｷ", "白滝出張所", _
                        "071", "ｵｽﾞﾒﾂｾ", "オズメッセ出張所")
    End Function

    ''' <summary>
    ''' Holds 11 branch entries, so bankSub gets 37 arguments.
    ''' </summary>
    Private Function bankListProc8463(i支店コード As String) As String
        Const bankCode As String = "8463"
        ' The head office entry here is "001" with ﾎﾝﾃﾝ/本店, while most other tables use ﾎﾝｼﾖ/本所
        ' for "001". The katakana names use full-size letters where small ones would be read, as
        ' in ﾉｳｷﾖｳ, and new entries in that form match the existing ones.
        Return bankSub(i支店コード, _
                       bankCode, "ﾆｼｳﾜﾉｳｷﾖｳ", "西宇和農協", _
                        "001", "ﾎﾝﾃﾝ", "本店", _
                        "002", "ﾔﾉｻﾞｷ", "矢野崎出張所", _
                        "003", "ｶﾐﾔﾏ", "神山出張所", _
                        "005", "ﾔﾜﾀﾊﾏ", "八幡浜", _
                        "007", "ｵｵｼﾏ", "大島出張所", _
                        "012", "ﾋﾂﾞﾁ", "日土出張所", _
                        "020", "ﾐｶﾒ", "三瓶", _
                        "030", "ﾎﾅｲ", "保内", _
                        "040", "ｲｶﾀ", "伊方", _
                        "050", "ｾﾄ", "瀬戸出張所", _
                        "060", "ﾐｻｷ", "三崎出張所")
    End Function

    ''' <summary>
    ''' Holds 9 branch entries, giving 31 arguments. The codes jump from "004" to "021", so values
    ''' in between have no triple in this table.
    ''' </summary>
    Private Function bankListProc8477(i支店コード As String) As String
        Const bankCode As String = "8477"
        ' Branch codes are three-character strings with leading zeros, so "4" and "004" are
        ' different strings.
        Return bankSub(i支店コード, _
                      bankCode, "ﾋｶﾞｼｳﾜﾉｳｷﾖｳ", "東宇和農協", _
                      "001", "ﾎﾝﾃﾝ", "本店", _
                      "004", "ﾚﾝｹﾞ", "れんげ", _
                      "021", "ﾉﾑﾗ", "野村", _
                      "023", "ﾅｶｽｼﾞ", "中筋", _
                      "026", "ｿｳｶﾞﾜ", "惣川", _
                      "031", "ｼﾛｶﾜ", "城川", _
                      "035", "ｳｵﾅｼ", "魚成", _
                      "041", "ｱｹﾊﾏ", "明浜", _
                      "043", "ﾀｶﾔﾏ", "高山")
    End Function

    ''' <summary>
    ''' Holds 34 branch entries, the longest table here, giving 4 + 34 × 3 = 106 arguments.
    ''' </summary>
    Private Function bankListProc8482(i支店コード As String) As String
        Const bankCode As String = "8482"
        ' Codes are grouped by their hundreds digit ("0xx", then "201" to "251", "301" to "321",
        ' on up to "681"), and each group is kept in ascending order. A new branch fits into its
        ' group by number.
        Return bankSub(i支店コード, _
                       bankCode, "ｴﾋﾒﾐﾅﾐﾉｳｷﾖｳ", "えひめ南農協", _
                              "001", "ﾎﾝｼﾖ", "本所", _
                              "002", "ﾀｶﾐﾂ", "高光", _
                              "003", "ﾐｳﾗ", "三浦", _
                              "004", "ｼﾀﾊﾞ", "下波", _
                              "005", "ｳﾜｳﾐﾀﾞｲｲﾁ", "宇和海第一", _
                              "006", "ｳﾜｳﾐﾀﾞｲﾆ", "宇和海第二", _
                              "011", "ｸｼﾏ", "九島", _
                              "012", "ｸﾉﾑﾗ", "来村", _
                              "201", "ﾀﾁﾏﾁﾕｳｵｳ", "立間中央", _
                              "211", "ﾖｼﾀﾞ", "吉田", _
                              "231", "ｷｻｶﾞﾀ", "喜佐方", _
                              "241", "ｵｸﾅ", "奥南", _
                              "251", "ﾀﾏﾂ", "玉津", _
                              "301", "ﾐﾏﾁﾖｳ", "三間町", _
                              "311", "ﾅﾙﾀｴ", "成妙", _
                              "321", "ﾌﾀﾅ", "二名", _
                              "401", "ｷﾎｸﾋﾛﾐ", "鬼北広見", _
                              "421", "ｱｲｼﾞ", "愛治", _
                              "431", "ﾐｼﾏ", "三島", _
                              "441", "ﾋﾖｼ", "日吉", _
                              "451", "ﾏﾂﾉ", "松野", _
                              "501", "ｲﾜﾏﾂ", "岩松", _
                              "521", "ｷﾖﾐﾂ", "清満", _
                              "531", "ｷﾀﾅﾀﾞ", "北灘", _
                              "561", "ｼﾓﾅﾀﾞ", "下灘", _
                              "601", "ﾐﾅﾐｳﾜｼﾞﾖｳﾍﾝ", "南宇和城辺", _
                              "611", "ｳﾁｳﾐ", "内海", _
                              "621", "ﾐｼﾖｳ", "御荘", _
                              "631", "ﾐﾅﾐ", "南", _
                              "642", "ﾐﾄﾞﾘ", "緑出張所", _
                              "651", "ﾋｶﾞｼｿﾄ", "東外", _
                              "661", "ｲﾂﾎﾟﾝﾏﾂ", "一本松", _
                              "671", "ﾆｼｳﾐ", "西海", _
                              "681", "ﾌｸｳﾗ", "福浦")

    End Function

    ''' <summary>
    ''' Holds 35 branch entries, so bankSub receives 109 arguments. As in the previous table, codes
    ''' fall into hundreds groups from "0xx" up to "501".
    ''' </summary>
    Private Function bankListProc8500(i支店コード As String) As String
        Const bankCode As String = "8500"
        ' The same katakana can occur in two tables, for example ｼﾓﾅﾀﾞ here and in bank 8482. Only
        ' the bank code passed alongside tells such entries apart.
        Return bankSub(i支店コード, _
                       bankCode, "ｴﾋﾒﾁﾕｳｵｳﾉｳｷﾖｳ", "えひめ中央農協", _
                        "001", "ﾎﾝｼﾖ", "本所", _
                        "003", "ﾐﾕｷ", "御幸", _
                        "005", "ﾄﾞｳｺﾞ", "道後", _
                        "008", "ｲﾀﾞｲ", "伊台", _
                        "010", "ｸﾒ", "久米出張所", _
                        "013", "ｸﾜﾊﾞﾗ", "桑原", _
                        "015", "ｼｵﾐ", "潮見", _
                        "016", "ﾕﾗ", "由良出張所", _
                        "018", "ｼﾖｳｾｷ", "生石", _
                        "019", "ﾊﾌﾞ", "垣生", _
                        "021", "ｴﾊﾞﾗ", "荏原", _
                        "022", "ｻｶﾓﾄ", "坂本出張所", _
                        "101", "ﾎｳｼﾞﾖｳﾁﾕｳｵｳ", "北条中央", _
                        "102", "ｱｻﾅﾐ", "浅海", _
                        "103", "ﾅﾝﾊﾞ", "難波", _
                        "104", "ﾀﾃｲﾜ", "立岩", _
                        "105", "ﾏｻｵｶ", "正岡", _
                        "107", "ｺｳﾉ", "河野", _
                        "108", "ｱﾜｲ", "粟井", _
                        "201", "ﾅｶｼﾞﾏ", "中島", _
                        "222", "ﾐﾅﾐﾖｼｲ", "南吉井", _
                        "223", "ｷﾀﾖｼｲ", "北吉井", _
                        "224", "ﾊｲｼ", "拝志", _
                        "231", "ﾐｳﾁ", "三内", _
                        "301", "ｱｿｳ", "麻生", _
                        "302", "ﾐﾔｳﾁ", "宮内", _
                        "303", "ﾄﾍﾞ", "砥部", _
                        "321", "ﾅｶﾔﾏ", "中山", _
                        "323", "ﾋﾛﾀ", "広田出張所", _
                        "331", "ｶﾐﾅﾀﾞ", "上灘", _
                        "332", "ｼﾓﾅﾀﾞ", "下灘", _
                        "403", "ｲﾖﾁﾕｳｵｳ", "伊予中央", _
                        "404", "ﾐﾅﾐﾔﾏｻｷ", "南山崎", _
                        "411", "ﾐﾅﾐｲﾖ", "南伊予", _
                        "501", "ｵﾀﾞ", "小田")
    End Function

    ''' <summary>
    ''' A single branch entry, so bankSub gets 4 + 3 = 7 arguments.
    ''' </summary>
    Private Function bankListProc8511(i支店コード As String) As String
        Const bankCode As String = "8511"
        ' Here bankCode sits on the first line and the two bank names on the next, but the
        ' argument order matches the other methods.
        Return bankSub(i支店コード, bankCode, _
                       "ｳﾏｼﾞﾑﾗﾉｳｷﾖｳ", "馬路村農協", _
                       "001", "ﾎﾝｼﾖ", "本所")
    End Function

    ''' <summary>
    ''' Holds 14 branch entries, giving 46 arguments.
    ''' </summary>
    Private Function bankListProc8512(i支店コード As String) As String
        Const bankCode As String = "8512"
        ' The codes are not contiguous: "009" and "010" are followed by "021", and each later
        ' entry keeps ascending order.
        Return bankSub(i支店コード, bankCode, _
                       "ﾄｻｱｷﾉｳｷﾖｳ", "土佐あき農協", _
                       "001", "ﾎﾝｼﾖ", "本所", _
                       "004", "ﾋｶﾞｼ", "東", _
                       "005", "ｷﾀ", "北", _
                       "009", "ｱﾅﾅｲ", "穴内出張所", _
                       "010", "ｱｶﾉ", "赤野出張所", _
                       "021", "ﾄｳﾖｳ", "東洋", _
                       "041", "ﾑﾛﾄ", "室戸", _
                       "051", "ｷﾗｶﾞﾜ", "吉良川", _
                       "071", "ﾅﾊﾘ", "奈半利", _
                       "081", "ｷﾀｶﾞﾜ", "北川", _
                       "091", "ﾀﾉ", "田野", _
                       "101", "ﾔｽﾀﾞ", "安田", _
                       "121", "ﾜｼﾞｷ", "わじき出張所", _
                       "123", "ｹﾞｲｾｲ", "芸西")
    End Function

    ''' <summary>
    ''' Holds 7 entries, giving 25 arguments. Past "001" the codes step by hundreds ("101" to
    ''' "701"), with no "401".
    ''' </summary>
    Private Function bankListProc8514(i支店コード As String) As String
        Const bankCode As String = "8514"
        Return bankSub(i支店コード, bankCode, _
                       "ﾄｻｶﾐﾉｳｷﾖｳ", "土佐香美農協", _
                       "001", "ﾎﾝｼﾖ", "本所", _
                       "101", "ﾓﾉﾍﾞ", "物部", _
                       "201", "ｶﾎｸ", "香北", _
                       "301", "ﾄｻﾔﾏﾀﾞ", "土佐山田", _
                       "501", "ｱｶｵｶ", "赤岡", _
                       "601", "ﾔｽ", "夜須", _
                       "701", "ｶｶﾞﾐ", "香我美")
    End Function

    ''' <summary>
    ''' Holds 7 branch entries, so bankSub receives 25 arguments.
    ''' </summary>
    Private Function bankListProc8524(i支店コード As String) As String
        Const bankCode As String = "8524"
        Return bankSub(i支店コード, bankCode, _
                       "ﾅﾝｺﾞｸｼﾉｳｷﾖｳ", "南国市農協", _
                       "001", "ﾎﾝｼﾖ", "本所", _
                       "003", "ｸﾚﾀﾞ", "久礼田", _
                       "005", "ｵｺｳ", "岡豊", _
                       "006", "ﾁﾕｳｵｳ", "中央", _
                       "007", "ｵｵｼﾉ", "大篠", _
                       "010", "ﾆﾂｼﾖｳ", "日章", _
                       "012", "ﾐﾜ", "三和")
    End Function

    ''' <summary>
    ''' Two entries, giving 10 arguments.
    ''' </summary>
    Private Function bankListProc8528(i支店コード As String) As String
        Const bankCode As String = "8528"
        Return bankSub(i支店コード, bankCode, _
                        "ﾅｶﾞｵｶﾉｳｷﾖｳ", "長岡農協", _
                        "001", "ﾎﾝｼﾖ", "本所", _
                        "002", "ｴｷﾏｴ", "駅前")
    End Function

    ''' <summary>
    ''' One entry, so bankSub gets 7 arguments, the same shape as bank 8511.
    ''' </summary>
    Private Function bankListProc8536(i支店コード As String) As String
        Const bankCode As String = "8536"
        Return bankSub(i支店コード, bankCode, _
                       "ﾄｳﾁﾉｳｷﾖｳ", "十市農協", _
                       "001", "ﾎﾝｼﾖ", "本所")
    End Function

    ''' <summary>
    ''' Holds 7 branch entries, giving 25 arguments.
    ''' </summary>
    Private Function bankListProc8544(i支店コード As String) As String
        Const bankCode As String = "8544"
        ' The katakana ｵｵｶﾜ also appears under bank 8457. Such a name only identifies a branch
        ' together with its bank code.
        Return bankSub(i支店コード, bankCode, _
                       "ﾄｻﾚｲﾎｸﾉｳｷﾖｳ", "土佐れいほく農協", _
                       "001", "ﾎﾝｼﾖ", "本所", _
                       "003", "ﾀｲ", "田井", _
                       "011", "ﾓﾄﾔﾏ", "本山", _
                       "021", "ｵｵｽｷﾞ", "大杉", _
                       "022", "ｵｵﾀｸﾞﾁ", "大田口", _
                       "024", "ﾋｶﾞｼﾄﾖﾅｶﾞ", "東豊永", _
                       "041", "ｵｵｶﾜ", "大川")
    End Function

    ''' <summary>
    ''' Holds 18 branch entries, so bankSub receives 58 arguments.
    ''' </summary>
    Private Function bankListProc8551(i支店コード As String) As String
        Const bankCode As String = "8551"
        ' The closing parenthesis on its own line ends the call. The last entry, "029", needs no
        ' trailing comma or continuation before it.
        Return bankSub(i支店コード, _
                       bankCode, "ｺｳﾁｼﾉｳｷﾖｳ", "高知市農協", _
                              "001", "ﾎﾝｼﾖ", "本所", _
                              "002", "ｵｵﾂ", "大津", _
                              "004", "ｹﾗ", "介良", _
                              "007", "ﾀｶｽ", "高須", _
                              "008", "ｺﾞﾀﾞｲｻﾝ", "五台山", _
                              "009", "ﾇﾉｼﾀﾞ", "布師田", _
                              "010", "ｲﾂｸ", "一宮", _
                              "013", "ﾊﾀﾞ", "秦", _
                              "015", "ﾐｶﾂﾞｷ", "初月", _
                              "017", "ﾁﾕｳｵｳ", "中央", _
                              "018", "ｳｼｵｴ", "潮江", _
                              "021", "ﾐｻﾄ", "三里", _
                              "023", "ﾅｶﾞﾊﾏ", "長浜", _
                              "024", "ｱｻﾋ", "旭", _
                              "026", "ｶﾓﾀﾞ", "鴨田", _
                              "027", "ｱｻｸﾗ", "朝倉", _
                              "028", "ﾄｻﾔﾏ", "土佐山", _
                              "029", "ｶｶﾞﾐ", "鏡"
               )

    End Function

    ''' <summary>
    ''' One entry, so bankSub gets 7 arguments.
    ''' </summary>
    Private Function bankListProc8559(i支店コード As String) As String
        Const bankCode As String = "8559"
        Return bankSub(i支店コード, bankCode, _
                       "ｺｳﾁﾊﾙﾉﾉｳｷﾖｳ", "高知春野農協", _
                       "001", "ﾎﾝｼﾖ", "本所")
    End Function

    ''' <summary>
    ''' Holds 3 branch entries, giving 13 arguments.
    ''' </summary>
    Private Function bankListProc8575(i支店コード As String) As String
        Const bankCode As String = "8575"
        Return bankSub(i支店コード, bankCode, _
                       "ﾄｻｼﾉｳｷﾖｳ", "土佐市農協", _
                       "001", "ﾎﾝｼﾖ", "本所", _
                       "004", "ﾍﾜ", "戸波", _
                       "008", "ﾆｲ", "新居")
    End Function

    ''' <summary>
    ''' Holds 10 branch entries, giving 34 arguments.
    ''' </summary>
    Private Function bankListProc8582(i支店コード As String) As String
        Const bankCode As String = "8582"
        ' The codes run in tens ("011" to "071") and then "075" and "076", still in ascending
        ' order.
        Return bankSub(i支店コード, bankCode, _
                       "ｺｽﾓｽﾉｳｷﾖｳ", "コスモス農協", _
                       "001", "ﾎﾝｼﾖ", "本所", _
                       "011", "ｱｶﾞﾜ", "吾川", _
                       "021", "ｲｹｶﾞﾜ", "池川", _
                       "031", "ｺﾞﾎｸ", "吾北", _
                       "041", "ﾋﾀﾞｶ", "日高", _
                       "051", "ﾄｶﾉ", "斗賀野", _
                       "061", "ｵﾁ", "越知", _
                       "071", "ﾆﾖﾄﾞ", "仁淀", _
                       "075", "ｲﾉ", "伊野", _
                       "076", "ｴﾀﾞｶﾞﾜ", "枝川出張所")
    End Function

    ''' <summary>
    ''' Holds 9 branch entries, giving 31 arguments, with the closing parenthesis again on its own
    ''' line.
    ''' </summary>
    Private Function bankListProc8589(i支店コード As String) As String
        Const bankCode As String = "8589"
        Return bankSub(i支店コード, bankCode, _
                       "ﾄｻｸﾛｼｵﾉｳｷﾖｳ", "土佐くろしお農協", _
                              "001", "ﾎﾝｼﾖ", "本所", _
                              "002", "ｳﾗﾉｳﾁ", "浦ノ内", _
                              "003", "ｱｿｳ", "吾桑", _
                              "004", "ｽｻｷ", "須崎", _
                              "005", "ｶﾐﾌﾞﾝ", "上分", _
                              "006", "ｵｵﾀﾆ", "大谷出張所", _
                              "011", "ﾊﾔﾏ", "葉山", _
                              "021", "ｸﾚ", "久礼", _
                              "031", "ｶﾐﾉｶｴ", "上ノ加江"
               )
    End Function

    ''' <summary>
    ''' Two entries, so bankSub receives 10 arguments.
    ''' </summary>
    Private Function bankListProc8592(i支店コード As String) As String
        Const bankCode As String = "8592"
        Return bankSub(i支店コード, bankCode, _
                       "ﾂﾉﾔﾏﾉｳｷﾖｳ", "津野山農協", _
                       "001", "ﾎﾝｼﾖ", "本所", _
                       "002", "ﾋｶﾞｼﾂﾉ", "東津野")
    End Function

    ''' <summary>
    ''' Three entries, giving 13 arguments.
    ''' </summary>
    Private Function bankListProc8593(i支店コード As String) As String
        Const bankCode As String = "8593"
        Return bankSub(i支店コード, bankCode, _
                       "ｼﾏﾝﾄﾉｳｷﾖｳ", "四万十農協", _
                       "001", "ﾎﾝｼﾖ", "本所", _
                       "011", "ｵｷﾂ", "興津", _
                       "021", "ｵｵﾉﾐ", "大野見")
    End Function

    ''' <summary>
    ''' Holds 14 branch entries, giving 46 arguments.
    ''' </summary>
    Private Function bankListProc8610(i支店コード As String) As String
        Const bankCode As String = "8610"
        ' ﾐｻｷ is also a branch of bank 8463 with a different code ("060" there, "031" here). The
        ' bank code passed with each table is what keeps them apart.
        Return bankSub(i支店コード, _
                       bankCode, "ｺｳﾁﾊﾀﾉｳｷﾖｳ", "高知はた農協", _
                              "001", "ﾎﾝｼﾖ", "本所", _
                              "002", "ﾅｶﾑﾗﾅﾝﾌﾞ", "中村南部出張所", _
                              "008", "ﾅｶﾑﾗﾄｳﾌﾞ", "中村東部出張所", _
                              "011", "ﾅｶﾑﾗﾎｸﾌﾞ", "中村北部出張所", _
                              "021", "ｽｸﾓ", "宿毛", _
                              "024", "ｽｸﾓﾋｶﾞｼ", "宿毛東出張所", _
                              "031", "ﾐｻｷ", "三崎", _
                              "043", "ｻｶﾞ", "佐賀", _
                              "051", "ｵｵｶﾞﾀ", "大方", _
                              "061", "ﾀｲｼﾖｳ", "大正", _
                              "081", "ﾄｵﾜ", "十和", _
                              "091", "ﾆｼﾄｻ", "西土佐", _
                              "101", "ﾐﾊﾗ", "三原", _
                              "111", "ｵｵﾂｷ", "大月")
    End Function

    ''' <summary>
    ''' Holds 14 branch entries, giving 46 arguments.
    ''' </summary>
    Private Function bankListProc8621(i支店コード As String) As String
        Const bankCode As String = "8621"
        ' Unlike every other table in the class, this one has no "001" entry, because its head
        ' office is "010". A call with "001" finds no triple here.
        Return bankSub(i支店コード, bankCode, _
                       "ﾑﾅｶﾀﾉｳｷﾖｳ", "宗像農協", _
                       "010", "ﾎﾝﾃﾝ", "本店", _
                       "012", "ｱｶﾏ", "赤間", _
                       "013", "ｶﾄｳ", "河東", _
                       "014", "ﾅﾝｺﾞｳ", "南郷", _
                       "015", "ﾄｳｺﾞｳ", "東郷", _
                       "016", "ｱｶﾏｴｷﾏｴ", "赤間駅前", _
                       "017", "ｼﾞﾕｳｶﾞｵｶ", "自由ケ丘", _
                       "021", "ｼﾞﾝｺﾞｳ", "神興", _
                       "022", "ｶﾐｻｲｺﾞｳ", "上西郷", _
                       "026", "ﾌｸﾏ", "福間", _
                       "031", "ﾂﾔｻﾞｷ", "津屋崎", _
                       "041", "ﾀｼﾏ", "田島", _
                       "042", "ｲｹﾉ", "池野", _
                       "051", "ｵｵｼﾏ", "大島")
    End Function


End Class
