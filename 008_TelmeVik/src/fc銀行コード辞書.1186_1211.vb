' Maps a bank code from 1186 to 1211 to a private function that builds that bank's branch table as
' a flat string array, and passes it with the caller's branch code to bankSub. Each function
' returns bankSub's result unchanged. Every table is laid out in triples: the first triple is the
' four-digit bank code with its half-width katakana name and kanji name, and each later triple is
' a three-digit branch code with its two names. The functions share no fields and build a new
' array on each call, so one table can be edited without affecting the others.
Partial Public Class fc銀行コード辞書
    ''' <summary>
    ''' Private, so it can only be called from inside fc銀行コード辞書. i支店コード is not trimmed, padded or
    ''' checked here; whatever the caller passes goes straight to bankSub.
    ''' </summary>
    Private Function bankListProc1186(ByVal i支店コード As String) As String
        ' Indexes 0 to 2 hold the bank header, and branch k (counting from 1) sits at indexes 3k
        ' to 3k+2. For example, "004" 泉 is branch 2 at indexes 6, 7 and 8. Every added entry must
        ' add exactly three strings, or each later code slides into a name slot.
        Dim p_BankList() As String = {"1186", "ﾋﾏﾜﾘｼﾝｷﾝ", "ひまわり信金", _
                                        "002", "ｵﾅﾊﾏ", "小名浜", _
                                        "004", "ｲｽﾞﾐ", "泉", _
                                        "006", "ﾕﾓﾄ", "湯本", _
                                        "007", "ｳｴﾀﾞ", "植田", _
                                        "008", "ﾆｼｷ", "錦", _
                                        "009", "ﾅｺｿ", "勿来", _
                                        "010", "ﾄｵﾉ", "遠野", _
                                        "013", "ｶｼﾏ", "鹿島", _
                                        "014", "ﾅｶｵｶ", "中岡", _
                                        "062", "ﾎﾝﾃﾝ", "本店", _
                                        "063", "ﾖﾂｸﾗ", "四倉", _
                                        "064", "ﾄﾖﾏ", "豊間", _
                                        "066", "ｳﾁｺﾞｳ", "内郷", _
                                        "069", "ﾋﾗｸﾎﾞ", "平窪", _
                                        "070", "ﾖｼﾏ", "好間", _
                                        "071", "ﾁﾕｳｵｳﾀﾞｲ", "中央台"}

        ' The whole table goes to bankSub, header included, and this function adds no logic of its
        ' own. So the result for a code that is not listed, such as "003" in this table, is
        ' decided entirely inside bankSub.
        Return Me.bankSub(i支店コード, p_BankList)

        End Function
    Private Function bankListProc1188(ByVal i支店コード As String) As String
        ' Codes are kept in ascending order, with gaps where no branch is listed (011 is absent).
        ' In the kana column each voicing mark is its own half-width character, so ﾌﾀﾊﾞ is four
        ' characters for three sounds. Its length does not match the length of the kanji name.
        Dim p_BankList() As String = {"1188", "ｱﾌﾞｸﾏｼﾝｷﾝ", "あぶくま信金", _
                                        "002", "ﾎﾝﾃﾝ", "本店", _
                                        "003", "ﾄﾐｵｶ", "富岡", _
                                        "004", "ｵﾀﾞｶ", "小高", _
                                        "005", "ﾅﾐｴ", "浪江", _
                                        "006", "ｿｳﾏ", "相馬", _
                                        "007", "ﾋﾛﾉ", "広野", _
                                        "008", "ﾋｶﾞｼ", "東", _
                                        "009", "ｲｲﾀﾞﾃ", "飯舘", _
                                        "010", "ｼﾝﾁ", "新地", _
                                        "012", "ﾋｻﾉﾊﾏ", "久之浜", _
                                        "013", "ﾌﾀﾊﾞ", "双葉", _
                                        "014", "ﾖﾉﾓﾘ", "夜の森", _
                                        "015", "ｵｵｸﾏ", "大熊", _
                                        "016", "ﾜﾀﾘ", "亘理", _
                                        "017", "ｲﾜｷ", "いわき"}

        ' The same hand-off as every other table here. A change to how results are produced
        ' belongs in bankSub, not in these list functions.
        Return Me.bankSub(i支店コード, p_BankList)

        End Function
    Private Function bankListProc1189(ByVal i支店コード As String) As String
        ' This table has eight triples, 24 strings in all. By the 3k rule, "003" ﾓﾄﾐﾔ 本宮 sits at
        ' indexes 9 to 11. The kana is the branch's reading, not a letter-by-letter rendering of
        ' the kanji.
        Dim p_BankList() As String = {"1189", "ﾆﾎﾝﾏﾂｼﾝｷﾝ", "二本松信金", _
                                        "001", "ﾎﾝﾃﾝ", "本店", _
                                        "002", "ﾈｻﾞｷ", "根崎", _
                                        "003", "ﾓﾄﾐﾔ", "本宮", _
                                        "004", "ｲﾜｼﾛ", "岩代", _
                                        "005", "ﾄｳﾜ", "東和", _
                                        "006", "ｱﾀﾞﾁ", "安達", _
                                        "007", "ｶﾅｲﾛ", "金色"}

        Return Me.bankSub(i支店コード, p_BankList)

        End Function
    Private Function bankListProc1190(ByVal i支店コード As String) As String
        ' No name in the kana column of this file uses small kana: ﾁﾕｳｵｳﾀﾞｲ in 1186 and ﾎﾝﾁﾖｳ in
        ' 1204 write the glide sounds full-size. New entries should follow the same form so the
        ' column stays uniform. Codes here jump from 025 to 032 and from 035 to 041.
        Dim p_BankList() As String = {"1190", "ﾌｸｼﾏｼﾝｷﾝ", "福島信金", _
                                        "001", "ﾎﾝﾃﾝ", "本店", _
                                        "004", "ｴｷﾏｴ", "駅前", _
                                        "005", "ﾋｶﾞｼ", "東", _
                                        "006", "ﾆｼ", "西", _
                                        "007", "ｷﾀ", "北", _
                                        "009", "ﾔｼﾏﾀﾞ", "八島田", _
                                        "010", "ﾓﾘｱｲ", "森合", _
                                        "011", "ﾐﾅﾐ", "南", _
                                        "012", "ﾖｼｲﾀﾞ", "吉井田", _
                                        "013", "ｵｶﾔﾏ", "岡山", _
                                        "014", "ﾎｳﾗｲ", "ほうらい", _
                                        "015", "ｾﾉｳｴ", "瀬上", _
                                        "016", "ｶﾏﾀ", "鎌田", _
                                        "018", "ﾋﾗﾉ", "平野", _
                                        "019", "ｲｲｻﾞｶ", "飯坂", _
                                        "020", "ﾏﾂｶﾜ", "松川", _
                                        "021", "ｺｵﾘ", "桑折", _
                                        "024", "ｸﾆﾐ", "国見", _
                                        "025", "ﾀﾞﾃ", "伊達", _
                                        "032", "ﾔﾅｶﾞﾜ", "梁川", _
                                        "033", "ﾎﾊﾞﾗ", "保原", _
                                        "034", "ｶｹﾀﾞ", "掛田", _
                                        "035", "ﾂｷﾀﾞﾃ", "月舘", _
                                        "041", "ｶﾜﾏﾀ", "川俣", _
                                        "043", "ｲｲﾉ", "飯野"}

        ' The list holds 25 branches plus the header, 78 strings, all rebuilt on each call before
        ' bankSub sees them.
        Return Me.bankSub(i支店コード, p_BankList)

        End Function
    Private Function bankListProc1203(ByVal i支店コード As String) As String
        ' Branch names repeat across banks. ﾏｴﾊﾞｼ 前橋 appears under 1203, 1204, 1206, 1208 and
        ' 1210, so only the bank code and branch code together pin down one branch. Within this
        ' table ﾏｴﾊﾞｼ is also the start of ﾏｴﾊﾞｼﾐﾅﾐ.
        Dim p_BankList() As String = {"1203", "ﾀｶｻｷｼﾝｷﾝ", "高崎信金", _
                                        "001", "ﾎﾝﾃﾝ", "本店", _
                                        "002", "ﾐﾅﾐ", "南", _
                                        "003", "ｷﾀ", "北", _
                                        "004", "ｲｲﾂﾞｶ", "飯塚", _
                                        "005", "ｸﾗｶﾞﾉ", "倉賀野", _
                                        "006", "ﾑﾛﾀﾞ", "室田", _
                                        "007", "ﾋｶﾞｼ", "東", _
                                        "008", "ｲﾉ", "井野", _
                                        "010", "ﾆｼ", "西", _
                                        "011", "ﾏｴﾊﾞｼ", "前橋", _
                                        "012", "ﾏｴﾊﾞｼﾐﾅﾐ", "前橋南", _
                                        "013", "ﾄﾖｵｶ", "豊岡", _
                                        "014", "ｼﾝﾏｴﾊﾞｼ", "新前橋", _
                                        "015", "ﾀｶｻｷｲﾁﾊﾞ", "高崎市場", _
                                        "016", "ﾅｶｲ", "中居", _
                                        "017", "ﾊﾏｶﾞﾜ", "浜川", _
                                        "018", "ｶｲｻﾞﾜ", "貝沢", _
                                        "019", "ﾔﾅｶ", "矢中", _
                                        "020", "ｸﾞﾝﾏﾏﾁ", "群馬町", _
                                        "021", "ﾐｻﾄ", "箕郷", _
                                        "022", "ﾛｸｺﾞｳ", "六郷", _
                                        "023", "ｼﾓﾄﾖｵｶ", "下豊岡", _
                                        "024", "ｻﾉ", "佐野", _
                                        "025", "ｲｼﾊﾗ", "石原", _
                                        "026", "ﾖｼｲ", "吉井", _
                                        "027", "ﾀﾏﾑﾗ", "玉村"}

        ' i支店コード reaches bankSub exactly as received. A code of "1" rather than "001" arrives as
        ' "1", because nothing here pads it.
        Return Me.bankSub(i支店コード, p_BankList)

        End Function
    Private Function bankListProc1204(ByVal i支店コード As String) As String
        ' Codes skip 008, 020, 025 to 028, 032, 034 and 042. The position of a triple therefore
        ' cannot stand in for its branch code: "009" is the eighth branch, at indexes 24 to 26.
        ' The code string itself must stay in the array.
        Dim p_BankList() As String = {"1204", "ｷﾘﾕｳｼﾝｷﾝ", "桐生信金", _
                                        "001", "ﾎﾝﾃﾝ", "本店", _
                                        "002", "ﾎﾝﾁﾖｳ", "本町", _
                                        "003", "ﾆｼ", "西", _
                                        "004", "ｼﾝｷﾘﾕｳ", "新桐生", _
                                        "005", "ｵｵﾏﾏ", "大間々", _
                                        "006", "ｵｵﾀ", "太田", _
                                        "007", "ｱｲｵｲ", "相生", _
                                        "009", "ｵｵﾀﾆｼ", "太田西", _
                                        "010", "ﾏｴﾊﾞｼ", "前橋", _
                                        "011", "ﾋﾛｻﾜ", "広沢", _
                                        "012", "ｶｻｶｹ", "笠懸", _
                                        "013", "ｶﾜｳﾁ", "川内", _
                                        "014", "ﾋｶﾞｼ", "東", _
                                        "015", "ｻｶｲﾉ", "境野", _
                                        "016", "ﾀｶﾊﾔｼ", "高林", _
                                        "017", "ﾔﾌﾞﾂﾞｶ", "薮塚", _
                                        "018", "ｸﾆｻﾀﾞ", "国定", _
                                        "019", "ｳﾒﾀﾞ", "梅田", _
                                        "021", "ﾎﾘｺﾞﾒ", "堀込", _
                                        "022", "ｲｾｻｷ", "伊勢崎", _
                                        "023", "ｸｸﾞｳ", "久宮", _
                                        "024", "ﾆﾂﾀ", "新田", _
                                        "029", "ﾐﾄﾞﾘ", "みどり", _
                                        "030", "ﾀﾏﾑﾗ", "玉村", _
                                        "031", "ｲｾｻｷﾆｼ", "伊勢崎西", _
                                        "033", "ｳﾁｶﾞｼﾏ", "内ヶ島", _
                                        "035", "ﾆﾗｶﾞﾜ", "韮川", _
                                        "036", "ｲｾｻｷﾋｶﾞｼ", "伊勢崎東", _
                                        "037", "ｲｾｻｷﾐﾅﾐ", "伊勢崎南", _
                                        "038", "ｻｶｲ", "境", _
                                        "039", "ｵｵｲｽﾞﾐ", "大泉", _
                                        "040", "ﾏｴﾊﾞｼﾋｶﾞｼ", "前橋東", _
                                        "041", "ﾄﾖｳｹ", "豊受", _
                                        "043", "ｱｶﾎﾞﾘ", "赤堀"}

        ' This is the same delegation as the other tables. The 34 branch triples are passed in the
        ' order written.
        Return Me.bankSub(i支店コード, p_BankList)

        End Function
    Private Function bankListProc1206(ByVal i支店コード As String) As String
        ' The two name columns are not character-for-character conversions of each other. The
        ' header kana ｱｲｵ-ｼﾝｷﾝ uses an ASCII hyphen, and entry 019 mixes ASCII "TBS" with
        ' half-width kana while its kanji form uses full-width ＴＢＳ. Entry 135 pairs ｵｵﾀ with
        ' 太田営業部. Codes also leap from 020 to 130, so branch codes are not confined to a dense low
        ' range.
        Dim p_BankList() As String = {"1206", "ｱｲｵ-ｼﾝｷﾝ", "アイオー信金", _
                                        "001", "ﾎﾝﾃﾝ", "本店", _
                                        "002", "ｵｵﾃﾏﾁ", "大手町", _
                                        "003", "ｻｶｲ", "境", _
                                        "004", "ｳｴﾊｽ", "うえはす", _
                                        "005", "ﾐﾔｺﾞｳ", "宮郷", _
                                        "006", "ｷﾀ", "北", _
                                        "007", "ﾓﾛ", "茂呂", _
                                        "008", "ｱｽﾞﾏ", "あずま", _
                                        "009", "ﾅﾜ", "名和", _
                                        "010", "ﾏｴﾊﾞｼ", "前橋", _
                                        "011", "ｱｶﾎﾞﾘ", "赤堀", _
                                        "012", "ﾌﾁﾅ", "渕名", _
                                        "014", "ﾄﾖｳｹ", "豊受", _
                                        "016", "ﾆﾂﾀ", "新田", _
                                        "017", "ﾀﾏﾑﾗ", "玉村", _
                                        "019", "TBSﾊｳｼﾞﾝｸﾞ", "ＴＢＳハウジング", _
                                        "020", "ｼﾞﾖｳｻｲ", "城西", _
                                        "130", "ﾄﾘﾉｺﾞｳ", "鳥之郷", _
                                        "135", "ｵｵﾀ", "太田営業部", _
                                        "136", "ﾀｶﾊﾔｼ", "高林", _
                                        "139", "ﾆﾗｶﾞﾜ", "韮川"}

        ' Because the table is local, a change to entry 019 or 135 above affects only lookups
        ' under bank 1206.
        Return Me.bankSub(i支店コード, p_BankList)

        End Function
    Private Function bankListProc1208(ByVal i支店コード As String) As String
        ' Codes here run 001 to 017 with no gaps, so each code matches its triple number. For
        ' example, "010" is branch 10 at indexes 30 to 32. Only this table and 1189 have that
        ' property, so nothing should rely on it.
        Dim p_BankList() As String = {"1208", "ﾄﾈｸﾞﾝｼﾝｷﾝ", "利根郡信金", _
                                        "001", "ﾎﾝﾃﾝ", "本店", _
                                        "002", "ﾅｶﾏﾁ", "中町", _
                                        "003", "ﾐﾅｶﾐ", "水上", _
                                        "004", "ﾆｲﾊﾙ", "新治", _
                                        "005", "ｵﾂｶｲ", "追貝", _
                                        "006", "ｼﾌﾞｶﾜ", "渋川", _
                                        "007", "ﾏｴﾊﾞｼ", "前橋", _
                                        "008", "ﾂｷﾖﾉ", "月夜野", _
                                        "009", "ｽｽﾞﾘﾀﾞ", "硯田", _
                                        "010", "ｷﾀ", "北", _
                                        "011", "ｺﾓﾁ", "子持", _
                                        "012", "ｼﾖｳﾜ", "昭和", _
                                        "013", "ｶﾀｼﾅ", "片品", _
                                        "014", "ﾆｼ", "西", _
                                        "015", "ｶﾜﾊﾞ", "川場", _
                                        "016", "ｼﾗｻﾜ", "白沢", _
                                        "017", "ﾏｴﾊﾞｼﾆｼ", "前橋西"}

        ' The array is handed over whole. Even a code beyond 017 is passed on, and its outcome
        ' depends only on bankSub.
        Return Me.bankSub(i支店コード, p_BankList)

        End Function
    Private Function bankListProc1209(ByVal i支店コード As String) As String
        ' Some kanji names carry a suffix that the kana lacks. 008 is ｷﾀ with 北出張所, and 011's
        ' kanji adds 出張所 to a kana of ｲﾀｸﾗﾆﾕ-ﾀｳﾝ, where '-' marks the long vowel. Code 010 is
        ' absent, so the list ends at 011 with ten branches.
        Dim p_BankList() As String = {"1209", "ﾀﾃﾊﾞﾔｼｼﾝｷﾝ", "館林信金", _
                                        "001", "ﾎﾝﾃﾝ", "本店", _
                                        "002", "ﾐﾅﾐ", "南", _
                                        "003", "ｵｵｲｽﾞﾐ", "大泉", _
                                        "004", "ﾆｼ", "西", _
                                        "005", "ｲﾀｸﾗ", "板倉", _
                                        "006", "ﾀﾃﾊﾞﾔｼｼﾔｸｼﾖ", "館林市役所出張所", _
                                        "007", "ｵｵﾗﾏﾁ", "邑楽町", _
                                        "008", "ｷﾀ", "北出張所", _
                                        "009", "ﾒｲﾜ", "明和", _
                                        "011", "ｲﾀｸﾗﾆﾕ-ﾀｳﾝ", "板倉ニュータウン出張所"}

        ' The result is whatever bankSub returns for this table of ten branch triples.
        Return Me.bankSub(i支店コード, p_BankList)

        End Function
    Private Function bankListProc1210(ByVal i支店コード As String) As String
        ' Codes skip 008, 010, 011 and 013. Eleven branches follow the header, and 前橋 appears here
        ' as 007, as it does in 1208.
        Dim p_BankList() As String = {"1210", "ｷﾀｸﾞﾝﾏｼﾝｷﾝ", "北群馬信金", _
                                        "001", "ﾎﾝﾃﾝ", "本店", _
                                        "002", "ｲｶﾎ", "伊香保", _
                                        "003", "ｱｶﾞﾂﾏ", "吾妻", _
                                        "004", "ｸｻﾂ", "草津", _
                                        "005", "ﾅｶﾉｼﾞﾖｳ", "中之条", _
                                        "006", "ﾂﾏｺﾞｲ", "嬬恋", _
                                        "007", "ﾏｴﾊﾞｼ", "前橋", _
                                        "009", "ﾇﾏﾀ", "沼田", _
                                        "012", "ｺﾓﾁ", "子持", _
                                        "014", "ﾖｼｵｶ", "吉岡", _
                                        "015", "ｼﾌﾞｶﾜﾐﾅﾐ", "渋川南"}

        ' The table is passed on unchanged. Editing a name above changes only what bankSub can
        ' return for bank 1210.
        Return Me.bankSub(i支店コード, p_BankList)

        End Function
    Private Function bankListProc1211(ByVal i支店コード As String) As String
        ' This table starts at 012, not 001, so its first branch triple (indexes 3 to 5) is "012"
        ' 本店. Kana alone does not identify a branch across banks. 033 並榎 reads ﾅﾐｴ, the same kana
        ' as 005 浪江 under 1188. 074 ｼﾝﾃﾞﾝ is written 新田, the same kanji that 1204 lists as ﾆﾂﾀ.
        Dim p_BankList() As String = {"1211", "ｼﾉﾉﾒｼﾝｷﾝ", "しののめ信金", _
                                        "012", "ﾎﾝﾃﾝ", "本店", _
                                        "013", "ｼﾓﾆﾀ", "下仁田", _
                                        "014", "ﾖｼｲ", "吉井", _
                                        "015", "ｲﾁﾉﾐﾔ", "一ノ宮", _
                                        "016", "ｵﾊﾞﾀ", "小幡", _
                                        "017", "ｱﾝﾅｶ", "安中", _
                                        "018", "ﾅﾝﾓｸ", "南牧", _
                                        "019", "ﾀｶｻｷ", "高崎", _
                                        "020", "ﾛｸｺﾞｳ", "六郷", _
                                        "021", "ｲｼﾊﾗ", "石原", _
                                        "022", "ﾅﾉｶｲﾁ", "七日市", _
                                        "023", "ﾆｼﾖｼｲ", "西吉井", _
                                        "024", "ﾄﾐｵｶﾋｶﾞｼ", "富岡東", _
                                        "025", "ﾊﾗｲﾁ", "原市", _
                                        "026", "ﾀｶｾ", "高瀬", _
                                        "027", "ｹﾝｻﾞｷ", "剣崎", _
                                        "029", "ｵｵﾂﾞｶ", "大塚", _
                                        "030", "ｸﾗｶﾞﾉ", "倉賀野", _
                                        "031", "ﾆｲﾔ", "新屋", _
                                        "032", "ｸﾞﾝﾏﾏﾁ", "群馬町", _
                                        "033", "ﾅﾐｴ", "並榎", _
                                        "034", "ｲﾉ", "井野", _
                                        "035", "ﾌｼﾞｵｶ", "藤岡営業部", _
                                        "036", "ｵﾆｼ", "鬼石", _
                                        "037", "ﾏﾝﾊﾞ", "万場", _
                                        "038", "ｼﾝﾏﾁ", "新町", _
                                        "039", "ﾎﾝｼﾞﾖｳ", "本庄", _
                                        "040", "ﾌｼﾞｵｶﾋｶﾞｼ", "藤岡東", _
                                        "041", "ﾌｼﾞｵｶｷﾀ", "藤岡北", _
                                        "042", "ﾌｼﾞｵｶｼﾔｸｼﾖ", "藤岡市役所出張所", _
                                        "044", "ｶﾐｻﾄ", "上里", _
                                        "046", "ﾏｴﾊﾞｼ", "前橋営業部", _
                                        "047", "ｲﾜｶﾞﾐﾏﾁ", "岩神町", _
                                        "048", "ｲｼｸﾗ", "石倉", _
                                        "049", "ﾃﾝﾀﾞｲ", "天大", _
                                        "051", "ｲｾｻｷ", "伊勢崎", _
                                        "052", "ﾊｶﾞ", "芳賀", _
                                        "053", "ﾅｶｲｽﾞﾐ", "中泉", _
                                        "054", "ﾏｴﾊﾞｼﾐﾅﾐ", "前橋南", _
                                        "055", "ｶﾀｶｲ", "片貝", _
                                        "056", "ﾀｶｻｷﾋｶﾞｼ", "高崎東", _
                                        "057", "ｼﾝﾏｴﾊﾞｼ", "新前橋", _
                                        "058", "ｺﾏｶﾞﾀ", "駒形", _
                                        "059", "ﾆｲｻﾄ", "新里", _
                                        "060", "ﾐﾔｷﾞ", "宮城", _
                                        "061", "ﾔﾌﾞﾂﾞｶ", "藪塚", _
                                        "062", "ｵｵｺﾞ", "大胡営業部", _
                                        "063", "ｵｵﾏﾏ", "大間々", _
                                        "064", "ﾋｶﾞｼﾏｴﾊﾞｼ", "東前橋", _
                                        "065", "ｷﾘﾕｳ", "桐生", _
                                        "066", "ｵﾓﾃﾁﾖｳ", "表町", _
                                        "067", "ﾜｶﾐﾔ", "若宮", _
                                        "068", "ｻﾝﾉｳ", "山王", _
                                        "069", "ｼﾞﾖｳﾅﾝ", "城南", _
                                        "070", "ｺｲﾃﾞ", "小出", _
                                        "071", "ｶﾒｲｽﾞﾐ", "亀泉", _
                                        "072", "ﾌｼﾞﾐ", "富士見", _
                                        "073", "ﾏｴﾊﾞｼﾆｼ", "前橋西", _
                                        "074", "ｼﾝﾃﾞﾝ", "新田", _
                                        "075", "ｿｳｼﾞﾔﾖｼｵｶ", "総社吉岡"}

        ' The largest table in this file is 61 triples, 183 strings. Like the others, it is
        ' rebuilt on every call and passed whole to bankSub with the unmodified branch code.
        Return Me.bankSub(i支店コード, p_BankList)

        End Function
End Class
