' Holds fixed branch tables, one private function per four-digit institution code, that each build
' a flat String array and pass it, with the caller's branch code, to bankSub, returning bankSub's
' result unchanged. Every array has the same shape: the institution code, its half-width katakana
' name and its full name, then one triple per branch of three-digit code, half-width katakana name
' and full name, so its length is always 3 + 3 × (number of branches). The functions keep no
' fields and share no state; each call allocates its own array, so no call order is needed.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' Tables for the code given in the function name, which is always also the array's first
    ''' element; the same pairing holds in every function here, so a new entry should keep the name
    ''' suffix and the first element equal.
    ''' </summary>
    Private Function bankListProc8893(ByVal i支店コード As String) As String
        ' Eleven branches give 3 + 33 = 36 elements. Branch codes are ascending, and the
        ' head-office triple "100" comes last only because it has the highest number, not because
        ' of its role.
        Return bankSub(i支店コード, New String() _
                    { _
                     "8893", _
                     "ｺﾞﾄｳﾉｳｷﾖｳ", _
                     "ごとう農協", _
                     "001", _
                     "ﾌｸｴ", _
                     "福江", _
                     "005", _
                     "ｻｷﾔﾏ", _
                     "崎山", _
                     "010", _
                     "ﾓﾄﾔﾏ", _
                     "本山", _
                     "011", _
                     "ﾄﾐｴ", _
                     "富江", _
                     "014", _
                     "ﾐｲﾗｸ", _
                     "三井楽", _
                     "017", _
                     "ｾｲﾌﾞ", _
                     "西部", _
                     "020", _
                     "ｶﾐｺﾞﾄｳ", _
                     "上五島", _
                     "021", _
                     "ﾜｶﾏﾂ", _
                     "若松", _
                     "023", _
                     "ｼﾝｳｵﾉﾒ", _
                     "新魚目", _
                     "026", _
                     "ｱﾘｶﾜ", _
                     "有川", _
                     "100", _
                     "ﾎﾝﾃﾝ", _
                     "本店"})
    End Function

    ''' <summary>
    ''' i支店コード is forwarded untouched, so any padding or trimming of the branch code is left to the
    ''' caller or to bankSub; the table itself stores only zero-padded three-digit text such as
    ''' "001".
    ''' </summary>
    Private Function bankListProc8905(ByVal i支店コード As String) As String
        ' Six branch triples, codes 001 to 013 in ascending order. The kana for "002" names only
        ' the place while its full name carries an office suffix, so the kana column is not always
        ' a full reading of the name beside it.
        Return bankSub(i支店コード, New String() _
                    { _
                     "8905", _
                     "ｲｷｼﾉｳｷﾖｳ", _
                     "壱岐市農協", _
                     "001", _
                     "ﾎﾝｼﾖ", _
                     "本所", _
                     "002", _
                     "ﾑｼﾖｳｽﾞ", _
                     "武生水出張所", _
                     "004", _
                     "ｺﾞｳﾉｳﾗ", _
                     "郷ノ浦", _
                     "009", _
                     "ｶﾂﾓﾄ", _
                     "勝本", _
                     "012", _
                     "ｱｼﾍﾞ", _
                     "芦辺", _
                     "013", _
                     "ｲｼﾀﾞ", _
                     "石田"})
    End Function
    ''' <summary>
    ''' Short table with no branch "001"; its lowest code is "002", so a caller cannot assume every
    ''' institution starts its numbering at 001.
    ''' </summary>
    Private Function bankListProc8906(ByVal i支店コード As String) As String
        ' Four triples, so 3 + 12 = 15 elements. As in the "8893" table, "100" is the head office
        ' and sits last by number.
        Return bankSub(i支店コード, New String() _
                    { _
                     "8906", _
                     "ﾂｼﾏﾉｳｷﾖｳ", _
                     "対馬農協", _
                     "002", _
                     "ﾐﾂｼﾏ", _
                     "美津島", _
                     "004", _
                     "ﾅｶﾂｼﾏ", _
                     "中対馬", _
                     "007", _
                     "ｶﾐﾂｼﾏ", _
                     "上対馬", _
                     "100", _
                     "ﾎﾝﾃﾝ", _
                     "本店"})
    End Function
    ''' <summary>
    ''' Largest table in this range apart from the "9104" one: 28 branches, 87 elements.
    ''' </summary>
    Private Function bankListProc8916(ByVal i支店コード As String) As String
        ' Codes run 001 to 018 without a gap, then skip to 020, 021, 023, 026 and 034 to 040. A
        ' gap code such as "019" has no triple here, so what the caller gets back for it depends
        ' entirely on how bankSub handles a code it cannot find. Several kana names here also
        ' appear under other institutions, e.g. the "002" kana matches the "010" kana in the
        ' "8893" table, so a kana name alone never identifies a branch.
        Return bankSub(i支店コード, New String() _
                    { _
                     "8916", _
                     "ｸﾏﾓﾄｼﾉｳｷﾖｳ", _
                     "熊本市農協", _
                     "001", _
                     "ﾎﾝﾃﾝ", _
                     "本店", _
                     "002", _
                     "ﾓﾄﾔﾏ", _
                     "本山", _
                     "003", _
                     "ｶﾐｸﾏﾓﾄ", _
                     "上熊本", _
                     "004", _
                     "ｷﾀｸﾏﾓﾄ", _
                     "北熊本", _
                     "005", _
                     "ﾀﾂﾀﾞ", _
                     "竜田", _
                     "006", _
                     "ｹﾝｸﾞﾝ", _
                     "健軍", _
                     "007", _
                     "ｲｽﾞﾐ", _
                     "出水", _
                     "008", _
                     "ｴｽﾞ", _
                     "画図", _
                     "009", _
                     "ﾅﾝﾌﾞ", _
                     "南部", _
                     "010", _
                     "ﾐﾕｷ", _
                     "御幸", _
                     "011", _
                     "ｶﾜｼﾘ", _
                     "川尻", _
                     "012", _
                     "ﾘｷｺﾞｳ", _
                     "力合", _
                     "013", _
                     "ｸﾏﾅﾝ", _
                     "くまなん", _
                     "014", _
                     "ﾋﾖｼﾀﾞｲｲﾁ", _
                     "日吉第一", _
                     "015", _
                     "ｲｹﾉｳｴ", _
                     "池上", _
                     "016", _
                     "ｼﾞﾖｳｻﾞﾝ", _
                     "城山", _
                     "017", _
                     "ｾｲﾌﾞ", _
                     "西部", _
                     "018", _
                     "ﾅｶｼﾏ", _
                     "中島", _
                     "020", _
                     "ｺﾄｳ", _
                     "湖東", _
                     "021", _
                     "ｶﾜﾁ", _
                     "河内", _
                     "023", _
                     "ﾖｼﾉ", _
                     "芳野", _
                     "026", _
                     "ﾊﾌｼﾞ", _
                     "八分字", _
                     "034", _
                     "ｵﾔﾏﾄｼﾏ", _
                     "小山戸島", _
                     "035", _
                     "ﾄｳﾌﾞ", _
                     "東部", _
                     "036", _
                     "ﾎｸﾌﾞ", _
                     "北部", _
                     "038", _
                     "ｱｷﾀ", _
                     "飽田", _
                     "039", _
                     "ﾃﾝﾒｲ", _
                     "天明", _
                     "040", _
                     "ﾁﾕｳｵｳ", _
                     "中央"})
    End Function
    ''' <summary>
    ''' Branch codes here begin at "200" rather than "001", which shows that the codes belong to
    ''' each institution and are not a shared sequence.
    ''' </summary>
    Private Function bankListProc8926(ByVal i支店コード As String) As String
        ' Twelve triples, 200 to 297 ascending, with the main office at the lowest code "200".
        ' Most full names share one suffix, and the kana repeats it in half-width form, so both
        ' columns of a new entry should follow the same pattern.
        Return bankSub(i支店コード, New String() _
                    { _
                     "8926", _
                     "ﾀﾏﾅﾉｳｷﾖｳ", _
                     "玉名農協", _
                     "200", _
                     "ﾎﾝｼﾖ", _
                     "本所", _
                     "210", _
                     "ｱﾗｵｼｿｳｺﾞｳ", _
                     "荒尾市総合", _
                     "221", _
                     "ﾅｶﾞｽｿｳｺﾞｳ", _
                     "長洲総合", _
                     "235", _
                     "ﾀｲﾒｲｿｳｺﾞｳ", _
                     "岱明総合", _
                     "242", _
                     "ﾀﾏﾅｷﾀｿｳｺﾞｳ", _
                     "玉名北総合", _
                     "262", _
                     "ﾀﾏﾅﾐﾅﾐｿｳｺﾞｳ", _
                     "玉名南総合", _
                     "263", _
                     "ﾖｺｼﾏｿｳｺﾞｳ", _
                     "横島総合", _
                     "266", _
                     "ﾃﾝｽｲｿｳｺﾞｳ", _
                     "天水総合", _
                     "271", _
                     "ｷﾞﾖｸﾄｳｿｳｺﾞｳ", _
                     "玉東総合", _
                     "280", _
                     "ｷｸｽｲｿｳｺﾞｳ", _
                     "菊水総合", _
                     "291", _
                     "ﾅﾝｶﾝｿｳｺﾞｳ", _
                     "南関総合", _
                     "297", _
                     "ﾐｶﾜｿｳｺﾞｳ", _
                     "三加和総合"})
    End Function
    ''' <summary>
    ''' Smallest possible table: one branch triple, so the array is 3 + 3 = 6 elements.
    ''' </summary>
    Private Function bankListProc8934(ByVal i支店コード As String) As String
        ' The kana name is written without small kana (ｷﾖ instead of a contracted form), the same
        ' as in every other entry here. New kana entries should keep that full-size style so
        ' stored text stays consistent.
        Return bankSub(i支店コード, New String() _
                    { _
                     "8934", _
                     "ﾀﾏﾅｼｵｵﾊﾏﾏﾁﾉｳｷﾖｳ", _
                     "玉名市大浜町農協", _
                     "001", _
                     "ﾎﾝｼﾖ", _
                     "本所"})
    End Function
    ''' <summary>
    ''' Branch codes start at "300", a range different from the neighbouring tables' ranges.
    ''' </summary>
    Private Function bankListProc8941(ByVal i支店コード As String) As String
        ' Seven triples, 300 to 365 ascending, main office first at "300".
        Return bankSub(i支店コード, New String() _
                    { _
                     "8941", _
                     "ｶﾓﾄﾉｳｷﾖｳ", _
                     "鹿本農協", _
                     "300", _
                     "ﾎﾝｼﾖ", _
                     "本所", _
                     "303", _
                     "ﾔﾏｶﾞ", _
                     "山鹿", _
                     "322", _
                     "ｶﾎｸ", _
                     "鹿北", _
                     "332", _
                     "ｷｸｶ", _
                     "菊鹿", _
                     "340", _
                     "ｶﾓﾄﾏﾁ", _
                     "鹿本町", _
                     "351", _
                     "ｶｵｳ", _
                     "鹿央", _
                     "365", _
                     "ｳｴｷ", _
                     "植木"})
    End Function
    ''' <summary>
    ''' Nine triples with codes 400 to 490; here the main office is the last triple, "490", unlike
    ''' the "8941" table, where it is first.
    ''' </summary>
    Private Function bankListProc8949(ByVal i支店コード As String) As String
        ' Eight branch names share one suffix and their kana share the matching half-width suffix.
        ' Because the main office can be first, last or in the middle, nothing should treat the
        ' position of a triple as meaning anything beyond its code.
        Return bankSub(i支店コード, New String() _
                    { _
                     "8949", _
                     "ｷｸﾁﾁｲｷﾉｳｷﾖｳ", _
                     "菊池地域農協", _
                     "400", _
                     "ｷｸﾁﾁﾕｳｵｳ", _
                     "菊池中央", _
                     "420", _
                     "ｼﾁｼﾞﾖｳﾁﾕｳｵｳ", _
                     "七城中央", _
                     "430", _
                     "ｷﾖｸｼﾁﾕｳｵｳ", _
                     "旭志中央", _
                     "440", _
                     "ｼｽｲﾁﾕｳｵｳ", _
                     "泗水中央", _
                     "445", _
                     "ｺｳｼﾁﾕｳｵｳ", _
                     "合志中央", _
                     "450", _
                     "ﾆｼｺﾞｳｼﾁﾕｳｵｳ", _
                     "西合志中央", _
                     "460", _
                     "ｵｵﾂﾞﾁﾕｳｵｳ", _
                     "大津中央", _
                     "480", _
                     "ｷｸﾖｳﾁﾕｳｵｳ", _
                     "菊陽中央", _
                     "490", _
                     "ﾎﾝｼﾖ", _
                     "本所"})
    End Function
    ''' <summary>
    ''' Seven triples with codes 001 to 027, main office at "001".
    ''' </summary>
    Private Function bankListProc8964(ByVal i支店コード As String) As String
        ' Codes 011, 013 and 016 share a common prefix in both the kana and the full name. They
        ' are still separate triples, and lookup is by the three-digit code, not by name.
        Return bankSub(i支店コード, New String() _
                    { _
                     "8964", _
                     "ｱｿﾉｳｷﾖｳ", _
                     "阿蘇農協", _
                     "001", _
                     "ﾎﾝｼﾖ", _
                     "本所", _
                     "002", _
                     "ｲﾁﾉﾐﾔﾁﾕｳｵｳ", _
                     "一の宮中央", _
                     "011", _
                     "ｱｿﾐﾅﾐｿﾖｳ", _
                     "阿蘇南蘇陽", _
                     "013", _
                     "ｱｿﾐﾅﾐﾀｶﾓﾘ", _
                     "阿蘇南高森", _
                     "016", _
                     "ｱｿﾐﾅﾐﾁﾕｳｵｳ", _
                     "阿蘇南中央", _
                     "021", _
                     "ｱｿﾏﾁﾁﾕｳｵｳ", _
                     "阿蘇町中央", _
                     "027", _
                     "ｵｸﾞﾆｺﾞｳﾁﾕｳｵｳ", _
                     "小国郷中央"})
    End Function
    ''' <summary>
    ''' Eight triples, codes 001 to 019 ascending, giving 27 elements.
    ''' </summary>
    Private Function bankListProc8982(ByVal i支店コード As String) As String
        ' The last two codes, "018" and "019", are adjacent numbers but separate branches. A
        ' triple must keep its three strings together in order, because shifting one element would
        ' misalign every later code with its names.
        Return bankSub(i支店コード, New String() _
                    { _
                     "8982", _
                     "ｶﾐﾏｼｷﾉｳｷﾖｳ", _
                     "上益城農協", _
                     "001", _
                     "ﾎﾝｼﾖ", _
                     "本所", _
                     "002", _
                     "ﾐﾌﾈ", _
                     "御船", _
                     "005", _
                     "ｺｳｻ", _
                     "甲佐", _
                     "006", _
                     "ｶｼﾏ", _
                     "嘉島", _
                     "008", _
                     "ﾏｼｷ", _
                     "益城", _
                     "013", _
                     "ﾔﾍﾞ", _
                     "矢部", _
                     "018", _
                     "ｾｲﾜ", _
                     "清和", _
                     "019", _
                     "ﾋﾛﾔｽ", _
                     "広安"})
    End Function
    ''' <summary>
    ''' Nine triples, codes 001 to 035 ascending, giving 30 elements.
    ''' </summary>
    Private Function bankListProc9010(ByVal i支店コード As String) As String
        ' The array is rebuilt on each call because New String() sits inside the function, so
        ' editing a literal here changes the result of the next call with no cache to clear.
        Return bankSub(i支店コード, New String() _
                    { _
                     "9010", _
                     "ｸﾏﾓﾄｳｷﾉｳｷﾖｳ", _
                     "熊本宇城農協", _
                     "001", _
                     "ﾎﾝｼﾖ", _
                     "本所", _
                     "002", _
                     "ﾏﾂﾊﾞｾ", _
                     "松橋", _
                     "007", _
                     "ｼﾓｷﾀ", _
                     "下北", _
                     "009", _
                     "ﾄﾐｱｲ", _
                     "富合", _
                     "012", _
                     "ｵｶﾞﾜﾏﾁ", _
                     "小川町", _
                     "017", _
                     "ｼﾓﾋｶﾞｼ", _
                     "下東", _
                     "023", _
                     "ｳﾄ", _
                     "宇土", _
                     "030", _
                     "ﾐｽﾐ", _
                     "三角", _
                     "035", _
                     "ｼﾗﾇﾋ", _
                     "不知火"})
    End Function
    ''' <summary>
    ''' Twelve triples, codes 001 to 025, giving 39 elements.
    ''' </summary>
    Private Function bankListProc9017(ByVal i支店コード As String) As String
        ' Code "006" has a kana name and a full name that are both kana spellings of the same
        ' word. The same pair appears as "488" in the "9104" table, which shows that names repeat
        ' across institutions while the institution code keeps them apart.
        Return bankSub(i支店コード, New String() _
                    { _
                     "9017", _
                     "ﾔﾂｼﾛﾁｲｷﾉｳｷﾖｳ", _
                     "八代地域農協", _
                     "001", _
                     "ﾎﾝｼﾖ", _
                     "本所", _
                     "006", _
                     "ﾐﾅﾐ", _
                     "みなみ", _
                     "007", _
                     "ﾏﾂﾀｶ", _
                     "松高", _
                     "010", _
                     "ｾｲﾌﾞｿｳｺﾞｳ", _
                     "西部総合", _
                     "011", _
                     "ﾘﾕｳﾎｳ", _
                     "龍峯", _
                     "012", _
                     "ﾅﾝﾌﾞｿｳｺﾞｳ", _
                     "南部総合", _
                     "013", _
                     "ｾﾝﾁﾖｳﾏﾁ", _
                     "千丁町", _
                     "014", _
                     "ﾘﾕｳﾎｸﾏﾁ", _
                     "竜北町", _
                     "020", _
                     "ｲｽﾞﾐ", _
                     "泉", _
                     "021", _
                     "ｻｶﾓﾄ", _
                     "坂本", _
                     "023", _
                     "ｵｵﾀｺﾞｳ", _
                     "太田郷", _
                     "025", _
                     "ﾎｸﾌﾞｿｳｺﾞｳ", _
                     "北部総合"})
    End Function
    ''' <summary>
    ''' Five triples in the 700s, ascending.
    ''' </summary>
    Private Function bankListProc9043(ByVal i支店コード As String) As String
        ' The main office "720" sits in the middle of the list, between "715" and "725", because
        ' the order is strictly by code and not by role.
        Return bankSub(i支店コード, New String() _
                    { _
                     "9043", _
                     "ｱｼｷﾀﾉｳｷﾖｳ", _
                     "あしきた農協", _
                     "700", _
                     "ﾐﾅﾏﾀ", _
                     "水俣", _
                     "710", _
                     "ﾂﾅｷﾞ", _
                     "津奈木", _
                     "715", _
                     "ﾕﾉｳﾗ", _
                     "湯浦", _
                     "720", _
                     "ﾎﾝｼﾖ", _
                     "本所", _
                     "725", _
                     "ﾀﾉｳﾗ", _
                     "田浦"})
    End Function
    ''' <summary>
    ''' Five triples, codes 740 to 787, with the main office first at "740".
    ''' </summary>
    Private Function bankListProc9048(ByVal i支店コード As String) As String
        ' Codes in this table start in the 700s like those of the "9043" table, but the two ranges
        ' do not overlap here: 700 to 725 there and 740 to 787 here.
        Return bankSub(i支店コード, New String() _
                    { _
                     "9048", _
                     "ｸﾏﾁｲｷﾉｳｷﾖｳ", _
                     "球磨地域農協", _
                     "740", _
                     "ﾎﾝｼﾖ", _
                     "本所", _
                     "753", _
                     "ﾋﾄﾖｼ", _
                     "人吉", _
                     "767", _
                     "ﾆｼｷ", _
                     "錦", _
                     "776", _
                     "ｱｻｷﾞﾘ", _
                     "あさぎり", _
                     "787", _
                     "ｶﾐｸﾏ", _
                     "上球磨"})
    End Function
    ''' <summary>
    ''' Seven triples, 800 to 825, main office "800" first; this is the only table in the 800s that
    ''' uses that kind of office name.
    ''' </summary>
    Private Function bankListProc9069(ByVal i支店コード As String) As String
        ' Most full names share one prefix, and their kana keep the same prefix in half-width
        ' form.
        Return bankSub(i支店コード, New String() _
                    { _
                     "9069", _
                     "ﾎﾝﾄﾞｲﾂﾜﾉｳｷﾖｳ", _
                     "本渡五和農協", _
                     "800", _
                     "ﾎﾝﾃﾝ", _
                     "本店", _
                     "804", _
                     "ﾎﾝﾄﾞﾆｼ", _
                     "本渡西", _
                     "808", _
                     "ﾎﾝﾄﾞﾐﾅﾐ", _
                     "本渡南", _
                     "809", _
                     "ﾎﾝﾄﾞｷﾀ", _
                     "本渡北", _
                     "811", _
                     "ﾎﾝﾄﾞﾋｶﾞｼ", _
                     "本渡東", _
                     "822", _
                     "ｲﾂﾜﾆｼ", _
                     "五和西", _
                     "825", _
                     "ｲﾂﾜﾋｶﾞｼ", _
                     "五和東"})
    End Function
    ''' <summary>
    ''' Fourteen triples, codes 816 to 930, giving 45 elements.
    ''' </summary>
    Private Function bankListProc9070(ByVal i支店コード As String) As String
        ' The codes cross from the 800s into the 900s ("899" then "900") and still stay ascending,
        ' as in every table here. Its "816" and "817" fall between the "9069" table's 811 and 822,
        ' so each table's codes are only meaningful under its own institution code.
        Return bankSub(i支店コード, New String() _
                    { _
                     "9070", _
                     "ｱﾏｸｻﾉｳｷﾖｳ", _
                     "あまくさ農協", _
                     "816", _
                     "ﾎﾝｼﾖ", _
                     "本所", _
                     "817", _
                     "ｻｲﾂ", _
                     "佐伊津", _
                     "841", _
                     "ｱﾏｸｻ", _
                     "天草", _
                     "852", _
                     "ｶﾜｳﾗ", _
                     "河浦", _
                     "861", _
                     "ｳｼﾌﾞｶ", _
                     "牛深", _
                     "880", _
                     "ｼﾝﾜ", _
                     "新和", _
                     "887", _
                     "ﾋﾒﾄﾞ", _
                     "姫戸", _
                     "891", _
                     "ﾘﾕｳｶﾞﾀｹ", _
                     "龍ケ岳", _
                     "896", _
                     "ｸﾗﾀｹ", _
                     "倉岳", _
                     "899", _
                     "ｺﾞｼﾖｳﾗ", _
                     "御所浦", _
                     "900", _
                     "ｽﾓﾄ", _
                     "栖本", _
                     "914", _
                     "ｱﾘｱｹ", _
                     "有明", _
                     "920", _
                     "ﾏﾂｼﾏ", _
                     "松島", _
                     "930", _
                     "ｵｵﾔﾉ", _
                     "大矢野"})
    End Function
    ''' <summary>
    ''' One triple only; its array has the same six-element shape as the "8934" table.
    ''' </summary>
    Private Function bankListProc9072(ByVal i支店コード As String) As String
        ' A caller passing any branch code other than "001" has no matching triple here, so the
        ' result for such codes rests on bankSub's handling.
        Return bankSub(i支店コード, New String() _
                    { _
                     "9072", _
                     "ﾚｲﾎｸﾏﾁﾉｳｷﾖｳ", _
                     "苓北町農協", _
                     "001", _
                     "ﾎﾝｼﾖ", _
                     "本所"})
    End Function
    ''' <summary>
    ''' Six triples, codes 001 to 017 ascending, giving 21 elements.
    ''' </summary>
    Private Function bankListProc9103(ByVal i支店コード As String) As String
        ' The kana for "003" and "004" run the place name and the station or district into one
        ' string with no separator, just as the full names do.
        Return bankSub(i支店コード, New String() _
                    { _
                     "9103", _
                     "ﾍﾞﾂﾌﾟﾋｼﾞﾉｳｷﾖｳ", _
                     "べっぷ日出農協", _
                     "001", _
                     "ﾎﾝﾃﾝ", _
                     "本店", _
                     "003", _
                     "ﾍﾞﾂﾌﾟｲｼｶﾞｷ", _
                     "別府石垣", _
                     "004", _
                     "ｶﾒｶﾞﾜｴｷﾏｴ", _
                     "亀川駅前", _
                     "011", _
                     "ﾋｼﾞ", _
                     "日出", _
                     "012", _
                     "ﾄﾖｵｶ", _
                     "豊岡", _
                     "017", _
                     "ｵｵｶﾞ", _
                     "大神"})
    End Function
    ''' <summary>
    ''' Largest table here: 72 branch triples, codes 101 to 690, so the array holds 3 + 216 = 219
    ''' elements.
    ''' </summary>
    Private Function bankListProc9104(ByVal i支店コード As String) As String
        ' Codes cluster in blocks (140 to 145, 270 to 287, 521 to 527, 640 to 645) and skip
        ' numbers inside some blocks, e.g. 280 and 285 have no triple. The list is kept in
        ' ascending code order throughout, so a new branch belongs between its numeric neighbours.
        ' As in the "8905" table, "622" and "626" end their full names in an office suffix their
        ' kana omits.
        Return bankSub(i支店コード, New String() _
                    { _
                     "9104", _
                     "ｵｵｲﾀｹﾝﾉｳｷﾖｳ", _
                     "大分県農協", _
                     "101", _
                     "ﾎﾝﾃﾝ", _
                     "本店", _
                     "120", _
                     "ﾌﾞﾝｺﾞﾀｶﾀﾞ", _
                     "豊後高田", _
                     "121", _
                     "ﾏﾀﾏ", _
                     "真玉", _
                     "122", _
                     "ﾀｼﾌﾞ", _
                     "田染", _
                     "140", _
                     "ｸﾆｻｷ", _
                     "国東", _
                     "141", _
                     "ｸﾆﾐ", _
                     "国見", _
                     "142", _
                     "ﾄﾐｸ", _
                     "富来", _
                     "143", _
                     "ﾑｻｼ", _
                     "武蔵", _
                     "144", _
                     "ｱｷ", _
                     "安岐", _
                     "145", _
                     "ﾐﾅﾄ", _
                     "湊", _
                     "160", _
                     "ﾋﾒｼﾏ", _
                     "姫島", _
                     "180", _
                     "ｷﾂｷ", _
                     "杵築", _
                     "240", _
                     "ﾔﾏｶﾞ", _
                     "山香", _
                     "270", _
                     "ｵｵｲﾀ", _
                     "大分", _
                     "271", _
                     "ｵｵｲﾀﾔﾊﾀ", _
                     "大分八幡", _
                     "272", _
                     "ﾁﾕｳｵｳ", _
                     "中央", _
                     "273", _
                     "ｼﾞﾖｳﾄｳ", _
                     "城東", _
                     "274", _
                     "ﾀｷｵ", _
                     "滝尾", _
                     "275", _
                     "ﾜｻﾀﾞ", _
                     "稙田", _
                     "276", _
                     "ﾋｶﾞｼﾜｻﾀﾞ", _
                     "東稙田", _
                     "277", _
                     "ｶｸﾄｲ", _
                     "賀来東院", _
                     "278", _
                     "ﾀﾞｲﾅﾝ", _
                     "大南", _
                     "279", _
                     "ﾐｻ", _
                     "三佐", _
                     "281", _
                     "ﾍﾞﾂﾎﾟ", _
                     "別保", _
                     "282", _
                     "ﾒｲｼﾞ", _
                     "明治", _
                     "283", _
                     "ﾏﾂｵｶ", _
                     "松岡", _
                     "284", _
                     "ﾄｳﾖｳ", _
                     "東陽", _
                     "286", _
                     "ｵｵｻﾞｲ", _
                     "大在", _
                     "287", _
                     "ｻｶﾉｲﾁ", _
                     "坂ノ市", _
                     "340", _
                     "ｼﾖｳﾅｲ", _
                     "庄内", _
                     "341", _
                     "ﾉﾂﾊﾙ", _
                     "野津原", _
                     "342", _
                     "ﾊｻﾏ", _
                     "挾間", _
                     "360", _
                     "ﾕﾌｲﾝ", _
                     "湯布院", _
                     "370", _
                     "ｳｽｷﾁﾕｳｵｳ", _
                     "うすき中央", _
                     "371", _
                     "ｳｽｷｷﾀ", _
                     "うすき北", _
                     "372", _
                     "ｳｽｷ", _
                     "うすき", _
                     "373", _
                     "ｻｶﾞﾉｾｷ", _
                     "さがのせき", _
                     "374", _
                     "ﾂｸﾐ", _
                     "つくみ", _
                     "471", _
                     "ｺｽﾓｽ", _
                     "コスモス", _
                     "474", _
                     "ｳﾒ", _
                     "宇目", _
                     "475", _
                     "ﾂﾙﾐ", _
                     "鶴見", _
                     "476", _
                     "ﾖﾉｳﾂﾞ", _
                     "米水津", _
                     "478", _
                     "ｶﾏｴ", _
                     "蒲江", _
                     "484", _
                     "ｻｲｷ", _
                     "佐伯", _
                     "485", _
                     "ｻｲｷﾔﾊﾀ", _
                     "佐伯八幡", _
                     "488", _
                     "ﾐﾅﾐ", _
                     "みなみ", _
                     "510", _
                     "ﾉﾂ", _
                     "野津", _
                     "521", _
                     "ｲﾇｶｲ", _
                     "犬飼", _
                     "522", _
                     "ﾐｴ", _
                     "三重", _
                     "523", _
                     "ｷﾖｶﾜ", _
                     "清川", _
                     "524", _
                     "ﾁﾄｾ", _
                     "千歳", _
                     "525", _
                     "ｵｶﾞﾀ", _
                     "緒方", _
                     "526", _
                     "ｱｻﾁ", _
                     "朝地", _
                     "527", _
                     "ｵｵﾉ", _
                     "大野", _
                     "540", _
                     "ﾀｹﾀ", _
                     "竹田", _
                     "541", _
                     "ﾊｲﾀﾊﾞﾙ", _
                     "拝田原", _
                     "542", _
                     "ｸｼﾞﾕｳ", _
                     "久住", _
                     "544", _
                     "ﾅｵｲﾘ", _
                     "直入", _
                     "545", _
                     "ｵｷﾞ", _
                     "荻", _
                     "620", _
                     "ﾋﾀ", _
                     "日田", _
                     "622", _
                     "ﾅﾝﾌﾞ", _
                     "南部出張所", _
                     "624", _
                     "ﾀﾏｶﾞﾜ", _
                     "玉川", _
                     "626", _
                     "ﾀﾞｲﾒｲ", _
                     "大明出張所", _
                     "629", _
                     "ｱﾏｶﾞｾ", _
                     "天瀬", _
                     "640", _
                     "ﾅｶﾂ", _
                     "中津", _
                     "641", _
                     "ﾔﾏｸﾆ", _
                     "山国", _
                     "642", _
                     "ﾔﾊﾞｹｲ", _
                     "耶馬溪", _
                     "643", _
                     "ﾎﾝﾔﾊﾞｹｲ", _
                     "本耶馬溪", _
                     "644", _
                     "ｻﾝｺｳ", _
                     "三光", _
                     "645", _
                     "ｵｷﾀﾞｲ", _
                     "沖代", _
                     "670", _
                     "ｳｻ", _
                     "宇佐", _
                     "690", _
                     "ｱｼﾞﾑ", _
                     "安心院"})
    End Function
    ''' <summary>
    ''' Two triples, "001" and "014", giving 3 + 6 = 9 elements, the last table in this code range.
    ''' </summary>
    Private Function bankListProc9137(ByVal i支店コード As String) As String
        ' The gap between "001" and "014" holds no entries, so codes 002 to 013 are absent here
        ' like any other code not listed.
        Return bankSub(i支店コード, New String() _
                    { _
                     "9137", _
                     "ｸｽｺｺﾉｴﾉｳｷﾖｳ", _
                     "玖珠九重農協", _
                     "001", _
                     "ﾎﾝﾃﾝ", _
                     "本店", _
                     "014", _
                     "ｺｺﾉｴ", _
                     "九重"})
    End Function
End Class
