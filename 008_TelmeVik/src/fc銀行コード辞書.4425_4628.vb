' Maps branch codes of agricultural cooperatives to results for banks 4425 through 4628, with one
' private function per bank. Each function builds a flat string table and passes it, together with
' the requested branch code, to bankSub. Every table starts with a bank triple of code, half-width
' kana reading and kanji name, followed by one triple in the same order for each branch. So a
' branch that is the nth triple has its code at index n*3 and its two names at n*3+1 and n*3+2.
' The functions share no state: each call builds a new array, and bankSub is the only other member
' they use.
Partial Public Class fc銀行コード辞書

    ''' <summary>
    ''' 4425 ｲﾜｲﾉｳｷﾖｳ  岩井農協
    ''' </summary>
    Private Function bankListProc4425(ByVal i支店コード As String) As String
        ' The table is read in triples: indexes 0 to 2 describe the bank itself, and each later
        ' group of three is one branch. For example, the 岩井 branch sits at indexes 6 to 8 with
        ' code "002". A branch must be added or removed as all three strings together, or every
        ' later triple falls out of step.
        Dim aList() As String = New String() { _
        "4425", "ｲﾜｲﾉｳｷﾖｳ", "岩井農協", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "002", "ｲﾜｲ", "岩井", _
        "003", "ﾕﾏﾀ", "弓馬田", _
        "004", "ｶﾐｵｵﾐ", "神大実", _
        "005", "ﾅﾅｺﾞｳ", "七郷", _
        "006", "ﾅｶｶﾞﾜ", "中川", _
        "007", "ﾅｶﾞｽ", "長須", _
        "008", "ﾅﾅｴ", "七重"}
        ' Passes both the requested branch code and the whole table, bank header included, to
        ' bankSub. This function returns exactly what bankSub gives back, with no further
        ' processing.
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4445 ｳﾂﾉﾐﾔﾉｳｷﾖｳ  宇都宮農協
    ''' </summary>
    Private Function bankListProc4445(ByVal i支店コード As String) As String
        ' Codes in this table are unique and ascending but not contiguous: 015 and 016 are absent.
        ' Both 001 (中央) and 100 (本所) appear, so neither code can be taken to mean the head office
        ' across banks. Small kana are written full-size in the readings, as in ﾁﾕｳｵｳ for 中央.
        Dim aList() As String = New String() { _
        "4445", "ｳﾂﾉﾐﾔﾉｳｷﾖｳ", "宇都宮農協", _
        "001", "ﾁﾕｳｵｳ", "中央", _
        "002", "ﾋﾗｲｼ", "平石", _
        "003", "ﾖｺｶﾜ", "横川", _
        "004", "ｽｽﾞﾒﾉﾐﾔ", "雀宮", _
        "005", "ｼﾛﾔﾏ", "城山", _
        "006", "ｸﾆﾓﾄ", "国本", _
        "007", "ﾄﾐﾔ", "富屋", _
        "008", "ｼﾉｲ", "篠井", _
        "009", "ﾄﾖｻﾄ", "豊郷", _
        "010", "ｷﾖﾊﾗ", "清原", _
        "011", "ﾐｽﾞﾎﾉ", "瑞穂野", _
        "012", "ｽｶﾞﾀｶﾞﾜ", "姿川", _
        "013", "ﾀｶﾗｷﾞ", "宝木出張所", _
        "014", "ﾖｺｶﾜﾆｼ", "横川西出張所", _
        "017", "ｶﾐｶﾜﾁ", "上河内", _
        "021", "ｶﾜﾁ", "河内", _
        "023", "ﾐﾅﾐｶﾜﾁ", "南河内", _
        "024", "ｶﾐﾉｶﾜ", "上三川", _
        "100", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4456 ｶﾐﾂｶﾞﾉｳｷﾖｳ  上都賀農協
    ''' </summary>
    Private Function bankListProc4456(ByVal i支店コード As String) As String
        ' The head office is the last entry here, at 100, after a run of branches with gaps such
        ' as 007 and 009 to 012. Entries stay in ascending code order even though the codes are
        ' sparse.
        Dim aList() As String = New String() { _
        "4456", "ｶﾐﾂｶﾞﾉｳｷﾖｳ", "上都賀農協", _
        "001", "ｶﾇﾏ", "鹿沼", _
        "002", "ｷｸｻﾜ", "菊沢", _
        "003", "ｷﾀｲﾇｶｲ", "北犬飼", _
        "004", "ｷﾀｵｼﾊﾗ", "北押原", _
        "005", "ﾐﾅﾐｵｼﾊﾗ", "南押原", _
        "006", "ﾅﾝﾏ", "南摩", _
        "008", "ﾋｶﾞｼｵｵｱｼ", "東大芦", _
        "013", "ﾆｼｶﾀ", "西方", _
        "015", "ｱﾜﾉ", "粟野", _
        "017", "ｷﾖｽ", "清洲", _
        "019", "ｲﾏｲﾁ", "今市", _
        "020", "ｵﾁｱｲ", "落合", _
        "021", "ｵｵｻﾜ", "大沢", _
        "022", "ﾄﾖｵｶ", "豊岡", _
        "023", "ｺﾊﾞﾔｼ", "小林", _
        "100", "ﾎﾝﾃﾝ", "本店"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4463 ﾊｶﾞﾉﾉｳｷﾖｳ  はが野農協
    ''' </summary>
    Private Function bankListProc4463(ByVal i支店コード As String) As String
        ' Only seven branch triples follow the header here, spaced apart as 001, 005, 008 and so
        ' on, with 本店 at 100.
        Dim aList() As String = New String() { _
        "4463", "ﾊｶﾞﾉﾉｳｷﾖｳ", "はが野農協", _
        "001", "ﾓｵｶ", "真岡", _
        "005", "ﾆﾉﾐﾔ", "二宮", _
        "008", "ﾏｼｺ", "益子", _
        "011", "ﾓﾃｷﾞ", "茂木", _
        "015", "ｲﾁｶｲ", "市貝", _
        "018", "ﾊｶﾞ", "芳賀", _
        "100", "ﾎﾝﾃﾝ", "本店"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4478 ｼﾓﾂｹﾉｳｷﾖｳ  下野農協
    ''' </summary>
    Private Function bankListProc4478(ByVal i支店コード As String) As String
        ' Kana readings and kanji names differ in script and length, as ﾄﾁｷﾞｴｷﾏｴ against 栃木駅前.
        ' Each row must therefore carry both fields explicitly; neither can be derived from the
        ' other.
        Dim aList() As String = New String() { _
        "4478", "ｼﾓﾂｹﾉｳｷﾖｳ", "下野農協", _
        "001", "ﾄﾁｷﾞﾋｶﾞｼ", "栃木東", _
        "006", "ﾄﾁｷﾞﾆｼ", "栃木西", _
        "009", "ﾂｶﾞ", "都賀", _
        "011", "ﾐﾌﾞ", "壬生", _
        "016", "ｵｵﾋﾗ", "大平", _
        "019", "ﾌｼﾞｵｶ", "藤岡", _
        "023", "ｲﾜﾌﾈ", "岩舟", _
        "025", "ﾄﾁｷﾞｴｷﾏｴ", "栃木駅前", _
        "100", "ﾎﾝﾃﾝ", "本店"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4490 ｵﾔﾏﾉｳｷﾖｳ  小山農協
    ''' </summary>
    Private Function bankListProc4490(ByVal i支店コード As String) As String
        ' Unlike most tables in this class, the branch codes here run without gaps from 001 to 015
        ' before the 100 entry.
        Dim aList() As String = New String() { _
        "4490", "ｵﾔﾏﾉｳｷﾖｳ", "小山農協", _
        "001", "ｵｵﾔ", "大谷", _
        "002", "ｵｵﾔﾐﾅﾐ", "大谷南", _
        "003", "ﾏﾏﾀﾞ", "間々田", _
        "004", "ﾅﾏｲ", "生井", _
        "005", "ｻﾑｶﾜ", "寒川", _
        "006", "ﾅｶ", "中", _
        "007", "ﾎﾂﾞﾐ", "穂積", _
        "008", "ﾄﾖﾀﾞ", "豊田", _
        "009", "ｵｵﾔｷﾀ", "大谷北", _
        "010", "ｷﾇ", "絹", _
        "011", "ｸﾜ", "桑", _
        "012", "ｵﾔﾏ", "小山", _
        "013", "ｲｼﾊﾞｼ", "石橋", _
        "014", "ｺｸﾌﾞﾝｼﾞ", "国分寺", _
        "015", "ﾉｷﾞ", "野木", _
        "100", "ﾎﾝﾃﾝ", "本店"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4497 ｼｵﾉﾔﾉｳｷﾖｳ  塩野谷農協
    ''' </summary>
    Private Function bankListProc4497(ByVal i支店コード As String) As String
        Dim aList() As String = New String() { _
        "4497", "ｼｵﾉﾔﾉｳｷﾖｳ", "塩野谷農協", _
        "001", "ﾔｲﾀ", "矢板", _
        "004", "ｶﾀｵｶ", "片岡", _
        "005", "ｼｵﾔ", "塩谷", _
        "008", "ｳｼﾞｲｴ", "氏家", _
        "012", "ﾀｶﾈｻﾞﾜ", "高根沢", _
        "014", "ｱｸﾂ", "阿久津", _
        "016", "ｷﾂﾚｶﾞﾜ", "喜連川", _
        "100", "ﾎﾝﾃﾝ", "本店"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4507 ﾅｽﾉﾉｳｷﾖｳ  那須野農協
    ''' </summary>
    Private Function bankListProc4507(ByVal i支店コード As String) As String
        ' Kanji names can carry a 出張所 suffix that the kana reading leaves out, as in 002 with ﾉｻﾞｷ
        ' and 野崎出張所. The two name fields are therefore not strict transliterations of each other
        ' in every row.
        Dim aList() As String = New String() { _
        "4507", "ﾅｽﾉﾉｳｷﾖｳ", "那須野農協", _
        "001", "ｵｵﾀﾜﾗ", "大田原", _
        "002", "ﾉｻﾞｷ", "野崎出張所", _
        "004", "ﾁｶｿﾉ", "親園", _
        "005", "ｶﾈﾀﾞ", "金田", _
        "007", "ﾆｼﾅｽﾉ", "西那須野", _
        "009", "ｼｵﾊﾞﾗ", "塩原", _
        "012", "ｸﾛﾊﾞﾈ", "黒羽", _
        "017", "ﾕﾂﾞｶﾐ", "湯津上", _
        "020", "ﾅｽ", "那須", _
        "021", "ﾀｶｸ", "高久", _
        "023", "ｲｵﾉ", "伊王野出張所", _
        "024", "ｸﾛｲｿ", "黒磯", _
        "025", "ｱﾂｻｷ", "厚崎出張所", _
        "026", "ﾅﾍﾞｶｹ", "鍋掛出張所", _
        "027", "ﾋｶﾞｼﾅｽﾉ", "東那須野", _
        "029", "ﾀｶﾊﾞﾔｼ", "高林", _
        "100", "ﾎﾝﾃﾝ", "本店"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4518 ﾅｽﾐﾅﾐﾉｳｷﾖｳ  那須南農協
    ''' </summary>
    Private Function bankListProc4518(ByVal i支店コード As String) As String
        ' Of the tables in this class, only this one uses codes in the 110 to 126 range, with 本店
        ' first at 110 rather than at 001 or 100. Code ranges are defined per bank, not shared.
        Dim aList() As String = New String() { _
        "4518", "ﾅｽﾐﾅﾐﾉｳｷﾖｳ", "那須南農協", _
        "110", "ﾎﾝﾃﾝ", "本店", _
        "111", "ｼﾓｴｶﾞﾜ", "下江川", _
        "112", "ｱﾗｶﾜ", "荒川", _
        "115", "ｶﾗｽﾔﾏ", "烏山", _
        "118", "ﾁﾕｳｵｳ", "中央", _
        "121", "ﾊﾞﾄｳ", "馬頭", _
        "123", "ｵｵｳﾁ", "大内", _
        "126", "ｵｶﾞﾜ", "小川"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4523 ｻﾉﾉｳｷﾖｳ  佐野農協
    ''' </summary>
    Private Function bankListProc4523(ByVal i支店コード As String) As String
        Dim aList() As String = New String() { _
        "4523", "ｻﾉﾉｳｷﾖｳ", "佐野農協", _
        "001", "ｻﾉ", "佐野", _
        "002", "ｻﾉﾐﾅﾐ", "佐野南", _
        "004", "ｲﾇﾌﾞｼ", "犬伏", _
        "005", "ﾎﾘｺﾞﾒ", "堀米", _
        "006", "ﾊﾀｶﾞﾜ", "旗川", _
        "007", "ｱｶﾐ", "赤見", _
        "008", "ｱﾂﾞﾏ", "吾妻", _
        "011", "ﾀﾇﾏ", "田沼", _
        "012", "ﾐﾖｼ", "三好", _
        "014", "ｱｲｿﾝ", "愛村", _
        "016", "ｸｽﾞｳ", "葛生", _
        "017", "ﾄｷﾜ", "常盤", _
        "100", "ﾎﾝﾃﾝ", "本店"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4533 ｱｼｶｶﾞｼﾉｳｷﾖｳ  足利市農協
    ''' </summary>
    Private Function bankListProc4533(ByVal i支店コード As String) As String
        ' The code 100 entry here is named 本所 (ﾎﾝｼﾖ), while several other tables give 100 the name
        ' 本店. The wording of a head-office row varies by bank.
        Dim aList() As String = New String() { _
        "4533", "ｱｼｶｶﾞｼﾉｳｷﾖｳ", "足利市農協", _
        "001", "ｱｼｶｶﾞ", "足利", _
        "002", "ｹﾉ", "毛野", _
        "003", "ｷﾀｺﾞｳ", "北郷", _
        "004", "ﾅｸﾞｻ", "名草", _
        "005", "ﾄﾐﾀ", "富田", _
        "006", "ｸﾉ", "久野", _
        "007", "ﾂｸﾊﾞ", "筑波", _
        "008", "ﾔﾊﾞｶﾞﾜ", "矢場川", _
        "009", "ﾐｸﾘﾔ", "御厨", _
        "010", "ﾔﾅﾀﾞ", "梁田", _
        "011", "ﾐｴ", "三重", _
        "012", "ﾔﾏﾏｴ", "山前", _
        "013", "ﾊｼﾞｶ", "葉鹿", _
        "014", "ﾐﾜ", "三和", _
        "015", "ｵﾏﾀ", "小俣", _
        "100", "ﾎﾝｼﾖ", "本所"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4540 ｱｶｷﾞﾀﾁﾊﾞﾅﾉｳｷﾖｳ  赤城橘農協
    ''' </summary>
    Private Function bankListProc4540(ByVal i支店コード As String) As String
        ' Here 本所 takes code 001. The last kanji-field name is in hiragana (しきしま), so that field
        ' does not always hold kanji.
        Dim aList() As String = New String() { _
        "4540", "ｱｶｷﾞﾀﾁﾊﾞﾅﾉｳｷﾖｳ", "赤城橘農協", _
        "001", "ﾎﾝｼﾖ", "本所", _
        "002", "ﾎﾂｷﾂ", "北橘", _
        "004", "ﾖｺﾉ", "横野", _
        "005", "ｼｷｼﾏ", "しきしま"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4544 ﾏｴﾊﾞｼｼﾉｳｷﾖｳ  前橋市農協
    ''' </summary>
    Private Function bankListProc4544(ByVal i支店コード As String) As String
        ' Entry 025 has a full-width name (ＪＡビル), while its reading stays in half-width kana. The
        ' name field can therefore mix character widths.
        Dim aList() As String = New String() { _
        "4544", "ﾏｴﾊﾞｼｼﾉｳｷﾖｳ", "前橋市農協", _
        "001", "ﾎﾝｼﾖ", "本所", _
        "002", "ｷｾ", "木瀬", _
        "003", "ｺﾔﾊﾗ", "小屋原出張所", _
        "004", "ｱﾗﾄ", "荒砥", _
        "005", "ﾏｴﾊﾞｼ", "前橋", _
        "006", "ｶﾐｶﾜﾌﾁ", "上川渕", _
        "007", "ﾅﾝﾌﾞ", "南部", _
        "010", "ﾅﾝｷﾂ", "南橘", _
        "011", "ﾊｶﾞ", "芳賀", _
        "012", "ｶｲｶﾞﾔ", "桂萱", _
        "013", "ｱｽﾞﾏ", "東", _
        "014", "ﾓﾄｿｳｼﾞﾔ", "元総社", _
        "015", "ｿｳｼﾞﾔ", "総社", _
        "016", "ｷﾖｻﾄ", "清里", _
        "017", "ﾌｼﾞﾐ", "富士見", _
        "019", "ｺｸﾞﾚ", "小暮出張所", _
        "021", "ｵｵｺﾞ", "大胡", _
        "022", "ﾐﾔｷﾞ", "宮城", _
        "023", "ｶｽｶﾜ", "粕川", _
        "025", "ｼﾞｴｲｴｲﾋﾞﾙ", "ＪＡビル"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4563 ﾀｶｻｷｼﾉｳｷﾖｳ  高崎市農協
    ''' </summary>
    Private Function bankListProc4563(ByVal i支店コード As String) As String
        ' This table has no 100 entry, and 本店 is at 001. A branch code of 100 therefore has no
        ' matching triple in this list.
        Dim aList() As String = New String() { _
        "4563", "ﾀｶｻｷｼﾉｳｷﾖｳ", "高崎市農協", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "002", "ｶﾀｵｶ", "片岡", _
        "003", "ｻﾉ", "佐野", _
        "004", "ﾛｸｺﾞｳ", "六郷", _
        "005", "ｼﾝﾀｶｵ", "新高尾", _
        "006", "ｾｲﾌﾞ", "西部", _
        "007", "ﾅｶﾞﾉ", "長野", _
        "008", "ｵｵﾙｲ", "大類", _
        "009", "ﾔﾊﾀ", "八幡", _
        "011", "ｲﾜﾊﾅ", "岩鼻", _
        "012", "ｸﾗｶﾞﾉ", "倉賀野", _
        "013", "ｷﾖｳｶﾞｼﾏ", "京ケ島", _
        "014", "ﾀｷｶﾞﾜ", "滝川", _
        "017", "ﾅｶｶﾞﾜ", "中川", _
        "019", "ﾂｶｻﾜ", "塚沢"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4567 ﾊｸﾞｸﾐﾉｳｷﾖｳ  はぐくみ農協
    ''' </summary>
    Private Function bankListProc4567(ByVal i支店コード As String) As String
        Dim aList() As String = New String() { _
        "4567", "ﾊｸﾞｸﾐﾉｳｷﾖｳ", "はぐくみ農協", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "002", "ﾊﾙﾅ", "榛名", _
        "005", "ｸﾙﾏ", "久留馬", _
        "006", "ｸﾗﾌﾞﾁ", "倉渕", _
        "008", "ﾐｻﾄ", "箕郷", _
        "011", "ｸﾞﾝﾏ", "群馬", _
        "013", "ｺｸﾌ", "国府"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4593 ｷﾀｸﾞﾝｼﾌﾞｶﾜﾉｳｷﾖｳ  北群渋川農協
    ''' </summary>
    Private Function bankListProc4593(ByVal i支店コード As String) As String
        ' The head entry 本所 is at 001. The list ends at 017 with no 100 row, and codes such as 003
        ' to 005 are absent.
        Dim aList() As String = New String() { _
        "4593", "ｷﾀｸﾞﾝｼﾌﾞｶﾜﾉｳｷﾖｳ", "北群渋川農協", _
        "001", "ﾎﾝｼﾖ", "本所", _
        "002", "ｺﾓﾁ", "子持", _
        "006", "ｵﾉｶﾞﾐ", "小野上", _
        "007", "ｼﾝﾄｳ", "榛東", _
        "010", "ﾒｲｼﾞ", "明治", _
        "011", "ｺﾏﾖｾ", "駒寄", _
        "013", "ｶﾅｼﾏ", "金島", _
        "014", "ｼﾌﾞｶﾜ", "渋川", _
        "015", "ﾄﾖｱｷ", "豊秋", _
        "017", "ﾌﾙﾏｷ", "古巻"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4594 ﾀﾉﾌｼﾞｵｶﾉｳｷﾖｳ  多野藤岡農協
    ''' </summary>
    Private Function bankListProc4594(ByVal i支店コード As String) As String
        Dim aList() As String = New String() { _
        "4594", "ﾀﾉﾌｼﾞｵｶﾉｳｷﾖｳ", "多野藤岡農協", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "003", "ｶﾝﾅ", "神流", _
        "004", "ﾐﾄﾞﾘ", "美土里", _
        "005", "ﾋﾗｲ", "平井", _
        "006", "ﾐｸﾘ", "美九里", _
        "012", "ﾌｼﾞｵｶ", "藤岡", _
        "013", "ｵﾉ", "小野", _
        "014", "ﾖｼｲ", "吉井", _
        "016", "ｲﾘﾉ", "入野", _
        "019", "ﾏﾝﾊﾞ", "万場"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4608 ｶﾝﾗﾄﾐｵｶﾉｳｷﾖｳ  甘楽富岡農協
    ''' </summary>
    Private Function bankListProc4608(ByVal i支店コード As String) As String
        ' 本所 sits in the middle of this list at 010, between branches. A row's position in the
        ' array follows code order rather than putting the head office first.
        Dim aList() As String = New String() { _
        "4608", "ｶﾝﾗﾄﾐｵｶﾉｳｷﾖｳ", "甘楽富岡農協", _
        "001", "ﾄﾐｵｶﾁﾕｳｵｳ", "富岡中央", _
        "003", "ﾄﾐｵｶﾆｼ", "富岡西", _
        "005", "ｶﾌﾞﾗ", "かぶら", _
        "007", "ﾄﾐｵｶﾐﾅﾐ", "富岡南", _
        "010", "ﾎﾝｼﾖ", "本所", _
        "012", "ﾐﾖｳｷﾞ", "妙義", _
        "016", "ｻｲﾓｸ", "西牧出張所", _
        "017", "ｼﾓﾆﾀ", "下仁田", _
        "019", "ﾅﾝﾓｸ", "なんもく", _
        "022", "ｶﾝﾗ", "甘楽"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4613 ｳｽｲｱﾝﾅｶﾉｳｷﾖｳ  碓氷安中農協
    ''' </summary>
    Private Function bankListProc4613(ByVal i支店コード As String) As String
        ' This is the shortest table in the class: the header plus three branch triples, twelve
        ' strings in all.
        Dim aList() As String = New String() { _
        "4613", "ｳｽｲｱﾝﾅｶﾉｳｷﾖｳ", "碓氷安中農協", _
        "001", "ﾎﾝｼﾖ", "本所", _
        "003", "ﾄｳﾌﾞ", "東部", _
        "009", "ｾｲﾌﾞ", "西部"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4626 ｱｶﾞﾂﾏﾉｳｷﾖｳ  あがつま農協
    ''' </summary>
    Private Function bankListProc4626(ByVal i支店コード As String) As String
        ' Entry 006 pairs 東 with the reading ｱﾂﾞﾏ, while bank 4544 reads the same kanji as ｱｽﾞﾏ.
        ' Readings are stored per table and are not normalized across banks.
        Dim aList() As String = New String() { _
        "4626", "ｱｶﾞﾂﾏﾉｳｷﾖｳ", "あがつま農協", _
        "001", "ﾎﾝﾃﾝ", "本店", _
        "002", "ｵｵﾀ", "太田", _
        "003", "ﾊﾗﾏﾁ", "原町", _
        "004", "ｲﾜｼﾏ", "岩島", _
        "005", "ｻｶｳｴ", "坂上", _
        "006", "ｱﾂﾞﾏ", "東", _
        "007", "ﾅｶﾉｼﾞﾖｳ", "中之条", _
        "008", "ｲｻﾏ", "伊参", _
        "009", "ﾅｸﾀ", "名久田", _
        "010", "ﾀｶﾔﾏ", "高山", _
        "012", "ﾅｶﾞﾉﾊﾗ", "長野原", _
        "014", "ｸﾆ", "六合", _
        "015", "ｷﾀｶﾙｲｻﾜｵｵｸﾜ", "北軽井沢応桑", _
        "016", "ｻﾜﾀﾞ", "沢田"}
        Return bankSub(i支店コード, aList)
    End Function

    ''' <summary>
    ''' 4628 ﾂﾏｺﾞｲﾑﾗﾉｳｷﾖｳ  嬬恋村農協
    ''' </summary>
    Private Function bankListProc4628(ByVal i支店コード As String) As String
        ' Codes skip 003 here, so a request for 003 has no matching triple in this list. The
        ' header still occupies the first three strings, as in every other table.
        Dim aList() As String = New String() { _
        "4628", "ﾂﾏｺﾞｲﾑﾗﾉｳｷﾖｳ", "嬬恋村農協", _
        "001", "ﾎﾝｼﾖ", "本所", _
        "002", "ﾀｼﾛ", "田代", _
        "004", "ﾎｼﾏﾀ", "干俣", _
        "005", "ﾐﾊﾗ", "三原"}
        Return bankSub(i支店コード, aList)
    End Function
End Class
