' Looks up branch entries for one bank at a time, by building a table for that bank and handing it
' to the shared helper bankSub. Each function here creates a flat string array of triples for a
' single bank. It passes that array to bankSub together with the requested branch code, and
' returns bankSub's result unchanged. The first triple names the bank itself: its four-digit code,
' its half-width katakana name and its display name. Every later triple is a three-digit branch
' code followed by the same two name forms. The arrays are local, so each call builds its table
' afresh and no state is shared between calls or between functions.
Partial Public Class fc銀行コード辞書
    ''' <summary>
    ''' The digits in the function name match the bank code stored in the first element, here
    ''' "4632". i支店コード is passed on with no trimming or padding, while the table holds branch codes
    ''' as three-character zero-padded strings such as "005".
    ''' </summary>
    Private Function bankListProc4632(ByVal i支店コード As String) As String
        ' Entries must stay in strict code, kana, name order, so the length stays a multiple of
        ' three. Adding or removing a branch means changing all three strings together; dropping
        ' one would shift every later field into the wrong column. This table has the bank triple
        ' plus 13 branches, so 14 triples and 42 elements.
        Dim InBuffer() As String = _
            {"4632", "ﾄﾈﾇﾏﾀﾉｳｷﾖｳ", "利根沼田農協", _
             "001", "ﾎﾝﾃﾝ", "本店", _
             "002", "ﾇﾏﾀ", "沼田", _
             "005", "ｳｽﾈ", "薄根", _
             "006", "ｶﾜﾀﾞ", "川田", _
             "008", "ﾄﾈｱｽﾞﾏ", "利根東", _
             "009", "ｱｶｷﾞﾈ", "赤城根", _
             "010", "ﾄｳﾌﾞ", "東部", _
             "011", "ﾂｷﾖﾉ", "月夜野", _
             "013", "ﾐﾅｶﾐ", "水上", _
             "014", "ﾆｲﾊﾙ", "新治", _
             "015", "ｸﾛﾎ", "久呂保", _
             "016", "ｲﾄﾉｾ", "糸之瀬", _
             "017", "ｶﾀｼﾅ", "片品"}
        ' bankSub gets the whole array, bank triple included, not just the branch rows.
        Return bankSub(i支店コード, InBuffer)
    End Function
    ''' <summary>
    ''' Kana names are written without small kana: 中央 below appears as ﾁﾕｳｵｳ, and じょうよう as
    ''' ﾁﾞﾖｳﾖｳ-style ﾝﾞﾖｳﾖｳ forms such as ｼﾞﾖｳﾖｳ. New entries should follow the same spelling as the
    ''' existing rows.
    ''' </summary>
    Private Function bankListProc4652(ByVal i支店コード As String) As String
        ' Most display names in this table are hiragana, not kanji, so the third column holds
        ' whatever display form the bank uses.
        Dim InBuffer() As String = _
            {"4652", "ｻﾜｲｾｻｷﾉｳｷﾖｳ", "佐波伊勢崎農協", _
            "001", "ﾎﾝﾃﾝ", "本店", _
            "002", "ｷﾀ", "北", _
            "005", "ﾁﾕｳｵｳ", "中央", _
            "006", "ﾐﾅﾐ", "南", _
            "009", "ﾐﾔｺﾞｳ", "みやごう", _
            "010", "ｱｽﾞﾏ", "あずま", _
            "013", "ｻｶｲ", "さかい", _
            "015", "ｼﾊﾞﾈ", "しばね", _
            "016", "ﾀﾏﾑﾗ", "たまむら", _
            "017", "ｼﾞﾖｳﾖｳ", "じょうよう", _
            "018", "ｱｶﾎﾞﾘ", "あかぼり"}
        Return bankSub(i支店コード, InBuffer)
    End Function
    Private Function bankListProc4664(ByVal i支店コード As String) As String
        ' Triple k starts at element 3k, counting the bank triple as k = 0. For example, branch
        ' "006" is triple 5, so "006" sits at element 15, ｷﾘﾕｳ at 16 and 桐生 at 17.
        Dim InBuffer() As String = _
            {"4664", "ﾆﾂﾀﾐﾄﾞﾘﾉｳｷﾖｳ", "新田みどり農協", _
            "001", "ﾎﾝﾃﾝ", "本店", _
            "002", "ｶｻｶｹ", "笠懸", _
            "003", "ﾆｲｻﾄ", "新里", _
            "005", "ﾆﾂｶﾜ", "新川", _
            "006", "ｷﾘﾕｳ", "桐生", _
            "007", "ｵｵﾏﾏ", "大間々", _
            "008", "ｸﾛﾎﾈﾋｶﾞｼ", "黒保根東", _
            "011", "ｷｻﾞｷ", "木崎", _
            "012", "ｲｸｼﾅ", "生品", _
            "013", "ﾜﾀｳﾁ", "綿打", _
            "014", "ｵｼﾞﾏ", "尾島", _
            "015", "ｾﾗﾀﾞ", "世良田"}
        Return bankSub(i支店コード, InBuffer)
    End Function
    Private Function bankListProc4665(ByVal i支店コード As String) As String
        ' Code "001" here is labelled 本所/ﾎﾝｼﾖ rather than 本店; the first branch row carries
        ' whichever label the bank uses.
        Dim InBuffer() As String = _
            {"4665", "ｵｵﾀｼﾉｳｷﾖｳ", "太田市農協", _
            "001", "ﾎﾝｼﾖ", "本所", _
            "002", "ｸｱｲ", "九合", _
            "003", "ﾆﾗｶﾞﾜ", "韮川", _
            "004", "ｻﾜﾉ", "沢野", _
            "005", "ﾄﾘﾉｺﾞｳ", "鳥之郷", _
            "007", "ｵｵﾀ", "太田", _
            "008", "ｺﾞｳﾄﾞ", "強戸", _
            "009", "ﾎｳｾﾝ", "宝泉", _
            "010", "ﾓﾘﾀ", "毛里田", _
            "011", "ｷﾕｳﾊｸ", "休泊", _
            "012", "ﾔﾌﾞﾂﾞｶﾎﾝﾏﾁ", "藪塚本町"}
        Return bankSub(i支店コード, InBuffer)
    End Function
    Private Function bankListProc4677(ByVal i支店コード As String) As String
        ' Codes jump from "009" to "013" and skip "014". Gaps are normal in these tables, and
        ' numbering does not have to be contiguous.
        Dim InBuffer() As String = _
            {"4677", "ｵｳﾗﾀﾃﾊﾞﾔｼﾉｳｷﾖｳ", "邑楽館林農協", _
             "001", "ﾎﾝｼﾖ", "本所", _
             "002", "ｵｵﾃﾏﾁ", "大手町", _
             "003", "ｻﾄﾔ", "郷谷", _
             "004", "ｵｵｼﾏ", "大島", _
             "005", "ｱｶﾊﾞﾈ", "赤羽", _
             "006", "ﾛｸｺﾞｳ", "六郷", _
             "007", "ﾐﾉﾔ", "三野谷", _
             "008", "ﾜﾀﾗｾ", "渡瀬", _
             "009", "ﾀﾀﾗ", "多々良", _
             "013", "ﾌﾞﾝﾌﾞｸﾁﾖｳ", "分福町", _
             "015", "ﾁｴﾀﾞ", "千江田", _
             "016", "ｳﾒｼﾏ", "梅島", _
             "017", "ｻﾇｷ", "佐貫", _
             "018", "ｲﾀｸﾗｷﾀ", "板倉北", _
             "019", "ｲﾀｸﾗﾋｶﾞｼ", "板倉東", _
             "020", "ｲﾀｸﾗﾐﾅﾐ", "板倉南", _
             "021", "ｲﾀｸﾗﾆｼ", "板倉西", _
             "022", "ﾄﾐﾅｶﾞ", "富永", _
             "023", "ｴｲﾗｸ", "永楽", _
             "024", "ｵｵｲｽﾞﾐ", "大泉", _
             "025", "ﾅｶﾞｴ", "長柄", _
             "026", "ﾅｶﾉ", "中野", _
             "027", "ﾀｶｼﾏ", "高島"}
        Return bankSub(i支店コード, InBuffer)
    End Function
    Private Function bankListProc4682(ByVal i支店コード As String) As String
        ' 木崎 at "005" also appears at "011" for bank 4664. Names and codes only need to be
        ' distinct within one array, since each lookup sees a single bank's table.
        Dim InBuffer() As String = _
            {"4682", "ｻｲﾀﾏﾉｳｷﾖｳ", "さいたま農協", _
           "001", "ﾎﾝﾃﾝ", "本店", _
           "002", "ﾐﾑﾛ", "三室", _
           "003", "ﾔﾀﾞ", "谷田", _
           "004", "ﾑﾂｼﾞ", "六辻", _
           "005", "ｷｻﾞｷ", "木崎", _
           "006", "ｵｵｸﾎﾞ", "大久保", _
           "007", "ﾂﾁｱｲ", "土合", _
           "008", "ﾆｼｳﾗﾜ", "西浦和", _
           "009", "ｵﾏｷﾞ", "尾間木", _
           "010", "ﾋｶﾞｼｳﾗﾜ", "東浦和", _
           "011", "ﾀﾞｲﾓﾝ", "大門", _
           "012", "ﾂﾁｱｲﾆｼ", "土合西", _
           "013", "ﾉﾀﾞ", "野田", _
           "014", "ﾐﾊｼ", "三橋", _
           "015", "ﾆﾂｼﾝ", "日進", _
           "016", "ｵｵﾐﾔ", "大宮", _
           "017", "ｵｵｻﾄ", "大砂土", _
           "018", "ﾋｶﾞｼｵｵﾐﾔ", "東大宮", _
           "019", "ﾐﾔﾊﾗ", "宮原", _
           "020", "ｻｼｵｵｷﾞ", "指扇", _
           "021", "ﾏﾐﾔ", "馬宮", _
           "022", "ｳｴﾐｽﾞ", "植水", _
           "023", "ｶﾀﾔﾅｷﾞ", "片柳", _
           "024", "ﾅﾅｻﾄ", "七里", _
           "025", "ﾊﾙｵｶ", "春岡", _
           "026", "ﾖﾉ", "与野"}
        Return bankSub(i支店コード, InBuffer)
    End Function
    Private Function bankListProc4688(ByVal i支店コード As String) As String
        ' This is the shortest table: 5 triples and 15 elements. Branch "004" sits at element 12,
        ' with 蕨 at element 14.
        Dim InBuffer() As String = _
            {"4688", "ﾄﾀﾞｼﾉｳｷﾖｳ", "戸田市農協", _
            "001", "ﾎﾝﾃﾝ", "本店", _
            "002", "ﾋｶﾞｼ", "東", _
            "003", "ﾆｼ", "西", _
            "004", "ﾜﾗﾋﾞ", "蕨"}
        Return bankSub(i支店コード, InBuffer)
    End Function
    Private Function bankListProc4691(ByVal i支店コード As String) As String
        ' Codes "004", "006" and "007" are absent. Asking for them here finds no row in this
        ' array.
        Dim InBuffer() As String = _
            {"4691", "ｶﾜｸﾞﾁｼﾉｳｷﾖｳ", "川口市農協", _
            "001", "ﾎﾝﾃﾝ", "本店", _
            "002", "ﾅﾝﾍﾟｲ", "南平", _
            "003", "ｱｵｷ", "青木", _
            "005", "ｼﾊﾞ", "芝", _
            "008", "ﾊﾄｶﾞﾔ", "鳩ヶ谷", _
            "009", "ﾊﾄｶﾞﾔﾐﾅﾐ", "鳩ヶ谷南", _
            "010", "ﾊﾁﾏﾝｷﾞ", "八幡木", _
            "011", "ｼﾊﾞｷﾀ", "芝北"}
        Return bankSub(i支店コード, InBuffer)
    End Function
    Private Function bankListProc4693(ByVal i支店コード As String) As String
        ' The bank's own display name is in kana (あゆみ野), so the bank triple follows the same mixed
        ' convention as the branch rows.
        Dim InBuffer() As String = _
           {"4693", "ｱﾕﾐﾉﾉｳｷﾖｳ", "あゆみ野農協", _
            "001", "ﾎﾝﾃﾝ", "本店", _
            "002", "ｶﾐﾈ", "神根", _
            "003", "ｼﾝｺﾞｳ", "新郷", _
            "004", "ｱﾝｷﾞﾖｳ", "安行", _
            "005", "ｷﾀﾔ", "北谷", _
            "006", "ﾄﾂﾞｶ", "戸塚", _
            "007", "ｻｼﾏ", "差間", _
            "008", "ｿｳｶ", "草加", _
            "009", "ｼﾝﾃﾞﾝ", "新田", _
            "010", "ﾔﾂｶ", "谷塚"}
        Return bankSub(i支店コード, InBuffer)
    End Function
    Private Function bankListProc4714(ByVal i支店コード As String) As String
        ' Like 4665, this bank labels code "001" as 本所. Branch codes run only to "008".
        Dim InBuffer() As String = _
           {"4714", "ｺｳﾉｽｼﾉｳｷﾖｳ", "鴻巣市農協", _
            "001", "ﾎﾝｼﾖ", "本所", _
            "002", "ｺｳﾉｽ", "鴻巣", _
            "005", "ﾐﾀﾞ", "箕田", _
            "007", "ｼﾞﾖｳｺｳ", "常光", _
            "008", "ﾌｷｱｹﾞ", "吹上"}
        Return bankSub(i支店コード, InBuffer)
    End Function
    Private Function bankListProc4726(ByVal i支店コード As String) As String
        ' Branch codes keep ascending order as in the other tables. Nothing here enforces that
        ' order; it is kept by hand when rows are added.
        Dim InBuffer() As String = _
            {"4726", "ｱﾀﾞﾁﾉﾉｳｷﾖｳ", "あだち野農協", _
            "001", "ﾎﾝﾃﾝ", "本店", _
            "002", "ｱｹﾞｵ", "上尾", _
            "003", "ｶﾐﾋﾗ", "上平", _
            "004", "ﾊﾗｲﾁ", "原市", _
            "005", "ﾋﾗｶﾀ", "平方", _
            "006", "ｵｵｲｼ", "大石", _
            "007", "ｵｵﾔ", "大谷", _
            "008", "ｲﾅ", "伊奈", _
            "009", "ｵｹｶﾞﾜ", "桶川", _
            "010", "ｶﾉｳ", "加納", _
            "011", "ｶﾜﾀﾔ", "川田谷", _
            "013", "ｲｼﾄ", "石戸", _
            "014", "ﾅｶﾏﾙ", "中丸"}
        Return bankSub(i支店コード, InBuffer)
    End Function
    Private Function bankListProc4730(ByVal i支店コード As String) As String
        ' 新座大和田 keeps its full two-part kana ﾆｲｻﾞｵｵﾜﾀﾞ in one element. Multi-word names are single
        ' strings, not split across fields.
        Dim InBuffer() As String = _
           {"4730", "ｱｻｶﾉﾉｳｷﾖｳ", "あさか野農協", _
            "001", "ﾎﾝﾃﾝ", "本店", _
            "002", "ﾉﾋﾞﾄﾒ", "野火止", _
            "003", "ﾆｲｻﾞｵｵﾜﾀﾞ", "新座大和田", _
            "004", "ｶﾀﾔﾏ", "片山", _
            "005", "ﾉﾃﾞﾗ", "野寺", _
            "006", "ﾆｼﾎﾞﾘ", "西堀", _
            "007", "ｱｻｶ", "朝霞", _
            "008", "ｳﾁﾏｷﾞ", "内間木", _
            "009", "ｼｷ", "志木", _
            "010", "ﾑﾈｵｶ", "宗岡", _
            "011", "ﾜｺｳ", "和光"}
        Return bankSub(i支店コード, InBuffer)
    End Function
    Private Function bankListProc4735(ByVal i支店コード As String) As String
        ' This is the longest table: 57 branch triples plus the bank triple, so 174 elements, with
        ' codes running from "001" to "094" with many gaps. A row inserted in the middle must keep
        ' all three strings adjacent.
        Dim InBuffer() As String = _
            {"4735", "ｲﾙﾏﾉﾉｳｷﾖｳ", "いるま野農協", _
            "001", "ﾎﾝﾃﾝ", "本店", _
            "002", "ﾖｼﾉ", "芳野", _
            "003", "ﾌﾙﾔ", "古谷", _
            "004", "ﾐﾅﾐﾌﾙﾔ", "南古谷", _
            "005", "ﾀｶｼﾅ", "高階", _
            "006", "ﾌｸﾊﾗ", "福原", _
            "007", "ﾆﾂﾄｳ", "日東", _
            "009", "ｵｵﾀ", "大田", _
            "010", "ﾅｸﾞﾜｼ", "名細", _
            "012", "ﾔﾏﾀﾞ", "山田", _
            "013", "ﾀﾉﾓｻﾞﾜ", "田面沢", _
            "014", "ｶﾜｺﾞｴ", "川越", _
            "015", "ｶｽﾐｶﾞｾｷ", "霞ケ関", _
            "016", "ﾏﾄﾊﾞ", "的場", _
            "020", "ﾌｸｵｶ", "福岡", _
            "021", "ｵｵｲ", "大井", _
            "022", "ｵｵｲｾｲﾌﾞ", "大井西部", _
            "023", "ﾐﾖｼ", "三芳", _
            "024", "ﾂﾙｾ", "鶴瀬", _
            "025", "ﾅﾝﾊﾞﾀ", "南畑", _
            "026", "ﾐｽﾞﾀﾆ", "水谷", _
            "028", "ﾐｽﾞﾎﾀﾞｲ", "みずほ台", _
            "031", "ﾔﾅｾ", "柳瀬", _
            "032", "ﾏﾂｲ", "松井", _
            "033", "ﾄﾐｵｶ", "富岡", _
            "034", "ﾔﾏｸﾞﾁ", "山口", _
            "035", "ｱｽﾞﾏ", "吾妻", _
            "036", "ｺﾃｻｼ", "小手指", _
            "037", "ﾐｶｼﾞﾏ", "三ヶ島", _
            "038", "ｻﾔﾏｶﾞｵｶ", "狭山ヶ丘", _
            "040", "ﾋｶﾞｼｶﾈｺ", "東金子", _
            "041", "ﾐﾔﾃﾞﾗ", "宮寺", _
            "042", "ﾌｼﾞｻﾜ", "藤沢", _
            "046", "ｸﾛｽ", "黒須", _
            "047", "ﾄﾖｵｶ", "豊岡", _
            "048", "ｶﾈｺ", "金子", _
            "049", "ｾｲﾌﾞ", "西武", _
            "050", "ｻﾔﾏ", "狭山", _
            "051", "ｶｼﾜﾊﾞﾗ", "柏原", _
            "052", "ﾐｽﾞﾄﾐ", "水富", _
            "054", "ｲﾘｿ", "入曽", _
            "055", "ﾎﾘｶﾈ", "堀兼", _
            "057", "ｵｸﾄﾐ", "奥富", _
            "061", "ﾐﾔﾏﾁ", "宮町", _
            "063", "ｻｶﾄﾞ", "坂戸", _
            "064", "ﾆﾂｻｲ", "入西", _
            "067", "ﾂﾙｶﾞｼﾏ", "鶴ケ島", _
            "068", "ﾓﾛﾔﾏ", "毛呂山", _
            "071", "ｵｺﾞｾ", "越生", _
            "080", "ﾊﾝﾉｳ", "飯能", _
            "082", "ｱｶﾞﾉ", "吾野", _
            "086", "ﾅｸﾞﾘﾊﾗｲﾁﾊﾞ", "名栗原市場", _
            "087", "ﾎﾝﾁﾖｳ", "本町", _
            "088", "ｶｼﾞ", "加治", _
            "092", "ﾋﾀﾞｶ", "日高", _
            "093", "ﾀｶﾊｷﾞ", "高萩", _
            "094", "ｺﾏ", "高麗"}
        Return bankSub(i支店コード, InBuffer)
    End Function
    Private Function bankListProc4780(ByVal i支店コード As String) As String
        ' Codes skip several values, such as "006", "007" and "009". Each present code appears
        ' once.
        Dim InBuffer() As String = _
           {"4780", "ｻｲﾀﾏﾁﾕｳｵｳﾉｳｷﾖｳ", "埼玉中央農協", _
            "001", "ﾎﾝﾃﾝ", "本店", _
            "002", "ｵｵｵｶ", "大岡", _
            "003", "ｶﾗｺ", "唐子", _
            "004", "ﾀｶｻｶ", "高坂", _
            "005", "ﾉﾓﾄ", "野本", _
            "008", "ﾅﾒｶﾞﾜ", "滑川", _
            "010", "ﾗﾝｻﾞﾝ", "嵐山", _
            "011", "ｽｶﾞﾔ", "菅谷", _
            "013", "ｵｶﾞﾜ", "小川", _
            "016", "ﾀｹｻﾞﾜ", "竹沢", _
            "017", "ﾔﾜﾀ", "八和田", _
            "018", "ﾄｷｶﾞﾜ", "都幾川", _
            "020", "ﾀﾏｶﾞﾜ", "玉川", _
            "021", "ﾊﾄﾔﾏ", "鳩山", _
            "022", "ｶﾜｼﾞﾏ", "川島", _
            "023", "ﾅｶﾔﾏ", "中山", _
            "025", "ﾐﾎﾔ", "三保谷", _
            "026", "ﾃﾞﾏﾙ", "出丸", _
            "028", "ｵﾐﾉ", "小見野", _
            "031", "ﾋｶﾞｼﾖｼﾐ", "東吉見", _
            "032", "ﾐﾅﾐﾖｼﾐ", "南吉見", _
            "033", "ﾆｼﾖｼﾐ", "西吉見", _
            "034", "ｷﾀﾖｼﾐ", "北吉見", _
            "035", "ﾋｶﾞｼﾁﾁﾌﾞ", "東秩父"}
        Return bankSub(i支店コード, InBuffer)
    End Function
    Private Function bankListProc4792(ByVal i支店コード As String) As String
        ' Branch codes here mostly step by ten ("011", "021", "031"…). The leading zero is part of
        ' the stored string, so "11" and "011" are different values in this array.
        Dim InBuffer() As String = _
           {"4792", "ﾁﾁﾌﾞﾉｳｷﾖｳ", "ちちぶ農協", _
            "001", "ﾎﾝﾃﾝ", "本店", _
            "011", "ﾁﾁﾌﾞ", "秩父", _
            "013", "ﾁﾁﾌﾞﾆｼ", "秩父西", _
            "015", "ﾁﾁﾌﾞﾋｶﾞｼ", "秩父東", _
            "021", "ﾖｺｾﾞ", "横瀬", _
            "031", "ｵｵﾀｷ", "大滝", _
            "041", "ｱﾗｶﾜ", "荒川", _
            "051", "ﾐﾅﾉ", "皆野", _
            "061", "ﾅｶﾞﾄﾛ", "長瀞", _
            "071", "ﾖｼﾀﾞ", "吉田", _
            "081", "ｵｶﾞﾉ", "小鹿野"}
        Return bankSub(i支店コード, InBuffer)
    End Function
    Private Function bankListProc4802(ByVal i支店コード As String) As String
        ' After the head office, codes jump straight to "013". The table holds 8 triples, 24
        ' elements.
        Dim InBuffer() As String = _
           {"4802", "ｻｲﾀﾏﾋﾋﾞｷﾉﾉｳｷﾖｳ", "埼玉ひびきの農協", _
            "001", "ﾎﾝﾃﾝ", "本店", _
            "013", "ﾎﾝｼﾞﾖｳｷﾀ", "本庄北", _
            "016", "ﾎﾝｼﾞﾖｳﾐﾅﾐ", "本庄南", _
            "022", "ｶﾐｻﾄ", "上里", _
            "032", "ﾐｻﾄ", "美里", _
            "041", "ｺﾀﾞﾏ", "児玉", _
            "051", "ｶﾐｶﾜ", "神川"}
        ' As in every function here, the result is exactly what bankSub returns for this bank's
        ' array.
        Return bankSub(i支店コード, InBuffer)
    End Function

End Class
