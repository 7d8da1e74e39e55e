' Holds fixed branch tables for several financial institutions, one private function per
' institution code. Each function builds a flat string array in groups of three: a code, a
' half-width katakana reading and a kanji name. Group zero describes the institution itself and
' every later group describes one branch. The function then hands its own argument and that array
' to bankSub and returns whatever bankSub returns, so all lookup behaviour, including what happens
' for an unknown code, lives there.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' The argument is passed to bankSub unchanged.
    ''' </summary>
    Private Function bankListProc1756(ByVal i支店コード As String) As String
        Dim i銀行コード As String = i支店コード

        ' Group n starts at index 3n. Index 0 holds the institution code that also appears in the
        ' function name, so any edit must keep every row exactly three strings long, or every
        ' later code shifts into a name slot. Branch codes are not contiguous (001, 004, 005…), so
        ' a missing number is simply absent.
        Dim strData() As String = {
            "1756", "ｼﾏﾅﾐｼﾝｷﾝ", "しまなみ信金",
            "001", "ﾎﾝﾃﾝ", "本店",
            "004", "ｾﾄﾀﾞ", "瀬戸田",
            "005", "ﾎﾝｺﾞｳ", "本郷",
            "007", "ﾐﾅﾐ", "皆実",
            "009", "ﾄﾖｻｶ", "豊栄",
            "011", "ｻｲｼﾞﾖｳ", "西条",
            "012", "ﾅｶﾉﾁﾖｳ", "中之町",
            "015", "ｺｳﾅﾝ", "江南",
            "017", "ﾐﾔｳﾗ", "宮浦",
            "024", "ｴｷﾔ", "駅家",
            "111", "ｵﾉﾐﾁ", "尾道",
            "114", "ﾑｶｲｼﾏ", "向島",
            "115", "ﾀｶｽ", "高須",
            "116", "ｸﾘﾊﾗ", "栗原",
            "201", "ｱｹﾎﾞﾉ", "曙",
            "202", "ｻﾞｵｳ", "蔵王",
            "207", "ﾄﾓ", "鞆",
            "252", "ﾄｳｼﾞﾖｳ", "東城",
            "281", "ﾔﾏﾃ", "山手",
            "283", "ﾌｸﾔﾏ", "福山営業部",
            "287", "ﾃｼﾛ", "手城",
            "292", "ｶﾝﾅﾍﾞ", "神辺"
        }
        ' Nothing here checks whether the code was found; the result comes straight from bankSub.
        Return bankSub(i支店コード, strData)
    End Function


    ''' <summary>
    ''' The same branch codes, such as "001", recur in every table, so a branch code only has
    ''' meaning together with the table it is in.
    ''' </summary>
    Private Function bankListProc1758(ByVal i支店コード As String) As String
        Dim i銀行コード As String = i支店コード

        ' As a worked example, "025" is the seventh group, so it sits at index 18, with "ﾐﾖｼ" at
        ' 19 and "三次" at 20. ﾄｳｼﾞﾖｳ also appears in the 1756 table under code 252, so the same
        ' reading can carry different codes in different tables.
        Dim strData() As String = {
            "1758", "ﾋﾛｼﾏﾐﾄﾞﾘｼﾝｷﾝ", "広島みどり信金",
            "001", "ﾎﾝﾃﾝ", "本店",
            "002", "ﾋﾜ", "比和",
            "003", "ｻｲｼﾞﾖｳ", "西城",
            "005", "ﾀｶﾉ", "高野",
            "006", "ﾄｳｼﾞﾖｳ", "東城",
            "025", "ﾐﾖｼ", "三次",
            "026", "ﾄｳｶｲﾁ", "十日市",
            "027", "ﾐﾗｻｶ", "三良坂",
            "028", "ﾊﾀｼﾞｷ", "畠敷"
        }
        ' The argument and this nine-branch table go to bankSub together.
        Return bankSub(i支店コード, strData)
    End Function


    ''' <summary>
    ''' Built the same way: the institution row followed by one row per branch.
    ''' </summary>
    Private Function bankListProc1780(ByVal i支店コード As String) As String
        Dim i銀行コード As String = i支店コード

        ' Codes jump from 013 to 111, so the codes are not a dense range. Adding a branch only
        ' means inserting one three-string row, and the rows are kept in ascending code order.
        Dim strData() As String = {
            "1780", "ﾊｷﾞﾔﾏｸﾞﾁｼﾝｷﾝ", "萩山口信金",
            "001", "ﾎﾝﾃﾝ", "本店",
            "002", "ﾀﾃｺｳｼﾞ", "竪小路",
            "003", "ﾕﾀﾞ", "湯田",
            "004", "ﾅｶｲﾁ", "中市",
            "005", "ｵｵﾄｼ", "大歳",
            "006", "ｵｵｳﾁ", "大内",
            "007", "ﾎｳﾌ", "防府",
            "008", "ﾋﾗｶﾜ", "平川",
            "009", "ﾐﾔﾉ", "宮野",
            "011", "ﾖｼｷ", "吉敷",
            "012", "ﾐﾎﾘ", "御堀",
            "013", "ｵｺﾞｵﾘ", "小郡",
            "111", "ﾊｷﾞ", "萩",
            "112", "ﾊﾏｻｷ", "浜崎",
            "113", "ｺｼｶﾞﾊﾏ", "越ヶ浜",
            "114", "ﾅｺﾞ", "奈古",
            "115", "ｾﾝｻﾞｷ", "仙崎",
            "116", "ｼﾝｶﾜ", "新川",
            "117", "ﾅｶﾞﾄ", "長門",
            "118", "ﾀﾏｴ", "玉江",
            "119", "ﾏﾂﾓﾄ", "松本",
            "120", "ﾕﾔ", "油谷",
            "121", "ﾊｼﾓﾄ", "橋本"
        }
        ' The result is exactly bankSub's result for this table.
        Return bankSub(i支店コード, strData)
    End Function


    ''' <summary>
    ''' Holds the largest table in this class, with the same layout.
    ''' </summary>
    Private Function bankListProc1781(ByVal i支店コード As String) As String
        Dim i銀行コード As String = i支店コード

        ' The first branch code here is 011, not 001, and the ﾎﾝﾃﾝ row uses that code. Readings
        ' such as ｼ-ﾓ-ﾙ write the long vowel as a half-width hyphen, and readings such as ﾁﾖｳﾌ
        ' write small kana at full size, so any reading compared against these must use the same
        ' forms to match.
        Dim strData() As String = {
            "1781", "ﾆｼﾁﾕｳｺﾞｸｼﾝｷﾝ", "西中国信金",
            "011", "ﾎﾝﾃﾝ", "本店",
            "012", "ﾎﾝﾑﾗ", "本村",
            "014", "ﾆｼﾔﾏ", "西山",
            "015", "ｼﾝﾁ", "新地",
            "016", "ｺｳﾖｳ", "向洋",
            "017", "ｶﾗﾄ", "唐戸",
            "019", "ｳｼﾛﾀﾞ", "後田",
            "020", "ﾔｽｵｶ", "安岡",
            "021", "ﾔﾏﾉﾀ", "山の田",
            "022", "ﾌｸｳﾗ", "福浦",
            "023", "ﾁﾖｳﾌ", "長府",
            "024", "ｼｵｲﾘ", "汐入",
            "025", "ｲﾁﾉﾐﾔ", "一の宮",
            "026", "ｶﾜﾀﾅ", "川棚",
            "027", "ｼ-ﾓ-ﾙ", "シーモール代理店",
            "028", "ﾀｶﾗﾏﾁ", "宝町",
            "029", "ｼﾝｱｶﾀﾞ", "新垢田代理店",
            "030", "ﾑｶｲﾁﾖｳ", "向井町代理店",
            "031", "ｵｳｼﾞ", "王司",
            "033", "ｵﾉﾀﾞ", "小野田",
            "034", "ｶｼﾞｸﾘ", "かじくり",
            "130", "ｶﾜﾅｶ", "川中",
            "131", "ｸﾏﾉ", "熊野",
            "135", "ﾁﾖｳﾌﾁﾕｳｵｳ", "長府中央営業部",
            "137", "ｵﾂﾞｷ", "小月",
            "139", "ﾁﾖｳﾌｴｷﾏｴ", "長府駅前",
            "144", "ｷｸｶﾞﾜ", "菊川",
            "150", "ｼﾓﾉｾｷｼﾔｸｼﾖ", "下関市役所出張所",
            "211", "ﾄｺﾅﾐ", "床波",
            "225", "ｳﾍﾞｼﾝｶﾜ", "宇部新川",
            "280", "ｺﾄｼﾊﾞ", "琴芝",
            "281", "ﾋｶﾞｼｷﾜ", "東岐波",
            "283", "ｳﾍﾞ", "宇部",
            "284", "ﾋｶﾞｼｼﾝｶﾜ", "東新川",
            "286", "ｺｳﾅﾝ", "厚南",
            "287", "ﾄｷﾜ", "ときわ代理店",
            "288", "ﾆｼｳﾍﾞ", "西宇部",
            "325", "ｵｺﾞｵﾘ", "小郡",
            "326", "ｱｼﾞｽ", "阿知須",
            "327", "ｶｶﾞﾜ", "嘉川",
            "328", "ｱｲｵ", "秋穂",
            "329", "ｼﾕｳﾎｳ", "秋芳",
            "334", "ｶﾐｺﾞｳ", "上郷",
            "341", "ﾔﾏｸﾞﾁ", "山口",
            "358", "ﾔﾏｸﾞﾁﾀﾞｲｶﾞｸﾏｴ", "山口大学前",
            "359", "ﾋﾒﾔﾏ", "ひめ山",
            "450", "ﾏｽﾀﾞ", "益田",
            "452", "ﾄｸｻ", "徳佐",
            "453", "ﾆﾁﾊﾗ", "日原",
            "454", "ﾖｼｶ", "吉賀",
            "459", "ﾂﾜﾉ", "津和野",
            "508", "ｸｶﾞ", "玖珂",
            "590", "ｲﾜｸﾆ", "岩国",
            "593", "ﾐﾅﾐｲﾜｸﾆ", "南岩国",
            "594", "ﾂﾂﾞ", "通津代理店",
            "595", "ﾆｼｷﾁﾖｳ", "錦町代理店",
            "599", "ｲﾜｸﾆﾁﾕｳｵｳ", "岩国中央"
        }
        ' The whole table is rebuilt on every call before it is passed on.
        Return bankSub(i支店コード, strData)
    End Function


    ''' <summary>
    ''' Same pattern as the other functions in this class.
    ''' </summary>
    Private Function bankListProc1789(ByVal i支店コード As String) As String
        Dim i銀行コード As String = i支店コード

        ' Here code 001 is not the ﾎﾝﾃﾝ row; that row has code 031. Code ordering therefore says
        ' nothing about which row is the head office.
        Dim strData() As String = {
            "1789", "ﾋｶﾞｼﾔﾏｸﾞﾁｼﾝｷﾝ", "東山口信金",
            "001", "ﾔﾅｲ", "柳井",
            "002", "ﾋﾗｵ", "平生",
            "003", "ﾀﾌﾞｾ", "田布施",
            "004", "ﾕｳ", "由宇",
            "005", "ﾑﾛｽﾞﾐ", "室積",
            "006", "ｶﾐﾉｾｷ", "上関",
            "007", "ﾊｼﾓﾄﾁﾖｳ", "橋本町",
            "008", "ｲﾜｸﾆ", "岩国",
            "009", "ｼﾕｳﾄｳｸｶﾞ", "周東玖珂",
            "010", "ﾐﾅﾐｲﾜｸﾆ", "南岩国",
            "011", "ﾔﾅｲﾐﾅﾐ", "柳井南",
            "022", "ﾄｸﾔﾏ", "徳山",
            "023", "ﾄﾝﾀﾞ", "富田",
            "024", "ﾌｸｶﾞﾜ", "福川",
            "025", "ﾄｲｼ", "遠石",
            "026", "ﾂｷｵｶﾁﾖｳ", "月丘町",
            "031", "ﾎﾝﾃﾝ", "本店",
            "032", "ﾐﾔｲﾁ", "宮市",
            "033", "ﾐﾀｼﾞﾘ", "三田尻",
            "034", "ﾅｶﾉｾｷ", "中関",
            "035", "ﾄｲﾔｸﾞﾁ", "問屋口",
            "036", "ﾎｳﾌｴｷﾏｴ", "防府駅前",
            "037", "ﾑﾚ", "牟礼",
            "038", "ﾊﾅｷﾞ", "華城",
            "039", "ﾀﾞｲﾄﾞｳ", "大道",
            "041", "ｸﾀﾞﾏﾂ", "下松",
            "042", "ﾋｶﾘ", "光",
            "043", "ｻｶｴﾏﾁ", "栄町"
        }
        ' Delegates to bankSub with this table.
        Return bankSub(i支店コード, strData)
    End Function


    ''' <summary>
    ''' Same pattern as the other functions in this class.
    ''' </summary>
    Private Function bankListProc1801(ByVal i支店コード As String) As String
        Dim i銀行コード As String = i支店コード

        ' Codes 008, 019 and 021 are skipped, and the rows are in ascending order.
        Dim strData() As String = {
            "1801", "ﾄｸｼﾏｼﾝｷﾝ", "徳島信金",
            "001", "ﾎﾝﾃﾝ", "本店",
            "002", "ﾌｸｼﾏ", "福島",
            "003", "ﾂﾀﾞ", "津田",
            "004", "ｻｺ", "佐古",
            "005", "ｶﾐﾊﾁﾏﾝ", "上八万",
            "006", "ｶﾜｳﾁ", "川内",
            "007", "ｺﾏﾂｼﾏ", "小松島",
            "009", "ｲｹﾀﾞ", "池田",
            "010", "ｲﾎｸ", "渭北",
            "011", "ﾆｹﾝﾔ", "二軒屋",
            "012", "ｱｶｲｼ", "赤石",
            "013", "ﾐｶﾓ", "三加茂",
            "014", "ﾔｿ", "矢三",
            "015", "ｼﾖｳﾜﾁﾖｳ", "昭和町",
            "016", "ｺｸﾌ", "国府",
            "017", "ｶﾓｼﾞﾏ", "鴨島",
            "018", "ﾅﾙﾄ", "鳴門",
            "020", "ｾﾄ", "瀬戸",
            "022", "ｷﾀｼﾞﾏ", "北島",
            "023", "ﾏﾂｼｹﾞ", "松茂",
            "024", "ｱｲｽﾞﾐ", "藍住",
            "025", "ｵｵﾂ", "大津"
        }
        ' Delegates to bankSub with this table.
        Return bankSub(i支店コード, strData)
    End Function


    ''' <summary>
    ''' Same pattern as the other functions in this class.
    ''' </summary>
    Private Function bankListProc1803(ByVal i支店コード As String) As String
        Dim i銀行コード As String = i支店コード

        ' This table has eight branch rows after the institution row, so the array holds 27
        ' strings.
        Dim strData() As String = {
            "1803", "ｱﾅﾝｼﾝｷﾝ", "阿南信金",
            "001", "ﾎﾝﾃﾝ", "本店",
            "002", "ﾐﾉﾊﾞﾔｼ", "見能林",
            "004", "ﾌｸｲ", "福井",
            "005", "ﾊﾉｳﾗ", "羽ノ浦",
            "007", "ﾄｳﾌﾞ", "東部",
            "008", "ﾐﾉﾊﾞﾔｼｴｷﾏｴ", "見能林駅前",
            "009", "ｶﾐﾅｶ", "上中",
            "010", "ﾅｶｶﾞﾜ", "那賀川"
        }
        ' Delegates to bankSub with this table.
        Return bankSub(i支店コード, strData)
    End Function


    ''' <summary>
    ''' Same pattern as the other functions in this class.
    ''' </summary>
    Private Function bankListProc1830(ByVal i支店コード As String) As String
        Dim i銀行コード As String = i支店コード

        ' Branch codes start at 020, and the head-office row uses 020. ﾚｲﾝﾎﾞ- again uses a hyphen
        ' for the long vowel.
        Dim strData() As String = {
            "1830", "ﾀｶﾏﾂｼﾝｷﾝ", "高松信金",
            "020", "ﾎﾝﾃﾝ", "本店営業部",
            "021", "ﾘﾂﾘﾝ", "栗林",
            "022", "ﾆｼﾄｵﾘﾏﾁ", "西通町",
            "024", "ﾊﾁﾎﾝﾏﾂ", "八本松",
            "025", "ｶﾀﾊﾗﾏﾁ", "片原町",
            "026", "ﾊﾅｿﾞﾉ", "花園",
            "028", "ﾔｼﾏ", "屋島",
            "029", "ｷﾀ", "木太",
            "030", "ﾓﾄﾔﾏ", "元山",
            "031", "ﾚｲﾝﾎﾞ-", "レインボー",
            "032", "ﾂﾙｳﾁ", "弦打",
            "036", "ﾌﾞﾂｼﾖｳｻﾞﾝ", "仏生山",
            "038", "ｲﾁﾉﾐﾔ", "一宮",
            "040", "ｵｵﾀ", "太田",
            "045", "ｸｳｺｳｸﾞﾁ", "空港口",
            "046", "ｻﾝﾎﾞﾝﾏﾂ", "三本松",
            "047", "ｺｸﾌﾞﾝｼﾞ", "国分寺",
            "050", "ﾐｷ", "三木",
            "051", "ﾄﾉｼﾖｳ", "土庄",
            "052", "ｻｶｲﾃﾞ", "坂出",
            "053", "ｼﾄﾞ", "志度",
            "055", "ｻｶｲﾃﾞﾋｶﾞｼ", "坂出東",
            "058", "ｳﾀﾂﾞ", "宇多津",
            "059", "ﾏﾙｶﾞﾒｼﾞﾖｳｾｲ", "丸亀城西",
            "060", "ﾏﾙｶﾞﾒ", "丸亀",
            "062", "ｾﾞﾝﾂｳｼﾞ", "善通寺",
            "063", "ｺﾄﾋﾗ", "琴平",
            "064", "ﾀﾄﾞﾂ", "多度津",
            "070", "ﾏﾙｶﾞﾒﾐﾅﾐ", "丸亀南",
            "071", "ｶﾝｵﾝｼﾞ", "観音寺",
            "072", "ﾀｶｾ", "高瀬"
        }
        ' Delegates to bankSub with this table.
        Return bankSub(i支店コード, strData)
    End Function


    ''' <summary>
    ''' Same pattern as the other functions in this class.
    ''' </summary>
    Private Function bankListProc1833(ByVal i支店コード As String) As String
        Dim i銀行コード As String = i支店コード

        ' Codes here run without gaps from 001 to 016. Names such as ﾀｶｾ and ﾏﾙｶﾞﾒ also appear in
        ' the 1830 table under other codes.
        Dim strData() As String = {
            "1833", "ｶﾝｵﾝｼﾞｼﾝｷﾝ", "観音寺信金",
            "001", "ﾎﾝﾃﾝ", "本店",
            "002", "ﾐﾅﾄ", "港",
            "003", "ﾄﾖﾊﾏ", "豊浜",
            "004", "ﾀｶｾ", "高瀬",
            "005", "ｵｵﾉﾊﾗ", "大野原",
            "006", "ﾔﾏﾓﾄ", "山本",
            "007", "ﾀｸﾏ", "詫間",
            "008", "ﾆｵ", "仁尾",
            "009", "ﾐﾅﾐ", "南",
            "010", "ﾄﾖﾅｶ", "豊中",
            "011", "ﾐﾉ", "三野",
            "012", "ｻｲﾀ", "財田",
            "013", "ｺｸﾄﾞｳ", "国道",
            "014", "ｼｹﾞｷ", "茂木",
            "015", "ﾏﾙｶﾞﾒ", "丸亀",
            "016", "ｻｶｲﾃﾞ", "坂出"
        }
        ' Delegates to bankSub with this table.
        Return bankSub(i支店コード, strData)
    End Function

End Class
