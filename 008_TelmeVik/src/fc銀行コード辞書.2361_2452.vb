' Supplies branch tables for one group of four-digit bank codes. Each private function builds a
' flat string array for a single bank, passes it with the requested branch code to bankSub, and
' returns bankSub's result unchanged. Every array opens with the bank's triple: its four-digit
' code, which matches the function's suffix, then its half-width katakana name, then its kanji
' name. One triple per branch follows, with a three-character code, katakana name and kanji name,
' in ascending code order. The functions share no state and build a new array on every call, so
' they can run in any order.
Partial Public Class fc銀行コード辞書
#Region "支店リスト Proc"
    ''' <summary>
    ''' Bank 2361 has seven branches numbered 001 to 007, so its array holds 8 triples, or 24
    ''' strings. Counted from a branch code's position, its kana name is at +1 and its kanji name at
    ''' +2.
    ''' </summary>
    Private Function bankListProc2361(ByVal i支店コード As String) As String
        ' The branch code reaches bankSub exactly as received; nothing here trims or pads it, so
        ' "1" is not turned into "001".
        Return bankSub(i支店コード, _
        New String() {"2361", "ｻﾝｼﾞﾖｳｼﾝｸﾐ", "三條信組", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "002", "ｼﾀﾀﾞ", "下田", _
        "003", "ﾁﾕｳｵｳ", "中央", _
        "004", "ｻｶｴ", "栄", _
        "005", "ﾐﾅﾐ", "南", _
        "006", "ｷﾀ", "北", _
        "007", "ｲﾏﾏﾁ", "今町"})
    End Function
    ''' <summary>
    ''' Bank 2362 lists branches 001 to 010 with no gaps, which gives 11 triples and 33 strings.
    ''' </summary>
    Private Function bankListProc2362(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
        New String() {"2362", "ﾏｷｼﾝｸﾐ", "巻信組", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "002", "ﾆｼｶﾞﾜ", "西川", _
        "003", "ｲﾜﾑﾛ", "岩室", _
        "004", "ｳﾙｼﾔﾏ", "漆山", _
        "005", "ﾜﾉｳ", "和納", _
        "006", "ﾏﾂﾉｵ", "松野尾", _
        "007", "ﾂｷｶﾞﾀ", "月潟", _
        "008", "ﾎﾝﾁﾖｳ", "本町", _
        "009", "ﾆｼﾆｲｶﾞﾀ", "西新潟", _
        "010", "ｷﾀ", "北"})
    End Function
    ''' <summary>
    ''' Bank 2363's numbering starts at 002, so this table has no "001" entry. Its head office is at
    ''' 002 rather than the 001 used by most banks here.
    ''' </summary>
    Private Function bankListProc2363(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
        New String() {"2363", "ﾆｲｶﾞﾀﾀﾞｲｴｲｼﾝｸﾐ", "新潟大栄信組", _
        "002", "ﾎﾝﾃﾝ", "本店", _
        "003", "ﾖｲﾀ", "与板", _
        "004", "ﾜｼﾞﾏ", "和島", _
        "005", "ｲｽﾞﾓｻﾞｷ", "出雲崎", _
        "006", "ﾔｽﾀﾞ", "安田", _
        "007", "ｵｸﾞﾆ", "小国", _
        "008", "ｶｼﾜｻﾞｷ", "柏崎", _
        "009", "ﾆｼﾔﾏ", "西山", _
        "010", "ﾃﾗﾄﾞﾏﾘ", "寺泊", _
        "011", "ｱｲｶﾜ", "相川"})
    End Function
    ''' <summary>
    ''' Bank 2365 numbers its branches in the hundreds, 101 to 105. A code such as "001" therefore
    ''' matches no branch in this table.
    ''' </summary>
    Private Function bankListProc2365(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
        New String() {"2365", "ｼｵｻﾞﾜｼﾝｸﾐ", "塩沢信組", _
        "101", "ﾎﾝﾃﾝ", "本店", _
        "102", "ｲｼｳﾁ", "石打", _
        "103", "ｲﾂｶﾏﾁ", "五日町", _
        "104", "ﾂﾅﾝ", "津南", _
        "105", "ｺｲﾃﾞｺﾞｳ", "小出郷"})
    End Function
    ''' <summary>
    ''' Like every table here, the kana column writes contracted sounds with full-size characters,
    ''' for example ﾁﾕｳｵｳ-style spellings such as ｼﾞﾖｳｴﾂ. New rows should follow the same spelling.
    ''' </summary>
    Private Function bankListProc2366(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
        New String() {"2366", "ｲﾄｲｶﾞﾜｼﾝｸﾐ", "糸魚川信組", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "002", "ｵｳﾐ", "青海", _
        "003", "ｼﾞﾖｳｴﾂ", "上越", _
        "004", "ｶｼﾞﾔｼｷ", "梶屋敷", _
        "005", "ﾉｳ", "能生", _
        "006", "ﾎﾝﾁﾖｳ", "本町"})
    End Function


    ''' <summary>
    ''' Bank 2377 groups its codes by hundreds (1xx, 2xx, 3xx, 5xx) with many gaps. The head office
    ''' sits at 123, in the middle of the list. There are 40 branches, which gives 41 triples and
    ''' 123 strings. Adding a branch means inserting one whole triple at its sorted place, because a
    ''' missing string would shift every later field.
    ''' </summary>
    Private Function bankListProc2377(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
        New String() {"2377", "ﾔﾏﾅｼｹﾝﾐﾝｼﾝｸﾐ", "山梨県民信組", _
        "101", "ﾂﾙ", "都留", _
        "102", "ﾌｼﾞﾖｼﾀﾞ", "富士吉田", _
        "105", "ﾂﾙﾌﾞﾝｶﾀﾞｲｶﾞｸﾏｴ", "都留文科大学前", _
        "106", "ｼﾓﾔ", "下谷", _
        "123", "ﾎﾝﾃﾝ", "本店", _
        "202", "ｷﾀ", "北", _
        "203", "ﾐﾅﾐ", "南", _
        "204", "ｻｶｵﾘ", "酒折", _
        "205", "ﾆｼ", "西", _
        "206", "ﾀﾄﾐ", "田富", _
        "208", "ﾐﾅﾐｸﾞﾁ", "南口", _
        "210", "ｼﾞﾖｳﾅﾝ", "城南", _
        "213", "ﾕﾑﾗ", "湯村", _
        "215", "ｲｻﾜ", "石和", _
        "217", "ﾐｻｶ", "御坂", _
        "218", "ﾅｶﾐﾁﾏﾁ", "中道町", _
        "219", "ﾅﾝｾｲ", "南西", _
        "223", "ｳｼﾛﾔ", "後屋", _
        "224", "ｴﾝｻﾞﾝ", "塩山", _
        "225", "ｶﾂﾇﾏ", "勝沼", _
        "226", "ﾏｷｵｶ", "牧丘", _
        "227", "ﾔﾏﾅｼ", "山梨", _
        "301", "ﾆﾗｻｷ", "韮崎", _
        "302", "ｽﾀﾏ", "須玉", _
        "303", "ﾑｶﾜ", "武川", _
        "304", "ﾌﾀﾊﾞ", "双葉", _
        "308", "ﾅｶﾞｻｶ", "長坂", _
        "311", "ｶﾜｶﾐ", "川上", _
        "312", "ｵｵｲｽﾞﾐ", "大泉", _
        "313", "ﾘﾕｳﾅﾝ", "竜南", _
        "314", "ｸｼｶﾞﾀ", "櫛形", _
        "315", "ｼｷｼﾏ", "敷島", _
        "316", "ﾐﾀﾞｲ", "御勅使", _
        "317", "ｼﾖｳﾜ", "昭和", _
        "318", "ｼﾗﾈ", "白根", _
        "320", "ﾘﾕｳｵｳ", "竜王", _
        "501", "ｶｼﾞｶｻﾞﾜ", "鰍沢", _
        "502", "ｲﾁｶﾜ", "市川", _
        "504", "ﾐﾉﾌﾞ", "身延", _
        "507", "ﾅｶﾄﾐ", "中富"})
    End Function

    ''' <summary>
    ''' Bank 2378 jumps from 018 to 050, and 015 is absent, so the codes cannot be treated as a
    ''' dense range.
    ''' </summary>
    Private Function bankListProc2378(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
            New String() {"2378", "ﾂﾙｼﾝｸﾐ", "都留信組", _
            "001", "ﾎﾝﾃﾝ", "本店", _
            "002", "ｺﾀﾞﾁ", "小立", _
            "003", "ｶﾜｸﾞﾁｺ", "河口湖", _
            "004", "ﾔﾏﾅｶｺ", "山中湖", _
            "005", "ｱｽﾐ", "明見", _
            "006", "ｵﾇﾏ", "小沼", _
            "007", "ｶﾂﾗ", "桂", _
            "008", "ｵｵﾂｷ", "大月", _
            "009", "ｶﾐﾖｼﾀﾞ", "上吉田", _
            "010", "ｵｼﾉ", "忍野", _
            "011", "ﾔﾑﾗ", "谷村", _
            "012", "ﾀﾂｶﾞｵｶ", "竜ヶ丘", _
            "013", "ﾌｼﾞﾖｼﾀﾞﾐﾅﾐ", "富士吉田南", _
            "014", "ﾋﾗﾉ", "平野", _
            "016", "ｶﾐﾔ", "上谷", _
            "017", "ｵｵｱｽﾐ", "大明見", _
            "018", "ﾅﾙｻﾜ", "鳴沢", _
            "050", "ﾌｼﾞﾐﾁﾖｳ", "富士見町", _
            "051", "ｼﾝﾆｼﾊﾗ", "新西原", _
            "052", "ｻﾙﾊｼ", "猿橋", _
            "053", "ｳｴﾉﾊﾗ", "上野原", _
            "056", "ｶｾｲ", "禾生"})
    End Function

    ''' <summary>
    ''' Bank 2390 is the largest table in this file. Its codes run from 031 to 091 with gaps at 045,
    ''' 048–049, 063–067, 070 and 080. That makes 51 branches, 52 triples and 156 strings.
    ''' </summary>
    Private Function bankListProc2390(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
            New String() {"2390", "ﾅｶﾞﾉｹﾝｼﾝｸﾐ", "長野県信組", _
            "031", "ﾎﾝﾃﾝ", "本店", _
            "032", "ﾋｶﾞｼ", "東", _
            "033", "ﾏﾂｼﾛ", "松代", _
            "034", "ｺﾏｷ", "古牧", _
            "035", "ｲｲﾔﾏ", "飯山", _
            "036", "ﾔﾏﾉｳﾁ", "山ノ内", _
            "037", "ﾅｶﾉ", "中野", _
            "038", "ｽｻﾞｶ", "須坂", _
            "039", "ｼﾉﾉｲ", "篠ノ井", _
            "040", "ﾖｼﾀﾞ", "吉田", _
            "041", "ﾜｶｻﾄ", "若里", _
            "042", "ｽｻﾞｶﾐﾅﾐ", "須坂南", _
            "043", "ﾅｶｺﾞｴ", "中越", _
            "044", "ﾅｶﾉﾆｼ", "中野西", _
            "046", "ｺｳﾎｸ", "更北", _
            "047", "ﾀｶﾀﾞ", "高田", _
            "050", "ｺｳｼﾖｸ", "更埴", _
            "051", "ﾄｸﾞﾗ", "戸倉", _
            "052", "ｻｶｷ", "坂城", _
            "053", "ｳｴﾀﾞ", "上田", _
            "054", "ｶﾐｼﾅ", "神科", _
            "055", "ﾏﾙｺ", "丸子", _
            "056", "ﾓﾁﾂﾞｷ", "望月", _
            "057", "ｺﾓﾛ", "小諸", _
            "058", "ﾉｻﾞﾜ", "野沢", _
            "059", "ｶﾙｲｻﾞﾜ", "軽井沢", _
            "060", "ｳｴﾀﾞﾊﾗ", "上田原", _
            "061", "ｲﾜﾑﾗﾀﾞ", "岩村田", _
            "062", "ﾀﾃｼﾅ", "立科", _
            "068", "ｼﾖｳﾅｲ", "庄内", _
            "069", "ﾎﾀｶ", "穂高", _
            "071", "ｵｵﾏﾁ", "大町", _
            "072", "ﾄﾖｼﾅ", "豊科", _
            "073", "ﾏﾂﾓﾄ", "松本", _
            "074", "ｼﾞﾖｳﾄｳ", "城東", _
            "075", "ﾏﾂﾓﾄﾐﾅﾐ", "松本南", _
            "076", "ﾏﾂﾓﾄﾆｼ", "松本西", _
            "077", "ｼｵｼﾞﾘ", "塩尻", _
            "078", "ｷｿ", "木曽", _
            "079", "ﾑﾗｲ", "村井", _
            "081", "ｵｶﾔ", "岡谷", _
            "082", "ｽﾜ", "諏訪", _
            "083", "ﾁﾉ", "茅野", _
            "084", "ｼﾓｽﾜ", "下諏訪", _
            "085", "ｽﾜﾐﾅﾐ", "諏訪南", _
            "086", "ｲﾅ", "伊那", _
            "087", "ｺﾏｶﾞﾈ", "駒ヶ根", _
            "088", "ｲｲﾀﾞ", "飯田", _
            "089", "ｶﾅｴ", "鼎", _
            "090", "ﾔﾜﾀ", "八幡", _
            "091", "ﾐﾔｶﾞﾜ", "宮川"})
    End Function

    ''' <summary>
    ''' Bank 2402 has a single head office, so its array is just two triples, or six strings.
    ''' </summary>
    Private Function bankListProc2402(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
            New String() {"2402", "ﾄﾔﾏｹﾝｲｼｼﾝｸﾐ", "富山県医師信組", _
            "001", "ﾎﾝﾃﾝ", "本店"})
    End Function

    ''' <summary>
    ''' Bank 2404 places its head office at 007 in the middle of the list. Its codes run 001–011,
    ''' then 013, 031, 034 and 038.
    ''' </summary>
    Private Function bankListProc2404(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
            New String() {"2404", "ﾄﾔﾏｹﾝｼﾝｸﾐ", "富山県信組", _
            "001", "ﾄﾅﾐ", "砺波", _
            "002", "ｼﾖｳﾄｳ", "庄東", _
            "003", "ｼﾖｳｶﾞﾜ", "庄川", _
            "004", "ｼﾞﾖｳﾊﾅ", "城端", _
            "005", "ﾄｲﾃﾞ", "戸出", _
            "006", "ﾌｸﾐﾂ", "福光", _
            "007", "ﾎﾝﾃﾝ", "本店", _
            "008", "ﾃﾞﾏﾁ", "出町", _
            "009", "ﾊﾘﾜﾗ", "針原", _
            "010", "ｲﾅﾐ", "井波", _
            "011", "ﾌｸﾉ", "福野", _
            "013", "ｳｵﾂﾞ", "魚津", _
            "031", "ﾀｶｵｶ", "高岡", _
            "034", "ﾀｶｵｶﾐﾅﾐ", "高岡南", _
            "038", "ｲﾐｽﾞ", "射水"})
    End Function

    ''' <summary>
    ''' Bank 2411 has three branches, 001 to 003, with the head office first.
    ''' </summary>
    Private Function bankListProc2411(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
            New String() {"2411", "ｶﾅｻﾞﾜﾁﾕｳｵｳｼﾝｸﾐ", "金沢中央信組", _
            "001", "ﾎﾝﾃﾝ", "本店", _
            "002", "ｲﾁﾊﾞ", "市場", _
            "003", "ｵｵﾉ", "大野"})
    End Function
    ''' <summary>
    ''' Bank 2417 has a single branch, 001, so its table is six strings.
    ''' </summary>
    Private Function bankListProc2417(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           New String() {"2417", "ｲｼｶﾜｹﾝｲｼｼﾝｸﾐ", "石川県医師信組", _
            "001", "ﾎﾝﾃﾝ", "本店"})
    End Function

    ''' <summary>
    ''' Bank 2430 also has only its head office at 001.
    ''' </summary>
    Private Function bankListProc2430(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
          New String() {"2430", "ﾌｸｾﾝｼﾝｸﾐ", "福泉信組", _
           "001", "ﾎﾝﾃﾝ", "本店"})
    End Function


    ''' <summary>
    ''' Bank 2435's only branch is numbered 002, so a lookup of "001" finds no branch here, unlike
    ''' the other single-branch banks.
    ''' </summary>
    Private Function bankListProc2435(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
          New String() {"2435", "ﾌｸｲｹﾝｲｼｼﾝｸﾐ", "福井県医師信組", _
           "002", "ﾎﾝﾃﾝ", "本店"})
    End Function


    ''' <summary>
    ''' Bank 2440 has only its head office at 001.
    ''' </summary>
    Private Function bankListProc2440(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
          New String() {"2440", "ﾏﾙﾊﾁｼﾝｸﾐ", "丸八信組", _
           "001", "ﾎﾝﾃﾝ", "本店"})
    End Function
    ''' <summary>
    ''' Bank 2442 skips 005, 007–008, 010 and 012–020. Its last code, 021, has a one-character kana
    ''' name, ﾂ, so kana names here are not bounded below in length.
    ''' </summary>
    Private Function bankListProc2442(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
            New String() {"2442", "ｱｲﾁｼﾖｳｷﾞﾝｼﾝｸﾐ", "愛知商銀信組", _
            "001", "ﾎﾝﾃﾝ", "本店", _
            "002", "ｵｶｻﾞｷ", "岡崎", _
            "003", "ｲﾁﾉﾐﾔ", "一宮", _
            "004", "ｲﾏｲｹ", "今池", _
            "006", "ﾄﾖﾊｼ", "豊橋", _
            "009", "ｼﾊﾞﾀ", "柴田", _
            "011", "ｶｽｶﾞｲ", "春日井", _
            "021", "ﾂ", "津"})
    End Function
    ''' <summary>
    ''' Bank 2443 has only its head office at 001.
    ''' </summary>
    Private Function bankListProc2443(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
          New String() {"2443", "ｱｲﾁｹﾝｹｲｻﾂｼﾝｸﾐ", "愛知県警察信組", _
           "001", "ﾎﾝﾃﾝ", "本店"})
    End Function
    ''' <summary>
    ''' Bank 2444 has two branches, 001 and 002, which gives three triples or nine strings.
    ''' </summary>
    Private Function bankListProc2444(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
          New String() {"2444", "ﾅｺﾞﾔｾｲｶﾌﾞﾂｼﾝｸﾐ", "名古屋青果物信組", _
           "001", "ﾎﾝﾃﾝ", "本店", _
           "002", "ﾎﾝｼﾞﾖｳ", "本場"})
    End Function

    ''' <summary>
    ''' Bank 2446 has only its head office at 001.
    ''' </summary>
    Private Function bankListProc2446(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
          New String() {"2446", "ｱｲﾁｹﾝｲﾘﾖｳｼﾝｸﾐ", "愛知県医療信組", _
           "001", "ﾎﾝﾃﾝ", "本店"})
    End Function

    ''' <summary>
    ''' Bank 2447 has only its head office at 001.
    ''' </summary>
    Private Function bankListProc2447(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
          New String() {"2447", "ｱｲﾁｹﾝｲｼｼﾝｸﾐ", "愛知県医師信組", _
           "001", "ﾎﾝﾃﾝ", "本店"})
    End Function
    ''' <summary>
    ''' Bank 2448 starts at 002 and skips 012 and 015. It lists 15 branches, so its array holds 16
    ''' triples or 48 strings.
    ''' </summary>
    Private Function bankListProc2448(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           New String() {"2448", "ﾄﾖﾊｼｼﾖｳｺｳｼﾝｸﾐ", "豊橋商工信組", _
           "002", "ﾎﾝﾃﾝ", "本店", _
           "003", "ﾀﾊﾗ", "田原", _
           "004", "ﾌｸｴ", "福江", _
           "005", "ﾌﾀｶﾞﾜ", "二川", _
           "006", "ｱｽﾞﾏﾀﾞ", "東田", _
           "007", "ｱｶﾊﾞﾈ", "赤羽根", _
           "008", "ﾐﾅﾐｻｶｴ", "南栄", _
           "009", "ﾊﾅﾀﾞ", "花田", _
           "010", "ﾄﾖｶﾜ", "豊川", _
           "011", "ｼﾓｼﾞ", "下地", _
           "013", "ﾏｷﾉ", "牧野", _
           "014", "ﾅｶﾔﾏ", "中山", _
           "016", "ｳｴﾀ", "植田", _
           "017", "ﾀﾊﾗﾐﾅﾐ", "田原南", _
           "018", "ﾐﾉﾜ", "三ノ輪"})
    End Function
    ''' <summary>
    ''' Bank 2451 has twelve branches, 001–009, 011, 012 and 015, so 010, 013 and 014 are absent.
    ''' The indentation differs from the other tables but has no effect on the array.
    ''' </summary>
    Private Function bankListProc2451(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
    New String() {"2451", "ｱｲﾁｹﾝﾁﾕｳｵｳｼﾝｸﾐ", "愛知県中央信組", _
     "001", "ﾎﾝﾃﾝ", "本店", _
     "002", "ﾂｼﾞ", "辻", _
     "003", "ﾀﾅｵ", "棚尾", _
     "004", "ｱｻﾋ", "旭", _
     "005", "ﾀｶﾊﾏ", "高浜", _
     "006", "ｶﾘﾔ", "刈谷", _
     "007", "ﾆｼｵ", "西尾", _
     "008", "ｱﾝｼﾞﾖｳ", "安城", _
     "009", "ﾁﾘﾕｳ", "知立", _
     "011", "ﾆｼﾊﾞﾀ", "西端", _
     "012", "ｵｵﾊﾏ", "大浜", _
     "015", "ﾆｼｵﾋｶﾞｼ", "西尾東"})
    End Function

    ''' <summary>
    ''' Bank 2452 lists only 001, 002, 004 and 008, which gives five triples or 15 strings.
    ''' </summary>
    Private Function bankListProc2452(ByVal i支店コード As String) As String
        Return bankSub(i支店コード, _
           New String() {"2452", "ﾐｶﾜｼﾝｸﾐ", "三河信組", _
           "001", "ﾎﾝﾃﾝ", "本店", _
           "002", "ﾐﾔ", "三谷", _
           "004", "ｷﾗ", "吉良", _
           "008", "ｶｼﾏ", "鹿島"})
    End Function
#End Region

End Class
