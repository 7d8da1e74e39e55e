' Holds, per bank code from 2606 to 2753, a fixed table of one bank's name and branches, and hands
' it to bankSub together with the caller's branch code. Each function builds a flat string array
' of triples. The first triple is the four-digit bank code, the bank name in half-width katakana
' and the bank name in kanji. Each later triple is a three-digit branch code, the branch name in
' half-width katakana and the branch name in kanji. The functions share no state: each array is
' rebuilt on every call, and bankSub's result is returned unchanged.
Partial Public Class fc銀行コード辞書

    ''' <summary>2606:兵庫県信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2606(ByVal i支店コード As String) As String
        ' The array length must stay a multiple of three. Here one header triple plus 24 branches
        ' gives 75 elements, so branch k (counting from 0) sits at indices 3+3k to 5+3k. For
        ' example, the last branch "620" has k = 23 and occupies indices 72 to 74. Adding or
        ' dropping a single element would shift every later triple out of step.
        Dim iStr() As String = New String() {"2606", "ﾋﾖｳｺﾞｹﾝｼﾝｸﾐ", "兵庫県信組" _
                            , "010", "ﾎﾝﾃﾝ", "本店" _
                            , "020", "ﾋﾖｳｺﾞ", "兵庫" _
                            , "030", "ｻﾝﾉﾐﾔ", "三宮" _
                            , "040", "ｵｵﾊｼ", "大橋" _
                            , "050", "ｱﾘﾉ", "有野" _
                            , "060", "ﾛﾂｺｳﾐﾁ", "六甲道" _
                            , "110", "ｱﾏｶﾞｻｷ", "尼崎" _
                            , "210", "ｶｺｶﾞﾜ", "加古川" _
                            , "220", "ｲﾅﾐ", "稲美" _
                            , "310", "ｵﾉ", "小野" _
                            , "320", "ﾔｼﾛ", "社" _
                            , "330", "ﾆｼﾜｷ", "西脇" _
                            , "340", "ﾔﾁﾖ", "八千代" _
                            , "350", "ﾅｶﾁﾖｳ", "中町" _
                            , "360", "ﾐｷ", "三木" _
                            , "370", "ｶｻｲ", "加西" _
                            , "410", "ﾋﾒｼﾞ", "姫路" _
                            , "420", "ﾀﾂﾉ", "龍野" _
                            , "430", "ｼﾝｸﾞｳ", "新宮" _
                            , "510", "ｻﾝﾀﾞ", "三田" _
                            , "520", "ｻｻﾔﾏ", "篠山" _
                            , "530", "ｶｲﾊﾞﾗ", "柏原" _
                            , "610", "ｱｻｺﾞ", "朝来" _
                            , "620", "ﾄﾖｵｶ", "豊岡"}
        ' The branch code is passed through exactly as received, with no trimming or padding.
        ' Whatever bankSub returns becomes this function's result.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2610:神戸市職員信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2610(ByVal i支店コード As String) As String
        ' Only the head office is listed, under "001", so the table has six elements: indices 0 to
        ' 2 for the bank and 3 to 5 for its one branch.
        Dim iStr() As String = New String() {"2610", "ｺｳﾍﾞｼｼﾖｸｲﾝｼﾝｸﾐ", "神戸市職員信組" _
                            , "001", "ﾎﾝﾃﾝ", "本店"}
        ' With a single entry, any branch code other than "001" differs from every branch string
        ' in this table.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2616:淡陽信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2616(ByVal i支店コード As String) As String
        ' Branch codes here start at "011" rather than "001" and skip values ("015" to "020" and
        ' "022" are absent). The codes are kept as three-character strings with leading zeros, so
        ' "11" and "011" are different values. The table has 24 branches, 25 triples and 75
        ' elements.
        Dim iStr() As String = New String() {"2616", "ﾀﾞﾝﾖｳｼﾝｸﾐ", "淡陽信組" _
                            , "011", "ﾎﾝﾃﾝ", "本店" _
                            , "012", "ﾕﾗ", "由良" _
                            , "013", "ﾓﾉﾍﾞ", "物部" _
                            , "014", "ｼﾓｶﾞﾓ", "下加茂" _
                            , "021", "ｼｽﾞｷ", "志筑" _
                            , "023", "ｲﾜﾔ", "岩屋" _
                            , "024", "ﾄｼﾏ", "富島" _
                            , "025", "ﾑﾛﾂ", "室津" _
                            , "026", "ｸﾞﾝｹﾞ", "郡家" _
                            , "027", "ﾂｼ", "都志" _
                            , "028", "ｶﾘﾔ", "仮屋" _
                            , "031", "ﾐﾅﾄ", "湊" _
                            , "032", "ﾌｸﾗ", "福良" _
                            , "033", "ｲﾁ", "市" _
                            , "034", "ｱﾏ", "阿万" _
                            , "035", "ﾋﾛﾀ", "広田" _
                            , "051", "ｺｳﾍﾞ", "神戸" _
                            , "054", "ｶｺｶﾞﾜ", "加古川" _
                            , "056", "ﾅﾀﾞ", "灘" _
                            , "061", "ﾔﾏｻｷ", "山崎" _
                            , "062", "ｻﾖｳ", "佐用" _
                            , "063", "ｲﾁﾉﾐﾔ", "一宮" _
                            , "066", "ﾋﾒｼﾞ", "姫路" _
                            , "067", "ｱｺｳ", "赤穂"}
        ' The table goes to bankSub alongside the raw code. To add a branch, insert a new triple
        ' in ascending code order above; this call needs no change.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2620:兵庫ひまわり信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2620(ByVal i支店コード As String) As String
        ' Seven consecutive branch codes, "001" to "007", with no gaps: 8 triples and 24 elements.
        Dim iStr() As String = New String() {"2620", "ﾋﾖｳｺﾞﾋﾏﾜﾘｼﾝｸﾐ", "兵庫ひまわり信組" _
                            , "001", "ﾎﾝﾃﾝ", "本店" _
                            , "002", "ｻﾝﾉﾐﾔ", "三宮" _
                            , "003", "ｱﾏｶﾞｻｷ", "尼崎" _
                            , "004", "ﾋﾒｼﾞ", "姫路" _
                            , "005", "ﾆｼﾉﾐﾔ", "西宮" _
                            , "006", "ｶｺｶﾞﾜ", "加古川" _
                            , "007", "ｲﾀﾐ", "伊丹"}
        ' The result comes straight from bankSub, with no post-processing here.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2634:和歌山県医師信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2634(ByVal i支店コード As String) As String
        ' Only the head-office entry "001" is listed, so the table has 6 elements.
        Dim iStr() As String = New String() {"2634", "ﾜｶﾔﾏｹﾝｲｼｼﾝｸﾐ", "和歌山県医師信組" _
                            , "001", "ﾎﾝﾃﾝ", "本店"}
        ' Returned exactly as bankSub produces it.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2661:島根益田信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2661(ByVal i支店コード As String) As String
        ' Code "005" is skipped between "004" and "006", so the table lists six branches in 7
        ' triples (21 elements). The kanji column may hold hiragana, as in "あけぼの" for "007".
        Dim iStr() As String = New String() {"2661", "ｼﾏﾈﾏｽﾀﾞｼﾝｸﾐ", "島根益田信組" _
                            , "001", "ﾎﾝﾃﾝ", "本店" _
                            , "002", "ﾊﾏﾀﾞ", "浜田" _
                            , "003", "ｵﾉ", "小野" _
                            , "004", "ﾆｼﾏｽﾀﾞ", "西益田" _
                            , "006", "ﾀｶﾂ", "高津" _
                            , "007", "ｱｹﾎﾞﾉ", "あけぼの"}
        ' Same hand-off as every other function in this class.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2672:朝銀西信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2672(ByVal i支店コード As String) As String
        ' The lowest branch code is "002", not "001". Codes up to "021" appear with gaps: "004",
        ' "005", "010", "014", "015" and "019" are not listed. That leaves 14 branches, 15 triples
        ' and 45 elements.
        Dim iStr() As String = New String() {"2672", "ﾁﾖｳｷﾞﾝﾆｼｼﾝｸﾐ", "朝銀西信組" _
                            , "002", "ﾎﾝﾃﾝ", "本店" _
                            , "003", "ｸﾗｼｷ", "倉敷" _
                            , "006", "ｶｶﾞﾜ", "香川" _
                            , "007", "ｴﾋﾒ", "愛媛" _
                            , "008", "ｻｶﾞ", "佐賀" _
                            , "009", "ｵｵｲﾀ", "大分" _
                            , "011", "ﾋﾛｼﾏ", "広島" _
                            , "012", "ﾃﾝﾏ", "天満" _
                            , "013", "ﾌｸﾔﾏ", "福山" _
                            , "016", "ｼﾓﾉｾｷ", "下関" _
                            , "017", "ﾄｸﾔﾏ", "徳山" _
                            , "018", "ｳﾍﾞ", "宇部" _
                            , "020", "ﾌｸｵｶ", "福岡" _
                            , "021", "ｷﾀｷﾕｳｼﾕｳ", "北九州"}
        ' Only the listed codes appear in the table handed over; a skipped code such as "010" has
        ' no triple here.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2673:岡山商銀信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2673(ByVal i支店コード As String) As String
        ' The branch codes "002" and "003" and their names match those in bankListProc2672. The
        ' two tables are still independent: each carries its own bank code in the first element,
        ' and editing one leaves the other untouched.
        Dim iStr() As String = New String() {"2673", "ｵｶﾔﾏｼﾖｳｷﾞﾝｼﾝｸﾐ", "岡山商銀信組" _
                            , "002", "ﾎﾝﾃﾝ", "本店" _
                            , "003", "ｸﾗｼｷ", "倉敷"}
        ' The table here has 9 elements.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2674:笠岡信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2674(ByVal i支店コード As String) As String
        ' Fourteen branches, "001" to "014", with no gaps (15 triples, 45 elements). Small kana
        ' are written as full-size half-width characters, as in "ｻﾄｼﾖｳ" and "ﾅｶｼﾖｳ". Kana text
        ' meant to equal these entries must use the same form.
        Dim iStr() As String = New String() {"2674", "ｶｻｵｶｼﾝｸﾐ", "笠岡信組" _
                            , "001", "ﾎﾝﾃﾝ", "本店" _
                            , "002", "ｶﾅｳﾗ", "金浦" _
                            , "003", "ﾋｶﾞｼ", "東" _
                            , "004", "ﾎﾝﾏﾁ", "本町" _
                            , "005", "ｶﾓｶﾞﾀ", "鴨方" _
                            , "006", "ｲﾊﾞﾗ", "井原" _
                            , "007", "ｻﾄｼﾖｳ", "里庄" _
                            , "008", "ﾖﾘｼﾏ", "寄島" _
                            , "009", "ｲﾊﾞﾗﾋｶﾞｼ", "井原東" _
                            , "010", "ｵｶﾔﾏ", "岡山" _
                            , "011", "ｸﾗｼｷ", "倉敷" _
                            , "012", "ﾀﾏｼﾏ", "玉島" _
                            , "013", "ﾅｶｼﾖｳ", "中庄" _
                            , "014", "ﾔｶｹﾞ", "矢掛"}
        ' Passed on to bankSub with the unmodified branch code.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2680:広島市信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2680(ByVal i支店コード As String) As String
        ' Branch codes run from "101" to "147" with gaps, giving 34 branches, 35 triples and 105
        ' elements. The kana "ｼﾖｳｺｳｾﾝﾀ-" ends in an ASCII hyphen-minus rather than the half-width
        ' prolonged mark "ｰ". An exact string match on this kana needs that same character.
        Dim iStr() As String = New String() {"2680", "ﾋﾛｼﾏｼｼﾝｸﾐ", "広島市信組" _
                            , "101", "ﾎﾝﾃﾝ", "本店" _
                            , "102", "ｻｶｲﾏﾁ", "堺町" _
                            , "104", "ｴｷﾏｴ", "駅前" _
                            , "105", "ﾑｶｲﾅﾀﾞ", "向洋" _
                            , "106", "ｵｵｺｳ", "大河" _
                            , "107", "ﾀｶﾉﾊﾞｼ", "鷹の橋" _
                            , "109", "ｶｲﾀ", "海田" _
                            , "110", "ﾊﾂｶｲﾁ", "廿日市" _
                            , "113", "ﾐﾅﾐ", "南" _
                            , "114", "ﾔｹﾞﾝﾎﾞﾘ", "薬研堀" _
                            , "115", "ｺｲ", "己斐" _
                            , "116", "ｼﾉﾉﾒ", "東雲" _
                            , "117", "ﾐｻｻ", "三篠" _
                            , "118", "ﾍｻｶ", "戸坂" _
                            , "119", "ｴﾊﾞ", "江波" _
                            , "120", "ﾃﾞｼﾞﾏ", "出島" _
                            , "121", "ﾖｼﾀﾞ", "吉田" _
                            , "122", "ﾁﾖﾀﾞ", "千代田" _
                            , "123", "ｵｵｱｻ", "大朝" _
                            , "124", "ﾔｽ", "安" _
                            , "125", "ﾅｶﾞﾂｶ", "長束" _
                            , "129", "ﾌﾙｴ", "古江" _
                            , "130", "ｼﾖｳｺｳｾﾝﾀ-", "商工センター" _
                            , "132", "ｻﾂｷｶﾞｵｶ", "五月が丘" _
                            , "133", "ｲﾂｶｲﾁ", "五日市" _
                            , "134", "ﾌﾁﾕｳ", "府中" _
                            , "135", "ｻｲｼﾞﾖｳﾁﾕｳｵｳ", "西条中央" _
                            , "136", "ｶﾍﾞ", "可部" _
                            , "140", "ﾐﾔｳﾁ", "宮内" _
                            , "141", "ﾀｹﾊﾗ", "竹原" _
                            , "142", "ｼﾖｳﾉ", "荘野" _
                            , "143", "ｷﾉｴ", "木江" _
                            , "144", "ﾔｽｳﾗ", "安浦" _
                            , "147", "ｸﾛｾ", "黒瀬"}
        ' The result is bankSub's output for this 105-element table.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2681:広島県信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2681(ByVal i支店コード As String) As String
        ' There are 27 branches between "001" and "040" (28 triples, 84 elements). Kana names
        ' recur across banks: "ﾐｻｻ" also appears for code "117" in bankListProc2680, and "ｶｲﾀ"
        ' appears in three tables. A kana name alone therefore does not identify a bank; the first
        ' element does.
        Dim iStr() As String = New String() {"2681", "ﾋﾛｼﾏｹﾝｼﾝｸﾐ", "広島県信組" _
                            , "001", "ﾎﾝﾃﾝ", "本店" _
                            , "002", "ｺｳｺﾞ", "庚午" _
                            , "005", "ﾌｸﾔﾏ", "福山" _
                            , "006", "ﾔｽﾌﾙｲﾁ", "安古市" _
                            , "007", "ｶｲﾀ", "海田" _
                            , "009", "ﾌﾅｲﾘ", "舟入" _
                            , "010", "ﾋﾛｼﾏｴｷﾏｴ", "広島駅前" _
                            , "011", "ｶﾝﾉﾝ", "観音" _
                            , "012", "ﾐｻｻ", "三篠" _
                            , "013", "ﾐﾅﾐ", "皆実" _
                            , "014", "ｲﾂｶｲﾁ", "五日市" _
                            , "015", "ﾊﾂｶｲﾁ", "廿日市" _
                            , "016", "ｲﾂｶｲﾁｷﾀ", "五日市北" _
                            , "017", "ｸﾏﾉ", "熊野" _
                            , "018", "ｾﾉｶﾞﾜ", "瀬野川" _
                            , "019", "ﾆｼｸﾏﾉ", "西熊野" _
                            , "020", "ﾌｸﾔﾏﾋｶﾞｼ", "福山東" _
                            , "021", "ﾏﾂﾅｶﾞ", "松永" _
                            , "023", "ｵﾉﾐﾁ", "尾道" _
                            , "024", "ﾏﾂﾅｶﾞﾐﾅﾐ", "松永南" _
                            , "026", "ｳﾗｻｷ", "浦崎" _
                            , "028", "ﾐﾊﾗ", "三原" _
                            , "029", "ｶﾍﾞﾆｼﾞﾔﾏ", "可部虹山" _
                            , "030", "ｸﾚ", "呉" _
                            , "036", "ｲﾝﾉｼﾏ", "因島" _
                            , "037", "ｲﾝﾉｼﾏｷﾀ", "因島北" _
                            , "040", "ﾋｶﾞｼｸﾏﾉ", "東熊野"}
        ' Handed to bankSub as in every other function here.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2684:広島商銀信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2684(ByVal i支店コード As String) As String
        ' Codes start at "101", and "102", "110" and "117" are absent. That gives 15 branches, 16
        ' triples and 48 elements.
        Dim iStr() As String = New String() {"2684", "ﾋﾛｼﾏｼﾖｳｷﾞﾝｼﾝｸﾐ", "広島商銀信組" _
                            , "101", "ﾎﾝﾃﾝ", "本店" _
                            , "103", "ﾌｸﾔﾏ", "福山" _
                            , "104", "ｸﾚ", "呉" _
                            , "105", "ｶｲﾀ", "海田" _
                            , "106", "ﾌﾙｲﾁ", "古市" _
                            , "107", "ﾆｼ", "西" _
                            , "108", "ﾋｶﾞｼ", "東" _
                            , "109", "ｲﾂｶｲﾁ", "五日市" _
                            , "111", "ｳﾍﾞ", "宇部" _
                            , "112", "ｼﾓﾉｾｷ", "下関" _
                            , "113", "ｲﾜｸﾆ", "岩国" _
                            , "114", "ﾄｸﾔﾏ", "徳山" _
                            , "115", "ﾊｷﾞ", "萩" _
                            , "116", "ﾔﾏｸﾞﾁ", "山口" _
                            , "118", "ｺｳﾁ", "高知"}
        ' The branch code reaches bankSub as received.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2690:両備信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2690(ByVal i支店コード As String) As String
        ' Fifteen consecutive branch codes, "001" to "015": 16 triples and 48 elements.
        Dim iStr() As String = New String() {"2690", "ﾘﾖｳﾋﾞｼﾝｸﾐ", "両備信組" _
                            , "001", "ﾎﾝﾃﾝ", "本店" _
                            , "002", "ｺｳｻﾞﾝ", "甲山" _
                            , "003", "ｼﾞﾖｳｹﾞ", "上下" _
                            , "004", "ｴｷﾔ", "駅家" _
                            , "005", "ﾌﾁﾕｳﾏﾁ", "府中町" _
                            , "006", "ｸｲ", "久井" _
                            , "007", "ｵｸﾞﾆ", "小国" _
                            , "008", "ｷｻ", "吉舎" _
                            , "009", "ｶﾈﾏﾙ", "金丸" _
                            , "010", "ｻﾝﾜ", "三和" _
                            , "011", "ﾌｸﾔﾏ", "福山" _
                            , "012", "ﾌｸﾔﾏﾋｶﾞｼ", "福山東" _
                            , "013", "ｶﾝﾅﾍﾞ", "神辺" _
                            , "014", "ｼﾝｲﾁ", "新市" _
                            , "015", "ﾌﾁﾕｳﾋｶﾞｼ", "府中東"}
        ' The result comes unchanged from bankSub.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2696:備後信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2696(ByVal i支店コード As String) As String
        ' Thirteen branches, "001" to "013" (14 triples, 42 elements). For "009" the kanji column
        ' reads "内海出張所" while the kana column is only "ｳﾂﾐ", so the two name columns need not
        ' correspond character for character.
        Dim iStr() As String = New String() {"2696", "ﾋﾞﾝｺﾞｼﾝｸﾐ", "備後信組" _
                            , "001", "ﾎﾝﾃﾝ", "本店" _
                            , "002", "ｶﾝﾅﾍﾞ", "神辺" _
                            , "003", "ﾖｺｵ", "横尾" _
                            , "004", "ｼﾝｲﾁ", "新市" _
                            , "005", "ﾐﾔｳﾁ", "宮内" _
                            , "006", "ｴｷﾔ", "駅家" _
                            , "007", "ﾁﾄｾ", "千年" _
                            , "008", "ﾌｸﾔﾏﾐﾅﾐ", "福山南" _
                            , "009", "ｳﾂﾐ", "内海出張所" _
                            , "010", "ｵﾉﾐﾁ", "尾道" _
                            , "011", "ｷﾉｼﾖｳ", "木之庄" _
                            , "012", "ｶﾓ", "加茂" _
                            , "013", "ｱｼﾀﾞ", "芦田"}
        ' Passed through to bankSub without further checks.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2703:山口県信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2703(ByVal i支店コード As String) As String
        ' Four branches, with "002" and "004" absent: 5 triples and 15 elements.
        Dim iStr() As String = New String() {"2703", "ﾔﾏｸﾞﾁｹﾝｼﾝｸﾐ", "山口県信組" _
                            , "001", "ﾎﾝﾃﾝ", "本店" _
                            , "003", "ﾀｶﾁﾎ", "高千帆" _
                            , "005", "ﾆｼｳﾍﾞ", "西宇部" _
                            , "006", "ｱｻ", "厚狭"}
        ' bankSub's result is returned directly.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2721:香川県信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2721(ByVal i支店コード As String) As String
        ' Seventeen branches from "001" to "020", with "004", "005" and "019" absent. That gives
        ' 18 triples and 54 elements.
        Dim iStr() As String = New String() {"2721", "ｶｶﾞﾜｹﾝｼﾝｸﾐ", "香川県信組" _
                            , "001", "ﾎﾝﾃﾝ", "本店" _
                            , "002", "ﾘﾂﾘﾝ", "栗林" _
                            , "003", "ｼﾝﾊﾞｼ", "新橋" _
                            , "006", "ﾔｼﾏ", "屋島" _
                            , "007", "ﾌﾞﾂｼﾖｳｻﾞﾝ", "仏生山" _
                            , "008", "ｴﾝｻﾞ", "円座" _
                            , "009", "ｶﾜﾋｶﾞｼ", "川東" _
                            , "010", "ﾅｶﾞｵ", "長尾" _
                            , "011", "ﾁﾕｳｵｳ", "中央" _
                            , "012", "ｻﾝﾎﾞﾝﾏﾂ", "三本松" _
                            , "013", "ｻｶｲﾃﾞ", "坂出" _
                            , "014", "ﾏﾙｶﾞﾒ", "丸亀" _
                            , "015", "ｺﾄﾋﾗ", "琴平" _
                            , "016", "ｶﾝｵﾝｼﾞ", "観音寺" _
                            , "017", "ﾀｶｾ", "高瀬" _
                            , "018", "ﾄﾉｼﾖｳ", "土庄" _
                            , "020", "ｼﾄﾞ", "志度"}
        ' Same hand-off; new branches belong in the array above, in code order.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2740:土佐信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2740(ByVal i支店コード As String) As String
        ' Two branches, "001" and "002": 3 triples and 9 elements.
        Dim iStr() As String = New String() {"2740", "ﾄｻｼﾝｸﾐ", "土佐信組" _
                            , "001", "ﾎﾝﾃﾝ", "本店" _
                            , "002", "ｳｻ", "宇佐"}
        ' Returned as bankSub produces it.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2741:宿毛商銀信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2741(ByVal i支店コード As String) As String
        ' Two branches, "001" and "002" (9 elements). Here the branch kana "ｽｸﾓ" is the leading
        ' part of the bank kana "ｽｸﾓｼﾖｳｷﾞﾝｼﾝｸﾐ".
        Dim iStr() As String = New String() {"2741", "ｽｸﾓｼﾖｳｷﾞﾝｼﾝｸﾐ", "宿毛商銀信組" _
                            , "001", "ﾎﾝﾃﾝ", "本店" _
                            , "002", "ｽｸﾓ", "宿毛"}
        ' The result comes straight from bankSub.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2751:福岡県庁信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2751(ByVal i支店コード As String) As String
        ' Only the head office "001" is listed; the table has 6 elements.
        Dim iStr() As String = New String() {"2751", "ﾌｸｵｶｹﾝﾁﾖｳｼﾝｸﾐ", "福岡県庁信組" _
                            , "001", "ﾎﾝﾃﾝ", "本店"}
        ' Passed on unchanged.
        Return bankSub(i支店コード, iStr)
    End Function
    ''' <summary>2753:福岡県医師信組のリストを返す</summary>
    ''' <param name="i支店コード">支店コード</param>
    ''' <returns>string</returns>
    Private Function bankListProc2753(ByVal i支店コード As String) As String
        ' Only the head office "001" is listed; the table has 6 elements.
        Dim iStr() As String = New String() {"2753", "ﾌｸｵｶｹﾝｲｼｼﾝｸﾐ", "福岡県医師信組" _
                            , "001", "ﾎﾝﾃﾝ", "本店"}
        ' bankSub's output for this table is the function's result.
        Return bankSub(i支店コード, iStr)
    End Function

End Class
